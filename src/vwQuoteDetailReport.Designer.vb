Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("vwQuoteDetailReport"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class vwQuoteDetailReport
    Inherits Global.System.Data.DataSet
    
    Private tableqQuote As qQuoteDataTable
    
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
            If (Not (ds.Tables("qQuote")) Is Nothing) Then
                MyBase.Tables.Add(New qQuoteDataTable(ds.Tables("qQuote")))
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
    Public ReadOnly Property qQuote() As qQuoteDataTable
        Get
            Return Me.tableqQuote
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
        Dim cln As vwQuoteDetailReport = CType(MyBase.Clone,vwQuoteDetailReport)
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
            If (Not (ds.Tables("qQuote")) Is Nothing) Then
                MyBase.Tables.Add(New qQuoteDataTable(ds.Tables("qQuote")))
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
        Me.tableqQuote = CType(MyBase.Tables("qQuote"),qQuoteDataTable)
        If (initTable = true) Then
            If (Not (Me.tableqQuote) Is Nothing) Then
                Me.tableqQuote.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "vwQuoteDetailReport"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/vwQuoteDetailReport.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableqQuote = New qQuoteDataTable()
        MyBase.Tables.Add(Me.tableqQuote)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeqQuote() As Boolean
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
        Dim ds As vwQuoteDetailReport = New vwQuoteDetailReport()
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
    
    Public Delegate Sub qQuoteRowChangeEventHandler(ByVal sender As Object, ByVal e As qQuoteRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class qQuoteDataTable
        Inherits Global.System.Data.TypedTableBase(Of qQuoteRow)
        
        Private columnQuoteID As Global.System.Data.DataColumn
        
        Private columnQuoteNo As Global.System.Data.DataColumn
        
        Private columnQuoteDateTime As Global.System.Data.DataColumn
        
        Private columnqQuoteCustomerCompanyCompanyName As Global.System.Data.DataColumn
        
        Private columnqCustomerContactContactFirstName As Global.System.Data.DataColumn
        
        Private columnqCustomerContactContactLastName As Global.System.Data.DataColumn
        
        Private columnQuoteDescription As Global.System.Data.DataColumn
        
        Private columnQuoteTotalValue As Global.System.Data.DataColumn
        
        Private columnStageDescription As Global.System.Data.DataColumn
        
        Private columnQuoteMessage As Global.System.Data.DataColumn
        
        Private columnQuoteColourLetterHead As Global.System.Data.DataColumn
        
        Private columnQuotePrintTermsConditions As Global.System.Data.DataColumn
        
        Private columnQuoteIsVerbal As Global.System.Data.DataColumn
        
        Private columnQuoteGST As Global.System.Data.DataColumn
        
        Private columnQuoteFreight As Global.System.Data.DataColumn
        
        Private columnQuoteProfIndemnity As Global.System.Data.DataColumn
        
        Private columnQuoteCurrencyVariation As Global.System.Data.DataColumn
        
        Private columnPaymentDescription As Global.System.Data.DataColumn
        
        Private columnReferralDescription As Global.System.Data.DataColumn
        
        Private columnQuoteLostTo As Global.System.Data.DataColumn
        
        Private columnqQuoteCustomerCompanyCompanyID As Global.System.Data.DataColumn
        
        Private columnqCustomerContactContactID As Global.System.Data.DataColumn
        
        Private columnqEmployeeContactContactID As Global.System.Data.DataColumn
        
        Private columnQuoteIsActive As Global.System.Data.DataColumn
        
        Private columnTradingNameDescription As Global.System.Data.DataColumn
        
        Private columnLogoImage As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "qQuote"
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
        Public ReadOnly Property QuoteIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteID
            End Get
        End Property
        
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
        Public ReadOnly Property QuoteDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteTotalValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteTotalValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StageDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStageDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteMessageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteMessage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteColourLetterHeadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteColourLetterHead
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuotePrintTermsConditionsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuotePrintTermsConditions
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteIsVerbalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteIsVerbal
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteGSTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteGST
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteFreightColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteFreight
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteProfIndemnityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteProfIndemnity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteCurrencyVariationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteCurrencyVariation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaymentDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReferralDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferralDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteLostToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteLostTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qQuoteCustomerCompanyCompanyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqQuoteCustomerCompanyCompanyID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qCustomerContactContactIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqCustomerContactContactID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property qEmployeeContactContactIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnqEmployeeContactContactID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteIsActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteIsActive
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TradingNameDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTradingNameDescription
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As qQuoteRow
            Get
                Return CType(Me.Rows(index),qQuoteRow)
            End Get
        End Property
        
        Public Event qQuoteRowChanging As qQuoteRowChangeEventHandler
        
        Public Event qQuoteRowChanged As qQuoteRowChangeEventHandler
        
        Public Event qQuoteRowDeleting As qQuoteRowChangeEventHandler
        
        Public Event qQuoteRowDeleted As qQuoteRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddqQuoteRow(ByVal row As qQuoteRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AddqQuoteRow( _
                    ByVal QuoteID As String,  _
                    ByVal QuoteNo As String,  _
                    ByVal QuoteDateTime As String,  _
                    ByVal qQuoteCustomerCompanyCompanyName As String,  _
                    ByVal qCustomerContactContactFirstName As String,  _
                    ByVal qCustomerContactContactLastName As String,  _
                    ByVal QuoteDescription As String,  _
                    ByVal QuoteTotalValue As String,  _
                    ByVal StageDescription As String,  _
                    ByVal QuoteMessage As String,  _
                    ByVal QuoteColourLetterHead As String,  _
                    ByVal QuotePrintTermsConditions As String,  _
                    ByVal QuoteIsVerbal As String,  _
                    ByVal QuoteGST As String,  _
                    ByVal QuoteFreight As String,  _
                    ByVal QuoteProfIndemnity As String,  _
                    ByVal QuoteCurrencyVariation As String,  _
                    ByVal PaymentDescription As String,  _
                    ByVal ReferralDescription As String,  _
                    ByVal QuoteLostTo As String,  _
                    ByVal qQuoteCustomerCompanyCompanyID As String,  _
                    ByVal qCustomerContactContactID As String,  _
                    ByVal qEmployeeContactContactID As String,  _
                    ByVal QuoteIsActive As String,  _
                    ByVal TradingNameDescription As String,  _
                    ByVal LogoImage() As Byte) As qQuoteRow
            Dim rowqQuoteRow As qQuoteRow = CType(Me.NewRow,qQuoteRow)
            Dim columnValuesArray() As Object = New Object() {QuoteID, QuoteNo, QuoteDateTime, qQuoteCustomerCompanyCompanyName, qCustomerContactContactFirstName, qCustomerContactContactLastName, QuoteDescription, QuoteTotalValue, StageDescription, QuoteMessage, QuoteColourLetterHead, QuotePrintTermsConditions, QuoteIsVerbal, QuoteGST, QuoteFreight, QuoteProfIndemnity, QuoteCurrencyVariation, PaymentDescription, ReferralDescription, QuoteLostTo, qQuoteCustomerCompanyCompanyID, qCustomerContactContactID, qEmployeeContactContactID, QuoteIsActive, TradingNameDescription, LogoImage}
            rowqQuoteRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowqQuoteRow)
            Return rowqQuoteRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As qQuoteDataTable = CType(MyBase.Clone,qQuoteDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New qQuoteDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnQuoteID = MyBase.Columns("QuoteID")
            Me.columnQuoteNo = MyBase.Columns("QuoteNo")
            Me.columnQuoteDateTime = MyBase.Columns("QuoteDateTime")
            Me.columnqQuoteCustomerCompanyCompanyName = MyBase.Columns("qQuoteCustomerCompanyCompanyName")
            Me.columnqCustomerContactContactFirstName = MyBase.Columns("qCustomerContactContactFirstName")
            Me.columnqCustomerContactContactLastName = MyBase.Columns("qCustomerContactContactLastName")
            Me.columnQuoteDescription = MyBase.Columns("QuoteDescription")
            Me.columnQuoteTotalValue = MyBase.Columns("QuoteTotalValue")
            Me.columnStageDescription = MyBase.Columns("StageDescription")
            Me.columnQuoteMessage = MyBase.Columns("QuoteMessage")
            Me.columnQuoteColourLetterHead = MyBase.Columns("QuoteColourLetterHead")
            Me.columnQuotePrintTermsConditions = MyBase.Columns("QuotePrintTermsConditions")
            Me.columnQuoteIsVerbal = MyBase.Columns("QuoteIsVerbal")
            Me.columnQuoteGST = MyBase.Columns("QuoteGST")
            Me.columnQuoteFreight = MyBase.Columns("QuoteFreight")
            Me.columnQuoteProfIndemnity = MyBase.Columns("QuoteProfIndemnity")
            Me.columnQuoteCurrencyVariation = MyBase.Columns("QuoteCurrencyVariation")
            Me.columnPaymentDescription = MyBase.Columns("PaymentDescription")
            Me.columnReferralDescription = MyBase.Columns("ReferralDescription")
            Me.columnQuoteLostTo = MyBase.Columns("QuoteLostTo")
            Me.columnqQuoteCustomerCompanyCompanyID = MyBase.Columns("qQuoteCustomerCompanyCompanyID")
            Me.columnqCustomerContactContactID = MyBase.Columns("qCustomerContactContactID")
            Me.columnqEmployeeContactContactID = MyBase.Columns("qEmployeeContactContactID")
            Me.columnQuoteIsActive = MyBase.Columns("QuoteIsActive")
            Me.columnTradingNameDescription = MyBase.Columns("TradingNameDescription")
            Me.columnLogoImage = MyBase.Columns("LogoImage")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnQuoteID = New Global.System.Data.DataColumn("QuoteID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteID)
            Me.columnQuoteNo = New Global.System.Data.DataColumn("QuoteNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteNo)
            Me.columnQuoteDateTime = New Global.System.Data.DataColumn("QuoteDateTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteDateTime)
            Me.columnqQuoteCustomerCompanyCompanyName = New Global.System.Data.DataColumn("qQuoteCustomerCompanyCompanyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqQuoteCustomerCompanyCompanyName)
            Me.columnqCustomerContactContactFirstName = New Global.System.Data.DataColumn("qCustomerContactContactFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCustomerContactContactFirstName)
            Me.columnqCustomerContactContactLastName = New Global.System.Data.DataColumn("qCustomerContactContactLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCustomerContactContactLastName)
            Me.columnQuoteDescription = New Global.System.Data.DataColumn("QuoteDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteDescription)
            Me.columnQuoteTotalValue = New Global.System.Data.DataColumn("QuoteTotalValue", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteTotalValue)
            Me.columnStageDescription = New Global.System.Data.DataColumn("StageDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStageDescription)
            Me.columnQuoteMessage = New Global.System.Data.DataColumn("QuoteMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteMessage)
            Me.columnQuoteColourLetterHead = New Global.System.Data.DataColumn("QuoteColourLetterHead", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteColourLetterHead)
            Me.columnQuotePrintTermsConditions = New Global.System.Data.DataColumn("QuotePrintTermsConditions", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuotePrintTermsConditions)
            Me.columnQuoteIsVerbal = New Global.System.Data.DataColumn("QuoteIsVerbal", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteIsVerbal)
            Me.columnQuoteGST = New Global.System.Data.DataColumn("QuoteGST", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteGST)
            Me.columnQuoteFreight = New Global.System.Data.DataColumn("QuoteFreight", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteFreight)
            Me.columnQuoteProfIndemnity = New Global.System.Data.DataColumn("QuoteProfIndemnity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteProfIndemnity)
            Me.columnQuoteCurrencyVariation = New Global.System.Data.DataColumn("QuoteCurrencyVariation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteCurrencyVariation)
            Me.columnPaymentDescription = New Global.System.Data.DataColumn("PaymentDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentDescription)
            Me.columnReferralDescription = New Global.System.Data.DataColumn("ReferralDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferralDescription)
            Me.columnQuoteLostTo = New Global.System.Data.DataColumn("QuoteLostTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteLostTo)
            Me.columnqQuoteCustomerCompanyCompanyID = New Global.System.Data.DataColumn("qQuoteCustomerCompanyCompanyID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqQuoteCustomerCompanyCompanyID)
            Me.columnqCustomerContactContactID = New Global.System.Data.DataColumn("qCustomerContactContactID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqCustomerContactContactID)
            Me.columnqEmployeeContactContactID = New Global.System.Data.DataColumn("qEmployeeContactContactID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnqEmployeeContactContactID)
            Me.columnQuoteIsActive = New Global.System.Data.DataColumn("QuoteIsActive", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteIsActive)
            Me.columnTradingNameDescription = New Global.System.Data.DataColumn("TradingNameDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTradingNameDescription)
            Me.columnLogoImage = New Global.System.Data.DataColumn("LogoImage", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLogoImage)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewqQuoteRow() As qQuoteRow
            Return CType(Me.NewRow,qQuoteRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New qQuoteRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(qQuoteRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.qQuoteRowChangedEvent) Is Nothing) Then
                RaiseEvent qQuoteRowChanged(Me, New qQuoteRowChangeEvent(CType(e.Row,qQuoteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.qQuoteRowChangingEvent) Is Nothing) Then
                RaiseEvent qQuoteRowChanging(Me, New qQuoteRowChangeEvent(CType(e.Row,qQuoteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.qQuoteRowDeletedEvent) Is Nothing) Then
                RaiseEvent qQuoteRowDeleted(Me, New qQuoteRowChangeEvent(CType(e.Row,qQuoteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.qQuoteRowDeletingEvent) Is Nothing) Then
                RaiseEvent qQuoteRowDeleting(Me, New qQuoteRowChangeEvent(CType(e.Row,qQuoteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemoveqQuoteRow(ByVal row As qQuoteRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As vwQuoteDetailReport = New vwQuoteDetailReport()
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
            attribute2.FixedValue = "qQuoteDataTable"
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
    Partial Public Class qQuoteRow
        Inherits Global.System.Data.DataRow
        
        Private tableqQuote As qQuoteDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableqQuote = CType(Me.Table,qQuoteDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteID() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.QuoteIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteID' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.QuoteIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteNo() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.QuoteNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteNo' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.QuoteNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteDateTime() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.QuoteDateTimeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteDateTime' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.QuoteDateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qQuoteCustomerCompanyCompanyName() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.qQuoteCustomerCompanyCompanyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qQuoteCustomerCompanyCompanyName' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.qQuoteCustomerCompanyCompanyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qCustomerContactContactFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.qCustomerContactContactFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qCustomerContactContactFirstName' in table 'qQuote' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.qCustomerContactContactFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qCustomerContactContactLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.qCustomerContactContactLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qCustomerContactContactLastName' in table 'qQuote' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.qCustomerContactContactLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.QuoteDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteDescription' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.QuoteDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteTotalValue() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.QuoteTotalValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteTotalValue' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.QuoteTotalValueColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StageDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.StageDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StageDescription' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.StageDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteMessage() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.QuoteMessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteMessage' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.QuoteMessageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteColourLetterHead() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.QuoteColourLetterHeadColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteColourLetterHead' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.QuoteColourLetterHeadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuotePrintTermsConditions() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.QuotePrintTermsConditionsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuotePrintTermsConditions' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.QuotePrintTermsConditionsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteIsVerbal() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.QuoteIsVerbalColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteIsVerbal' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.QuoteIsVerbalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteGST() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.QuoteGSTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteGST' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.QuoteGSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteFreight() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.QuoteFreightColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteFreight' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.QuoteFreightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteProfIndemnity() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.QuoteProfIndemnityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteProfIndemnity' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.QuoteProfIndemnityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteCurrencyVariation() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.QuoteCurrencyVariationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteCurrencyVariation' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.QuoteCurrencyVariationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.PaymentDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentDescription' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.PaymentDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReferralDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.ReferralDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferralDescription' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.ReferralDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteLostTo() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.QuoteLostToColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteLostTo' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.QuoteLostToColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qQuoteCustomerCompanyCompanyID() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.qQuoteCustomerCompanyCompanyIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qQuoteCustomerCompanyCompanyID' in table 'qQuote' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.qQuoteCustomerCompanyCompanyIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qCustomerContactContactID() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.qCustomerContactContactIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qCustomerContactContactID' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.qCustomerContactContactIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property qEmployeeContactContactID() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.qEmployeeContactContactIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'qEmployeeContactContactID' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.qEmployeeContactContactIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteIsActive() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.QuoteIsActiveColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteIsActive' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.QuoteIsActiveColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TradingNameDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.TradingNameDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TradingNameDescription' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.TradingNameDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LogoImage() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableqQuote.LogoImageColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LogoImage' in table 'qQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableqQuote.LogoImageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteIDNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.QuoteIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteIDNull()
            Me(Me.tableqQuote.QuoteIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteNoNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.QuoteNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteNoNull()
            Me(Me.tableqQuote.QuoteNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteDateTimeNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.QuoteDateTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteDateTimeNull()
            Me(Me.tableqQuote.QuoteDateTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqQuoteCustomerCompanyCompanyNameNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.qQuoteCustomerCompanyCompanyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqQuoteCustomerCompanyCompanyNameNull()
            Me(Me.tableqQuote.qQuoteCustomerCompanyCompanyNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqCustomerContactContactFirstNameNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.qCustomerContactContactFirstNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqCustomerContactContactFirstNameNull()
            Me(Me.tableqQuote.qCustomerContactContactFirstNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqCustomerContactContactLastNameNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.qCustomerContactContactLastNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqCustomerContactContactLastNameNull()
            Me(Me.tableqQuote.qCustomerContactContactLastNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.QuoteDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteDescriptionNull()
            Me(Me.tableqQuote.QuoteDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteTotalValueNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.QuoteTotalValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteTotalValueNull()
            Me(Me.tableqQuote.QuoteTotalValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStageDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.StageDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStageDescriptionNull()
            Me(Me.tableqQuote.StageDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteMessageNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.QuoteMessageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteMessageNull()
            Me(Me.tableqQuote.QuoteMessageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteColourLetterHeadNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.QuoteColourLetterHeadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteColourLetterHeadNull()
            Me(Me.tableqQuote.QuoteColourLetterHeadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuotePrintTermsConditionsNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.QuotePrintTermsConditionsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuotePrintTermsConditionsNull()
            Me(Me.tableqQuote.QuotePrintTermsConditionsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteIsVerbalNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.QuoteIsVerbalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteIsVerbalNull()
            Me(Me.tableqQuote.QuoteIsVerbalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteGSTNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.QuoteGSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteGSTNull()
            Me(Me.tableqQuote.QuoteGSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteFreightNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.QuoteFreightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteFreightNull()
            Me(Me.tableqQuote.QuoteFreightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteProfIndemnityNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.QuoteProfIndemnityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteProfIndemnityNull()
            Me(Me.tableqQuote.QuoteProfIndemnityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteCurrencyVariationNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.QuoteCurrencyVariationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteCurrencyVariationNull()
            Me(Me.tableqQuote.QuoteCurrencyVariationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaymentDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.PaymentDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaymentDescriptionNull()
            Me(Me.tableqQuote.PaymentDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReferralDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.ReferralDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReferralDescriptionNull()
            Me(Me.tableqQuote.ReferralDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteLostToNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.QuoteLostToColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteLostToNull()
            Me(Me.tableqQuote.QuoteLostToColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqQuoteCustomerCompanyCompanyIDNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.qQuoteCustomerCompanyCompanyIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqQuoteCustomerCompanyCompanyIDNull()
            Me(Me.tableqQuote.qQuoteCustomerCompanyCompanyIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqCustomerContactContactIDNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.qCustomerContactContactIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqCustomerContactContactIDNull()
            Me(Me.tableqQuote.qCustomerContactContactIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsqEmployeeContactContactIDNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.qEmployeeContactContactIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetqEmployeeContactContactIDNull()
            Me(Me.tableqQuote.qEmployeeContactContactIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteIsActiveNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.QuoteIsActiveColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteIsActiveNull()
            Me(Me.tableqQuote.QuoteIsActiveColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTradingNameDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.TradingNameDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTradingNameDescriptionNull()
            Me(Me.tableqQuote.TradingNameDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLogoImageNull() As Boolean
            Return Me.IsNull(Me.tableqQuote.LogoImageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLogoImageNull()
            Me(Me.tableqQuote.LogoImageColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class qQuoteRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As qQuoteRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As qQuoteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As qQuoteRow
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
