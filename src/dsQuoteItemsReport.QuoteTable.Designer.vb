Partial Public Class dsQuoteItemsReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtQuoteDataTable
        Inherits Global.System.Data.TypedTableBase(Of dtQuoteRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReportHeaderIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReportHeaderID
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As dtQuoteRow
            Get
                Return CType(Me.Rows(index),dtQuoteRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AdddtQuoteRow(ByVal row As dtQuoteRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Function AdddtQuoteRow( _
                    ByVal QuoteID As Long,  _
                    ByVal QuoteNo As String,  _
                    ByVal QuoteDescription As String,  _
                    ByVal QuoteDateTime As Date,  _
                    ByVal QuoteMessage As String,  _
                    ByVal QuoteColourLetterHead As Boolean,  _
                    ByVal QuotePrintTermsConditions As Boolean,  _
                    ByVal QuoteIsVerbal As Boolean,  _
                    ByVal QuoteTotal As Decimal,  _
                    ByVal QuoteGST As Decimal,  _
                    ByVal QuoteFreight As Decimal,  _
                    ByVal QuoteProfIndemnity As String,  _
                    ByVal QuoteCurrencyVariation As String,  _
                    ByVal QuoteLostTo As String,  _
                    ByVal QuoteEstConversionDate As Date,  _
                    ByVal QuoteEstSuccessRate As Single,  _
                    ByVal QuoteActConversionDate As Date,  _
                    ByVal ClientCompanyID As Long,  _
                    ByVal ClientCompanyCode As String,  _
                    ByVal ClientCompanyName As String,  _
                    ByVal ClientCompanyABN As String,  _
                    ByVal ClientCompanyDate As Date,  _
                    ByVal ClientCompanyNote As String,  _
                    ByVal ClientCompanyWebsite As String,  _
                    ByVal ClientCompanyTypeID As Long,  _
                    ByVal ClientCompanyTypeName As String,  _
                    ByVal ClientContactID As Long,  _
                    ByVal ClientContactCode As String,  _
                    ByVal ClientContactPosition As String,  _
                    ByVal ClientContactFirstName As String,  _
                    ByVal ClientContactLastName As String,  _
                    ByVal ClientContactInitials As String,  _
                    ByVal ClientContactPhone1 As String,  _
                    ByVal ClientContactPhone2 As String,  _
                    ByVal ClientContactMobile As String,  _
                    ByVal ClientContactFax As String,  _
                    ByVal ClientContactEmail As String,  _
                    ByVal ClientContactNote As String,  _
                    ByVal ClientContactPicture() As Byte,  _
                    ByVal EmployeeContactID As Long,  _
                    ByVal EmployeeContactCode As String,  _
                    ByVal EmployeeContactPosition As String,  _
                    ByVal EmployeeContactFirstName As String,  _
                    ByVal EmployeeContactLastName As String,  _
                    ByVal EmployeeContactInitials As String,  _
                    ByVal EmployeeContactPhone1 As String,  _
                    ByVal EmployeeContactPhone2 As String,  _
                    ByVal EmployeeContactMobile As String,  _
                    ByVal EmployeeContactFax As String,  _
                    ByVal EmployeeContactEmail As String,  _
                    ByVal EmployeeContactNote As String,  _
                    ByVal EmployeeContactPicture() As Byte,  _
                    ByVal StageID As Long,  _
                    ByVal StageDescription As String,  _
                    ByVal ReferralID As Long,  _
                    ByVal ReferralDescription As String,  _
                    ByVal PaymentID As Long,  _
                    ByVal PaymentDescription As String,  _
                    ByVal TradingNameID As Long,  _
                    ByVal TradingNameCode As String,  _
                    ByVal TradingNameDescription As String,  _
                    ByVal parentdtHeaderRowBydtHeader_dtQuote As dtHeaderRow) As dtQuoteRow
            Dim rowdtQuoteRow As dtQuoteRow = CType(Me.NewRow,dtQuoteRow)
            Dim columnValuesArray() As Object = New Object() {QuoteID, QuoteNo, QuoteDescription, QuoteDateTime, QuoteMessage, QuoteColourLetterHead, QuotePrintTermsConditions, QuoteIsVerbal, QuoteTotal, QuoteGST, QuoteFreight, QuoteProfIndemnity, QuoteCurrencyVariation, QuoteLostTo, QuoteEstConversionDate, QuoteEstSuccessRate, QuoteActConversionDate, ClientCompanyID, ClientCompanyCode, ClientCompanyName, ClientCompanyABN, ClientCompanyDate, ClientCompanyNote, ClientCompanyWebsite, ClientCompanyTypeID, ClientCompanyTypeName, ClientContactID, ClientContactCode, ClientContactPosition, ClientContactFirstName, ClientContactLastName, ClientContactInitials, ClientContactPhone1, ClientContactPhone2, ClientContactMobile, ClientContactFax, ClientContactEmail, ClientContactNote, ClientContactPicture, EmployeeContactID, EmployeeContactCode, EmployeeContactPosition, EmployeeContactFirstName, EmployeeContactLastName, EmployeeContactInitials, EmployeeContactPhone1, EmployeeContactPhone2, EmployeeContactMobile, EmployeeContactFax, EmployeeContactEmail, EmployeeContactNote, EmployeeContactPicture, StageID, StageDescription, ReferralID, ReferralDescription, PaymentID, PaymentDescription, TradingNameID, TradingNameCode, TradingNameDescription, Nothing}
            If (Not (parentdtHeaderRowBydtHeader_dtQuote) Is Nothing) Then
                columnValuesArray(61) = parentdtHeaderRowBydtHeader_dtQuote(0)
            End If
            rowdtQuoteRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowdtQuoteRow)
            Return rowdtQuoteRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As dtQuoteDataTable = CType(MyBase.Clone,dtQuoteDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New dtQuoteDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub InitVars()
            Me.columnQuoteID = MyBase.Columns("QuoteID")
            Me.columnQuoteNo = MyBase.Columns("QuoteNo")
            Me.columnQuoteDescription = MyBase.Columns("QuoteDescription")
            Me.columnQuoteDateTime = MyBase.Columns("QuoteDateTime")
            Me.columnQuoteMessage = MyBase.Columns("QuoteMessage")
            Me.columnQuoteColourLetterHead = MyBase.Columns("QuoteColourLetterHead")
            Me.columnQuotePrintTermsConditions = MyBase.Columns("QuotePrintTermsConditions")
            Me.columnQuoteIsVerbal = MyBase.Columns("QuoteIsVerbal")
            Me.columnQuoteTotal = MyBase.Columns("QuoteTotal")
            Me.columnQuoteGST = MyBase.Columns("QuoteGST")
            Me.columnQuoteFreight = MyBase.Columns("QuoteFreight")
            Me.columnQuoteProfIndemnity = MyBase.Columns("QuoteProfIndemnity")
            Me.columnQuoteCurrencyVariation = MyBase.Columns("QuoteCurrencyVariation")
            Me.columnQuoteLostTo = MyBase.Columns("QuoteLostTo")
            Me.columnQuoteEstConversionDate = MyBase.Columns("QuoteEstConversionDate")
            Me.columnQuoteEstSuccessRate = MyBase.Columns("QuoteEstSuccessRate")
            Me.columnQuoteActConversionDate = MyBase.Columns("QuoteActConversionDate")
            Me.columnClientCompanyID = MyBase.Columns("ClientCompanyID")
            Me.columnClientCompanyCode = MyBase.Columns("ClientCompanyCode")
            Me.columnClientCompanyName = MyBase.Columns("ClientCompanyName")
            Me.columnClientCompanyABN = MyBase.Columns("ClientCompanyABN")
            Me.columnClientCompanyDate = MyBase.Columns("ClientCompanyDate")
            Me.columnClientCompanyNote = MyBase.Columns("ClientCompanyNote")
            Me.columnClientCompanyWebsite = MyBase.Columns("ClientCompanyWebsite")
            Me.columnClientCompanyTypeID = MyBase.Columns("ClientCompanyTypeID")
            Me.columnClientCompanyTypeName = MyBase.Columns("ClientCompanyTypeName")
            Me.columnClientContactID = MyBase.Columns("ClientContactID")
            Me.columnClientContactCode = MyBase.Columns("ClientContactCode")
            Me.columnClientContactPosition = MyBase.Columns("ClientContactPosition")
            Me.columnClientContactFirstName = MyBase.Columns("ClientContactFirstName")
            Me.columnClientContactLastName = MyBase.Columns("ClientContactLastName")
            Me.columnClientContactInitials = MyBase.Columns("ClientContactInitials")
            Me.columnClientContactPhone1 = MyBase.Columns("ClientContactPhone1")
            Me.columnClientContactPhone2 = MyBase.Columns("ClientContactPhone2")
            Me.columnClientContactMobile = MyBase.Columns("ClientContactMobile")
            Me.columnClientContactFax = MyBase.Columns("ClientContactFax")
            Me.columnClientContactEmail = MyBase.Columns("ClientContactEmail")
            Me.columnClientContactNote = MyBase.Columns("ClientContactNote")
            Me.columnClientContactPicture = MyBase.Columns("ClientContactPicture")
            Me.columnEmployeeContactID = MyBase.Columns("EmployeeContactID")
            Me.columnEmployeeContactCode = MyBase.Columns("EmployeeContactCode")
            Me.columnEmployeeContactPosition = MyBase.Columns("EmployeeContactPosition")
            Me.columnEmployeeContactFirstName = MyBase.Columns("EmployeeContactFirstName")
            Me.columnEmployeeContactLastName = MyBase.Columns("EmployeeContactLastName")
            Me.columnEmployeeContactInitials = MyBase.Columns("EmployeeContactInitials")
            Me.columnEmployeeContactPhone1 = MyBase.Columns("EmployeeContactPhone1")
            Me.columnEmployeeContactPhone2 = MyBase.Columns("EmployeeContactPhone2")
            Me.columnEmployeeContactMobile = MyBase.Columns("EmployeeContactMobile")
            Me.columnEmployeeContactFax = MyBase.Columns("EmployeeContactFax")
            Me.columnEmployeeContactEmail = MyBase.Columns("EmployeeContactEmail")
            Me.columnEmployeeContactNote = MyBase.Columns("EmployeeContactNote")
            Me.columnEmployeeContactPicture = MyBase.Columns("EmployeeContactPicture")
            Me.columnStageID = MyBase.Columns("StageID")
            Me.columnStageDescription = MyBase.Columns("StageDescription")
            Me.columnReferralID = MyBase.Columns("ReferralID")
            Me.columnReferralDescription = MyBase.Columns("ReferralDescription")
            Me.columnPaymentID = MyBase.Columns("PaymentID")
            Me.columnPaymentDescription = MyBase.Columns("PaymentDescription")
            Me.columnTradingNameID = MyBase.Columns("TradingNameID")
            Me.columnTradingNameCode = MyBase.Columns("TradingNameCode")
            Me.columnTradingNameDescription = MyBase.Columns("TradingNameDescription")
            Me.columnReportHeaderID = MyBase.Columns("ReportHeaderID")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Private Sub InitClass()
            Me.columnQuoteID = New Global.System.Data.DataColumn("QuoteID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteID)
            Me.columnQuoteNo = New Global.System.Data.DataColumn("QuoteNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteNo)
            Me.columnQuoteDescription = New Global.System.Data.DataColumn("QuoteDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteDescription)
            Me.columnQuoteDateTime = New Global.System.Data.DataColumn("QuoteDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteDateTime)
            Me.columnQuoteMessage = New Global.System.Data.DataColumn("QuoteMessage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteMessage)
            Me.columnQuoteColourLetterHead = New Global.System.Data.DataColumn("QuoteColourLetterHead", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteColourLetterHead)
            Me.columnQuotePrintTermsConditions = New Global.System.Data.DataColumn("QuotePrintTermsConditions", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuotePrintTermsConditions)
            Me.columnQuoteIsVerbal = New Global.System.Data.DataColumn("QuoteIsVerbal", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteIsVerbal)
            Me.columnQuoteTotal = New Global.System.Data.DataColumn("QuoteTotal", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteTotal)
            Me.columnQuoteGST = New Global.System.Data.DataColumn("QuoteGST", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteGST)
            Me.columnQuoteFreight = New Global.System.Data.DataColumn("QuoteFreight", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteFreight)
            Me.columnQuoteProfIndemnity = New Global.System.Data.DataColumn("QuoteProfIndemnity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteProfIndemnity)
            Me.columnQuoteCurrencyVariation = New Global.System.Data.DataColumn("QuoteCurrencyVariation", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteCurrencyVariation)
            Me.columnQuoteLostTo = New Global.System.Data.DataColumn("QuoteLostTo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteLostTo)
            Me.columnQuoteEstConversionDate = New Global.System.Data.DataColumn("QuoteEstConversionDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteEstConversionDate)
            Me.columnQuoteEstSuccessRate = New Global.System.Data.DataColumn("QuoteEstSuccessRate", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteEstSuccessRate)
            Me.columnQuoteActConversionDate = New Global.System.Data.DataColumn("QuoteActConversionDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnQuoteActConversionDate)
            Me.columnClientCompanyID = New Global.System.Data.DataColumn("ClientCompanyID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCompanyID)
            Me.columnClientCompanyCode = New Global.System.Data.DataColumn("ClientCompanyCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCompanyCode)
            Me.columnClientCompanyName = New Global.System.Data.DataColumn("ClientCompanyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCompanyName)
            Me.columnClientCompanyABN = New Global.System.Data.DataColumn("ClientCompanyABN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCompanyABN)
            Me.columnClientCompanyDate = New Global.System.Data.DataColumn("ClientCompanyDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCompanyDate)
            Me.columnClientCompanyNote = New Global.System.Data.DataColumn("ClientCompanyNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCompanyNote)
            Me.columnClientCompanyWebsite = New Global.System.Data.DataColumn("ClientCompanyWebsite", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCompanyWebsite)
            Me.columnClientCompanyTypeID = New Global.System.Data.DataColumn("ClientCompanyTypeID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCompanyTypeID)
            Me.columnClientCompanyTypeName = New Global.System.Data.DataColumn("ClientCompanyTypeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientCompanyTypeName)
            Me.columnClientContactID = New Global.System.Data.DataColumn("ClientContactID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientContactID)
            Me.columnClientContactCode = New Global.System.Data.DataColumn("ClientContactCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientContactCode)
            Me.columnClientContactPosition = New Global.System.Data.DataColumn("ClientContactPosition", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientContactPosition)
            Me.columnClientContactFirstName = New Global.System.Data.DataColumn("ClientContactFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientContactFirstName)
            Me.columnClientContactLastName = New Global.System.Data.DataColumn("ClientContactLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientContactLastName)
            Me.columnClientContactInitials = New Global.System.Data.DataColumn("ClientContactInitials", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientContactInitials)
            Me.columnClientContactPhone1 = New Global.System.Data.DataColumn("ClientContactPhone1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientContactPhone1)
            Me.columnClientContactPhone2 = New Global.System.Data.DataColumn("ClientContactPhone2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientContactPhone2)
            Me.columnClientContactMobile = New Global.System.Data.DataColumn("ClientContactMobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientContactMobile)
            Me.columnClientContactFax = New Global.System.Data.DataColumn("ClientContactFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientContactFax)
            Me.columnClientContactEmail = New Global.System.Data.DataColumn("ClientContactEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientContactEmail)
            Me.columnClientContactNote = New Global.System.Data.DataColumn("ClientContactNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientContactNote)
            Me.columnClientContactPicture = New Global.System.Data.DataColumn("ClientContactPicture", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnClientContactPicture)
            Me.columnEmployeeContactID = New Global.System.Data.DataColumn("EmployeeContactID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeContactID)
            Me.columnEmployeeContactCode = New Global.System.Data.DataColumn("EmployeeContactCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeContactCode)
            Me.columnEmployeeContactPosition = New Global.System.Data.DataColumn("EmployeeContactPosition", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeContactPosition)
            Me.columnEmployeeContactFirstName = New Global.System.Data.DataColumn("EmployeeContactFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeContactFirstName)
            Me.columnEmployeeContactLastName = New Global.System.Data.DataColumn("EmployeeContactLastName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeContactLastName)
            Me.columnEmployeeContactInitials = New Global.System.Data.DataColumn("EmployeeContactInitials", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeContactInitials)
            Me.columnEmployeeContactPhone1 = New Global.System.Data.DataColumn("EmployeeContactPhone1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeContactPhone1)
            Me.columnEmployeeContactPhone2 = New Global.System.Data.DataColumn("EmployeeContactPhone2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeContactPhone2)
            Me.columnEmployeeContactMobile = New Global.System.Data.DataColumn("EmployeeContactMobile", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeContactMobile)
            Me.columnEmployeeContactFax = New Global.System.Data.DataColumn("EmployeeContactFax", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeContactFax)
            Me.columnEmployeeContactEmail = New Global.System.Data.DataColumn("EmployeeContactEmail", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeContactEmail)
            Me.columnEmployeeContactNote = New Global.System.Data.DataColumn("EmployeeContactNote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeContactNote)
            Me.columnEmployeeContactPicture = New Global.System.Data.DataColumn("EmployeeContactPicture", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmployeeContactPicture)
            Me.columnStageID = New Global.System.Data.DataColumn("StageID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStageID)
            Me.columnStageDescription = New Global.System.Data.DataColumn("StageDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStageDescription)
            Me.columnReferralID = New Global.System.Data.DataColumn("ReferralID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferralID)
            Me.columnReferralDescription = New Global.System.Data.DataColumn("ReferralDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferralDescription)
            Me.columnPaymentID = New Global.System.Data.DataColumn("PaymentID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentID)
            Me.columnPaymentDescription = New Global.System.Data.DataColumn("PaymentDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPaymentDescription)
            Me.columnTradingNameID = New Global.System.Data.DataColumn("TradingNameID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTradingNameID)
            Me.columnTradingNameCode = New Global.System.Data.DataColumn("TradingNameCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTradingNameCode)
            Me.columnTradingNameDescription = New Global.System.Data.DataColumn("TradingNameDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTradingNameDescription)
            Me.columnReportHeaderID = New Global.System.Data.DataColumn("ReportHeaderID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReportHeaderID)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnQuoteID}, false))
            Me.columnQuoteID.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function NewdtQuoteRow() As dtQuoteRow
            Return CType(Me.NewRow,dtQuoteRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New dtQuoteRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(dtQuoteRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.dtQuoteRowChangedEvent) Is Nothing) Then
                RaiseEvent dtQuoteRowChanged(Me, New dtQuoteRowChangeEvent(CType(e.Row,dtQuoteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.dtQuoteRowChangingEvent) Is Nothing) Then
                RaiseEvent dtQuoteRowChanging(Me, New dtQuoteRowChangeEvent(CType(e.Row,dtQuoteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.dtQuoteRowDeletedEvent) Is Nothing) Then
                RaiseEvent dtQuoteRowDeleted(Me, New dtQuoteRowChangeEvent(CType(e.Row,dtQuoteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.dtQuoteRowDeletingEvent) Is Nothing) Then
                RaiseEvent dtQuoteRowDeleting(Me, New dtQuoteRowChangeEvent(CType(e.Row,dtQuoteRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub RemovedtQuoteRow(ByVal row As dtQuoteRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
