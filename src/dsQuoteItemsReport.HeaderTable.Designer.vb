Option Strict Off
Option Explicit On

Partial Public Class dsQuoteItemsReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtHeaderDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtHeaderRow)
        
        Public Event dtHeaderRowDeleting As dtHeaderRowChangeEventHandler
        
        Public Event dtHeaderRowDeleted As dtHeaderRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AdddtHeaderRow(ByVal row As dtHeaderRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AdddtHeaderRow(ByVal ReportHeaderID As String, ByVal CompanyLogo() As Byte, ByVal GSTRate As Decimal, ByVal PeriodFrom As Date, ByVal PeriodTo As Date) As dtHeaderRow
            Dim rowdtHeaderRow As dtHeaderRow = CType(Me.NewRow,dtHeaderRow)
            Dim columnValuesArray() As Object = New Object() {ReportHeaderID, CompanyLogo, GSTRate, PeriodFrom, PeriodTo}
            rowdtHeaderRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtHeaderRow)
            Return rowdtHeaderRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function FindByReportHeaderID(ByVal ReportHeaderID As String) As dtHeaderRow
            Return CType(Me.Rows.Find(New Object() {ReportHeaderID}),dtHeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtHeaderDataTable = CType(MyBase.Clone,dtHeaderDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtHeaderDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnReportHeaderID = MyBase.Columns("ReportHeaderID")
            Me.columnCompanyLogo = MyBase.Columns("CompanyLogo")
            Me.columnGSTRate = MyBase.Columns("GSTRate")
            Me.columnPeriodFrom = MyBase.Columns("PeriodFrom")
            Me.columnPeriodTo = MyBase.Columns("PeriodTo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnReportHeaderID = New Global.System.Data.DataColumn("ReportHeaderID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportHeaderID)
            Me.columnCompanyLogo = New Global.System.Data.DataColumn("CompanyLogo", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompanyLogo)
            Me.columnGSTRate = New Global.System.Data.DataColumn("GSTRate", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnGSTRate)
            Me.columnPeriodFrom = New Global.System.Data.DataColumn("PeriodFrom", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeriodFrom)
            Me.columnPeriodTo = New Global.System.Data.DataColumn("PeriodTo", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPeriodTo)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnReportHeaderID}, true))
            Me.columnReportHeaderID.AllowDBNull = false
            Me.columnReportHeaderID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewdtHeaderRow() As dtHeaderRow
            Return CType(Me.NewRow,dtHeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtHeaderRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtHeaderRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.dtHeaderRowChangedEvent) Is Nothing) Then
                RaiseEvent dtHeaderRowChanged(Me, New dtHeaderRowChangeEvent(CType(e.Row,dtHeaderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.dtHeaderRowChangingEvent) Is Nothing) Then
                RaiseEvent dtHeaderRowChanging(Me, New dtHeaderRowChangeEvent(CType(e.Row,dtHeaderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.dtHeaderRowDeletedEvent) Is Nothing) Then
                RaiseEvent dtHeaderRowDeleted(Me, New dtHeaderRowChangeEvent(CType(e.Row,dtHeaderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.dtHeaderRowDeletingEvent) Is Nothing) Then
                RaiseEvent dtHeaderRowDeleting(Me, New dtHeaderRowChangeEvent(CType(e.Row,dtHeaderRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovedtHeaderRow(ByVal row As dtHeaderRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsQuoteItemsReport = New dsQuoteItemsReport()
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
            attribute2.FixedValue = "dtHeaderDataTable"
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
    Partial Public Class dtQuoteRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtQuote As dtQuoteDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtQuote = CType(Me.Table,dtQuoteDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.QuoteIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteID' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.QuoteIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteNo() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.QuoteNoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteNo' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.QuoteNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.QuoteDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteDescription' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.QuoteDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteDateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.QuoteDateTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteDateTime' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.QuoteDateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteMessage() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.QuoteMessageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteMessage' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.QuoteMessageColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteColourLetterHead() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.QuoteColourLetterHeadColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteColourLetterHead' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.QuoteColourLetterHeadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuotePrintTermsConditions() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.QuotePrintTermsConditionsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuotePrintTermsConditions' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.QuotePrintTermsConditionsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteIsVerbal() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.QuoteIsVerbalColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteIsVerbal' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.QuoteIsVerbalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.QuoteTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteTotal' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.QuoteTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteGST() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.QuoteGSTColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteGST' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.QuoteGSTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteFreight() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.QuoteFreightColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteFreight' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.QuoteFreightColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteProfIndemnity() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.QuoteProfIndemnityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteProfIndemnity' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.QuoteProfIndemnityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteCurrencyVariation() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.QuoteCurrencyVariationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteCurrencyVariation' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.QuoteCurrencyVariationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteLostTo() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.QuoteLostToColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteLostTo' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.QuoteLostToColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteEstConversionDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.QuoteEstConversionDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteEstConversionDate' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.QuoteEstConversionDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteEstSuccessRate() As Single
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.QuoteEstSuccessRateColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteEstSuccessRate' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.QuoteEstSuccessRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteActConversionDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.QuoteActConversionDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteActConversionDate' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.QuoteActConversionDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientCompanyID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientCompanyIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientCompanyID' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientCompanyIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientCompanyCode() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientCompanyCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientCompanyCode' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientCompanyCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientCompanyName() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientCompanyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientCompanyName' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientCompanyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientCompanyABN() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientCompanyABNColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientCompanyABN' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientCompanyABNColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientCompanyDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientCompanyDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientCompanyDate' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientCompanyDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientCompanyNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientCompanyNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientCompanyNote' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientCompanyNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientCompanyWebsite() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientCompanyWebsiteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientCompanyWebsite' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientCompanyWebsiteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientCompanyTypeID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientCompanyTypeIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientCompanyTypeID' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientCompanyTypeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientCompanyTypeName() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientCompanyTypeNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientCompanyTypeName' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientCompanyTypeNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientContactID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientContactIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientContactID' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientContactIDColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
