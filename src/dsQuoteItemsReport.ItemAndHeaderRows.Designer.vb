Option Strict Off
Option Explicit On

Partial Public Class dsQuoteItemsReport
    Inherits Global.System.Data.DataSet
    
    Public Delegate Sub dtQuoteRowChangeEventHandler(ByVal sender As Object, ByVal e As dtQuoteRowChangeEvent)
    
    Public Delegate Sub dtItemRowChangeEventHandler(ByVal sender As Object, ByVal e As dtItemRowChangeEvent)
    
    Public Delegate Sub dtHeaderRowChangeEventHandler(ByVal sender As Object, ByVal e As dtHeaderRowChangeEvent)
    
    Partial Public Class dtItemRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteSectionID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledtItem.QuoteSectionIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteSectionID' in table 'dtItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtItem.QuoteSectionIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteSectionDesc() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtItem.QuoteSectionDescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteSectionDesc' in table 'dtItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtItem.QuoteSectionDescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteSectionSubTotal() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtItem.QuoteSectionSubTotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteSectionSubTotal' in table 'dtItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtItem.QuoteSectionSubTotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteSectionCode() As String
            Get
                Try 
                    Return CType(Me(Me.tabledtItem.QuoteSectionCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteSectionCode' in table 'dtItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtItem.QuoteSectionCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property QuoteID() As Long
            Get
                Try 
                    Return CType(Me(Me.tabledtItem.QuoteIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'QuoteID' in table 'dtItem' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtItem.QuoteIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property dtQuoteRow() As dtQuoteRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("dtQuote_dtItem")),dtQuoteRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("dtQuote_dtItem"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteItemDescriptionNull() As Boolean
            Return Me.IsNull(Me.tabledtItem.QuoteItemDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteItemDescriptionNull()
            Me(Me.tabledtItem.QuoteItemDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteItemPriceNull() As Boolean
            Return Me.IsNull(Me.tabledtItem.QuoteItemPriceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteItemPriceNull()
            Me(Me.tabledtItem.QuoteItemPriceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteItemQtyNull() As Boolean
            Return Me.IsNull(Me.tabledtItem.QuoteItemQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteItemQtyNull()
            Me(Me.tabledtItem.QuoteItemQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteItemTotalNull() As Boolean
            Return Me.IsNull(Me.tabledtItem.QuoteItemTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteItemTotalNull()
            Me(Me.tabledtItem.QuoteItemTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemIDNull() As Boolean
            Return Me.IsNull(Me.tabledtItem.ItemIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemIDNull()
            Me(Me.tabledtItem.ItemIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemCodeNull() As Boolean
            Return Me.IsNull(Me.tabledtItem.ItemCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemCodeNull()
            Me(Me.tabledtItem.ItemCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsItemIsTaxableNull() As Boolean
            Return Me.IsNull(Me.tabledtItem.ItemIsTaxableColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetItemIsTaxableNull()
            Me(Me.tabledtItem.ItemIsTaxableColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWarrantyIDNull() As Boolean
            Return Me.IsNull(Me.tabledtItem.WarrantyIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWarrantyIDNull()
            Me(Me.tabledtItem.WarrantyIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWarrantyDescriptionNull() As Boolean
            Return Me.IsNull(Me.tabledtItem.WarrantyDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWarrantyDescriptionNull()
            Me(Me.tabledtItem.WarrantyDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLeadTimeIDNull() As Boolean
            Return Me.IsNull(Me.tabledtItem.LeadTimeIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLeadTimeIDNull()
            Me(Me.tabledtItem.LeadTimeIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLeadTimeDescriptionNull() As Boolean
            Return Me.IsNull(Me.tabledtItem.LeadTimeDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLeadTimeDescriptionNull()
            Me(Me.tabledtItem.LeadTimeDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteSectionIDNull() As Boolean
            Return Me.IsNull(Me.tabledtItem.QuoteSectionIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteSectionIDNull()
            Me(Me.tabledtItem.QuoteSectionIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteSectionDescNull() As Boolean
            Return Me.IsNull(Me.tabledtItem.QuoteSectionDescColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteSectionDescNull()
            Me(Me.tabledtItem.QuoteSectionDescColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteSectionSubTotalNull() As Boolean
            Return Me.IsNull(Me.tabledtItem.QuoteSectionSubTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteSectionSubTotalNull()
            Me(Me.tabledtItem.QuoteSectionSubTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteSectionCodeNull() As Boolean
            Return Me.IsNull(Me.tabledtItem.QuoteSectionCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteSectionCodeNull()
            Me(Me.tabledtItem.QuoteSectionCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQuoteIDNull() As Boolean
            Return Me.IsNull(Me.tabledtItem.QuoteIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQuoteIDNull()
            Me(Me.tabledtItem.QuoteIDColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class dtHeaderRow
        Inherits Global.System.Data.DataRow
        
        Private tabledtHeader As dtHeaderDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledtHeader = CType(Me.Table,dtHeaderDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ReportHeaderID() As String
            Get
                Return CType(Me(Me.tabledtHeader.ReportHeaderIDColumn),String)
            End Get
            Set
                Me(Me.tabledtHeader.ReportHeaderIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property CompanyLogo() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tabledtHeader.CompanyLogoColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CompanyLogo' in table 'dtHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtHeader.CompanyLogoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property GSTRate() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tabledtHeader.GSTRateColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'GSTRate' in table 'dtHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtHeader.GSTRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PeriodFrom() As Date
            Get
                Try 
                    Return CType(Me(Me.tabledtHeader.PeriodFromColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PeriodFrom' in table 'dtHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtHeader.PeriodFromColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property PeriodTo() As Date
            Get
                Try 
                    Return CType(Me(Me.tabledtHeader.PeriodToColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PeriodTo' in table 'dtHeader' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tabledtHeader.PeriodToColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCompanyLogoNull() As Boolean
            Return Me.IsNull(Me.tabledtHeader.CompanyLogoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCompanyLogoNull()
            Me(Me.tabledtHeader.CompanyLogoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGSTRateNull() As Boolean
            Return Me.IsNull(Me.tabledtHeader.GSTRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGSTRateNull()
            Me(Me.tabledtHeader.GSTRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPeriodFromNull() As Boolean
            Return Me.IsNull(Me.tabledtHeader.PeriodFromColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPeriodFromNull()
            Me(Me.tabledtHeader.PeriodFromColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPeriodToNull() As Boolean
            Return Me.IsNull(Me.tabledtHeader.PeriodToColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPeriodToNull()
            Me(Me.tabledtHeader.PeriodToColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function GetdtQuoteRows() As dtQuoteRow()
            If (Me.Table.ChildRelations("dtHeader_dtQuote") Is Nothing) Then
                Return New dtQuoteRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("dtHeader_dtQuote")),dtQuoteRow())
            End If
        End Function
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class dtQuoteRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As dtQuoteRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As dtQuoteRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As dtQuoteRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class dtItemRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As dtItemRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As dtItemRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As dtItemRow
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
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class dtHeaderRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As dtHeaderRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New(ByVal row As dtHeaderRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As dtHeaderRow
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
