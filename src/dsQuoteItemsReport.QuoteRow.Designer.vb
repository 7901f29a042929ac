Option Strict Off
Option Explicit On

Partial Public Class dsQuoteItemsReport
    Inherits Global.System.Data.DataSet
    
    Partial Public Class dtQuoteRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientContactCode() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientContactCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientContactCode' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientContactCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientContactPosition() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientContactPositionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientContactPosition' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientContactPositionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientContactFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientContactFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientContactFirstName' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientContactFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientContactLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientContactLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientContactLastName' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientContactLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientContactInitials() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientContactInitialsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientContactInitials' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientContactInitialsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientContactPhone1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientContactPhone1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientContactPhone1' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientContactPhone1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientContactPhone2() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientContactPhone2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientContactPhone2' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientContactPhone2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientContactMobile() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientContactMobileColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientContactMobile' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientContactMobileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientContactFax() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientContactFaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientContactFax' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientContactFaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientContactEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientContactEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientContactEmail' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientContactEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientContactNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientContactNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientContactNote' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientContactNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ClientContactPicture() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ClientContactPictureColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ClientContactPicture' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ClientContactPictureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeContactID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.EmployeeContactIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeContactID' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.EmployeeContactIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeContactCode() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.EmployeeContactCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeContactCode' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.EmployeeContactCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeContactPosition() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.EmployeeContactPositionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeContactPosition' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.EmployeeContactPositionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeContactFirstName() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.EmployeeContactFirstNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeContactFirstName' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.EmployeeContactFirstNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeContactLastName() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.EmployeeContactLastNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeContactLastName' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.EmployeeContactLastNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeContactInitials() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.EmployeeContactInitialsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeContactInitials' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.EmployeeContactInitialsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeContactPhone1() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.EmployeeContactPhone1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeContactPhone1' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.EmployeeContactPhone1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeContactPhone2() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.EmployeeContactPhone2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeContactPhone2' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.EmployeeContactPhone2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeContactMobile() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.EmployeeContactMobileColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeContactMobile' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.EmployeeContactMobileColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeContactFax() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.EmployeeContactFaxColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeContactFax' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.EmployeeContactFaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeContactEmail() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.EmployeeContactEmailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeContactEmail' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.EmployeeContactEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeContactNote() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.EmployeeContactNoteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeContactNote' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.EmployeeContactNoteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property EmployeeContactPicture() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.EmployeeContactPictureColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'EmployeeContactPicture' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.EmployeeContactPictureColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StageID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.StageIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StageID' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.StageIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property StageDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.StageDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'StageDescription' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.StageDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReferralID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ReferralIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferralID' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ReferralIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReferralDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ReferralDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReferralDescription' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ReferralDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.PaymentIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentID' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.PaymentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PaymentDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.PaymentDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PaymentDescription' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.PaymentDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TradingNameID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.TradingNameIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TradingNameID' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.TradingNameIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TradingNameCode() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.TradingNameCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TradingNameCode' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.TradingNameCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property TradingNameDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.TradingNameDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TradingNameDescription' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.TradingNameDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReportHeaderID() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtQuote.ReportHeaderIDColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ReportHeaderID' in table 'dtQuote' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtQuote.ReportHeaderIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dtHeaderRow() As dtHeaderRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("dtHeader_dtQuote")),dtHeaderRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("dtHeader_dtQuote"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteIDNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.QuoteIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteIDNull()
            Me(Me.tabledtQuote.QuoteIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteNoNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.QuoteNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteNoNull()
            Me(Me.tabledtQuote.QuoteNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteDescriptionNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.QuoteDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteDescriptionNull()
            Me(Me.tabledtQuote.QuoteDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteDateTimeNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.QuoteDateTimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteDateTimeNull()
            Me(Me.tabledtQuote.QuoteDateTimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteMessageNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.QuoteMessageColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteMessageNull()
            Me(Me.tabledtQuote.QuoteMessageColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteColourLetterHeadNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.QuoteColourLetterHeadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteColourLetterHeadNull()
            Me(Me.tabledtQuote.QuoteColourLetterHeadColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuotePrintTermsConditionsNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.QuotePrintTermsConditionsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuotePrintTermsConditionsNull()
            Me(Me.tabledtQuote.QuotePrintTermsConditionsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteIsVerbalNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.QuoteIsVerbalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteIsVerbalNull()
            Me(Me.tabledtQuote.QuoteIsVerbalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteTotalNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.QuoteTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteTotalNull()
            Me(Me.tabledtQuote.QuoteTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteGSTNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.QuoteGSTColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteGSTNull()
            Me(Me.tabledtQuote.QuoteGSTColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteFreightNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.QuoteFreightColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteFreightNull()
            Me(Me.tabledtQuote.QuoteFreightColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteProfIndemnityNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.QuoteProfIndemnityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteProfIndemnityNull()
            Me(Me.tabledtQuote.QuoteProfIndemnityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteCurrencyVariationNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.QuoteCurrencyVariationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteCurrencyVariationNull()
            Me(Me.tabledtQuote.QuoteCurrencyVariationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteLostToNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.QuoteLostToColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteLostToNull()
            Me(Me.tabledtQuote.QuoteLostToColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteEstConversionDateNull() As Boolean
            Return Me.IsNull(Me.tabledtQuote.QuoteEstConversionDateColumn)
        End Function
        
    End Class
    
End Class
