Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsQuoteItemsReport"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsQuoteItemsReport
    Inherits Global.System.Data.DataSet
    
    Private tabledtQuote As dtQuoteDataTable
    
    Private tabledtItem As dtItemDataTable
    
    Private tabledtHeader As dtHeaderDataTable
    
    Private relationdtHeader_dtQuote As Global.System.Data.DataRelation
    
    Private relationdtQuote_dtItem As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("dtQuote")) Is Nothing) Then
                MyBase.Tables.Add(New dtQuoteDataTable(ds.Tables("dtQuote")))
            End If
            If (Not (ds.Tables("dtItem")) Is Nothing) Then
                MyBase.Tables.Add(New dtItemDataTable(ds.Tables("dtItem")))
            End If
            If (Not (ds.Tables("dtHeader")) Is Nothing) Then
                MyBase.Tables.Add(New dtHeaderDataTable(ds.Tables("dtHeader")))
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
    Public ReadOnly Property dtQuote() As dtQuoteDataTable
        Get
            Return Me.tabledtQuote
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtItem() As dtItemDataTable
        Get
            Return Me.tabledtItem
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property dtHeader() As dtHeaderDataTable
        Get
            Return Me.tabledtHeader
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
        Dim cln As dsQuoteItemsReport = CType(MyBase.Clone,dsQuoteItemsReport)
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
            If (Not (ds.Tables("dtQuote")) Is Nothing) Then
                MyBase.Tables.Add(New dtQuoteDataTable(ds.Tables("dtQuote")))
            End If
            If (Not (ds.Tables("dtItem")) Is Nothing) Then
                MyBase.Tables.Add(New dtItemDataTable(ds.Tables("dtItem")))
            End If
            If (Not (ds.Tables("dtHeader")) Is Nothing) Then
                MyBase.Tables.Add(New dtHeaderDataTable(ds.Tables("dtHeader")))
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
        Me.tabledtQuote = CType(MyBase.Tables("dtQuote"),dtQuoteDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtQuote) Is Nothing) Then
                Me.tabledtQuote.InitVars
            End If
        End If
        Me.tabledtItem = CType(MyBase.Tables("dtItem"),dtItemDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtItem) Is Nothing) Then
                Me.tabledtItem.InitVars
            End If
        End If
        Me.tabledtHeader = CType(MyBase.Tables("dtHeader"),dtHeaderDataTable)
        If (initTable = true) Then
            If (Not (Me.tabledtHeader) Is Nothing) Then
                Me.tabledtHeader.InitVars
            End If
        End If
        Me.relationdtHeader_dtQuote = Me.Relations("dtHeader_dtQuote")
        Me.relationdtQuote_dtItem = Me.Relations("dtQuote_dtItem")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "dsQuoteItemsReport"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsQuoteItemsReport.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tabledtQuote = New dtQuoteDataTable()
        MyBase.Tables.Add(Me.tabledtQuote)
        Me.tabledtItem = New dtItemDataTable()
        MyBase.Tables.Add(Me.tabledtItem)
        Me.tabledtHeader = New dtHeaderDataTable()
        MyBase.Tables.Add(Me.tabledtHeader)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("dtHeader_dtQuote", New Global.System.Data.DataColumn() {Me.tabledtHeader.ReportHeaderIDColumn}, New Global.System.Data.DataColumn() {Me.tabledtQuote.ReportHeaderIDColumn})
        Me.tabledtQuote.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.None
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("dtQuote_dtItem", New Global.System.Data.DataColumn() {Me.tabledtQuote.QuoteIDColumn}, New Global.System.Data.DataColumn() {Me.tabledtItem.QuoteIDColumn})
        Me.tabledtItem.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationdtHeader_dtQuote = New Global.System.Data.DataRelation("dtHeader_dtQuote", New Global.System.Data.DataColumn() {Me.tabledtHeader.ReportHeaderIDColumn}, New Global.System.Data.DataColumn() {Me.tabledtQuote.ReportHeaderIDColumn}, false)
        Me.Relations.Add(Me.relationdtHeader_dtQuote)
        Me.relationdtQuote_dtItem = New Global.System.Data.DataRelation("dtQuote_dtItem", New Global.System.Data.DataColumn() {Me.tabledtQuote.QuoteIDColumn}, New Global.System.Data.DataColumn() {Me.tabledtItem.QuoteIDColumn}, false)
        Me.Relations.Add(Me.relationdtQuote_dtItem)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializedtQuote() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializedtItem() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializedtHeader() As Boolean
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
        Dim ds As dsQuoteItemsReport = New dsQuoteItemsReport()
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
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class dtQuoteDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtQuoteRow)
        
        Private columnQuoteID As Global.System.Data.DataColumn
        
        Private columnQuoteNo As Global.System.Data.DataColumn
        
        Private columnQuoteDescription As Global.System.Data.DataColumn
        
        Private columnQuoteDateTime As Global.System.Data.DataColumn
        
        Private columnQuoteMessage As Global.System.Data.DataColumn
        
        Private columnQuoteColourLetterHead As Global.System.Data.DataColumn
        
        Private columnQuotePrintTermsConditions As Global.System.Data.DataColumn
        
        Private columnQuoteIsVerbal As Global.System.Data.DataColumn
        
        Private columnQuoteTotal As Global.System.Data.DataColumn
        
        Private columnQuoteGST As Global.System.Data.DataColumn
        
        Private columnQuoteFreight As Global.System.Data.DataColumn
        
        Private columnQuoteProfIndemnity As Global.System.Data.DataColumn
        
        Private columnQuoteCurrencyVariation As Global.System.Data.DataColumn
        
        Private columnQuoteLostTo As Global.System.Data.DataColumn
        
        Private columnQuoteEstConversionDate As Global.System.Data.DataColumn
        
        Private columnQuoteEstSuccessRate As Global.System.Data.DataColumn
        
        Private columnQuoteActConversionDate As Global.System.Data.DataColumn
        
        Private columnClientCompanyID As Global.System.Data.DataColumn
        
        Private columnClientCompanyCode As Global.System.Data.DataColumn
        
        Private columnClientCompanyName As Global.System.Data.DataColumn
        
        Private columnClientCompanyABN As Global.System.Data.DataColumn
        
        Private columnClientCompanyDate As Global.System.Data.DataColumn
        
        Private columnClientCompanyNote As Global.System.Data.DataColumn
        
        Private columnClientCompanyWebsite As Global.System.Data.DataColumn
        
        Private columnClientCompanyTypeID As Global.System.Data.DataColumn
        
        Private columnClientCompanyTypeName As Global.System.Data.DataColumn
        
        Private columnClientContactID As Global.System.Data.DataColumn
        
        Private columnClientContactCode As Global.System.Data.DataColumn
        
        Private columnClientContactPosition As Global.System.Data.DataColumn
        
        Private columnClientContactFirstName As Global.System.Data.DataColumn
        
        Private columnClientContactLastName As Global.System.Data.DataColumn
        
        Private columnClientContactInitials As Global.System.Data.DataColumn
        
        Private columnClientContactPhone1 As Global.System.Data.DataColumn
        
        Private columnClientContactPhone2 As Global.System.Data.DataColumn
        
        Private columnClientContactMobile As Global.System.Data.DataColumn
        
        Private columnClientContactFax As Global.System.Data.DataColumn
        
        Private columnClientContactEmail As Global.System.Data.DataColumn
        
        Private columnClientContactNote As Global.System.Data.DataColumn
        
        Private columnClientContactPicture As Global.System.Data.DataColumn
        
        Private columnEmployeeContactID As Global.System.Data.DataColumn
        
        Private columnEmployeeContactCode As Global.System.Data.DataColumn
        
        Private columnEmployeeContactPosition As Global.System.Data.DataColumn
        
        Private columnEmployeeContactFirstName As Global.System.Data.DataColumn
        
        Private columnEmployeeContactLastName As Global.System.Data.DataColumn
        
        Private columnEmployeeContactInitials As Global.System.Data.DataColumn
        
        Private columnEmployeeContactPhone1 As Global.System.Data.DataColumn
        
        Private columnEmployeeContactPhone2 As Global.System.Data.DataColumn
        
        Private columnEmployeeContactMobile As Global.System.Data.DataColumn
        
        Private columnEmployeeContactFax As Global.System.Data.DataColumn
        
        Private columnEmployeeContactEmail As Global.System.Data.DataColumn
        
        Private columnEmployeeContactNote As Global.System.Data.DataColumn
        
        Private columnEmployeeContactPicture As Global.System.Data.DataColumn
        
        Private columnStageID As Global.System.Data.DataColumn
        
        Private columnStageDescription As Global.System.Data.DataColumn
        
        Private columnReferralID As Global.System.Data.DataColumn
        
        Private columnReferralDescription As Global.System.Data.DataColumn
        
        Private columnPaymentID As Global.System.Data.DataColumn
        
        Private columnPaymentDescription As Global.System.Data.DataColumn
        
        Private columnTradingNameID As Global.System.Data.DataColumn
        
        Private columnTradingNameCode As Global.System.Data.DataColumn
        
        Private columnTradingNameDescription As Global.System.Data.DataColumn
        
        Private columnReportHeaderID As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "dtQuote"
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
        Public ReadOnly Property QuoteDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteDescription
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
        Public ReadOnly Property QuoteTotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteTotal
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
        Public ReadOnly Property QuoteLostToColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteLostTo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteEstConversionDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteEstConversionDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteEstSuccessRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteEstSuccessRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property QuoteActConversionDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnQuoteActConversionDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientCompanyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCompanyID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientCompanyCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCompanyCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientCompanyNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCompanyName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientCompanyABNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCompanyABN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientCompanyDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCompanyDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientCompanyNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCompanyNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientCompanyWebsiteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCompanyWebsite
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientCompanyTypeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCompanyTypeID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientCompanyTypeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientCompanyTypeName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientContactIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientContactID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientContactCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientContactCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientContactPositionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientContactPosition
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientContactFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientContactFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientContactLastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientContactLastName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientContactInitialsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientContactInitials
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientContactPhone1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientContactPhone1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientContactPhone2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientContactPhone2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientContactMobileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientContactMobile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientContactFaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientContactFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientContactEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientContactEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientContactNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientContactNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ClientContactPictureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnClientContactPicture
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeContactIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeContactID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeContactCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeContactCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeContactPositionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeContactPosition
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeContactFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeContactFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeContactLastNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeContactLastName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeContactInitialsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeContactInitials
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeContactPhone1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeContactPhone1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeContactPhone2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeContactPhone2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeContactMobileColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeContactMobile
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeContactFaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeContactFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeContactEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeContactEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeContactNoteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeContactNote
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmployeeContactPictureColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmployeeContactPicture
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StageIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStageID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StageDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStageDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReferralIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferralID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReferralDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferralDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaymentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PaymentDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPaymentDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TradingNameIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTradingNameID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TradingNameCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTradingNameCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TradingNameDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTradingNameDescription
            End Get
        End Property
        
        Public Event dtQuoteRowChanging As dtQuoteRowChangeEventHandler
        
        Public Event dtQuoteRowChanged As dtQuoteRowChangeEventHandler
        
        Public Event dtQuoteRowDeleting As dtQuoteRowChangeEventHandler
        
        Public Event dtQuoteRowDeleted As dtQuoteRowChangeEventHandler
        
    End Class
    
End Class
