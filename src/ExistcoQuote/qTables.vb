' The quote tables q*: one typed DataSet and one DataAdapter per table.
Namespace ExistcoQuote

    Public Class qQuoteDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            ' The new table has to end up at index 0 of Tables, because the qQuote property reads
            ' Tables(0). If anything put another table ahead of it, the CType there would throw.
            MyBase.New(New qQuoteDataTable())
        End Sub

        Public ReadOnly Property qQuote As qQuoteDataTable
            Get
                ' CType throws InvalidCastException when Tables(0) is not a qQuoteDataTable; it
                ' does not return Nothing. A wrong table order shows up here as an exception, not
                ' as a null.
                Return CType(Tables(0), qQuoteDataTable)
            End Get
        End Property

        ''' <summary>
        ''' Table definition for qQuote. Columns come from the schema string handed to
        ''' DeklaritTable, and the generic argument makes qQuoteRow the row type that this table
        ''' hands out.
        ''' </summary>
        Public Class qQuoteDataTable
            Inherits DeklaritTable(Of qQuoteRow)

            Public Sub New()
                ' The schema string is a comma-separated list of "name type" entries, and QuoteID
                ' is marked identity. These names are the exact keys that the row properties below
                ' pass to GetField and SetField, so a renamed column has to be renamed in both
                ' places. Types pair with the property types: money with Decimal, short with
                ' Short, date with Date, bool with Boolean, int with Integer.
                MyBase.New("qQuote", "QuoteID int identity, QuoteNo string, QuoteDescription string, QuoteDateTime date, QuoteMessage string, " &
                    "QuoteColourLetterHead bool, QuotePrintTermsConditions bool, QuoteIsVerbal bool, QuoteGST money, QuoteFreight money, " &
                    "QuoteProfIndemnity string, QuoteCurrencyVariation string, QuoteLostTo string, qQuoteCustomerCompanyCompanyID int, " &
                    "qCustomerContactContactID int, qEmployeeContactContactID int, QuoteIsActive bool, StageID int, ReferralID int, " &
                    "PaymentID int, TradingNameID int, QuoteEstConversionDate date, QuoteEstSuccessRate short, " &
                    "QuoteActConversionDate date")
            End Sub
        End Class

        ''' <summary>
        ''' Typed row for qQuote. Every property reads with GetField(Of T) and writes with SetField
        ''' under its column name. Nothing is validated here, so ranges and required values are left
        ''' to DeklaritRow and whatever sits behind it.
        ''' </summary>
        Public Class qQuoteRow
            Inherits DeklaritRow

            ''' <summary>
            ''' DataTable builds rows through a DataRowBuilder, so this constructor exists only to
            ''' forward that builder to DeklaritRow; code should get rows from the table, not call
            ''' it directly.
            ''' </summary>
            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' The string passed to GetField and SetField is the column key. A misspelt key
            ''' compiles fine, because the name is only text.
            ''' </summary>
            Public Property QuoteNo As String
                Get
                    Return GetField(Of String)("QuoteNo")
                End Get
                Set(ByVal value As String)
                    SetField("QuoteNo", value)
                End Set
            End Property

            Public Property QuoteDescription As String
                Get
                    Return GetField(Of String)("QuoteDescription")
                End Get
                Set(ByVal value As String)
                    SetField("QuoteDescription", value)
                End Set
            End Property

            ''' <summary>
            ''' The Of Date type argument has to match the date column type in the schema string;
            ''' changing one without the other puts a mismatched type between the property and the
            ''' column.
            ''' </summary>
            Public Property QuoteDateTime As Date
                Get
                    Return GetField(Of Date)("QuoteDateTime")
                End Get
                Set(ByVal value As Date)
                    SetField("QuoteDateTime", value)
                End Set
            End Property

            Public Property QuoteMessage As String
                Get
                    Return GetField(Of String)("QuoteMessage")
                End Get
                Set(ByVal value As String)
                    SetField("QuoteMessage", value)
                End Set
            End Property

            ''' <summary>
            ''' QuoteIsVerbal is a bool column read as Boolean, like the other flag columns in this
            ''' row.
            ''' </summary>
            Public Property QuoteIsVerbal As Boolean
                Get
                    Return GetField(Of Boolean)("QuoteIsVerbal")
                End Get
                Set(ByVal value As Boolean)
                    SetField("QuoteIsVerbal", value)
                End Set
            End Property

            ''' <summary>
            ''' QuoteGST and QuoteFreight are money columns read as Decimal. Decimal keeps currency
            ''' amounts exact in base ten, with no binary floating-point rounding.
            ''' </summary>
            Public Property QuoteGST As Decimal
                Get
                    Return GetField(Of Decimal)("QuoteGST")
                End Get
                Set(ByVal value As Decimal)
                    SetField("QuoteGST", value)
                End Set
            End Property

            Public Property QuoteFreight As Decimal
                Get
                    Return GetField(Of Decimal)("QuoteFreight")
                End Get
                Set(ByVal value As Decimal)
                    SetField("QuoteFreight", value)
                End Set
            End Property

            ''' <summary>
            ''' QuoteProfIndemnity, QuoteCurrencyVariation and QuoteLostTo are free-text string
            ''' columns; none of them is checked against a list of allowed values here.
            ''' </summary>
            Public Property QuoteProfIndemnity As String
                Get
                    Return GetField(Of String)("QuoteProfIndemnity")
                End Get
                Set(ByVal value As String)
                    SetField("QuoteProfIndemnity", value)
                End Set
            End Property

            Public Property QuoteCurrencyVariation As String
                Get
                    Return GetField(Of String)("QuoteCurrencyVariation")
                End Get
                Set(ByVal value As String)
                    SetField("QuoteCurrencyVariation", value)
                End Set
            End Property

            Public Property QuoteLostTo As String
                Get
                    Return GetField(Of String)("QuoteLostTo")
                End Get
                Set(ByVal value As String)
                    SetField("QuoteLostTo", value)
                End Set
            End Property

            ''' <summary>
            ''' The three Integer key columns that follow are plain numbers. The row gives no typed
            ''' link to the records they point at, so any lookup goes through a separate adapter
            ''' call.
            ''' </summary>
            Public Property qQuoteCustomerCompanyCompanyID As Integer
                Get
                    Return GetField(Of Integer)("qQuoteCustomerCompanyCompanyID")
                End Get
                Set(ByVal value As Integer)
                    SetField("qQuoteCustomerCompanyCompanyID", value)
                End Set
            End Property

            Public Property qCustomerContactContactID As Integer
                Get
                    Return GetField(Of Integer)("qCustomerContactContactID")
                End Get
                Set(ByVal value As Integer)
                    SetField("qCustomerContactContactID", value)
                End Set
            End Property

            Public Property qEmployeeContactContactID As Integer
                Get
                    Return GetField(Of Integer)("qEmployeeContactContactID")
                End Get
                Set(ByVal value As Integer)
                    SetField("qEmployeeContactContactID", value)
                End Set
            End Property

            ''' <summary>
            ''' QuoteIsActive is a flag the adapters here never filter on; Fill returns a quote by
            ''' its key whatever this flag holds.
            ''' </summary>
            Public Property QuoteIsActive As Boolean
                Get
                    Return GetField(Of Boolean)("QuoteIsActive")
                End Get
                Set(ByVal value As Boolean)
                    SetField("QuoteIsActive", value)
                End Set
            End Property

            ''' <summary>
            ''' StageID has the same name as the identity column of qStage, so a value read here can
            ''' be handed to qStageDataAdapter.Fill to load that stage. ReferralID, PaymentID and
            ''' TradingNameID pair the same way with qReferral, qPayment and qTradingNames.
            ''' </summary>
            Public Property StageID As Integer
                Get
                    Return GetField(Of Integer)("StageID")
                End Get
                Set(ByVal value As Integer)
                    SetField("StageID", value)
                End Set
            End Property

            Public Property ReferralID As Integer
                Get
                    Return GetField(Of Integer)("ReferralID")
                End Get
                Set(ByVal value As Integer)
                    SetField("ReferralID", value)
                End Set
            End Property

            Public Property PaymentID As Integer
                Get
                    Return GetField(Of Integer)("PaymentID")
                End Get
                Set(ByVal value As Integer)
                    SetField("PaymentID", value)
                End Set
            End Property

            Public Property TradingNameID As Integer
                Get
                    Return GetField(Of Integer)("TradingNameID")
                End Get
                Set(ByVal value As Integer)
                    SetField("TradingNameID", value)
                End Set
            End Property

            ''' <summary>
            ''' Date is a value type, so this property cannot express an empty column. Clear it with
            ''' SetQuoteEstConversionDateNull instead.
            ''' </summary>
            Public Property QuoteEstConversionDate As Date
                Get
                    Return GetField(Of Date)("QuoteEstConversionDate")
                End Get
                Set(ByVal value As Date)
                    SetField("QuoteEstConversionDate", value)
                End Set
            End Property

            ''' <summary>
            ''' QuoteEstSuccessRate is a short column, so callers holding an Integer must narrow it.
            ''' With VB's default overflow checks, a value outside -32768..32767 raises
            ''' OverflowException on that conversion before SetField runs.
            ''' </summary>
            Public Property QuoteEstSuccessRate As Short
                Get
                    Return GetField(Of Short)("QuoteEstSuccessRate")
                End Get
                Set(ByVal value As Short)
                    SetField("QuoteEstSuccessRate", value)
                End Set
            End Property

            ''' <summary>
            ''' QuoteActConversionDate has the same value-type limit as QuoteEstConversionDate;
            ''' SetQuoteActConversionDateNull is its clearing counterpart.
            ''' </summary>
            Public Property QuoteActConversionDate As Date
                Get
                    Return GetField(Of Date)("QuoteActConversionDate")
                End Get
                Set(ByVal value As Date)
                    SetField("QuoteActConversionDate", value)
                End Set
            End Property

            ''' <summary>
            ''' Passes Nothing to SetField directly instead of going through the Date property.
            ''' Assigning Nothing to that Date-typed property would turn into Date.MinValue, a real
            ''' date, not an empty column.
            ''' </summary>
            Public Sub SetQuoteEstConversionDateNull()
                SetField("QuoteEstConversionDate", Nothing)
            End Sub

            ''' <summary>
            ''' Same pattern as SetQuoteEstConversionDateNull, applied to QuoteActConversionDate.
            ''' </summary>
            Public Sub SetQuoteActConversionDateNull()
                SetField("QuoteActConversionDate", Nothing)
            End Sub
        End Class
    End Class

    Public Class qQuoteDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Uses the same table name, "qQuote", that qQuoteDataTable gives its table.
            MyBase.New("qQuote")
        End Sub

        ''' <summary>
        ''' Filters on the identity column QuoteID. The Integer returned is whatever FillWhere
        ''' reports for that load.
        ''' </summary>
        Public Function FillByQuoteID(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "QuoteID = @p0", id)
        End Function

        ''' <summary>
        ''' Builds exactly the same filter and argument as FillByQuoteID, so the two overloads load
        ''' the same rows. The id is taken as Long although the row properties are Integer.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "QuoteID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' qItemType holds only an identity key and a name, which makes it the simplest of these
    ''' tables.
    ''' </summary>
    Public Class qItemTypeDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New qItemTypeDataTable())
        End Sub

        Public ReadOnly Property qItemType As qItemTypeDataTable
            Get
                Return CType(Tables(0), qItemTypeDataTable)
            End Get
        End Property

        Public Class qItemTypeDataTable
            Inherits DeklaritTable(Of qItemTypeRow)

            Public Sub New()
                MyBase.New("qItemType", "ItemTypeID int identity, ItemTypeName string")
            End Sub

            ''' <summary>
            ''' Takes only the name: ItemTypeID is the identity column and is not passed.
            ''' </summary>
            Public Function AddqItemTypeRow(ByVal ItemTypeName As String) As qItemTypeRow
                Return AddRowFrom(ItemTypeName)
            End Function
        End Class

        Public Class qItemTypeRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ItemTypeName As String
                Get
                    Return GetField(Of String)("ItemTypeName")
                End Get
                Set(ByVal value As String)
                    SetField("ItemTypeName", value)
                End Set
            End Property
        End Class
    End Class

    Public Class qItemTypeDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("qItemType")
        End Sub

        ''' <summary>
        ''' The overload without an id passes an empty filter and no parameter value; it is the only
        ''' qItemType fill that takes no key.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet) As Integer
            Return FillWhere(ds, "")
        End Function

        ''' <summary>
        ''' Filters on the identity column ItemTypeID. It differs from Fill(ds) only by the filter
        ''' text and the extra id argument.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "ItemTypeID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' qStage has the same three-column shape as qReferral, qPayment, qWarranty and qLeadTime: an
    ''' identity key, a description and an IsActive flag.
    ''' </summary>
    Public Class qStageDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New qStageDataTable())
        End Sub

        Public ReadOnly Property qStage As qStageDataTable
            Get
                Return CType(Tables(0), qStageDataTable)
            End Get
        End Property

        Public Class qStageDataTable
            Inherits DeklaritTable(Of qStageRow)

            Public Sub New()
                ' StageID here is the identity column whose name matches the StageID column on
                ' qQuote.
                MyBase.New("qStage", "StageID int identity, StageDescription string, StageIsActive bool")
            End Sub

            ''' <summary>
            ''' The two values follow the order of the non-identity columns in the schema string,
            ''' description first and flag second. AddRowFrom gets them without names, so only their
            ''' order maps them to columns.
            ''' </summary>
            Public Function AddqStageRow(ByVal StageDescription As String, ByVal StageIsActive As Boolean) As qStageRow
                Return AddRowFrom(StageDescription, StageIsActive)
            End Function
        End Class

        Public Class qStageRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property StageDescription As String
                Get
                    Return GetField(Of String)("StageDescription")
                End Get
                Set(ByVal value As String)
                    SetField("StageDescription", value)
                End Set
            End Property

            ''' <summary>
            ''' StageIsActive is stored with the row but never used in a filter by
            ''' qStageDataAdapter, which selects by key alone.
            ''' </summary>
            Public Property StageIsActive As Boolean
                Get
                    Return GetField(Of Boolean)("StageIsActive")
                End Get
                Set(ByVal value As Boolean)
                    SetField("StageIsActive", value)
                End Set
            End Property
        End Class
    End Class

    Public Class qStageDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("qStage")
        End Sub

        ''' <summary>
        ''' Loads a stage by its identity value, the same number kept in qQuote's StageID.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "StageID = @p0", id)
        End Function
    End Class

    Public Class qReferralDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New qReferralDataTable())
        End Sub

        Public ReadOnly Property qReferral As qReferralDataTable
            Get
                Return CType(Tables(0), qReferralDataTable)
            End Get
        End Property

        Public Class qReferralDataTable
            Inherits DeklaritTable(Of qReferralRow)

            Public Sub New()
                ' ReferralID is the identity column; qQuote stores the same name as a plain int.
                MyBase.New("qReferral", "ReferralID int identity, ReferralDescription string, ReferralIsActive bool")
            End Sub

            ''' <summary>
            ''' Description first, then the flag, matching the schema order that AddRowFrom relies
            ''' on.
            ''' </summary>
            Public Function AddqReferralRow(ByVal ReferralDescription As String, ByVal ReferralIsActive As Boolean) As qReferralRow
                Return AddRowFrom(ReferralDescription, ReferralIsActive)
            End Function
        End Class

        Public Class qReferralRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ReferralDescription As String
                Get
                    Return GetField(Of String)("ReferralDescription")
                End Get
                Set(ByVal value As String)
                    SetField("ReferralDescription", value)
                End Set
            End Property

            Public Property ReferralIsActive As Boolean
                Get
                    Return GetField(Of Boolean)("ReferralIsActive")
                End Get
                Set(ByVal value As Boolean)
                    SetField("ReferralIsActive", value)
                End Set
            End Property
        End Class
    End Class

    Public Class qReferralDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("qReferral")
        End Sub

        ''' <summary>
        ''' Loads one referral by its identity value; no overload here fills by description or
        ''' active flag.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "ReferralID = @p0", id)
        End Function
    End Class

    Public Class qPaymentDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New qPaymentDataTable())
        End Sub

        Public ReadOnly Property qPayment As qPaymentDataTable
            Get
                Return CType(Tables(0), qPaymentDataTable)
            End Get
        End Property

        Public Class qPaymentDataTable
            Inherits DeklaritTable(Of qPaymentRow)

            Public Sub New()
                ' Same identity, description and flag layout as qStage, keyed by PaymentID.
                MyBase.New("qPayment", "PaymentID int identity, PaymentDescription string, PaymentIsActive bool")
            End Sub

            ''' <summary>
            ''' Values are positional, in schema order after the identity column.
            ''' </summary>
            Public Function AddqPaymentRow(ByVal PaymentDescription As String, ByVal PaymentIsActive As Boolean) As qPaymentRow
                Return AddRowFrom(PaymentDescription, PaymentIsActive)
            End Function
        End Class

        Public Class qPaymentRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property PaymentDescription As String
                Get
                    Return GetField(Of String)("PaymentDescription")
                End Get
                Set(ByVal value As String)
                    SetField("PaymentDescription", value)
                End Set
            End Property

            Public Property PaymentIsActive As Boolean
                Get
                    Return GetField(Of Boolean)("PaymentIsActive")
                End Get
                Set(ByVal value As Boolean)
                    SetField("PaymentIsActive", value)
                End Set
            End Property
        End Class
    End Class

    Public Class qPaymentDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("qPayment")
        End Sub

        ''' <summary>
        ''' Selects by PaymentID, the key that qQuote's PaymentID column also holds.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "PaymentID = @p0", id)
        End Function
    End Class

    Public Class qWarrantyDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New qWarrantyDataTable())
        End Sub

        Public ReadOnly Property qWarranty As qWarrantyDataTable
            Get
                Return CType(Tables(0), qWarrantyDataTable)
            End Get
        End Property

        Public Class qWarrantyDataTable
            Inherits DeklaritTable(Of qWarrantyRow)

            Public Sub New()
                ' WarrantyID is the identity column here. qItem keeps a WarrantyID of its own,
                ' without the zeronull marker that qItem's LeadTimeID carries.
                MyBase.New("qWarranty", "WarrantyID int identity, WarrantyDescription string, WarrantyIsActive bool")
            End Sub

            ''' <summary>
            ''' Description then flag, in the order the schema string lists them.
            ''' </summary>
            Public Function AddqWarrantyRow(ByVal WarrantyDescription As String, ByVal WarrantyIsActive As Boolean) As qWarrantyRow
                Return AddRowFrom(WarrantyDescription, WarrantyIsActive)
            End Function
        End Class

        Public Class qWarrantyRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property WarrantyDescription As String
                Get
                    Return GetField(Of String)("WarrantyDescription")
                End Get
                Set(ByVal value As String)
                    SetField("WarrantyDescription", value)
                End Set
            End Property

            Public Property WarrantyIsActive As Boolean
                Get
                    Return GetField(Of Boolean)("WarrantyIsActive")
                End Get
                Set(ByVal value As Boolean)
                    SetField("WarrantyIsActive", value)
                End Set
            End Property
        End Class
    End Class

    Public Class qWarrantyDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("qWarranty")
        End Sub

        ''' <summary>
        ''' Loads a warranty by its identity value.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "WarrantyID = @p0", id)
        End Function
    End Class

    Public Class qLeadTimeDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New qLeadTimeDataTable())
        End Sub

        Public ReadOnly Property qLeadTime As qLeadTimeDataTable
            Get
                Return CType(Tables(0), qLeadTimeDataTable)
            End Get
        End Property

        Public Class qLeadTimeDataTable
            Inherits DeklaritTable(Of qLeadTimeRow)

            Public Sub New()
                ' LeadTimeID is the identity column. qItem stores LeadTimeID, and qQuoteItem
                ' stores qLeadLeadTimeID, both marked zeronull in their schema strings.
                MyBase.New("qLeadTime", "LeadTimeID int identity, LeadTimeDescription string, LeadTimeIsActive bool")
            End Sub

            ''' <summary>
            ''' Positional values: description, then the active flag.
            ''' </summary>
            Public Function AddqLeadTimeRow(ByVal LeadTimeDescription As String, ByVal LeadTimeIsActive As Boolean) As qLeadTimeRow
                Return AddRowFrom(LeadTimeDescription, LeadTimeIsActive)
            End Function
        End Class

        Public Class qLeadTimeRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property LeadTimeDescription As String
                Get
                    Return GetField(Of String)("LeadTimeDescription")
                End Get
                Set(ByVal value As String)
                    SetField("LeadTimeDescription", value)
                End Set
            End Property

            Public Property LeadTimeIsActive As Boolean
                Get
                    Return GetField(Of Boolean)("LeadTimeIsActive")
                End Get
                Set(ByVal value As Boolean)
                    SetField("LeadTimeIsActive", value)
                End Set
            End Property
        End Class
    End Class

    Public Class qLeadTimeDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("qLeadTime")
        End Sub

        ''' <summary>
        ''' Loads a lead time by its identity value.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "LeadTimeID = @p0", id)
        End Function
    End Class

    Public Class qItemDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New qItemDataTable())
        End Sub

        Public ReadOnly Property qItem As qItemDataTable
            Get
                Return CType(Tables(0), qItemDataTable)
            End Get
        End Property

        Public Class qItemDataTable
            Inherits DeklaritTable(Of qItemRow)

            Public Sub New()
                ' LeadTimeID carries the zeronull marker in this schema string, while ItemTypeID,
                ' WarrantyID and CompanyID do not. Keep the marker on the column when the string
                ' is edited.
                MyBase.New("qItem", "ItemID int identity, ItemCode string, ItemTypeID int, ItemDescription string, ItemPrice money, ItemNote string, " &
                    "ItemIsActive bool, LeadTimeID int zeronull, WarrantyID int, CompanyID int, ItemIsTaxable bool")
            End Sub

            ''' <summary>
            ''' Ten values in the same order as the ten non-identity columns, ItemCode through
            ''' ItemIsTaxable. AddRowFrom receives them without names, so swapping two same-typed
            ''' arguments, such as ItemTypeID and LeadTimeID, still compiles but writes each value
            ''' into the other's column.
            ''' </summary>
            Public Function AddqItemRow(ByVal ItemCode As String, ByVal ItemTypeID As Integer, ByVal ItemDescription As String, ByVal ItemPrice As Decimal, ByVal ItemNote As String, ByVal ItemIsActive As Boolean, ByVal LeadTimeID As Integer, ByVal WarrantyID As Integer, ByVal CompanyID As Integer, ByVal ItemIsTaxable As Boolean) As qItemRow
                Return AddRowFrom(ItemCode, ItemTypeID, ItemDescription, ItemPrice, ItemNote, ItemIsActive, LeadTimeID, WarrantyID, CompanyID, ItemIsTaxable)
            End Function
        End Class

        Public Class qItemRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ItemCode As String
                Get
                    Return GetField(Of String)("ItemCode")
                End Get
                Set(ByVal value As String)
                    SetField("ItemCode", value)
                End Set
            End Property

            ''' <summary>
            ''' ItemTypeID has the same name as qItemType's identity column, so
            ''' qItemTypeDataAdapter.Fill(ds, id) can load the matching type.
            ''' </summary>
            Public Property ItemTypeID As Integer
                Get
                    Return GetField(Of Integer)("ItemTypeID")
                End Get
                Set(ByVal value As Integer)
                    SetField("ItemTypeID", value)
                End Set
            End Property

            Public Property ItemDescription As String
                Get
                    Return GetField(Of String)("ItemDescription")
                End Get
                Set(ByVal value As String)
                    SetField("ItemDescription", value)
                End Set
            End Property

            ''' <summary>
            ''' ItemPrice is a money column read as Decimal. This catalogue price sits in a separate
            ''' column from the QuoteItemPrice kept on each qQuoteItem row.
            ''' </summary>
            Public Property ItemPrice As Decimal
                Get
                    Return GetField(Of Decimal)("ItemPrice")
                End Get
                Set(ByVal value As Decimal)
                    SetField("ItemPrice", value)
                End Set
            End Property

            Public Property ItemNote As String
                Get
                    Return GetField(Of String)("ItemNote")
                End Get
                Set(ByVal value As String)
                    SetField("ItemNote", value)
                End Set
            End Property

            Public Property ItemIsActive As Boolean
                Get
                    Return GetField(Of Boolean)("ItemIsActive")
                End Get
                Set(ByVal value As Boolean)
                    SetField("ItemIsActive", value)
                End Set
            End Property

            ''' <summary>
            ''' LeadTimeID is read as a plain Integer, even though the schema marks this column
            ''' zeronull.
            ''' </summary>
            Public Property LeadTimeID As Integer
                Get
                    Return GetField(Of Integer)("LeadTimeID")
                End Get
                Set(ByVal value As Integer)
                    SetField("LeadTimeID", value)
                End Set
            End Property

            Public Property WarrantyID As Integer
                Get
                    Return GetField(Of Integer)("WarrantyID")
                End Get
                Set(ByVal value As Integer)
                    SetField("WarrantyID", value)
                End Set
            End Property

            Public Property CompanyID As Integer
                Get
                    Return GetField(Of Integer)("CompanyID")
                End Get
                Set(ByVal value As Integer)
                    SetField("CompanyID", value)
                End Set
            End Property

            ''' <summary>
            ''' ItemIsTaxable is only stored here. No tax amount is worked out in this table or its
            ''' row.
            ''' </summary>
            Public Property ItemIsTaxable As Boolean
                Get
                    Return GetField(Of Boolean)("ItemIsTaxable")
                End Get
                Set(ByVal value As Boolean)
                    SetField("ItemIsTaxable", value)
                End Set
            End Property
        End Class
    End Class

    Public Class qItemDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("qItem")
        End Sub

        ''' <summary>
        ''' Filters on the identity column ItemID.
        ''' </summary>
        Public Function FillByItemID(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "ItemID = @p0", id)
        End Function

        ''' <summary>
        ''' Identical filter and argument to FillByItemID, so either one can be called.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "ItemID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' qQuoteItem links a quote and an item through its QuoteID and ItemID columns. It keeps its
    ''' own description, price and quantity columns, so editing a qItem row does not change values
    ''' already held in a qQuoteItem row.
    ''' </summary>
    Public Class qQuoteItemDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New qQuoteItemDataTable())
        End Sub

        Public ReadOnly Property qQuoteItem As qQuoteItemDataTable
            Get
                Return CType(Tables(0), qQuoteItemDataTable)
            End Get
        End Property

        Public Class qQuoteItemDataTable
            Inherits DeklaritTable(Of qQuoteItemRow)

            Public Sub New()
                ' QuoteSectionID and qLeadLeadTimeID are the two columns marked zeronull. ItemID
                ' and QuoteID are plain int columns.
                MyBase.New("qQuoteItem", "QuoteItemID int identity, QuoteItemDescription string, QuoteItemPrice money, QuoteItemQty int, ItemID int, " &
                    "QuoteID int, QuoteSectionID int zeronull, qLeadLeadTimeID int zeronull")
            End Sub

            ''' <summary>
            ''' Seven values in schema order after QuoteItemID. QuoteID and ItemID are both Integer
            ''' and sit side by side, so a swap between them compiles without complaint.
            ''' </summary>
            Public Function AddqQuoteItemRow(ByVal QuoteItemDescription As String, ByVal QuoteItemPrice As Decimal, ByVal QuoteItemQty As Integer, ByVal ItemID As Integer, ByVal QuoteID As Integer, ByVal QuoteSectionID As Integer, ByVal qLeadLeadTimeID As Integer) As qQuoteItemRow
                Return AddRowFrom(QuoteItemDescription, QuoteItemPrice, QuoteItemQty, ItemID, QuoteID, QuoteSectionID, qLeadLeadTimeID)
            End Function
        End Class

        Public Class qQuoteItemRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property QuoteItemDescription As String
                Get
                    Return GetField(Of String)("QuoteItemDescription")
                End Get
                Set(ByVal value As String)
                    SetField("QuoteItemDescription", value)
                End Set
            End Property

            ''' <summary>
            ''' QuoteItemPrice is a Decimal money value per line. Nothing here multiplies it by
            ''' QuoteItemQty, so any line total is left to the callers.
            ''' </summary>
            Public Property QuoteItemPrice As Decimal
                Get
                    Return GetField(Of Decimal)("QuoteItemPrice")
                End Get
                Set(ByVal value As Decimal)
                    SetField("QuoteItemPrice", value)
                End Set
            End Property

            ''' <summary>
            ''' QuoteItemQty is an int column with no range check, so zero or negative quantities
            ''' pass through SetField unchanged.
            ''' </summary>
            Public Property QuoteItemQty As Integer
                Get
                    Return GetField(Of Integer)("QuoteItemQty")
                End Get
                Set(ByVal value As Integer)
                    SetField("QuoteItemQty", value)
                End Set
            End Property

            ''' <summary>
            ''' QuoteSectionID shares its name with qQuoteSection's identity column and is marked
            ''' zeronull in this table's schema.
            ''' </summary>
            Public Property QuoteSectionID As Integer
                Get
                    Return GetField(Of Integer)("QuoteSectionID")
                End Get
                Set(ByVal value As Integer)
                    SetField("QuoteSectionID", value)
                End Set
            End Property

            Public Property qLeadLeadTimeID As Integer
                Get
                    Return GetField(Of Integer)("qLeadLeadTimeID")
                End Get
                Set(ByVal value As Integer)
                    SetField("qLeadLeadTimeID", value)
                End Set
            End Property
        End Class
    End Class

    Public Class qQuoteItemDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("qQuoteItem")
        End Sub

        ''' <summary>
        ''' Filters on QuoteItemID, the line's own key, not on QuoteID. It loads a single line by
        ''' its key, not every line of a quote.
        ''' </summary>
        Public Function FillByQuoteItemID(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "QuoteItemID = @p0", id)
        End Function

        ''' <summary>
        ''' Same filter as FillByQuoteItemID.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "QuoteItemID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' qQuoteFollowup holds notes tied to a quote through its QuoteID column.
    ''' </summary>
    Public Class qQuoteFollowupDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New qQuoteFollowupDataTable())
        End Sub

        Public ReadOnly Property qQuoteFollowup As qQuoteFollowupDataTable
            Get
                Return CType(Tables(0), qQuoteFollowupDataTable)
            End Get
        End Property

        Public Class qQuoteFollowupDataTable
            Inherits DeklaritTable(Of qQuoteFollowupRow)

            Public Sub New()
                ' QuoteFollowupDate and QuoteFollowupTime are string columns, not date. Their text
                ' is stored as given, and nothing here parses it.
                MyBase.New("qQuoteFollowup", "QuoteFollowupID int identity, QuoteFollowupDate string, QuoteFollowupTime string, QuoteFollowupNote string, " &
                    "QuoteFollowupPerson string, QuoteID int")
            End Sub

            ''' <summary>
            ''' Five values in schema order: date text, time text, note, person, then QuoteID last.
            ''' </summary>
            Public Function AddqQuoteFollowupRow(ByVal QuoteFollowupDate As String, ByVal QuoteFollowupTime As String, ByVal QuoteFollowupNote As String, ByVal QuoteFollowupPerson As String, ByVal QuoteID As Integer) As qQuoteFollowupRow
                Return AddRowFrom(QuoteFollowupDate, QuoteFollowupTime, QuoteFollowupNote, QuoteFollowupPerson, QuoteID)
            End Function
        End Class

        Public Class qQuoteFollowupRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' QuoteFollowupNote is the only column that this row exposes as a typed property.
            ''' </summary>
            Public Property QuoteFollowupNote As String
                Get
                    Return GetField(Of String)("QuoteFollowupNote")
                End Get
                Set(ByVal value As String)
                    SetField("QuoteFollowupNote", value)
                End Set
            End Property
        End Class
    End Class

    Public Class qQuoteFollowupDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("qQuoteFollowup")
        End Sub

        ''' <summary>
        ''' Filters on QuoteFollowupID, the follow-up's own key. Passing a quote's id here matches
        ''' on follow-up ids, not on the QuoteID column.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "QuoteFollowupID = @p0", id)
        End Function
    End Class

    Public Class qTradingNamesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New qTradingNamesDataTable())
        End Sub

        Public ReadOnly Property qTradingNames As qTradingNamesDataTable
            Get
                Return CType(Tables(0), qTradingNamesDataTable)
            End Get
        End Property

        Public Class qTradingNamesDataTable
            Inherits DeklaritTable(Of qTradingNamesRow)

            Public Sub New()
                ' TradingNameID is the identity column matching qQuote's TradingNameID. CompanyID
                ' is a plain int column.
                MyBase.New("qTradingNames", "TradingNameID int identity, TradingNameCode string, TradingNameDescription string, CompanyID int")
            End Sub

            ''' <summary>
            ''' Code, description and CompanyID, in the order of the schema's non-identity columns.
            ''' </summary>
            Public Function AddqTradingNamesRow(ByVal TradingNameCode As String, ByVal TradingNameDescription As String, ByVal CompanyID As Integer) As qTradingNamesRow
                Return AddRowFrom(TradingNameCode, TradingNameDescription, CompanyID)
            End Function
        End Class

        Public Class qTradingNamesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' TradingNameCode and TradingNameDescription are independent string columns; neither
            ''' one is derived from the other here.
            ''' </summary>
            Public Property TradingNameCode As String
                Get
                    Return GetField(Of String)("TradingNameCode")
                End Get
                Set(ByVal value As String)
                    SetField("TradingNameCode", value)
                End Set
            End Property

            Public Property TradingNameDescription As String
                Get
                    Return GetField(Of String)("TradingNameDescription")
                End Get
                Set(ByVal value As String)
                    SetField("TradingNameDescription", value)
                End Set
            End Property
        End Class
    End Class

    Public Class qTradingNamesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("qTradingNames")
        End Sub

        ''' <summary>
        ''' The only Fill overload here without a key: it passes an empty filter and no parameter
        ''' value.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet) As Integer
            Return FillWhere(ds, "")
        End Function

        ''' <summary>
        ''' Loads one trading name by TradingNameID, the number that qQuote stores.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "TradingNameID = @p0", id)
        End Function
    End Class

    Public Class qUserContactDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New qUserContactDataTable())
        End Sub

        Public ReadOnly Property qUserContact As qUserContactDataTable
            Get
                Return CType(Tables(0), qUserContactDataTable)
            End Get
        End Property

        Public Class qUserContactDataTable
            Inherits DeklaritTable(Of qUserContactRow)

            Public Sub New()
                ' Besides its identity column, this table holds two plain int columns, ContactID
                ' and UserID, and neither one is unique in the schema string.
                MyBase.New("qUserContact", "UserContactID int identity, ContactID int, UserID int")
            End Sub

            ''' <summary>
            ''' ContactID first, then UserID. Both are Integer, so swapping the arguments compiles
            ''' but stores each value in the other column.
            ''' </summary>
            Public Function AddqUserContactRow(ByVal ContactID As Integer, ByVal UserID As Integer) As qUserContactRow
                Return AddRowFrom(ContactID, UserID)
            End Function
        End Class

        Public Class qUserContactRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            ''' <summary>
            ''' UserID is the only column that this row exposes as a typed property.
            ''' </summary>
            Public Property UserID As Integer
                Get
                    Return GetField(Of Integer)("UserID")
                End Get
                Set(ByVal value As Integer)
                    SetField("UserID", value)
                End Set
            End Property
        End Class
    End Class

    Public Class qUserContactDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("qUserContact")
        End Sub

        ''' <summary>
        ''' ContactID is not the identity column, so this filter can match several rows, or none.
        ''' </summary>
        Public Function FillByContactID(ByVal ds As DataSet, ByVal contactID As Long) As Integer
            Return FillWhere(ds, "ContactID = @p0", contactID)
        End Function

        ''' <summary>
        ''' Like FillByContactID, this filters on a non-key column, so the result can hold any
        ''' number of rows.
        ''' </summary>
        Public Function FillByUserID(ByVal ds As DataSet, ByVal userID As Long) As Integer
            Return FillWhere(ds, "UserID = @p0", userID)
        End Function
    End Class

    Public Class qQuoteSectionDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New qQuoteSectionDataTable())
        End Sub

        Public ReadOnly Property qQuoteSection As qQuoteSectionDataTable
            Get
                Return CType(Tables(0), qQuoteSectionDataTable)
            End Get
        End Property

        Public Class qQuoteSectionDataTable
            Inherits DeklaritTable(Of qQuoteSectionRow)

            Public Sub New()
                ' QuoteSectionSubTotal is stored as a money value. Nothing here sums qQuoteItem
                ' lines into it, so it changes only when set.
                MyBase.New("qQuoteSection", "QuoteSectionID int identity, QuoteSectionCode string, QuoteSectionDesc string, QuoteSectionSubTotal money")
            End Sub

            ''' <summary>
            ''' Code, description and subtotal, in schema order after the identity column
            ''' QuoteSectionID.
            ''' </summary>
            Public Function AddqQuoteSectionRow(ByVal QuoteSectionCode As String, ByVal QuoteSectionDesc As String, ByVal QuoteSectionSubTotal As Decimal) As qQuoteSectionRow
                Return AddRowFrom(QuoteSectionCode, QuoteSectionDesc, QuoteSectionSubTotal)
            End Function
        End Class

        Public Class qQuoteSectionRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property QuoteSectionDesc As String
                Get
                    Return GetField(Of String)("QuoteSectionDesc")
                End Get
                Set(ByVal value As String)
                    SetField("QuoteSectionDesc", value)
                End Set
            End Property

            ''' <summary>
            ''' QuoteSectionSubTotal is read and written as Decimal, like the other money columns.
            ''' </summary>
            Public Property QuoteSectionSubTotal As Decimal
                Get
                    Return GetField(Of Decimal)("QuoteSectionSubTotal")
                End Get
                Set(ByVal value As Decimal)
                    SetField("QuoteSectionSubTotal", value)
                End Set
            End Property
        End Class
    End Class

    Public Class qQuoteSectionDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("qQuoteSection")
        End Sub

        ''' <summary>
        ''' Filters on the identity column QuoteSectionID, the same number that qQuoteItem keeps in
        ''' its QuoteSectionID column.
        ''' </summary>
        Public Function FillByQuoteSectionID(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "QuoteSectionID = @p0", id)
        End Function

        ''' <summary>
        ''' Same filter and argument as FillByQuoteSectionID, so the two overloads return the same
        ''' rows.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "QuoteSectionID = @p0", id)
        End Function
    End Class

End Namespace
