' The base tables x*: one typed DataSet and one DataAdapter per table.
Namespace ExistcoQuote

    ''' <summary>
    ''' Typed DataSet for the xConfigurations table. The constructor gives its one table to
    ''' DeklaritDataSet, and the xConfigurations property casts it back, so callers work with typed
    ''' rows instead of indexing Tables themselves.
    ''' </summary>
    Public Class xConfigurationsDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            ' The table is created here and passed straight to the base constructor. This set
            ' never builds a second table, which is what allows the property below to read index
            ' 0.
            MyBase.New(New xConfigurationsDataTable())
        End Sub

        Public ReadOnly Property xConfigurations As xConfigurationsDataTable
            Get
                ' The CType on Tables(0) expects the table given to the base constructor to sit at
                ' index 0 and to still be an xConfigurationsDataTable. If a different object were
                ' there, the cast would throw InvalidCastException.
                Return CType(Tables(0), xConfigurationsDataTable)
            End Get
        End Property

        ''' <summary>
        ''' Table type whose columns come from the spec string passed in its constructor. Inheriting
        ''' DeklaritTable(Of xConfigurationsRow) ties this table to the nested row type defined
        ''' further down.
        ''' </summary>
        Public Class xConfigurationsDataTable
            Inherits DeklaritTable(Of xConfigurationsRow)

            Public Sub New()
                ' The spec is a comma-separated list of "name type" pairs, with the identity
                ' column first. ConfigurationKey is the column the adapter's Fill filters on, and
                ' nothing in this spec marks it unique, so one key may match several rows or none.
                MyBase.New("xConfigurations", "ConfigurationID int identity, ConfigurationKey string, ConfigurationValue string, ConfigurationPC string")
            End Sub

            ''' <summary>
            ''' Adds one row from three values in the spec's column order, leaving out
            ''' ConfigurationID because the spec marks it identity. For example, ("A", "B", "C")
            ''' gives ConfigurationKey "A", ConfigurationValue "B" and ConfigurationPC "C".
            ''' </summary>
            Public Function AddxConfigurationsRow(ByVal ConfigurationKey As String, ByVal ConfigurationValue As String, ByVal ConfigurationPC As String) As xConfigurationsRow
                Return AddRowFrom(ConfigurationKey, ConfigurationValue, ConfigurationPC)
            End Function
        End Class

        ''' <summary>
        ''' Typed row with properties for ConfigurationValue and ConfigurationPC only.
        ''' ConfigurationKey is supplied through AddxConfigurationsRow and matched by the adapter,
        ''' but this row gives it no typed property.
        ''' </summary>
        Public Class xConfigurationsRow
            Inherits DeklaritRow

            ''' <summary>
            ''' A DataRowBuilder is supplied by System.Data when a table creates a row, so rows of
            ''' this type come from the table, as in AddRowFrom or a fill, rather than from New in
            ''' caller code.
            ''' </summary>
            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ConfigurationValue As String
                Get
                    ' Reads the column by the exact name used in the spec string. If a column is
                    ' renamed in the spec but not here, the mismatch shows only at run time,
                    ' because nothing checks the string at compile time.
                    Return GetField(Of String)("ConfigurationValue")
                End Get
                Set(ByVal value As String)
                    ' Writes through SetField under the same column name that the getter reads, so
                    ' the getter and setter always address the same column.
                    SetField("ConfigurationValue", value)
                End Set
            End Property

            Public Property ConfigurationPC As String
                Get
                    Return GetField(Of String)("ConfigurationPC")
                End Get
                Set(ByVal value As String)
                    SetField("ConfigurationPC", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter tied to xConfigurations by table name. Its only query method selects rows by
    ''' ConfigurationKey, not by the identity column.
    ''' </summary>
    Public Class xConfigurationsDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' This is the same string as the table name given to xConfigurationsDataTable. Keep
            ' both equal when renaming the table, since the shown code links adapter and table by
            ' this name alone.
            MyBase.New("xConfigurations")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal key As String) As Integer
            Return FillWhere(ds, "ConfigurationKey = @p0", key)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xUsers, built the same way as the configuration set: one table passed to
    ''' the base constructor and read back by casting Tables(0).
    ''' </summary>
    Public Class xUsersDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xUsersDataTable())
        End Sub

        Public ReadOnly Property xUsers As xUsersDataTable
            Get
                ' This cast depends on the constructor above having handed in exactly this table
                ' type; swapping the table type in one place alone makes the cast throw.
                Return CType(Tables(0), xUsersDataTable)
            End Get
        End Property

        Public Class xUsersDataTable
            Inherits DeklaritTable(Of xUsersRow)

            Public Sub New()
                ' UserID is the identity column. PrivilegeID has the same name as the identity
                ' column of xPrivileges further down, but this spec declares no relation between
                ' the two tables, so any match between them is up to the caller.
                MyBase.New("xUsers", "UserID int identity, UserName string, UserPassword string, UserIsActive bool, PrivilegeID int")
            End Sub

            ''' <summary>
            ''' The arguments map to the spec columns after UserID, in order. For example,
            ''' AddxUsersRow("u1", "p", True, 2) stores UserName "u1", UserPassword "p",
            ''' UserIsActive True and PrivilegeID 2.
            ''' </summary>
            Public Function AddxUsersRow(ByVal UserName As String, ByVal UserPassword As String, ByVal UserIsActive As Boolean, ByVal PrivilegeID As Integer) As xUsersRow
                Return AddRowFrom(UserName, UserPassword, UserIsActive, PrivilegeID)
            End Function
        End Class

        ''' <summary>
        ''' Typed row with a property for every column in the spec except the identity UserID.
        ''' </summary>
        Public Class xUsersRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property UserName As String
                Get
                    Return GetField(Of String)("UserName")
                End Get
                Set(ByVal value As String)
                    SetField("UserName", value)
                End Set
            End Property

            Public Property UserPassword As String
                Get
                    Return GetField(Of String)("UserPassword")
                End Get
                Set(ByVal value As String)
                    SetField("UserPassword", value)
                End Set
            End Property

            Public Property UserIsActive As Boolean
                Get
                    ' GetField(Of Boolean) matches the bool type the spec gives UserIsActive; the
                    ' generic type argument and the spec type must agree for each column.
                    Return GetField(Of Boolean)("UserIsActive")
                End Get
                Set(ByVal value As Boolean)
                    SetField("UserIsActive", value)
                End Set
            End Property

            Public Property PrivilegeID As Integer
                Get
                    ' PrivilegeID is read as Integer, matching the int in the spec; its value is
                    ' meant to line up with an xPrivileges identity, which only the caller keeps
                    ' in step.
                    Return GetField(Of Integer)("PrivilegeID")
                End Get
                Set(ByVal value As Integer)
                    SetField("PrivilegeID", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xUsers with two reads: every row, or the rows matching one UserID.
    ''' </summary>
    Public Class xUsersDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xUsers")
        End Sub

        ''' <summary>
        ''' Passes an empty condition and no parameter. That is the only difference from the keyed
        ''' overload below, and the compiler picks between the two by whether an id argument is
        ''' given.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet) As Integer
            Return FillWhere(ds, "")
        End Function

        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "UserID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xPrivileges, with the same single-table layout and Tables(0) cast as the
    ''' sets above.
    ''' </summary>
    Public Class xPrivilegesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xPrivilegesDataTable())
        End Sub

        Public ReadOnly Property xPrivileges As xPrivilegesDataTable
            Get
                Return CType(Tables(0), xPrivilegesDataTable)
            End Get
        End Property

        Public Class xPrivilegesDataTable
            Inherits DeklaritTable(Of xPrivilegesRow)

            Public Sub New()
                ' PrivilegeID is the identity here and appears as a plain int column in xUsers.
                ' PrivilegeLevel is a separate int, so a level and an id are two different numbers
                ' on the same row.
                MyBase.New("xPrivileges", "PrivilegeID int identity, PrivilegeLevel int, PrivilegeDescription string")
            End Sub

            ''' <summary>
            ''' The arguments follow the spec order after the identity column. For example, (5,
            ''' "Admin") sets PrivilegeLevel 5 and PrivilegeDescription "Admin", and PrivilegeID is
            ''' left to the identity column.
            ''' </summary>
            Public Function AddxPrivilegesRow(ByVal PrivilegeLevel As Integer, ByVal PrivilegeDescription As String) As xPrivilegesRow
                Return AddRowFrom(PrivilegeLevel, PrivilegeDescription)
            End Function
        End Class

        Public Class xPrivilegesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property PrivilegeLevel As Integer
                Get
                    ' Reads PrivilegeLevel as Integer, as the spec declares; callers comparing
                    ' levels get the stored number, not the row's id.
                    Return GetField(Of Integer)("PrivilegeLevel")
                End Get
                Set(ByVal value As Integer)
                    SetField("PrivilegeLevel", value)
                End Set
            End Property

            Public Property PrivilegeDescription As String
                Get
                    Return GetField(Of String)("PrivilegeDescription")
                End Get
                Set(ByVal value As String)
                    SetField("PrivilegeDescription", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xPrivileges using the same two-read pattern as xUsersDataAdapter: an empty
    ''' condition for all rows, or a match on PrivilegeID.
    ''' </summary>
    Public Class xPrivilegesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xPrivileges")
        End Sub

        Public Function Fill(ByVal ds As DataSet) As Integer
            Return FillWhere(ds, "")
        End Function

        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            ' The condition names PrivilegeID, the identity column, so at most one row should
            ' match a given id, while an id that is not present matches nothing.
            Return FillWhere(ds, "PrivilegeID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xCompanies, with one table passed to the base constructor and exposed
    ''' through a cast of Tables(0).
    ''' </summary>
    Public Class xCompaniesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xCompaniesDataTable())
        End Sub

        Public ReadOnly Property xCompanies As xCompaniesDataTable
            Get
                Return CType(Tables(0), xCompaniesDataTable)
            End Get
        End Property

        Public Class xCompaniesDataTable
            Inherits DeklaritTable(Of xCompaniesRow)

            Public Sub New()
                ' The spec is split over two string literals joined with &. The ", " at the end of
                ' the first literal is what separates CompanyDate from CompanyIsActive once the
                ' two are joined. CompanyTypeID has the same name as the identity column of
                ' xCompanyTypes.
                MyBase.New("xCompanies", "CompanyID int identity, CompanyCode string, CompanyName string, CompanyABN string, CompanyDate date, " &
                    "CompanyIsActive bool, CompanyNote string, CompanyTypeID int, CompanyWebsite string")
            End Sub

            ''' <summary>
            ''' Eight arguments, in spec order from CompanyCode to CompanyWebsite. CompanyDate
            ''' arrives as a Date and CompanyIsActive as a Boolean, in the positions where the spec
            ''' declares date and bool.
            ''' </summary>
            Public Function AddxCompaniesRow(ByVal CompanyCode As String, ByVal CompanyName As String, ByVal CompanyABN As String, ByVal CompanyDate As Date, ByVal CompanyIsActive As Boolean, ByVal CompanyNote As String, ByVal CompanyTypeID As Integer, ByVal CompanyWebsite As String) As xCompaniesRow
                Return AddRowFrom(CompanyCode, CompanyName, CompanyABN, CompanyDate, CompanyIsActive, CompanyNote, CompanyTypeID, CompanyWebsite)
            End Function
        End Class

        ''' <summary>
        ''' Typed row for xCompanies. CompanyDate can be given through AddxCompaniesRow but has no
        ''' typed property here, unlike the other seven non-identity columns.
        ''' </summary>
        Public Class xCompaniesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property CompanyCode As String
                Get
                    Return GetField(Of String)("CompanyCode")
                End Get
                Set(ByVal value As String)
                    SetField("CompanyCode", value)
                End Set
            End Property

            Public Property CompanyName As String
                Get
                    Return GetField(Of String)("CompanyName")
                End Get
                Set(ByVal value As String)
                    SetField("CompanyName", value)
                End Set
            End Property

            Public Property CompanyABN As String
                Get
                    ' CompanyABN is declared as a string column, so any formatting such as spaces
                    ' is stored exactly as given.
                    Return GetField(Of String)("CompanyABN")
                End Get
                Set(ByVal value As String)
                    SetField("CompanyABN", value)
                End Set
            End Property

            Public Property CompanyIsActive As Boolean
                Get
                    ' Read as Boolean, matching the bool in the spec.
                    Return GetField(Of Boolean)("CompanyIsActive")
                End Get
                Set(ByVal value As Boolean)
                    SetField("CompanyIsActive", value)
                End Set
            End Property

            Public Property CompanyNote As String
                Get
                    Return GetField(Of String)("CompanyNote")
                End Get
                Set(ByVal value As String)
                    SetField("CompanyNote", value)
                End Set
            End Property

            Public Property CompanyTypeID As Integer
                Get
                    ' CompanyTypeID is a plain int in this spec. Its link to an xCompanyTypes row
                    ' is by matching number only, with no relation declared here.
                    Return GetField(Of Integer)("CompanyTypeID")
                End Get
                Set(ByVal value As Integer)
                    SetField("CompanyTypeID", value)
                End Set
            End Property

            Public Property CompanyWebsite As String
                Get
                    Return GetField(Of String)("CompanyWebsite")
                End Get
                Set(ByVal value As String)
                    SetField("CompanyWebsite", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xCompanies. Both query methods read by the identity CompanyID, and neither
    ''' overload reads all rows.
    ''' </summary>
    Public Class xCompaniesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xCompanies")
        End Sub

        ''' <summary>
        ''' Sends the same condition and argument as Fill below, so for the same id the two methods
        ''' ask FillWhere for the same rows.
        ''' </summary>
        Public Function FillByCompanyID(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "CompanyID = @p0", id)
        End Function

        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            ' Same filter as FillByCompanyID; the Long id becomes the @p0 argument.
            Return FillWhere(ds, "CompanyID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xCompanyTypes, in the same one-table form as the sets above.
    ''' </summary>
    Public Class xCompanyTypesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xCompanyTypesDataTable())
        End Sub

        Public ReadOnly Property xCompanyTypes As xCompanyTypesDataTable
            Get
                Return CType(Tables(0), xCompanyTypesDataTable)
            End Get
        End Property

        Public Class xCompanyTypesDataTable
            Inherits DeklaritTable(Of xCompanyTypesRow)

            Public Sub New()
                ' CompanyTypeShow is the table's only bool column, stored next to the name.
                ' CompanyTypeID is the value that xCompanies rows carry in their own CompanyTypeID
                ' column.
                MyBase.New("xCompanyTypes", "CompanyTypeID int identity, CompanyTypeName string, CompanyTypeShow bool")
            End Sub

            ''' <summary>
            ''' For example, ("Retail", True) sets CompanyTypeName "Retail" and CompanyTypeShow
            ''' True, and CompanyTypeID comes from the identity column.
            ''' </summary>
            Public Function AddxCompanyTypesRow(ByVal CompanyTypeName As String, ByVal CompanyTypeShow As Boolean) As xCompanyTypesRow
                Return AddRowFrom(CompanyTypeName, CompanyTypeShow)
            End Function
        End Class

        Public Class xCompanyTypesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property CompanyTypeName As String
                Get
                    Return GetField(Of String)("CompanyTypeName")
                End Get
                Set(ByVal value As String)
                    SetField("CompanyTypeName", value)
                End Set
            End Property

            Public Property CompanyTypeShow As Boolean
                Get
                    ' Reads the flag as Boolean, as the spec declares it bool.
                    Return GetField(Of Boolean)("CompanyTypeShow")
                End Get
                Set(ByVal value As Boolean)
                    SetField("CompanyTypeShow", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xCompanyTypes, offering all rows or one row by identity.
    ''' </summary>
    Public Class xCompanyTypesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xCompanyTypes")
        End Sub

        Public Function Fill(ByVal ds As DataSet) As Integer
            ' The empty condition carries no parameter, so this overload takes no id.
            Return FillWhere(ds, "")
        End Function

        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "CompanyTypeID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xAddressTypes, with the same single-table layout as the sets above.
    ''' </summary>
    Public Class xAddressTypesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xAddressTypesDataTable())
        End Sub

        Public ReadOnly Property xAddressTypes As xAddressTypesDataTable
            Get
                Return CType(Tables(0), xAddressTypesDataTable)
            End Get
        End Property

        Public Class xAddressTypesDataTable
            Inherits DeklaritTable(Of xAddressTypesRow)

            Public Sub New()
                ' Same shape as xCompanyTypes: an identity, a name string and a bool show flag.
                ' AddressTypeID is also a column name in xAddresses.
                MyBase.New("xAddressTypes", "AddressTypeID int identity, AddressTypeName string, AddressTypeShow bool")
            End Sub

            ''' <summary>
            ''' For example, ("Postal", False) stores AddressTypeName "Postal" and AddressTypeShow
            ''' False.
            ''' </summary>
            Public Function AddxAddressTypesRow(ByVal AddressTypeName As String, ByVal AddressTypeShow As Boolean) As xAddressTypesRow
                Return AddRowFrom(AddressTypeName, AddressTypeShow)
            End Function
        End Class

        ''' <summary>
        ''' This row exposes AddressTypeName only. AddressTypeShow is set through
        ''' AddxAddressTypesRow but has no typed property here.
        ''' </summary>
        Public Class xAddressTypesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AddressTypeName As String
                Get
                    Return GetField(Of String)("AddressTypeName")
                End Get
                Set(ByVal value As String)
                    SetField("AddressTypeName", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xAddressTypes. Unlike xCompanyTypesDataAdapter, it has only the keyed read and
    ''' no all-rows overload.
    ''' </summary>
    Public Class xAddressTypesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xAddressTypes")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            ' Matches the identity AddressTypeID against the Long id passed as @p0.
            Return FillWhere(ds, "AddressTypeID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xSuburbs, a two-column table of identity and name.
    ''' </summary>
    Public Class xSuburbsDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xSuburbsDataTable())
        End Sub

        Public ReadOnly Property xSuburbs As xSuburbsDataTable
            Get
                Return CType(Tables(0), xSuburbsDataTable)
            End Get
        End Property

        Public Class xSuburbsDataTable
            Inherits DeklaritTable(Of xSuburbsRow)

            Public Sub New()
                ' SuburbID is the identity here and also appears as an int column in xAddresses.
                MyBase.New("xSuburbs", "SuburbID int identity, SuburbName string")
            End Sub

            ''' <summary>
            ''' The single argument is the name; SuburbID is left to the identity column.
            ''' </summary>
            Public Function AddxSuburbsRow(ByVal SuburbName As String) As xSuburbsRow
                Return AddRowFrom(SuburbName)
            End Function
        End Class

        Public Class xSuburbsRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property SuburbName As String
                Get
                    Return GetField(Of String)("SuburbName")
                End Get
                Set(ByVal value As String)
                    SetField("SuburbName", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xSuburbs, with a keyed read only.
    ''' </summary>
    Public Class xSuburbsDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xSuburbs")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "SuburbID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xPostcodes, a two-column table of identity and value.
    ''' </summary>
    Public Class xPostcodesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xPostcodesDataTable())
        End Sub

        Public ReadOnly Property xPostcodes As xPostcodesDataTable
            Get
                Return CType(Tables(0), xPostcodesDataTable)
            End Get
        End Property

        Public Class xPostcodesDataTable
            Inherits DeklaritTable(Of xPostcodesRow)

            Public Sub New()
                ' PostcodeNumber is declared string, not int, so a value such as "0800" keeps its
                ' leading zero instead of becoming 800.
                MyBase.New("xPostcodes", "PostcodeID int identity, PostcodeNumber string")
            End Sub

            ''' <summary>
            ''' Takes the postcode as a string, matching the spec's string column.
            ''' </summary>
            Public Function AddxPostcodesRow(ByVal PostcodeNumber As String) As xPostcodesRow
                Return AddRowFrom(PostcodeNumber)
            End Function
        End Class

        Public Class xPostcodesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property PostcodeNumber As String
                Get
                    Return GetField(Of String)("PostcodeNumber")
                End Get
                Set(ByVal value As String)
                    SetField("PostcodeNumber", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xPostcodes, with a keyed read on PostcodeID only.
    ''' </summary>
    Public Class xPostcodesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xPostcodes")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "PostcodeID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xStates, a two-column table of identity and name.
    ''' </summary>
    Public Class xStatesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xStatesDataTable())
        End Sub

        Public ReadOnly Property xStates As xStatesDataTable
            Get
                Return CType(Tables(0), xStatesDataTable)
            End Get
        End Property

        Public Class xStatesDataTable
            Inherits DeklaritTable(Of xStatesRow)

            Public Sub New()
                ' StateID is the identity here and also appears as an int column in xAddresses.
                MyBase.New("xStates", "StateID int identity, StateName string")
            End Sub

            Public Function AddxStatesRow(ByVal StateName As String) As xStatesRow
                Return AddRowFrom(StateName)
            End Function
        End Class

        Public Class xStatesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property StateName As String
                Get
                    Return GetField(Of String)("StateName")
                End Get
                Set(ByVal value As String)
                    SetField("StateName", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xStates, with a keyed read on StateID only.
    ''' </summary>
    Public Class xStatesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xStates")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "StateID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xCountries.
    ''' </summary>
    Public Class xCountriesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xCountriesDataTable())
        End Sub

        Public ReadOnly Property xCountries As xCountriesDataTable
            Get
                Return CType(Tables(0), xCountriesDataTable)
            End Get
        End Property

        Public Class xCountriesDataTable
            Inherits DeklaritTable(Of xCountriesRow)

            Public Sub New()
                ' Holds a code and a name per country, both strings. CountryID is the identity
                ' here and also appears as an int column in xAddresses.
                MyBase.New("xCountries", "CountryID int identity, CountryCode string, CountryName string")
            End Sub

            ''' <summary>
            ''' For example, ("AU", "Australia") sets CountryCode "AU" and CountryName "Australia",
            ''' in spec order.
            ''' </summary>
            Public Function AddxCountriesRow(ByVal CountryCode As String, ByVal CountryName As String) As xCountriesRow
                Return AddRowFrom(CountryCode, CountryName)
            End Function
        End Class

        Public Class xCountriesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property CountryCode As String
                Get
                    Return GetField(Of String)("CountryCode")
                End Get
                Set(ByVal value As String)
                    SetField("CountryCode", value)
                End Set
            End Property

            Public Property CountryName As String
                Get
                    Return GetField(Of String)("CountryName")
                End Get
                Set(ByVal value As String)
                    SetField("CountryName", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xCountries, with a keyed read on CountryID only.
    ''' </summary>
    Public Class xCountriesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xCountries")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "CountryID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xAddresses, whose rows hold two text lines plus a set of integer ids.
    ''' </summary>
    Public Class xAddressesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xAddressesDataTable())
        End Sub

        Public ReadOnly Property xAddresses As xAddressesDataTable
            Get
                Return CType(Tables(0), xAddressesDataTable)
            End Get
        End Property

        Public Class xAddressesDataTable
            Inherits DeklaritTable(Of xAddressesRow)

            Public Sub New()
                ' The spec spans two literals joined with &. Each of AddressTypeID, SuburbID,
                ' StateID, PostcodeID, CountryID and CompanyID has the same name as the identity
                ' column of another table in this file, but no relation is declared, so matching
                ' ids are kept only by whoever fills them in.
                MyBase.New("xAddresses", "AddressID int identity, AddressLine1 string, AddressLine2 string, AddressTypeID int, SuburbID int, StateID int, " &
                    "PostcodeID int, CountryID int, CompanyID int")
            End Sub

            ''' <summary>
            ''' Eight arguments in spec order. For example, ("1 Main St", "", 2, 10, 3, 7, 1, 42)
            ''' stores the two lines, then AddressTypeID 2, SuburbID 10, StateID 3, PostcodeID 7,
            ''' CountryID 1 and CompanyID 42.
            ''' </summary>
            Public Function AddxAddressesRow(ByVal AddressLine1 As String, ByVal AddressLine2 As String, ByVal AddressTypeID As Integer, ByVal SuburbID As Integer, ByVal StateID As Integer, ByVal PostcodeID As Integer, ByVal CountryID As Integer, ByVal CompanyID As Integer) As xAddressesRow
                Return AddRowFrom(AddressLine1, AddressLine2, AddressTypeID, SuburbID, StateID, PostcodeID, CountryID, CompanyID)
            End Function
        End Class

        ''' <summary>
        ''' Typed row with a property for every non-identity column of xAddresses.
        ''' </summary>
        Public Class xAddressesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AddressLine1 As String
                Get
                    Return GetField(Of String)("AddressLine1")
                End Get
                Set(ByVal value As String)
                    SetField("AddressLine1", value)
                End Set
            End Property

            Public Property AddressLine2 As String
                Get
                    Return GetField(Of String)("AddressLine2")
                End Get
                Set(ByVal value As String)
                    SetField("AddressLine2", value)
                End Set
            End Property

            Public Property AddressTypeID As Integer
                Get
                    ' Holds the id of an address type as a plain Integer, read with the same type
                    ' the spec declares.
                    Return GetField(Of Integer)("AddressTypeID")
                End Get
                Set(ByVal value As Integer)
                    SetField("AddressTypeID", value)
                End Set
            End Property

            Public Property SuburbID As Integer
                Get
                    Return GetField(Of Integer)("SuburbID")
                End Get
                Set(ByVal value As Integer)
                    SetField("SuburbID", value)
                End Set
            End Property

            Public Property StateID As Integer
                Get
                    Return GetField(Of Integer)("StateID")
                End Get
                Set(ByVal value As Integer)
                    SetField("StateID", value)
                End Set
            End Property

            Public Property PostcodeID As Integer
                Get
                    Return GetField(Of Integer)("PostcodeID")
                End Get
                Set(ByVal value As Integer)
                    SetField("PostcodeID", value)
                End Set
            End Property

            Public Property CountryID As Integer
                Get
                    Return GetField(Of Integer)("CountryID")
                End Get
                Set(ByVal value As Integer)
                    SetField("CountryID", value)
                End Set
            End Property

            Public Property CompanyID As Integer
                Get
                    ' CompanyID lets several address rows point at one company. No fill method in
                    ' the xAddresses adapter selects by it, so reading a company's addresses takes
                    ' a query outside this adapter.
                    Return GetField(Of Integer)("CompanyID")
                End Get
                Set(ByVal value As Integer)
                    SetField("CompanyID", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xAddresses, with a keyed read on AddressID only.
    ''' </summary>
    Public Class xAddressesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xAddresses")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "AddressID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xSalutation, a two-column table of identity and name.
    ''' </summary>
    Public Class xSalutationDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xSalutationDataTable())
        End Sub

        Public ReadOnly Property xSalutation As xSalutationDataTable
            Get
                Return CType(Tables(0), xSalutationDataTable)
            End Get
        End Property

        Public Class xSalutationDataTable
            Inherits DeklaritTable(Of xSalutationRow)

            Public Sub New()
                ' SalutationID is the identity here and also appears in xContacts, where that spec
                ' marks it zeronull.
                MyBase.New("xSalutation", "SalutationID int identity, SalutationName string")
            End Sub

            Public Function AddxSalutationRow(ByVal SalutationName As String) As xSalutationRow
                Return AddRowFrom(SalutationName)
            End Function
        End Class

        Public Class xSalutationRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property SalutationName As String
                Get
                    Return GetField(Of String)("SalutationName")
                End Get
                Set(ByVal value As String)
                    SetField("SalutationName", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xSalutation, with a keyed read on SalutationID only.
    ''' </summary>
    Public Class xSalutationDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xSalutation")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "SalutationID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xDefaults, holding key and value strings.
    ''' </summary>
    Public Class xDefaultsDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xDefaultsDataTable())
        End Sub

        Public ReadOnly Property xDefaults As xDefaultsDataTable
            Get
                Return CType(Tables(0), xDefaultsDataTable)
            End Get
        End Property

        Public Class xDefaultsDataTable
            Inherits DeklaritTable(Of xDefaultsRow)

            Public Sub New()
                ' DefaultKey is not marked unique in this spec, so nothing here stops two rows
                ' from sharing a key.
                MyBase.New("xDefaults", "DefaultID int identity, DefaultKey string, DefaultValue string")
            End Sub

            ''' <summary>
            ''' For example, ("Currency", "AUD") stores DefaultKey "Currency" and DefaultValue
            ''' "AUD".
            ''' </summary>
            Public Function AddxDefaultsRow(ByVal DefaultKey As String, ByVal DefaultValue As String) As xDefaultsRow
                Return AddRowFrom(DefaultKey, DefaultValue)
            End Function
        End Class

        Public Class xDefaultsRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property DefaultKey As String
                Get
                    Return GetField(Of String)("DefaultKey")
                End Get
                Set(ByVal value As String)
                    SetField("DefaultKey", value)
                End Set
            End Property

            Public Property DefaultValue As String
                Get
                    Return GetField(Of String)("DefaultValue")
                End Get
                Set(ByVal value As String)
                    SetField("DefaultValue", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xDefaults. It reads all rows or one row by DefaultID; there is no overload by
    ''' DefaultKey, so a caller looking up a key loads rows and searches them itself.
    ''' </summary>
    Public Class xDefaultsDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xDefaults")
        End Sub

        Public Function Fill(ByVal ds As DataSet) As Integer
            ' The empty condition with no parameter asks FillWhere for the whole table.
            Return FillWhere(ds, "")
        End Function

        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "DefaultID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xStatus, a two-column table of identity and description.
    ''' </summary>
    Public Class xStatusDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xStatusDataTable())
        End Sub

        Public ReadOnly Property xStatus As xStatusDataTable
            Get
                Return CType(Tables(0), xStatusDataTable)
            End Get
        End Property

        Public Class xStatusDataTable
            Inherits DeklaritTable(Of xStatusRow)

            Public Sub New()
                MyBase.New("xStatus", "StatusID int identity, StatusDescription string")
            End Sub

            ''' <summary>
            ''' StatusDescription is set here, the only typed way this file offers to give it a
            ''' value.
            ''' </summary>
            Public Function AddxStatusRow(ByVal StatusDescription As String) As xStatusRow
                Return AddRowFrom(StatusDescription)
            End Function
        End Class

        ''' <summary>
        ''' This row type defines no typed properties, so StatusDescription has no property accessor
        ''' here.
        ''' </summary>
        Public Class xStatusRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xStatus, with a keyed read on StatusID only.
    ''' </summary>
    Public Class xStatusDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xStatus")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "StatusID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xContacts, the widest table in this file.
    ''' </summary>
    Public Class xContactsDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xContactsDataTable())
        End Sub

        Public ReadOnly Property xContacts As xContactsDataTable
            Get
                Return CType(Tables(0), xContactsDataTable)
            End Get
        End Property

        Public Class xContactsDataTable
            Inherits DeklaritTable(Of xContactsRow)

            Public Sub New()
                ' The spec spans four literals joined with &, each ending in ", " so that the
                ' joined text stays a valid list. SalutationID and DepartmentID carry the extra
                ' word zeronull and CompanyID does not; how that marker is applied is decided by
                ' DeklaritTable. ContactPicture is the only bytes column in the file.
                MyBase.New("xContacts", "ContactID int identity, ContactCode string, ContactPosition string, ContactFirstName string, ContactLastName string, " &
                    "ContactInitials string, ContactPhone1 string, ContactPhone2 string, ContactMobile string, ContactFax string, " &
                    "ContactEmail string, ContactNote string, ContactIsActive bool, SalutationID int zeronull, CompanyID int, " &
                    "DepartmentID int zeronull, ContactPicture bytes")
            End Sub

            ''' <summary>
            ''' Sixteen arguments in spec order, with ContactID omitted as the identity.
            ''' SalutationID, CompanyID and DepartmentID are passed as plain Integers; any special
            ''' treatment of SalutationID and DepartmentID comes from their zeronull marker, not
            ''' from this method.
            ''' </summary>
            Public Function AddxContactsRow(ByVal ContactCode As String, ByVal ContactPosition As String, ByVal ContactFirstName As String, ByVal ContactLastName As String, ByVal ContactInitials As String, ByVal ContactPhone1 As String, ByVal ContactPhone2 As String, ByVal ContactMobile As String, ByVal ContactFax As String, ByVal ContactEmail As String, ByVal ContactNote As String, ByVal ContactIsActive As Boolean, ByVal SalutationID As Integer, ByVal CompanyID As Integer, ByVal DepartmentID As Integer, ByVal ContactPicture As Byte()) As xContactsRow
                Return AddRowFrom(ContactCode, ContactPosition, ContactFirstName, ContactLastName, ContactInitials, ContactPhone1, ContactPhone2, ContactMobile, ContactFax, ContactEmail, ContactNote, ContactIsActive, SalutationID, CompanyID, DepartmentID, ContactPicture)
            End Function
        End Class

        ''' <summary>
        ''' Typed row with a property for each of the sixteen non-identity columns, plus
        ''' SetContactPictureNull for clearing the picture.
        ''' </summary>
        Public Class xContactsRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ContactCode As String
                Get
                    Return GetField(Of String)("ContactCode")
                End Get
                Set(ByVal value As String)
                    SetField("ContactCode", value)
                End Set
            End Property

            Public Property ContactPosition As String
                Get
                    Return GetField(Of String)("ContactPosition")
                End Get
                Set(ByVal value As String)
                    SetField("ContactPosition", value)
                End Set
            End Property

            Public Property ContactFirstName As String
                Get
                    Return GetField(Of String)("ContactFirstName")
                End Get
                Set(ByVal value As String)
                    SetField("ContactFirstName", value)
                End Set
            End Property

            Public Property ContactLastName As String
                Get
                    Return GetField(Of String)("ContactLastName")
                End Get
                Set(ByVal value As String)
                    SetField("ContactLastName", value)
                End Set
            End Property

            Public Property ContactInitials As String
                Get
                    Return GetField(Of String)("ContactInitials")
                End Get
                Set(ByVal value As String)
                    SetField("ContactInitials", value)
                End Set
            End Property

            Public Property ContactPhone1 As String
                Get
                    Return GetField(Of String)("ContactPhone1")
                End Get
                Set(ByVal value As String)
                    SetField("ContactPhone1", value)
                End Set
            End Property

            Public Property ContactPhone2 As String
                Get
                    Return GetField(Of String)("ContactPhone2")
                End Get
                Set(ByVal value As String)
                    SetField("ContactPhone2", value)
                End Set
            End Property

            Public Property ContactMobile As String
                Get
                    Return GetField(Of String)("ContactMobile")
                End Get
                Set(ByVal value As String)
                    SetField("ContactMobile", value)
                End Set
            End Property

            Public Property ContactFax As String
                Get
                    Return GetField(Of String)("ContactFax")
                End Get
                Set(ByVal value As String)
                    SetField("ContactFax", value)
                End Set
            End Property

            Public Property ContactEmail As String
                Get
                    Return GetField(Of String)("ContactEmail")
                End Get
                Set(ByVal value As String)
                    SetField("ContactEmail", value)
                End Set
            End Property

            Public Property ContactNote As String
                Get
                    Return GetField(Of String)("ContactNote")
                End Get
                Set(ByVal value As String)
                    SetField("ContactNote", value)
                End Set
            End Property

            Public Property ContactIsActive As Boolean
                Get
                    Return GetField(Of Boolean)("ContactIsActive")
                End Get
                Set(ByVal value As Boolean)
                    SetField("ContactIsActive", value)
                End Set
            End Property

            Public Property SalutationID As Integer
                Get
                    ' Reads as Integer whatever the stored value is. The zeronull marker on this
                    ' column in the spec is handled by the base table, not by this getter.
                    Return GetField(Of Integer)("SalutationID")
                End Get
                Set(ByVal value As Integer)
                    SetField("SalutationID", value)
                End Set
            End Property

            Public Property CompanyID As Integer
                Get
                    ' CompanyID is the column that xContactsDataAdapter.FillByCompanyID filters
                    ' on, so it groups a company's contacts.
                    Return GetField(Of Integer)("CompanyID")
                End Get
                Set(ByVal value As Integer)
                    SetField("CompanyID", value)
                End Set
            End Property

            Public Property DepartmentID As Integer
                Get
                    ' DepartmentID has the same name as the identity column of xDepartment and,
                    ' like SalutationID, carries zeronull in the spec.
                    Return GetField(Of Integer)("DepartmentID")
                End Get
                Set(ByVal value As Integer)
                    SetField("DepartmentID", value)
                End Set
            End Property

            Public Property ContactPicture As Byte()
                Get
                    ' Returns the stored bytes as a Byte array, matching the bytes type in the
                    ' spec.
                    Return GetField(Of Byte())("ContactPicture")
                End Get
                Set(ByVal value As Byte())
                    SetField("ContactPicture", value)
                End Set
            End Property

            ''' <summary>
            ''' Clears ContactPicture by passing Nothing to SetField. The picture setter above does
            ''' the same when it is given Nothing, so either path ends up in the same SetField call.
            ''' </summary>
            Public Sub SetContactPictureNull()
                SetField("ContactPicture", Nothing)
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xContacts. It reads one company's contacts or one contact by id, and it has no
    ''' all-rows overload.
    ''' </summary>
    Public Class xContactsDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xContacts")
        End Sub

        Public Function FillByCompanyID(ByVal ds As DataSet, ByVal companyID As Long) As Integer
            ' Selects every contact whose CompanyID equals companyID, so the fill can add many
            ' rows. A company with no contacts adds none.
            Return FillWhere(ds, "CompanyID = @p0", companyID)
        End Function

        Public Function FillByContactID(ByVal ds As DataSet, ByVal contactID As Long) As Integer
            ' Uses the same condition and argument as Fill below, so both methods request the same
            ' single contact for a given id.
            Return FillWhere(ds, "ContactID = @p0", contactID)
        End Function

        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "ContactID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xLicenses.
    ''' </summary>
    Public Class xLicensesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xLicensesDataTable())
        End Sub

        Public ReadOnly Property xLicenses As xLicensesDataTable
            Get
                Return CType(Tables(0), xLicensesDataTable)
            End Get
        End Property

        Public Class xLicensesDataTable
            Inherits DeklaritTable(Of xLicensesRow)

            Public Sub New()
                ' Unlike the other tables, this one has no identity column. LicenseKey is marked
                ' key and is a string, so the caller supplies it when adding a row, and the
                ' adapter reads by it.
                MyBase.New("xLicenses", "LicenseKey string key, LicenseValue string, LicenseDate date")
            End Sub

            ''' <summary>
            ''' The key is the first argument because no identity column comes before it. For
            ''' example, ("K1", "V", someDate) stores LicenseKey "K1", LicenseValue "V" and
            ''' LicenseDate someDate.
            ''' </summary>
            Public Function AddxLicensesRow(ByVal LicenseKey As String, ByVal LicenseValue As String, ByVal LicenseDate As Date) As xLicensesRow
                Return AddRowFrom(LicenseKey, LicenseValue, LicenseDate)
            End Function
        End Class

        ''' <summary>
        ''' Row type exposing only LicenseValue. LicenseKey and LicenseDate are given through
        ''' AddxLicensesRow and have no typed properties here.
        ''' </summary>
        Public Class xLicensesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property LicenseValue As String
                Get
                    Return GetField(Of String)("LicenseValue")
                End Get
                Set(ByVal value As String)
                    SetField("LicenseValue", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xLicenses, reading all rows or the row matching one string key.
    ''' </summary>
    Public Class xLicensesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xLicenses")
        End Sub

        Public Function Fill(ByVal ds As DataSet) As Integer
            Return FillWhere(ds, "")
        End Function

        Public Function Fill(ByVal ds As DataSet, ByVal key As String) As Integer
            ' Takes a String key, unlike the Long ids of the other adapters, because LicenseKey is
            ' a string column.
            Return FillWhere(ds, "LicenseKey = @p0", key)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xLicenseServer, with the same shape as xLicenses under different column
    ''' names.
    ''' </summary>
    Public Class xLicenseServerDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xLicenseServerDataTable())
        End Sub

        Public ReadOnly Property xLicenseServer As xLicenseServerDataTable
            Get
                Return CType(Tables(0), xLicenseServerDataTable)
            End Get
        End Property

        Public Class xLicenseServerDataTable
            Inherits DeklaritTable(Of xLicenseServerRow)

            Public Sub New()
                ' LicenseServerKey is a string marked key, with no identity column, so callers
                ' choose each row's key.
                MyBase.New("xLicenseServer", "LicenseServerKey string key, LicenseServerValue string, LicenseServerDate date")
            End Sub

            ''' <summary>
            ''' Arguments follow the spec order, with the key first, then the value, then the Date.
            ''' </summary>
            Public Function AddxLicenseServerRow(ByVal LicenseServerKey As String, ByVal LicenseServerValue As String, ByVal LicenseServerDate As Date) As xLicenseServerRow
                Return AddRowFrom(LicenseServerKey, LicenseServerValue, LicenseServerDate)
            End Function
        End Class

        ''' <summary>
        ''' Row type exposing only LicenseServerValue as a typed property.
        ''' </summary>
        Public Class xLicenseServerRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property LicenseServerValue As String
                Get
                    Return GetField(Of String)("LicenseServerValue")
                End Get
                Set(ByVal value As String)
                    SetField("LicenseServerValue", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xLicenseServer, reading all rows or the row matching one string key.
    ''' </summary>
    Public Class xLicenseServerDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xLicenseServer")
        End Sub

        Public Function Fill(ByVal ds As DataSet) As Integer
            Return FillWhere(ds, "")
        End Function

        Public Function Fill(ByVal ds As DataSet, ByVal key As String) As Integer
            ' Filters on the string key column, passing key as the @p0 argument.
            Return FillWhere(ds, "LicenseServerKey = @p0", key)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xDepartment, holding a code and a name per row.
    ''' </summary>
    Public Class xDepartmentDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xDepartmentDataTable())
        End Sub

        Public ReadOnly Property xDepartment As xDepartmentDataTable
            Get
                Return CType(Tables(0), xDepartmentDataTable)
            End Get
        End Property

        Public Class xDepartmentDataTable
            Inherits DeklaritTable(Of xDepartmentRow)

            Public Sub New()
                ' DepartmentID is the identity here, and xContacts refers to it through its own
                ' DepartmentID column, which that spec marks zeronull.
                MyBase.New("xDepartment", "DepartmentID int identity, DepartmentCode string, DepartmentName string")
            End Sub

            ''' <summary>
            ''' For example, ("SAL", "Sales") sets DepartmentCode "SAL" and DepartmentName "Sales".
            ''' </summary>
            Public Function AddxDepartmentRow(ByVal DepartmentCode As String, ByVal DepartmentName As String) As xDepartmentRow
                Return AddRowFrom(DepartmentCode, DepartmentName)
            End Function
        End Class

        Public Class xDepartmentRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property DepartmentCode As String
                Get
                    Return GetField(Of String)("DepartmentCode")
                End Get
                Set(ByVal value As String)
                    SetField("DepartmentCode", value)
                End Set
            End Property

            Public Property DepartmentName As String
                Get
                    Return GetField(Of String)("DepartmentName")
                End Get
                Set(ByVal value As String)
                    SetField("DepartmentName", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xDepartment. Both methods read by the identity DepartmentID.
    ''' </summary>
    Public Class xDepartmentDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xDepartment")
        End Sub

        Public Function FillByDepartmentID(ByVal ds As DataSet, ByVal id As Long) As Integer
            ' Sends the same condition and argument as Fill below, so the two are interchangeable
            ' for the same id.
            Return FillWhere(ds, "DepartmentID = @p0", id)
        End Function

        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "DepartmentID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xAttachment, linking a file name to an attachment type and a ForeignID.
    ''' </summary>
    Public Class xAttachmentDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xAttachmentDataTable())
        End Sub

        Public ReadOnly Property xAttachment As xAttachmentDataTable
            Get
                Return CType(Tables(0), xAttachmentDataTable)
            End Get
        End Property

        Public Class xAttachmentDataTable
            Inherits DeklaritTable(Of xAttachmentRow)

            Public Sub New()
                ' AttachmentTypeID has the same name as the identity column of xAttachmentType.
                ' ForeignID shares its name with no table in this file, so the spec alone does not
                ' say which rows it refers to.
                MyBase.New("xAttachment", "AttachmentID int identity, ForeignID int, AttachmentFileName string, AttachmentTypeID int")
            End Sub

            ''' <summary>
            ''' For example, (42, "plan.pdf", 3) stores ForeignID 42, AttachmentFileName "plan.pdf"
            ''' and AttachmentTypeID 3.
            ''' </summary>
            Public Function AddxAttachmentRow(ByVal ForeignID As Integer, ByVal AttachmentFileName As String, ByVal AttachmentTypeID As Integer) As xAttachmentRow
                Return AddRowFrom(ForeignID, AttachmentFileName, AttachmentTypeID)
            End Function
        End Class

        ''' <summary>
        ''' Typed row with a property for each of the three non-identity columns.
        ''' </summary>
        Public Class xAttachmentRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property ForeignID As Integer
                Get
                    Return GetField(Of Integer)("ForeignID")
                End Get
                Set(ByVal value As Integer)
                    SetField("ForeignID", value)
                End Set
            End Property

            Public Property AttachmentFileName As String
                Get
                    ' AttachmentFileName is kept as a plain string, and the code here does not
                    ' check that the file exists.
                    Return GetField(Of String)("AttachmentFileName")
                End Get
                Set(ByVal value As String)
                    SetField("AttachmentFileName", value)
                End Set
            End Property

            Public Property AttachmentTypeID As Integer
                Get
                    Return GetField(Of Integer)("AttachmentTypeID")
                End Get
                Set(ByVal value As Integer)
                    SetField("AttachmentTypeID", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xAttachment. Its only read is by AttachmentID; there is no overload by
    ''' ForeignID.
    ''' </summary>
    Public Class xAttachmentDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xAttachment")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "AttachmentID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xAttachmentType, a two-column table of identity and description.
    ''' </summary>
    Public Class xAttachmentTypeDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xAttachmentTypeDataTable())
        End Sub

        Public ReadOnly Property xAttachmentType As xAttachmentTypeDataTable
            Get
                Return CType(Tables(0), xAttachmentTypeDataTable)
            End Get
        End Property

        Public Class xAttachmentTypeDataTable
            Inherits DeklaritTable(Of xAttachmentTypeRow)

            Public Sub New()
                MyBase.New("xAttachmentType", "AttachmentTypeID int identity, AttachmentTypeDescription string")
            End Sub

            ''' <summary>
            ''' The description is the only argument; AttachmentTypeID comes from the identity
            ''' column and is the number that xAttachment rows store.
            ''' </summary>
            Public Function AddxAttachmentTypeRow(ByVal AttachmentTypeDescription As String) As xAttachmentTypeRow
                Return AddRowFrom(AttachmentTypeDescription)
            End Function
        End Class

        Public Class xAttachmentTypeRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub

            Public Property AttachmentTypeDescription As String
                Get
                    Return GetField(Of String)("AttachmentTypeDescription")
                End Get
                Set(ByVal value As String)
                    SetField("AttachmentTypeDescription", value)
                End Set
            End Property
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xAttachmentType, with a keyed read on AttachmentTypeID only.
    ''' </summary>
    Public Class xAttachmentTypeDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xAttachmentType")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal id As Long) As Integer
            Return FillWhere(ds, "AttachmentTypeID = @p0", id)
        End Function
    End Class

    ''' <summary>
    ''' Typed DataSet for xErrorLogging, holding text, a date and a user string per entry.
    ''' </summary>
    Public Class xErrorLoggingDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New xErrorLoggingDataTable())
        End Sub

        Public ReadOnly Property xErrorLogging As xErrorLoggingDataTable
            Get
                Return CType(Tables(0), xErrorLoggingDataTable)
            End Get
        End Property

        Public Class xErrorLoggingDataTable
            Inherits DeklaritTable(Of xErrorLoggingRow)

            Public Sub New()
                ' ErrorLoggingDate is a date column and ErrorLoggingUser a string, so the user is
                ' stored as text rather than as a link to xUsers.
                MyBase.New("xErrorLogging", "ErrorLoggingID int identity, ErrorLoggingText string, ErrorLoggingDate date, ErrorLoggingUser string")
            End Sub

            ''' <summary>
            ''' Adds an entry in spec order. For example, ("Timeout", someDate, "u1") stores the
            ''' text, the Date and the user name.
            ''' </summary>
            Public Function AddxErrorLoggingRow(ByVal ErrorLoggingText As String, ByVal ErrorLoggingDate As Date, ByVal ErrorLoggingUser As String) As xErrorLoggingRow
                Return AddRowFrom(ErrorLoggingText, ErrorLoggingDate, ErrorLoggingUser)
            End Function
        End Class

        ''' <summary>
        ''' This row type defines no typed properties, so ErrorLoggingText, ErrorLoggingDate and
        ''' ErrorLoggingUser are set only through AddxErrorLoggingRow in this file.
        ''' </summary>
        Public Class xErrorLoggingRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' Adapter for xErrorLogging that declares only its table name and adds no fill overloads of
    ''' its own.
    ''' </summary>
    Public Class xErrorLoggingDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("xErrorLogging")
        End Sub
    End Class

End Namespace
