'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("vwQuotePreviewReport"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class vwQuotePreviewReport
    Inherits Global.System.Data.DataSet
    
    Private tableQuote As QuoteDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("quote")) Is Nothing) Then
                MyBase.Tables.Add(New QuoteDataTable(ds.Tables("quote")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Quote() As QuoteDataTable
        Get
            Return Me.tableQuote
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As vwQuotePreviewReport = CType(MyBase.Clone,vwQuotePreviewReport)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("quote")) Is Nothing) Then
                MyBase.Tables.Add(New QuoteDataTable(ds.Tables("quote")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableQuote = CType(MyBase.Tables("quote"),QuoteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableQuote) Is Nothing) Then
                Me.tableQuote.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "vwQuotePreviewReport"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/vwQuotePreviewReport.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableQuote = New QuoteDataTable()
        MyBase.Tables.Add(Me.tableQuote)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeQuote() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As vwQuotePreviewReport = New vwQuotePreviewReport()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    Public Delegate Sub QuoteRowChangeEventHandler(ByVal sender As Object, ByVal e As QuoteRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class QuoteDataTable
        Inherits Global.System.Data.TypedTableBase(Of QuoteRow)
        
        Private columnQuoteNo As Global.System.Data.DataColumn
        
        Private columnQuoteDateTime As Global.System.Data.DataColumn
        
        Private columnQuoteMessage As Global.System.Data.DataColumn
        
        Private columnQuoteItemID As Global.System.Data.DataColumn
        
        Private columnItemCode As Global.System.Data.DataColumn
        
        Private columnQuoteItemDescription As Global.System.Data.DataColumn
        
        Private columnQuoteItemQty As Global.System.Data.DataColumn
        
        Private columnQuoteItemPrice As Global.System.Data.DataColumn
        
        Private columnQuoteItemTotalPrice As Global.System.Data.DataColumn
        
        Private columnqQuoteCustomerCompanyCompanyName As Global.System.Data.DataColumn
        
        Private columnqCustomerContactContactFirstName As Global.System.Data.DataColumn
        
        Private columnqCustomerContactContactLastName As Global.System.Data.DataColumn
        
        Private columnqCustomerContactContactEmail As Global.System.Data.DataColumn
        
        Private columnqCustomerContactContactPhone1 As Global.System.Data.DataColumn
        
        Private columnqCustomerContactContactFax As Global.System.Data.DataColumn
        
        Private columnqEmployeeContactContactFirstName As Global.System.Data.DataColumn
        
        Private columnqEmployeeContactContactLastName As Global.System.Data.DataColumn
        
        Private columnPaymentDescription As Global.System.Data.DataColumn
        
        Private columnQuoteFreight As Global.System.Data.DataColumn
        
        Private columnQuoteSectionDesc As Global.System.Data.DataColumn
        
        Private columnQuoteSectionID As Global.System.Data.DataColumn
        
        Private columnqLeadLeadTimeID As Global.System.Data.DataColumn
        
        Private columnqLeadLeadTimeDescription As Global.System.Data.DataColumn
        
        Private columnLogoImage As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "quote"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteDateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteDateTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteMessageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteMessage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteItemIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteItemID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ItemCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnItemCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteItemDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteItemDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteItemQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteItemQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteItemPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteItemPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteItemTotalPriceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteItemTotalPrice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qQuoteCustomerCompanyCompanyNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqQuoteCustomerCompanyCompanyName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qCustomerContactContactFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqCustomerContactContactFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qCustomerContactContactLastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqCustomerContactContactLastName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qCustomerContactContactEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqCustomerContactContactEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qCustomerContactContactPhone1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnqCustomerContactContactPhone1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qCustomerContactContactFaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqCustomerContactContactFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qEmployeeContactContactFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqEmployeeContactContactFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qEmployeeContactContactLastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqEmployeeContactContactLastName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaymentDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteFreightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteFreight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteSectionDescColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteSectionDesc
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteSectionIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteSectionID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qLeadLeadTimeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqLeadLeadTimeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qLeadLeadTimeDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqLeadLeadTimeDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LogoImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogoImage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As QuoteRow
            Get
                Return CType(Me.Rows(index),QuoteRow)
            End Get
        End Property
        
        Public Event QuoteRowChanging As QuoteRowChangeEventHandler
        
        Public Event QuoteRowChanged As QuoteRowChangeEventHandler
        
        Public Event QuoteRowDeleting As QuoteRowChangeEventHandler
        
        Public Event QuoteRowDeleted As QuoteRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddQuoteRow(ByVal row As QuoteRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddQuoteRow( _
                    ByVal QuoteNo As String,  _
                    ByVal QuoteDateTime As String,  _
                    ByVal QuoteMessage As String,  _
                    ByVal QuoteItemID As String,  _
                    ByVal ItemCode As String,  _
                    ByVal QuoteItemDescription As String,  _
                    ByVal QuoteItemQty As String,  _
                    ByVal QuoteItemPrice As String,  _
                    ByVal QuoteItemTotalPrice As String,  _
                    ByVal qQuoteCustomerCompanyCompanyName As String,  _
                    ByVal qCustomerContactContactFirstName As String,  _
                    ByVal qCustomerContactContactLastName As String,  _
                    ByVal qCustomerContactContactEmail As String,  _
                    ByVal qCustomerContactContactPhone1 As String,  _
                    ByVal qCustomerContactContactFax As String,  _
                    ByVal qEmployeeContactContactFirstName As String,  _
                    ByVal qEmployeeContactContactLastName As String,  _
                    ByVal PaymentDescription As String,  _
                    ByVal QuoteFreight As String,  _
                    ByVal QuoteSectionDesc As String,  _
                    ByVal QuoteSectionID As String,  _
                    ByVal qLeadLeadTimeID As String,  _
                    ByVal qLeadLeadTimeDescription As String,  _
                    ByVal LogoImage() As Byte) As QuoteRow
            Dim rowQuoteRow As QuoteRow = CType(Me.NewRow,QuoteRow)
            Dim columnValuesArray() As Object = New Object() {QuoteNo, QuoteDateTime, QuoteMessage, QuoteItemID, ItemCode, QuoteItemDescription, QuoteItemQty, QuoteItemPrice, QuoteItemTotalPrice, qQuoteCustomerCompanyCompanyName, qCustomerContactContactFirstName, qCustomerContactContactLastName, qCustomerContactContactEmail, qCustomerContactContactPhone1, qCustomerContactContactFax, qEmployeeContactContactFirstName, qEmployeeContactContactLastName, PaymentDescription, QuoteFreight, QuoteSectionDesc, QuoteSectionID, qLeadLeadTimeID, qLeadLeadTimeDescription, LogoImage}
            rowQuoteRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowQuoteRow)
            Return rowQuoteRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As QuoteDataTable = CType(MyBase.Clone,QuoteDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New QuoteDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnQuoteNo = MyBase.Columns("QuoteNo")
            Me.columnQuoteDateTime = MyBase.Columns("QuoteDateTime")
            Me.columnQuoteMessage = MyBase.Columns("QuoteMessage")
            Me.columnQuoteItemID = MyBase.Columns("QuoteItemID")
            Me.columnItemCode = MyBase.Columns("ItemCode")
            Me.columnQuoteItemDescription = MyBase.Columns("QuoteItemDescription")
            Me.columnQuoteItemQty = MyBase.Columns("QuoteItemQty")
            Me.columnQuoteItemPrice = MyBase.Columns("QuoteItemPrice")
            Me.columnQuoteItemTotalPrice = MyBase.Columns("QuoteItemTotalPrice")
            Me.columnqQuoteCustomerCompanyCompanyName = MyBase.Columns("qQuoteCustomerCompanyCompanyName")
            Me.columnqCustomerContactContactFirstName = MyBase.Columns("qCustomerContactContactFirstName")
            Me.columnqCustomerContactContactLastName = MyBase.Columns("qCustomerContactContactLastName")
            Me.columnqCustomerContactContactEmail = MyBase.Columns("qCustomerContactContactEmail")
            Me.columnqCustomerContactContactPhone1 = MyBase.Columns("qCustomerContactContactPhone1")
            Me.columnqCustomerContactContactFax = MyBase.Columns("qCustomerContactContactFax")
            Me.columnqEmployeeContactContactFirstName = MyBase.Columns("qEmployeeContactContactFirstName")
            Me.columnqEmployeeContactContactLastName = MyBase.Columns("qEmployeeContactContactLastName")
            Me.columnPaymentDescription = MyBase.Columns("PaymentDescription")
            Me.columnQuoteFreight = MyBase.Columns("QuoteFreight")
            Me.columnQuoteSectionDesc = MyBase.Columns("QuoteSectionDesc")
            Me.columnQuoteSectionID = MyBase.Columns("QuoteSectionID")
            Me.columnqLeadLeadTimeID = MyBase.Columns("qLeadLeadTimeID")
            Me.columnqLeadLeadTimeDescription = MyBase.Columns("qLeadLeadTimeDescription")
            Me.columnLogoImage = MyBase.Columns("LogoImage")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnQuoteNo = New Global.System.Data.DataColumn("QuoteNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteNo)
            Me.columnQuoteDateTime = New Global.System.Data.DataColumn("QuoteDateTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteDateTime)
            Me.columnQuoteMessage = New Global.System.Data.DataColumn("QuoteMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteMessage)
            Me.columnQuoteItemID = New Global.System.Data.DataColumn("QuoteItemID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteItemID)
            Me.columnItemCode = New Global.System.Data.DataColumn("ItemCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnItemCode)
            Me.columnQuoteItemDescription = New Global.System.Data.DataColumn("QuoteItemDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteItemDescription)
            Me.columnQuoteItemQty = New Global.System.Data.DataColumn("QuoteItemQty", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteItemQty)
            Me.columnQuoteItemPrice = New Global.System.Data.DataColumn("QuoteItemPrice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteItemPrice)
            Me.columnQuoteItemTotalPrice = New Global.System.Data.DataColumn("QuoteItemTotalPrice", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteItemTotalPrice)
            Me.columnqQuoteCustomerCompanyCompanyName = New Global.System.Data.DataColumn("qQuoteCustomerCompanyCompanyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqQuoteCustomerCompanyCompanyName)
            Me.columnqCustomerContactContactFirstName = New Global.System.Data.DataColumn("qCustomerContactContactFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCustomerContactContactFirstName)
            Me.columnqCustomerContactContactLastName = New Global.System.Data.DataColumn("qCustomerContactContactLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCustomerContactContactLastName)
            Me.columnqCustomerContactContactEmail = New Global.System.Data.DataColumn("qCustomerContactContactEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCustomerContactContactEmail)
            Me.columnqCustomerContactContactPhone1 = New Global.System.Data.DataColumn("qCustomerContactContactPhone1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCustomerContactContactPhone1)
            Me.columnqCustomerContactContactFax = New Global.System.Data.DataColumn("qCustomerContactContactFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCustomerContactContactFax)
            Me.columnqEmployeeContactContactFirstName = New Global.System.Data.DataColumn("qEmployeeContactContactFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqEmployeeContactContactFirstName)
            Me.columnqEmployeeContactContactLastName = New Global.System.Data.DataColumn("qEmployeeContactContactLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqEmployeeContactContactLastName)
            Me.columnPaymentDescription = New Global.System.Data.DataColumn("PaymentDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentDescription)
            Me.columnQuoteFreight = New Global.System.Data.DataColumn("QuoteFreight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteFreight)
            Me.columnQuoteSectionDesc = New Global.System.Data.DataColumn("QuoteSectionDesc", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteSectionDesc)
            Me.columnQuoteSectionID = New Global.System.Data.DataColumn("QuoteSectionID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteSectionID)
            Me.columnqLeadLeadTimeID = New Global.System.Data.DataColumn("qLeadLeadTimeID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqLeadLeadTimeID)
            Me.columnqLeadLeadTimeDescription = New Global.System.Data.DataColumn("qLeadLeadTimeDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqLeadLeadTimeDescription)
            Me.columnLogoImage = New Global.System.Data.DataColumn("LogoImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogoImage)
            Me.ExtendedProperties.Add("Generator_RowClassName", "QuoteRow")
            Me.ExtendedProperties.Add("Generator_RowEvArgName", "QuoteRowChangeEvent")
            Me.ExtendedProperties.Add("Generator_RowEvHandlerName", "QuoteRowChangeEventHandler")
            Me.ExtendedProperties.Add("Generator_TableClassName", "QuoteDataTable")
            Me.ExtendedProperties.Add("Generator_TablePropName", "Quote")
            Me.ExtendedProperties.Add("Generator_TableVarName", "tableQuote")
            Me.ExtendedProperties.Add("Generator_UserTableName", "quote")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewQuoteRow() As QuoteRow
            Return CType(Me.NewRow,QuoteRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New QuoteRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(QuoteRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.QuoteRowChangedEvent) Is Nothing) Then
                RaiseEvent QuoteRowChanged(Me, New QuoteRowChangeEvent(CType(e.Row,QuoteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.QuoteRowChangingEvent) Is Nothing) Then
                RaiseEvent QuoteRowChanging(Me, New QuoteRowChangeEvent(CType(e.Row,QuoteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.QuoteRowDeletedEvent) Is Nothing) Then
                RaiseEvent QuoteRowDeleted(Me, New QuoteRowChangeEvent(CType(e.Row,QuoteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.QuoteRowDeletingEvent) Is Nothing) Then
                RaiseEvent QuoteRowDeleting(Me, New QuoteRowChangeEvent(CType(e.Row,QuoteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveQuoteRow(ByVal row As QuoteRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As vwQuotePreviewReport = New vwQuotePreviewReport()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "QuoteDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QuoteRow
        Inherits Global.System.Data.DataRow
        
        Private tableQuote As QuoteDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableQuote = CType(Me.Table,QuoteDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.QuoteNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteNo' in table 'quote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.QuoteNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteDateTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.QuoteDateTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteDateTime' in table 'quote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.QuoteDateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteMessage() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.QuoteMessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteMessage' in table 'quote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.QuoteMessageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteItemID() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.QuoteItemIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteItemID' in table 'quote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.QuoteItemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.ItemCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemCode' in table 'quote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.ItemCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteItemDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.QuoteItemDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteItemDescription' in table 'quote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.QuoteItemDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteItemQty() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.QuoteItemQtyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteItemQty' in table 'quote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.QuoteItemQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteItemPrice() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.QuoteItemPriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteItemPrice' in table 'quote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.QuoteItemPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteItemTotalPrice() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.QuoteItemTotalPriceColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteItemTotalPrice' in table 'quote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.QuoteItemTotalPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qQuoteCustomerCompanyCompanyName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.qQuoteCustomerCompanyCompanyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qQuoteCustomerCompanyCompanyName' in table 'quote' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.qQuoteCustomerCompanyCompanyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qCustomerContactContactFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.qCustomerContactContactFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qCustomerContactContactFirstName' in table 'quote' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.qCustomerContactContactFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qCustomerContactContactLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.qCustomerContactContactLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qCustomerContactContactLastName' in table 'quote' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.qCustomerContactContactLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qCustomerContactContactEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.qCustomerContactContactEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qCustomerContactContactEmail' in table 'quote' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.qCustomerContactContactEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qCustomerContactContactPhone1() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.qCustomerContactContactPhone1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qCustomerContactContactPhone1' in table 'quote' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.qCustomerContactContactPhone1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qCustomerContactContactFax() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.qCustomerContactContactFaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qCustomerContactContactFax' in table 'quote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.qCustomerContactContactFaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qEmployeeContactContactFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.qEmployeeContactContactFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qEmployeeContactContactFirstName' in table 'quote' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.qEmployeeContactContactFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qEmployeeContactContactLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.qEmployeeContactContactLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qEmployeeContactContactLastName' in table 'quote' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.qEmployeeContactContactLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.PaymentDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentDescription' in table 'quote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.PaymentDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteFreight() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.QuoteFreightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteFreight' in table 'quote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.QuoteFreightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteSectionDesc() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.QuoteSectionDescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteSectionDesc' in table 'quote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.QuoteSectionDescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteSectionID() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.QuoteSectionIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteSectionID' in table 'quote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.QuoteSectionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qLeadLeadTimeID() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.qLeadLeadTimeIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qLeadLeadTimeID' in table 'quote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.qLeadLeadTimeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qLeadLeadTimeDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableQuote.qLeadLeadTimeDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qLeadLeadTimeDescription' in table 'quote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.qLeadLeadTimeDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LogoImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableQuote.LogoImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LogoImage' in table 'quote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableQuote.LogoImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteNoNull() As Boolean
            Return Me.IsNull(Me.tableQuote.QuoteNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteNoNull()
            Me(Me.tableQuote.QuoteNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteDateTimeNull() As Boolean
            Return Me.IsNull(Me.tableQuote.QuoteDateTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteDateTimeNull()
            Me(Me.tableQuote.QuoteDateTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteMessageNull() As Boolean
            Return Me.IsNull(Me.tableQuote.QuoteMessageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteMessageNull()
            Me(Me.tableQuote.QuoteMessageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteItemIDNull() As Boolean
            Return Me.IsNull(Me.tableQuote.QuoteItemIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteItemIDNull()
            Me(Me.tableQuote.QuoteItemIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCodeNull() As Boolean
            Return Me.IsNull(Me.tableQuote.ItemCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCodeNull()
            Me(Me.tableQuote.ItemCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteItemDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableQuote.QuoteItemDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteItemDescriptionNull()
            Me(Me.tableQuote.QuoteItemDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteItemQtyNull() As Boolean
            Return Me.IsNull(Me.tableQuote.QuoteItemQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteItemQtyNull()
            Me(Me.tableQuote.QuoteItemQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteItemPriceNull() As Boolean
            Return Me.IsNull(Me.tableQuote.QuoteItemPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteItemPriceNull()
            Me(Me.tableQuote.QuoteItemPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteItemTotalPriceNull() As Boolean
            Return Me.IsNull(Me.tableQuote.QuoteItemTotalPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteItemTotalPriceNull()
            Me(Me.tableQuote.QuoteItemTotalPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqQuoteCustomerCompanyCompanyNameNull() As Boolean
            Return Me.IsNull(Me.tableQuote.qQuoteCustomerCompanyCompanyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqQuoteCustomerCompanyCompanyNameNull()
            Me(Me.tableQuote.qQuoteCustomerCompanyCompanyNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqCustomerContactContactFirstNameNull() As Boolean
            Return Me.IsNull(Me.tableQuote.qCustomerContactContactFirstNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqCustomerContactContactFirstNameNull()
            Me(Me.tableQuote.qCustomerContactContactFirstNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqCustomerContactContactLastNameNull() As Boolean
            Return Me.IsNull(Me.tableQuote.qCustomerContactContactLastNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqCustomerContactContactLastNameNull()
            Me(Me.tableQuote.qCustomerContactContactLastNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqCustomerContactContactEmailNull() As Boolean
            Return Me.IsNull(Me.tableQuote.qCustomerContactContactEmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqCustomerContactContactEmailNull()
            Me(Me.tableQuote.qCustomerContactContactEmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqCustomerContactContactPhone1Null() As Boolean
            Return Me.IsNull(Me.tableQuote.qCustomerContactContactPhone1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqCustomerContactContactPhone1Null()
            Me(Me.tableQuote.qCustomerContactContactPhone1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqCustomerContactContactFaxNull() As Boolean
            Return Me.IsNull(Me.tableQuote.qCustomerContactContactFaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqCustomerContactContactFaxNull()
            Me(Me.tableQuote.qCustomerContactContactFaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqEmployeeContactContactFirstNameNull() As Boolean
            Return Me.IsNull(Me.tableQuote.qEmployeeContactContactFirstNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqEmployeeContactContactFirstNameNull()
            Me(Me.tableQuote.qEmployeeContactContactFirstNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqEmployeeContactContactLastNameNull() As Boolean
            Return Me.IsNull(Me.tableQuote.qEmployeeContactContactLastNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqEmployeeContactContactLastNameNull()
            Me(Me.tableQuote.qEmployeeContactContactLastNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaymentDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableQuote.PaymentDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaymentDescriptionNull()
            Me(Me.tableQuote.PaymentDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteFreightNull() As Boolean
            Return Me.IsNull(Me.tableQuote.QuoteFreightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteFreightNull()
            Me(Me.tableQuote.QuoteFreightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteSectionDescNull() As Boolean
            Return Me.IsNull(Me.tableQuote.QuoteSectionDescColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteSectionDescNull()
            Me(Me.tableQuote.QuoteSectionDescColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteSectionIDNull() As Boolean
            Return Me.IsNull(Me.tableQuote.QuoteSectionIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteSectionIDNull()
            Me(Me.tableQuote.QuoteSectionIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqLeadLeadTimeIDNull() As Boolean
            Return Me.IsNull(Me.tableQuote.qLeadLeadTimeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqLeadLeadTimeIDNull()
            Me(Me.tableQuote.qLeadLeadTimeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqLeadLeadTimeDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableQuote.qLeadLeadTimeDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqLeadLeadTimeDescriptionNull()
            Me(Me.tableQuote.qLeadLeadTimeDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogoImageNull() As Boolean
            Return Me.IsNull(Me.tableQuote.LogoImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogoImageNull()
            Me(Me.tableQuote.LogoImageColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class QuoteRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As QuoteRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As QuoteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As QuoteRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
