Option Strict Off
Option Explicit On

Partial Public Class dsQuoteItemsReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtQuoteRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteEstConversionDateNull()
            Me(Me.tabledtQuote.QuoteEstConversionDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteEstSuccessRateNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.QuoteEstSuccessRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteEstSuccessRateNull()
            Me(Me.tabledtQuote.QuoteEstSuccessRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteActConversionDateNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.QuoteActConversionDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteActConversionDateNull()
            Me(Me.tabledtQuote.QuoteActConversionDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientCompanyIDNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientCompanyIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientCompanyIDNull()
            Me(Me.tabledtQuote.ClientCompanyIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientCompanyCodeNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientCompanyCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientCompanyCodeNull()
            Me(Me.tabledtQuote.ClientCompanyCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientCompanyNameNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientCompanyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientCompanyNameNull()
            Me(Me.tabledtQuote.ClientCompanyNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientCompanyABNNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientCompanyABNColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientCompanyABNNull()
            Me(Me.tabledtQuote.ClientCompanyABNColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientCompanyDateNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientCompanyDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientCompanyDateNull()
            Me(Me.tabledtQuote.ClientCompanyDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientCompanyNoteNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientCompanyNoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientCompanyNoteNull()
            Me(Me.tabledtQuote.ClientCompanyNoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientCompanyWebsiteNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientCompanyWebsiteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientCompanyWebsiteNull()
            Me(Me.tabledtQuote.ClientCompanyWebsiteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientCompanyTypeIDNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientCompanyTypeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientCompanyTypeIDNull()
            Me(Me.tabledtQuote.ClientCompanyTypeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientCompanyTypeNameNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientCompanyTypeNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientCompanyTypeNameNull()
            Me(Me.tabledtQuote.ClientCompanyTypeNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientContactIDNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientContactIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientContactIDNull()
            Me(Me.tabledtQuote.ClientContactIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientContactCodeNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientContactCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientContactCodeNull()
            Me(Me.tabledtQuote.ClientContactCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientContactPositionNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientContactPositionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientContactPositionNull()
            Me(Me.tabledtQuote.ClientContactPositionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientContactFirstNameNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientContactFirstNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientContactFirstNameNull()
            Me(Me.tabledtQuote.ClientContactFirstNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientContactLastNameNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientContactLastNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientContactLastNameNull()
            Me(Me.tabledtQuote.ClientContactLastNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientContactInitialsNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientContactInitialsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientContactInitialsNull()
            Me(Me.tabledtQuote.ClientContactInitialsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientContactPhone1Null() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientContactPhone1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientContactPhone1Null()
            Me(Me.tabledtQuote.ClientContactPhone1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientContactPhone2Null() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientContactPhone2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientContactPhone2Null()
            Me(Me.tabledtQuote.ClientContactPhone2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientContactMobileNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientContactMobileColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientContactMobileNull()
            Me(Me.tabledtQuote.ClientContactMobileColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientContactFaxNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientContactFaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientContactFaxNull()
            Me(Me.tabledtQuote.ClientContactFaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientContactEmailNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientContactEmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientContactEmailNull()
            Me(Me.tabledtQuote.ClientContactEmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientContactNoteNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientContactNoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientContactNoteNull()
            Me(Me.tabledtQuote.ClientContactNoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsClientContactPictureNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ClientContactPictureColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetClientContactPictureNull()
            Me(Me.tabledtQuote.ClientContactPictureColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeContactIDNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.EmployeeContactIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeContactIDNull()
            Me(Me.tabledtQuote.EmployeeContactIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeContactCodeNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.EmployeeContactCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeContactCodeNull()
            Me(Me.tabledtQuote.EmployeeContactCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeContactPositionNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.EmployeeContactPositionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeContactPositionNull()
            Me(Me.tabledtQuote.EmployeeContactPositionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeContactFirstNameNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.EmployeeContactFirstNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeContactFirstNameNull()
            Me(Me.tabledtQuote.EmployeeContactFirstNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeContactLastNameNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.EmployeeContactLastNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeContactLastNameNull()
            Me(Me.tabledtQuote.EmployeeContactLastNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeContactInitialsNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.EmployeeContactInitialsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeContactInitialsNull()
            Me(Me.tabledtQuote.EmployeeContactInitialsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeContactPhone1Null() As Boolean
            Return Me.IsNull(Me.tabledtQuote.EmployeeContactPhone1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeContactPhone1Null()
            Me(Me.tabledtQuote.EmployeeContactPhone1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeContactPhone2Null() As Boolean
            Return Me.IsNull(Me.tabledtQuote.EmployeeContactPhone2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeContactPhone2Null()
            Me(Me.tabledtQuote.EmployeeContactPhone2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeContactMobileNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.EmployeeContactMobileColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeContactMobileNull()
            Me(Me.tabledtQuote.EmployeeContactMobileColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeContactFaxNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.EmployeeContactFaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeContactFaxNull()
            Me(Me.tabledtQuote.EmployeeContactFaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeContactEmailNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.EmployeeContactEmailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeContactEmailNull()
            Me(Me.tabledtQuote.EmployeeContactEmailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeContactNoteNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.EmployeeContactNoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeContactNoteNull()
            Me(Me.tabledtQuote.EmployeeContactNoteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsEmployeeContactPictureNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.EmployeeContactPictureColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetEmployeeContactPictureNull()
            Me(Me.tabledtQuote.EmployeeContactPictureColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStageIDNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.StageIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStageIDNull()
            Me(Me.tabledtQuote.StageIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStageDescriptionNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.StageDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStageDescriptionNull()
            Me(Me.tabledtQuote.StageDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReferralIDNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ReferralIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReferralIDNull()
            Me(Me.tabledtQuote.ReferralIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReferralDescriptionNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ReferralDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReferralDescriptionNull()
            Me(Me.tabledtQuote.ReferralDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaymentIDNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.PaymentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaymentIDNull()
            Me(Me.tabledtQuote.PaymentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPaymentDescriptionNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.PaymentDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPaymentDescriptionNull()
            Me(Me.tabledtQuote.PaymentDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTradingNameIDNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.TradingNameIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTradingNameIDNull()
            Me(Me.tabledtQuote.TradingNameIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTradingNameCodeNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.TradingNameCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTradingNameCodeNull()
            Me(Me.tabledtQuote.TradingNameCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTradingNameDescriptionNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.TradingNameDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTradingNameDescriptionNull()
            Me(Me.tabledtQuote.TradingNameDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReportHeaderIDNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.ReportHeaderIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReportHeaderIDNull()
            Me(Me.tabledtQuote.ReportHeaderIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetdtItemRows() As dtItemRow()
            If (Me.Table.ChildRelations("dtQuote_dtItem") Is Nothing) Then
                Return New dtItemRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("dtQuote_dtItem")),dtItemRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class dtItemRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtItem As dtItemDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtItem = CType(Me.Table,dtItemDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteItemID() As Long
            Get
                Return CType(Me(Me.tabledtItem.QuoteItemIDColumn),Long)
            End Get
            Set
                Me(Me.tabledtItem.QuoteItemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteItemDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtItem.QuoteItemDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteItemDescription' in table 'dtItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtItem.QuoteItemDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteItemPrice() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtItem.QuoteItemPriceColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteItemPrice' in table 'dtItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtItem.QuoteItemPriceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteItemQty() As Integer
            Get
                Try 
                    Return CType(Me(Me.tabledtItem.QuoteItemQtyColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteItemQty' in table 'dtItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtItem.QuoteItemQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteItemTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtItem.QuoteItemTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteItemTotal' in table 'dtItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtItem.QuoteItemTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledtItem.ItemIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemID' in table 'dtItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtItem.ItemIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemCode() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtItem.ItemCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemCode' in table 'dtItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtItem.ItemCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ItemIsTaxable() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tabledtItem.ItemIsTaxableColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ItemIsTaxable' in table 'dtItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtItem.ItemIsTaxableColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WarrantyID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledtItem.WarrantyIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WarrantyID' in table 'dtItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtItem.WarrantyIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property WarrantyDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtItem.WarrantyDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WarrantyDescription' in table 'dtItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtItem.WarrantyDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LeadTimeID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledtItem.LeadTimeIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LeadTimeID' in table 'dtItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtItem.LeadTimeIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property LeadTimeDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtItem.LeadTimeDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LeadTimeDescription' in table 'dtItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtItem.LeadTimeDescriptionColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
