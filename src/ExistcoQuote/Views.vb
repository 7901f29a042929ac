' The read-only filtered reads (vw*, qvw*, s*): a typed DataSet and a Fill-only DataAdapter each,
' joining the base tables; filters on text mean "contains, empty means all" unless they compare with '='.
Namespace ExistcoQuote

    ''' <summary>
    ''' Holds one vwConfigurations table. The base constructor names the DataSet
    ''' "vwConfigurationsDataSet" by adding "DataSet" to the table name, and Tables(0) is the table
    ''' that vwConfigurationsDataAdapter.Fill loads.
    ''' </summary>
    Public Class vwConfigurationsDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            ' The table has to be passed in here because DeklaritDataSet's constructor both names
            ' the DataSet after it and adds it as the only table. FillWhere relies on that when it
            ' reads ds.Tables(0).
            MyBase.New(New vwConfigurationsDataTable())
        End Sub

        ''' <summary>
        ''' The three string columns have no identity or key flag, so the table has no primary key.
        ''' LoadDataRow therefore appends every fetched row, and a second Fill into the same DataSet
        ''' adds the rows again rather than replacing them. Cast Tables(0) to this type to use its
        ''' default Item property, which returns rows already typed as vwConfigurationsRow.
        ''' </summary>
        Public Class vwConfigurationsDataTable
            Inherits DeklaritTable(Of vwConfigurationsRow)

            Public Sub New()
                ' These names must match the names the SELECT returns, ignoring case, because
                ' LoadRows pairs table columns with reader fields by name. A column the query does
                ' not return loads as DBNull and raises no error.
                MyBase.New("vwConfigurations", "ConfigurationKey string, ConfigurationValue string, ConfigurationPC string")
            End Sub
        End Class

        ''' <summary>
        ''' DeklaritTable.NewRowFromBuilder creates this row through Activator.CreateInstance with
        ''' the DataRowBuilder, so the class needs a public constructor that takes exactly that one
        ''' argument.
        ''' </summary>
        Public Class vwConfigurationsRow
            Inherits DeklaritRow

            ''' <summary>
            ''' If this signature changes, Activator.CreateInstance fails whenever the table creates
            ''' a row, and every Fill into this table throws.
            ''' </summary>
            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    ''' <summary>
    ''' Fill-only adapter. The two-argument base constructor leaves the base table name unset, so
    ''' Update throws NotSupportedException. Inside an open DeklaritTransaction on the same thread,
    ''' Fill runs on that transaction's connection and so sees its uncommitted writes. Outside one,
    ''' Fill opens and closes its own connection.
    ''' </summary>
    Public Class vwConfigurationsDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' The second argument becomes the ORDER BY. FillWhere adds the WHERE clause after this
            ' SELECT and the ORDER BY after that, so the SELECT text must not carry its own WHERE
            ' or ORDER BY.
            MyBase.New("SELECT ConfigurationKey, ConfigurationValue, ConfigurationPC FROM xConfigurations", "ConfigurationKey")
        End Sub

        ''' <summary>
        ''' key and value are optional substring filters, and pc must match exactly. FillWhere turns
        ''' a Nothing argument into "", so pc = Nothing finds only rows whose ConfigurationPC is an
        ''' empty string and never rows where it is NULL. Returns the number of rows loaded.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal key As String, ByVal value As String, ByVal pc As String) As Integer
            ' Example: key "Mail", value Nothing and pc "PC1" send @p0 "Mail", @p1 "" and @p2
            ' "PC1". The @p1 test is then true, so the value filter drops out, and a key
            ' "SmtpMailHost" on "PC1" matches. A % or _ inside a filter keeps its LIKE wildcard
            ' meaning.
            Return FillWhere(ds, "(@p0 = '' OR ConfigurationKey LIKE '%' + @p0 + '%') AND (@p1 = '' OR ConfigurationValue LIKE '%' + @p1 + '%') " &
                "AND ConfigurationPC = @p2", key, value, pc)
        End Function
    End Class

    ''' <summary>
    ''' Holds the user list together with each user's privilege text, loaded by
    ''' vwUsersDataAdapter.Fill.
    ''' </summary>
    Public Class vwUsersDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwUsersDataTable())
        End Sub

        Public Class vwUsersDataTable
            Inherits DeklaritTable(Of vwUsersRow)

            Public Sub New()
                ' PrivilegeDescription comes from the joined privilege table. UserIsActive loads
                ' as Boolean from the bit column.
                MyBase.New("vwUsers", "UserID int, UserName string, UserPassword string, UserIsActive bool, PrivilegeID int, PrivilegeDescription string")
            End Sub
        End Class

        ''' <summary>
        ''' Rows add no typed properties. Read columns through the DataRow indexer, for example
        ''' row("UserName"); it returns DBNull for a NULL value instead of throwing.
        ''' </summary>
        Public Class vwUsersRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwUsersDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' The LEFT JOIN keeps users with no matching privilege row, and their
            ' PrivilegeDescription loads as DBNull. The server reports xUsers.UserID under the
            ' name UserID, so LoadRows still finds it. Rows are sorted by xUsers.UserID.
            MyBase.New("SELECT xUsers.UserID, xUsers.UserName, xUsers.UserPassword, xUsers.UserIsActive, xUsers.PrivilegeID, " &
                "xPrivileges.PrivilegeDescription FROM xUsers LEFT JOIN xPrivileges ON xPrivileges.PrivilegeID = " &
                "xUsers.PrivilegeID", "xUsers.UserID")
        End Sub

        ''' <summary>
        ''' name and privilege are substring filters. isActive is always compared, so one call never
        ''' returns active and inactive users together.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal name As String, ByVal privilege As String, ByVal isActive As Boolean) As Integer
            ' A non-empty privilege filter drops users without a privilege row, even though the
            ' join is a LEFT JOIN, because LIKE against a NULL description is never true. With
            ' privilege "" those users stay in.
            Return FillWhere(ds, "(@p0 = '' OR xUsers.UserName LIKE '%' + @p0 + '%') AND (@p1 = '' OR xPrivileges.PrivilegeDescription LIKE '%' + " &
                "@p1 + '%') AND xUsers.UserIsActive = @p2", name, privilege, isActive)
        End Function
    End Class

    ''' <summary>
    ''' Holds the company list loaded by vwCompaniesDataAdapter.Fill.
    ''' </summary>
    Public Class vwCompaniesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwCompaniesDataTable())
        End Sub

        Public Class vwCompaniesDataTable
            Inherits DeklaritTable(Of vwCompaniesRow)

            Public Sub New()
                ' CompanyDate loads as Date and CompanyIsActive as Boolean. The company type name
                ' that Fill filters on is not one of these columns, so it is not returned.
                MyBase.New("vwCompanies", "CompanyID int, CompanyCode string, CompanyName string, CompanyABN string, CompanyDate date, CompanyIsActive bool, " &
                    "CompanyNote string, CompanyTypeID int, CompanyWebsite string")
            End Sub
        End Class

        Public Class vwCompaniesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwCompaniesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' The company type table is joined only so that Fill can filter on its name and show
            ' flag. None of its columns appear in the result.
            MyBase.New("SELECT xCompanies.CompanyID, xCompanies.CompanyCode, xCompanies.CompanyName, xCompanies.CompanyABN, " &
                "xCompanies.CompanyDate, xCompanies.CompanyIsActive, xCompanies.CompanyNote, xCompanies.CompanyTypeID, " &
                "xCompanies.CompanyWebsite FROM xCompanies LEFT JOIN xCompanyTypes ON xCompanyTypes.CompanyTypeID = " &
                "xCompanies.CompanyTypeID", "xCompanies.CompanyID")
        End Sub

        ''' <summary>
        ''' Takes five filters: code, name and typeName match as substrings, while isActive and show
        ''' are compared exactly with bit columns.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal code As String, ByVal name As String, ByVal typeName As String, ByVal isActive As Boolean, ByVal show As Boolean) As Integer
            ' CompanyTypeShow must equal @p4, so a company whose CompanyTypeID has no matching
            ' type row is never returned, whatever show is. The LEFT JOIN gives that company a
            ' NULL flag, and NULL = @p4 is not true. Example: code "", name "", typeName "",
            ' isActive True and show True return every active company whose type is shown.
            Return FillWhere(ds, "(@p0 = '' OR xCompanies.CompanyCode LIKE '%' + @p0 + '%') AND (@p1 = '' OR xCompanies.CompanyName LIKE '%' + " &
                "@p1 + '%') AND (@p2 = '' OR xCompanyTypes.CompanyTypeName LIKE '%' + @p2 + '%') AND xCompanies.CompanyIsActive " &
                "= @p3 AND xCompanyTypes.CompanyTypeShow = @p4", code, name, typeName, isActive, show)
        End Function
    End Class

    ''' <summary>
    ''' Holds company types for lookups, loaded by vwCompanyTypesDataAdapter.Fill.
    ''' </summary>
    Public Class vwCompanyTypesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwCompanyTypesDataTable())
        End Sub

        Public Class vwCompanyTypesDataTable
            Inherits DeklaritTable(Of vwCompanyTypesRow)

            Public Sub New()
                ' CompanyTypeShow loads as Boolean. vwCompaniesDataAdapter.Fill filters companies
                ' on the same flag.
                MyBase.New("vwCompanyTypes", "CompanyTypeID int, CompanyTypeName string, CompanyTypeShow bool")
            End Sub
        End Class

        Public Class vwCompanyTypesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwCompanyTypesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' A plain single-table read, sorted by CompanyTypeID.
            MyBase.New("SELECT CompanyTypeID, CompanyTypeName, CompanyTypeShow FROM xCompanyTypes", "CompanyTypeID")
        End Sub

        ''' <summary>
        ''' show is always compared, so listing every type, shown and hidden, takes two calls into
        ''' the same DataSet. With no key on the table, the second call's rows are appended after
        ''' the first.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal name As String, ByVal show As Boolean) As Integer
            ' Example: name "Sup" with show False returns the hidden types whose name contains
            ' "Sup".
            Return FillWhere(ds, "(@p0 = '' OR CompanyTypeName LIKE '%' + @p0 + '%') AND CompanyTypeShow = @p1", name, show)
        End Function
    End Class

    ''' <summary>
    ''' Holds address types for lookups, loaded by vwAddressTypesDataAdapter.Fill.
    ''' </summary>
    Public Class vwAddressTypesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwAddressTypesDataTable())
        End Sub

        Public Class vwAddressTypesDataTable
            Inherits DeklaritTable(Of vwAddressTypesRow)

            Public Sub New()
                MyBase.New("vwAddressTypes", "AddressTypeID int, AddressTypeName string")
            End Sub
        End Class

        Public Class vwAddressTypesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwAddressTypesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Single-table read, sorted by AddressTypeID.
            MyBase.New("SELECT AddressTypeID, AddressTypeName FROM xAddressTypes", "AddressTypeID")
        End Sub

        ''' <summary>
        ''' Returns the number of rows added to Tables(0). It counts only the rows loaded by this
        ''' call, not rows already in the table.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal name As String) As Integer
            ' When name is Nothing or "", the WHERE clause is still sent, but its first test is
            ' true for every row, so the whole table loads.
            Return FillWhere(ds, "(@p0 = '' OR AddressTypeName LIKE '%' + @p0 + '%')", name)
        End Function
    End Class

    ''' <summary>
    ''' Holds suburbs for lookups, loaded by vwSuburbsDataAdapter.Fill.
    ''' </summary>
    Public Class vwSuburbsDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwSuburbsDataTable())
        End Sub

        Public Class vwSuburbsDataTable
            Inherits DeklaritTable(Of vwSuburbsRow)

            Public Sub New()
                MyBase.New("vwSuburbs", "SuburbID int, SuburbName string")
            End Sub
        End Class

        Public Class vwSuburbsRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwSuburbsDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Single-table read, sorted by SuburbID rather than by name.
            MyBase.New("SELECT SuburbID, SuburbName FROM xSuburbs", "SuburbID")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal name As String) As Integer
            ' Example: name "ton" loads every suburb whose name contains "ton" anywhere, not only
            ' at the start.
            Return FillWhere(ds, "(@p0 = '' OR SuburbName LIKE '%' + @p0 + '%')", name)
        End Function
    End Class

    ''' <summary>
    ''' Holds postcodes for lookups, loaded by vwPostcodesDataAdapter.Fill.
    ''' </summary>
    Public Class vwPostcodesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwPostcodesDataTable())
        End Sub

        Public Class vwPostcodesDataTable
            Inherits DeklaritTable(Of vwPostcodesRow)

            Public Sub New()
                ' PostcodeNumber is a string column, so leading zeros survive. The filter matches
                ' digits as text, so "08" finds both "0800" and "2080".
                MyBase.New("vwPostcodes", "PostcodeID int, PostcodeNumber string")
            End Sub
        End Class

        Public Class vwPostcodesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwPostcodesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Single-table read, sorted by PostcodeID.
            MyBase.New("SELECT PostcodeID, PostcodeNumber FROM xPostcodes", "PostcodeID")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal number As String) As Integer
            Return FillWhere(ds, "(@p0 = '' OR PostcodeNumber LIKE '%' + @p0 + '%')", number)
        End Function
    End Class

    ''' <summary>
    ''' Holds states for lookups, loaded by vwStatesDataAdapter.Fill.
    ''' </summary>
    Public Class vwStatesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwStatesDataTable())
        End Sub

        Public Class vwStatesDataTable
            Inherits DeklaritTable(Of vwStatesRow)

            Public Sub New()
                MyBase.New("vwStates", "StateID int, StateName string")
            End Sub
        End Class

        Public Class vwStatesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwStatesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Single-table read, sorted by StateID.
            MyBase.New("SELECT StateID, StateName FROM xStates", "StateID")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal name As String) As Integer
            Return FillWhere(ds, "(@p0 = '' OR StateName LIKE '%' + @p0 + '%')", name)
        End Function
    End Class

    ''' <summary>
    ''' Holds countries with their codes, loaded by vwCountriesDataAdapter.Fill.
    ''' </summary>
    Public Class vwCountriesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwCountriesDataTable())
        End Sub

        Public Class vwCountriesDataTable
            Inherits DeklaritTable(Of vwCountriesRow)

            Public Sub New()
                MyBase.New("vwCountries", "CountryID int, CountryCode string, CountryName string")
            End Sub
        End Class

        Public Class vwCountriesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwCountriesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Single-table read, sorted by CountryID.
            MyBase.New("SELECT CountryID, CountryCode, CountryName FROM xCountries", "CountryID")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal code As String, ByVal name As String) As Integer
            ' A row must pass both tests. With code "AU" and name "", every country whose code
            ' contains "AU" is returned, whatever its name.
            Return FillWhere(ds, "(@p0 = '' OR CountryCode LIKE '%' + @p0 + '%') AND (@p1 = '' OR CountryName LIKE '%' + @p1 + '%')", code, name)
        End Function
    End Class

    ''' <summary>
    ''' Holds one company's addresses with their lookup names, loaded by vwAddressDataAdapter.Fill.
    ''' </summary>
    Public Class vwAddressDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwAddressDataTable())
        End Sub

        Public Class vwAddressDataTable
            Inherits DeklaritTable(Of vwAddressRow)

            Public Sub New()
                ' Of the foreign IDs, only AddressTypeID is a column here. The suburb, postcode,
                ' state and country appear only as names. CompanyID, which Fill filters on, is not
                ' loaded.
                MyBase.New("vwAddress", "AddressID int, AddressTypeName string, AddressLine1 string, AddressLine2 string, SuburbName string, " &
                    "PostcodeNumber string, StateName string, CountryName string, AddressTypeID int")
            End Sub
        End Class

        Public Class vwAddressRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwAddressDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Every lookup is a LEFT JOIN, so an address with an unset or unmatched type, suburb,
            ' postcode, state or country still loads, with DBNull in that name column.
            MyBase.New("SELECT xAddresses.AddressID, xAddressTypes.AddressTypeName, xAddresses.AddressLine1, xAddresses.AddressLine2, " &
                "xSuburbs.SuburbName, xPostcodes.PostcodeNumber, xStates.StateName, xCountries.CountryName, " &
                "xAddresses.AddressTypeID FROM xAddresses LEFT JOIN xAddressTypes ON xAddressTypes.AddressTypeID = " &
                "xAddresses.AddressTypeID LEFT JOIN xSuburbs ON xSuburbs.SuburbID = xAddresses.SuburbID LEFT JOIN xPostcodes ON " &
                "xPostcodes.PostcodeID = xAddresses.PostcodeID LEFT JOIN xStates ON xStates.StateID = xAddresses.StateID LEFT " &
                "JOIN xCountries ON xCountries.CountryID = xAddresses.CountryID", "xAddresses.AddressID")
        End Sub

        ''' <summary>
        ''' companyID is a Long, so AddWithValue sends a bigint parameter. No value means "all"
        ''' here: every call is limited to one company, and an ID with no addresses loads nothing
        ''' and returns 0.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal companyID As Long) As Integer
            Return FillWhere(ds, "xAddresses.CompanyID = @p0", companyID)
        End Function
    End Class

    ''' <summary>
    ''' Holds salutations for lookups, loaded by vwSaluteDataAdapter.Fill.
    ''' </summary>
    Public Class vwSaluteDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwSaluteDataTable())
        End Sub

        Public Class vwSaluteDataTable
            Inherits DeklaritTable(Of vwSaluteRow)

            Public Sub New()
                MyBase.New("vwSalute", "SalutationID int, SalutationName string")
            End Sub
        End Class

        Public Class vwSaluteRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwSaluteDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Reads the salutation table, sorted by SalutationID.
            MyBase.New("SELECT SalutationID, SalutationName FROM xSalutation", "SalutationID")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal name As String) As Integer
            Return FillWhere(ds, "(@p0 = '' OR SalutationName LIKE '%' + @p0 + '%')", name)
        End Function
    End Class

    ''' <summary>
    ''' Holds default settings as key and value pairs, loaded by vwDefaultsDataAdapter.Fill.
    ''' </summary>
    Public Class vwDefaultsDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwDefaultsDataTable())
        End Sub

        Public Class vwDefaultsDataTable
            Inherits DeklaritTable(Of vwDefaultsRow)

            Public Sub New()
                ' DefaultKey is the first column and DefaultID the last, so Tables(0).Columns(0)
                ' is the key text, not the ID.
                MyBase.New("vwDefaults", "DefaultKey string, DefaultValue string, DefaultID int")
            End Sub
        End Class

        Public Class vwDefaultsRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwDefaultsDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Sorted by DefaultKey, so rows come in key order rather than ID order.
            MyBase.New("SELECT DefaultKey, DefaultValue, DefaultID FROM xDefaults", "DefaultKey")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal key As String) As Integer
            ' Matching is by substring, so a key "Tax" also returns "TaxRate" and "IncludeTax". To
            ' find one exact key, compare DefaultKey on the loaded rows.
            Return FillWhere(ds, "(@p0 = '' OR DefaultKey LIKE '%' + @p0 + '%')", key)
        End Function
    End Class

    ''' <summary>
    ''' Holds status descriptions, loaded by vwStatusDataAdapter.Fill.
    ''' </summary>
    Public Class vwStatusDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwStatusDataTable())
        End Sub

        Public Class vwStatusDataTable
            Inherits DeklaritTable(Of vwStatusRow)

            Public Sub New()
                MyBase.New("vwStatus", "StatusID int, StatusDescription string")
            End Sub
        End Class

        Public Class vwStatusRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwStatusDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Single-table read, sorted by StatusID.
            MyBase.New("SELECT StatusID, StatusDescription FROM xStatus", "StatusID")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal description As String) As Integer
            Return FillWhere(ds, "(@p0 = '' OR StatusDescription LIKE '%' + @p0 + '%')", description)
        End Function
    End Class

    ''' <summary>
    ''' Holds user contacts with the contact's names, loaded by vwUserContactDataAdapter.Fill.
    ''' </summary>
    Public Class vwUserContactDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwUserContactDataTable())
        End Sub

        Public Class vwUserContactDataTable
            Inherits DeklaritTable(Of vwUserContactRow)

            Public Sub New()
                ' UserContactID identifies the link row, and ContactID identifies the contact it
                ' points to.
                MyBase.New("vwUserContact", "UserContactID int, ContactID int, ContactFirstName string, ContactLastName string")
            End Sub
        End Class

        Public Class vwUserContactRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwUserContactDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Uses an INNER JOIN, so a link row whose ContactID has no matching contact is left
            ' out. Rows are sorted by first name only, so contacts sharing a first name come back
            ' in whatever order the server returns.
            MyBase.New("SELECT qUserContact.UserContactID, qUserContact.ContactID, xContacts.ContactFirstName, " &
                "xContacts.ContactLastName FROM qUserContact INNER JOIN xContacts ON xContacts.ContactID = " &
                "qUserContact.ContactID", "xContacts.ContactFirstName")
        End Sub

        ''' <summary>
        ''' Takes no filter and loads every linked contact.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet) As Integer
            ' Passing "" as where makes FillWhere leave out the WHERE clause and add no
            ' parameters, so only the SELECT and its ORDER BY are sent.
            Return FillWhere(ds, "")
        End Function
    End Class

    ''' <summary>
    ''' Holds the full contact records of one company, loaded by vwContactsDataAdapter.Fill.
    ''' </summary>
    Public Class vwContactsDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwContactsDataTable())
        End Sub

        Public Class vwContactsDataTable
            Inherits DeklaritTable(Of vwContactsRow)

            Public Sub New()
                ' Eighteen columns. SalutationID, CompanyID and DepartmentID stay as integers
                ' alongside the joined SalutationName and DepartmentName text, and ContactIsActive
                ' loads as Boolean.
                MyBase.New("vwContacts", "ContactID int, ContactCode string, ContactPosition string, ContactFirstName string, ContactLastName string, " &
                    "ContactInitials string, ContactPhone1 string, ContactPhone2 string, ContactMobile string, ContactFax string, " &
                    "ContactEmail string, ContactNote string, ContactIsActive bool, SalutationID int, CompanyID int, DepartmentID int, " &
                    "SalutationName string, DepartmentName string")
            End Sub
        End Class

        Public Class vwContactsRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwContactsDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' LEFT JOINs keep contacts that have no salutation or department; those name columns
            ' load as DBNull.
            MyBase.New("SELECT xContacts.ContactID, xContacts.ContactCode, xContacts.ContactPosition, xContacts.ContactFirstName, " &
                "xContacts.ContactLastName, xContacts.ContactInitials, xContacts.ContactPhone1, xContacts.ContactPhone2, " &
                "xContacts.ContactMobile, xContacts.ContactFax, xContacts.ContactEmail, xContacts.ContactNote, " &
                "xContacts.ContactIsActive, xContacts.SalutationID, xContacts.CompanyID, xContacts.DepartmentID, " &
                "xSalutation.SalutationName, xDepartment.DepartmentName FROM xContacts LEFT JOIN xSalutation ON " &
                "xSalutation.SalutationID = xContacts.SalutationID LEFT JOIN xDepartment ON xDepartment.DepartmentID = " &
                "xContacts.DepartmentID", "xContacts.ContactID")
        End Sub

        ''' <summary>
        ''' Three substring filters plus an exact company. ContactIsActive is loaded but not
        ''' filtered, so active and inactive contacts come back together.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal code As String, ByVal firstName As String, ByVal lastName As String, ByVal companyID As Long) As Integer
            ' Example: code "", firstName "An", lastName "" and companyID 12 return the contacts
            ' of company 12 whose first name contains "An".
            Return FillWhere(ds, "(@p0 = '' OR xContacts.ContactCode LIKE '%' + @p0 + '%') AND (@p1 = '' OR xContacts.ContactFirstName LIKE '%' + " &
                "@p1 + '%') AND (@p2 = '' OR xContacts.ContactLastName LIKE '%' + @p2 + '%') AND xContacts.CompanyID = @p3", code, firstName, lastName, companyID)
        End Function
    End Class

    ''' <summary>
    ''' Holds a company's contacts in a shorter layout, loaded by
    ''' vwCompanyInfoContactsDataAdapter.Fill.
    ''' </summary>
    Public Class vwCompanyInfoContactsDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwCompanyInfoContactsDataTable())
        End Sub

        Public Class vwCompanyInfoContactsDataTable
            Inherits DeklaritTable(Of vwCompanyInfoContactsRow)

            Public Sub New()
                ' SalutationName sits between ContactPosition and ContactFirstName.
                ' ContactIsActive, SalutationID and DepartmentID are not loaded, although Fill
                ' filters on ContactIsActive.
                MyBase.New("vwCompanyInfoContacts", "ContactID int, ContactCode string, ContactPosition string, SalutationName string, ContactFirstName string, " &
                    "ContactLastName string, ContactPhone1 string, ContactPhone2 string, ContactMobile string, ContactFax string, " &
                    "ContactEmail string, ContactNote string, CompanyID int")
            End Sub
        End Class

        Public Class vwCompanyInfoContactsRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwCompanyInfoContactsDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Joins only the salutation table, with a LEFT JOIN, so contacts with no salutation
            ' still load.
            MyBase.New("SELECT xContacts.ContactID, xContacts.ContactCode, xContacts.ContactPosition, xSalutation.SalutationName, " &
                "xContacts.ContactFirstName, xContacts.ContactLastName, xContacts.ContactPhone1, xContacts.ContactPhone2, " &
                "xContacts.ContactMobile, xContacts.ContactFax, xContacts.ContactEmail, xContacts.ContactNote, " &
                "xContacts.CompanyID FROM xContacts LEFT JOIN xSalutation ON xSalutation.SalutationID = xContacts.SalutationID", "xContacts.ContactID")
        End Sub

        ''' <summary>
        ''' Unlike vwContactsDataAdapter.Fill, this has no text filters and does compare the active
        ''' flag. It returns all active, or all inactive, contacts of one company.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal companyID As Long, ByVal isActive As Boolean) As Integer
            Return FillWhere(ds, "xContacts.CompanyID = @p0 AND xContacts.ContactIsActive = @p1", companyID, isActive)
        End Function
    End Class

    ''' <summary>
    ''' Holds license entries, loaded by vwLicensesDataAdapter.Fill.
    ''' </summary>
    Public Class vwLicensesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwLicensesDataTable())
        End Sub

        Public Class vwLicensesDataTable
            Inherits DeklaritTable(Of vwLicensesRow)

            Public Sub New()
                ' LicenseDate loads as a Date, and the key and value load as text.
                MyBase.New("vwLicenses", "LicenseKey string, LicenseValue string, LicenseDate date")
            End Sub
        End Class

        Public Class vwLicensesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwLicensesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Single-table read, sorted by LicenseKey.
            MyBase.New("SELECT LicenseKey, LicenseValue, LicenseDate FROM xLicenses", "LicenseKey")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal key As String, ByVal value As String) As Integer
            ' Both filters are substring matches and both must hold. Passing "" for both loads
            ' every license.
            Return FillWhere(ds, "(@p0 = '' OR LicenseKey LIKE '%' + @p0 + '%') AND (@p1 = '' OR LicenseValue LIKE '%' + @p1 + '%')", key, value)
        End Function
    End Class

    ''' <summary>
    ''' Holds departments, loaded by vwDepartmentDataAdapter.Fill.
    ''' </summary>
    Public Class vwDepartmentDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwDepartmentDataTable())
        End Sub

        Public Class vwDepartmentDataTable
            Inherits DeklaritTable(Of vwDepartmentRow)

            Public Sub New()
                MyBase.New("vwDepartment", "DepartmentID int, DepartmentCode string, DepartmentName string")
            End Sub
        End Class

        Public Class vwDepartmentRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwDepartmentDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Single-table read, sorted by DepartmentID.
            MyBase.New("SELECT DepartmentID, DepartmentCode, DepartmentName FROM xDepartment", "DepartmentID")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal code As String, ByVal name As String) As Integer
            ' With code "" and name "Sales", every department whose name contains "Sales" is
            ' returned, whatever its code.
            Return FillWhere(ds, "(@p0 = '' OR DepartmentCode LIKE '%' + @p0 + '%') AND (@p1 = '' OR DepartmentName LIKE '%' + @p1 + '%')", code, name)
        End Function
    End Class

    ''' <summary>
    ''' Holds the attachment list of one owner, loaded by vwAttachmentDataAdapter.Fill.
    ''' </summary>
    Public Class vwAttachmentDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwAttachmentDataTable())
        End Sub

        Public Class vwAttachmentDataTable
            Inherits DeklaritTable(Of vwAttachmentRow)

            Public Sub New()
                ' There is no bytes column, so filling this table never loads attachment content,
                ' only the file name, type and IDs.
                MyBase.New("vwAttachment", "AttachmentID int, AttachmentFileName string, AttachmentTypeDescription string, AttachmentTypeID int, ForeignID int")
            End Sub
        End Class

        Public Class vwAttachmentRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwAttachmentDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' The type description comes through a LEFT JOIN, so an attachment with an unmatched
            ' type still loads, with DBNull there.
            MyBase.New("SELECT xAttachment.AttachmentID, xAttachment.AttachmentFileName, xAttachmentType.AttachmentTypeDescription, " &
                "xAttachment.AttachmentTypeID, xAttachment.ForeignID FROM xAttachment LEFT JOIN xAttachmentType ON " &
                "xAttachmentType.AttachmentTypeID = xAttachment.AttachmentTypeID", "xAttachment.AttachmentID")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal foreignID As Long) As Integer
            ' Compares ForeignID exactly with a bigint parameter. An owner with no attachments
            ' loads nothing and returns 0.
            Return FillWhere(ds, "xAttachment.ForeignID = @p0", foreignID)
        End Function
    End Class

    ''' <summary>
    ''' Holds a narrower attachment list: ID, file name and type description only.
    ''' </summary>
    Public Class sAttachmentDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New sAttachmentDataTable())
        End Sub

        Public Class sAttachmentDataTable
            Inherits DeklaritTable(Of sAttachmentRow)

            Public Sub New()
                MyBase.New("sAttachment", "AttachmentID int, AttachmentFileName string, AttachmentTypeDescription string")
            End Sub
        End Class

        Public Class sAttachmentRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class sAttachmentDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Same join and sort as vwAttachmentDataAdapter, with fewer columns selected.
            MyBase.New("SELECT xAttachment.AttachmentID, xAttachment.AttachmentFileName, xAttachmentType.AttachmentTypeDescription FROM " &
                "xAttachment LEFT JOIN xAttachmentType ON xAttachmentType.AttachmentTypeID = xAttachment.AttachmentTypeID", "xAttachment.AttachmentID")
        End Sub

        ''' <summary>
        ''' Despite the parameter's name, the value is compared with xAttachment.ForeignID, exactly
        ''' as vwAttachmentDataAdapter.Fill does.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal contactID As Long) As Integer
            Return FillWhere(ds, "xAttachment.ForeignID = @p0", contactID)
        End Function
    End Class

    ''' <summary>
    ''' Holds attachment types for lookups, loaded by vwAttachmentTypeDataAdapter.Fill.
    ''' </summary>
    Public Class vwAttachmentTypeDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwAttachmentTypeDataTable())
        End Sub

        Public Class vwAttachmentTypeDataTable
            Inherits DeklaritTable(Of vwAttachmentTypeRow)

            Public Sub New()
                MyBase.New("vwAttachmentType", "AttachmentTypeID int, AttachmentTypeDescription string")
            End Sub
        End Class

        Public Class vwAttachmentTypeRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwAttachmentTypeDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Single-table read, sorted by AttachmentTypeID.
            MyBase.New("SELECT AttachmentTypeID, AttachmentTypeDescription FROM xAttachmentType", "AttachmentTypeID")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal description As String) As Integer
            Return FillWhere(ds, "(@p0 = '' OR AttachmentTypeDescription LIKE '%' + @p0 + '%')", description)
        End Function
    End Class

    ''' <summary>
    ''' Holds the quote list with the customer, contact and lookup text, loaded by
    ''' vwQuoteDataAdapter.Fill.
    ''' </summary>
    Public Class vwQuoteDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwQuoteDataTable())
        End Sub

        Public Class vwQuoteDataTable
            Inherits DeklaritTable(Of vwQuoteRow)

            Public Sub New()
                ' Columns starting with "q" match the aliases in the SELECT, which is how LoadRows
                ' finds them. QuoteEstSuccessRate loads as Short, and QuoteTotalValue, QuoteGST
                ' and QuoteFreight load as Decimal.
                MyBase.New("vwQuote", "QuoteID int, QuoteNo string, QuoteDateTime date, QuoteEstConversionDate date, QuoteEstSuccessRate short, " &
                    "QuoteActConversionDate date, qQuoteCustomerCompanyCompanyName string, qCustomerContactContactFirstName string, " &
                    "qCustomerContactContactLastName string, QuoteDescription string, QuoteTotalValue money, StageDescription string, " &
                    "QuoteMessage string, QuoteColourLetterHead bool, QuotePrintTermsConditions bool, QuoteIsVerbal bool, QuoteGST money, " &
                    "QuoteFreight money, QuoteProfIndemnity string, QuoteCurrencyVariation string, PaymentDescription string, " &
                    "ReferralDescription string, QuoteLostTo string, qQuoteCustomerCompanyCompanyID int, qCustomerContactContactID int, " &
                    "qEmployeeContactContactID int, QuoteIsActive bool, TradingNameDescription string, TradingNameID int, PaymentID int, " &
                    "StageID int, ReferralID int")
            End Sub
        End Class

        Public Class vwQuoteRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwQuoteDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' QuoteTotalValue is not read from a column but computed as QuoteGST * 10, so a quote
            ' with QuoteGST 15.50 shows a total of 155.00. All joins are LEFT JOINs, and rows are
            ' sorted by QuoteID DESC, so the highest ID comes first.
            MyBase.New("SELECT qQuote.QuoteID, qQuote.QuoteNo, qQuote.QuoteDateTime, qQuote.QuoteEstConversionDate, " &
                "qQuote.QuoteEstSuccessRate, qQuote.QuoteActConversionDate, xCompanies.CompanyName AS " &
                "qQuoteCustomerCompanyCompanyName, xContacts.ContactFirstName AS qCustomerContactContactFirstName, " &
                "xContacts.ContactLastName AS qCustomerContactContactLastName, qQuote.QuoteDescription, qQuote.QuoteGST * 10 AS " &
                "QuoteTotalValue, qStage.StageDescription, qQuote.QuoteMessage, qQuote.QuoteColourLetterHead, " &
                "qQuote.QuotePrintTermsConditions, qQuote.QuoteIsVerbal, qQuote.QuoteGST, qQuote.QuoteFreight, " &
                "qQuote.QuoteProfIndemnity, qQuote.QuoteCurrencyVariation, qPayment.PaymentDescription, " &
                "qReferral.ReferralDescription, qQuote.QuoteLostTo, qQuote.qQuoteCustomerCompanyCompanyID, " &
                "qQuote.qCustomerContactContactID, qQuote.qEmployeeContactContactID, qQuote.QuoteIsActive, " &
                "qTradingNames.TradingNameDescription, qQuote.TradingNameID, qQuote.PaymentID, qQuote.StageID, qQuote.ReferralID " &
                "FROM qQuote LEFT JOIN xCompanies ON xCompanies.CompanyID = qQuote.qQuoteCustomerCompanyCompanyID LEFT JOIN " &
                "xContacts ON xContacts.ContactID = qQuote.qCustomerContactContactID LEFT JOIN qStage ON qStage.StageID = " &
                "qQuote.StageID LEFT JOIN qPayment ON qPayment.PaymentID = qQuote.PaymentID LEFT JOIN qReferral ON " &
                "qReferral.ReferralID = qQuote.ReferralID LEFT JOIN qTradingNames ON qTradingNames.TradingNameID = " &
                "qQuote.TradingNameID", "qQuote.QuoteID DESC")
        End Sub

        ''' <summary>
        ''' Five substring filters plus a date range on QuoteDateTime. Only quotes with
        ''' QuoteIsActive = 1 are returned, and no argument changes that.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal quoteNo As String, ByVal customer As String, ByVal firstName As String, ByVal lastName As String, ByVal stage As String, ByVal dateFrom As Date, ByVal dateTo As Date) As Integer
            ' Both date bounds are inclusive and compare the full datetime. A dateTo at midnight
            ' therefore keeps only quotes stamped exactly at that midnight on the last day, and
            ' drops later times that day. A non-empty customer or contact filter drops quotes
            ' whose company or contact is missing, because LIKE against NULL is never true.
            Return FillWhere(ds, "(@p0 = '' OR qQuote.QuoteNo LIKE '%' + @p0 + '%') AND (@p1 = '' OR xCompanies.CompanyName LIKE '%' + @p1 + '%') " &
                "AND (@p2 = '' OR xContacts.ContactFirstName LIKE '%' + @p2 + '%') AND (@p3 = '' OR xContacts.ContactLastName " &
                "LIKE '%' + @p3 + '%') AND (@p4 = '' OR qStage.StageDescription LIKE '%' + @p4 + '%') AND qQuote.QuoteDateTime " &
                ">= @p5 AND qQuote.QuoteDateTime <= @p6 AND qQuote.QuoteIsActive = 1", quoteNo, customer, firstName, lastName, stage, dateFrom, dateTo)
        End Function
    End Class

    ''' <summary>
    ''' Holds quote numbers and times for a period, loaded by vwQuoteGetQuoteIDDataAdapter.Fill.
    ''' </summary>
    Public Class vwQuoteGetQuoteIDDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwQuoteGetQuoteIDDataTable())
        End Sub

        Public Class vwQuoteGetQuoteIDDataTable
            Inherits DeklaritTable(Of vwQuoteGetQuoteIDRow)

            Public Sub New()
                MyBase.New("vwQuoteGetQuoteID", "QuoteID int, QuoteNo string, QuoteDateTime date")
            End Sub
        End Class

        Public Class vwQuoteGetQuoteIDRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwQuoteGetQuoteIDDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Reads qQuote directly with no joins, sorted by QuoteID.
            MyBase.New("SELECT QuoteID, QuoteNo, QuoteDateTime FROM qQuote", "QuoteID")
        End Sub

        ''' <summary>
        ''' The range includes dateFrom and excludes dateTo. Passing midnight of the day after the
        ''' last wanted day covers that whole day. QuoteIsActive is not filtered, so inactive quotes
        ''' are included.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal dateFrom As Date, ByVal dateTo As Date) As Integer
            Return FillWhere(ds, "QuoteDateTime >= @p0 AND QuoteDateTime < @p1", dateFrom, dateTo)
        End Function
    End Class

    ''' <summary>
    ''' Holds the quotes that match one quote number, loaded by qvwGetQuoteIDDataAdapter.Fill.
    ''' </summary>
    Public Class qvwGetQuoteIDDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New qvwGetQuoteIDDataTable())
        End Sub

        Public Class qvwGetQuoteIDDataTable
            Inherits DeklaritTable(Of qvwGetQuoteIDRow)

            Public Sub New()
                ' QuoteIsActive loads as Boolean, the same value the Fill filter compares.
                MyBase.New("qvwGetQuoteID", "QuoteID int, QuoteNo string, QuoteDateTime date, QuoteIsActive bool")
            End Sub
        End Class

        Public Class qvwGetQuoteIDRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class qvwGetQuoteIDDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Sorted by QuoteID DESC, so when several quotes share a number, Rows(0) is the one
            ' with the highest ID.
            MyBase.New("SELECT QuoteID, QuoteNo, QuoteDateTime, QuoteIsActive FROM qQuote", "QuoteID DESC")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal quoteNo As String, ByVal isActive As Boolean) As Integer
            ' An exact match with no wildcards. A Nothing quoteNo becomes "" in FillWhere and
            ' matches only quotes whose number is empty.
            Return FillWhere(ds, "QuoteNo = @p0 AND QuoteIsActive = @p1", quoteNo, isActive)
        End Function
    End Class

    ''' <summary>
    ''' Holds quote stages, loaded by vwStageDataAdapter.Fill.
    ''' </summary>
    Public Class vwStageDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwStageDataTable())
        End Sub

        Public Class vwStageDataTable
            Inherits DeklaritTable(Of vwStageRow)

            Public Sub New()
                MyBase.New("vwStage", "StageID int, StageDescription string")
            End Sub
        End Class

        Public Class vwStageRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwStageDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' These descriptions are the text vwQuoteDataAdapter joins in through qQuote.StageID
            ' and filters on with its stage argument.
            MyBase.New("SELECT StageID, StageDescription FROM qStage", "StageID")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal description As String) As Integer
            Return FillWhere(ds, "(@p0 = '' OR StageDescription LIKE '%' + @p0 + '%')", description)
        End Function
    End Class

    ''' <summary>
    ''' Holds referral sources, loaded by vwReferralDataAdapter.Fill.
    ''' </summary>
    Public Class vwReferralDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwReferralDataTable())
        End Sub

        Public Class vwReferralDataTable
            Inherits DeklaritTable(Of vwReferralRow)

            Public Sub New()
                MyBase.New("vwReferral", "ReferralID int, ReferralDescription string")
            End Sub
        End Class

        Public Class vwReferralRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwReferralDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Single-table read sorted by ReferralID. vwQuoteDataAdapter joins the same table
            ' through qQuote.ReferralID.
            MyBase.New("SELECT ReferralID, ReferralDescription FROM qReferral", "ReferralID")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal description As String) As Integer
            Return FillWhere(ds, "(@p0 = '' OR ReferralDescription LIKE '%' + @p0 + '%')", description)
        End Function
    End Class

    ''' <summary>
    ''' Holds payment descriptions, loaded by vwPaymentDataAdapter.Fill.
    ''' </summary>
    Public Class vwPaymentDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwPaymentDataTable())
        End Sub

        Public Class vwPaymentDataTable
            Inherits DeklaritTable(Of vwPaymentRow)

            Public Sub New()
                MyBase.New("vwPayment", "PaymentID int, PaymentDescription string")
            End Sub
        End Class

        Public Class vwPaymentRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwPaymentDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Single-table read sorted by PaymentID. vwQuoteDataAdapter joins the same table
            ' through qQuote.PaymentID.
            MyBase.New("SELECT PaymentID, PaymentDescription FROM qPayment", "PaymentID")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal description As String) As Integer
            Return FillWhere(ds, "(@p0 = '' OR PaymentDescription LIKE '%' + @p0 + '%')", description)
        End Function
    End Class

    ''' <summary>
    ''' Holds warranty descriptions, loaded by vwWarrantyDataAdapter.Fill.
    ''' </summary>
    Public Class vwWarrantyDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwWarrantyDataTable())
        End Sub

        Public Class vwWarrantyDataTable
            Inherits DeklaritTable(Of vwWarrantyRow)

            Public Sub New()
                MyBase.New("vwWarranty", "WarrantyID int, WarrantyDescription string")
            End Sub
        End Class

        Public Class vwWarrantyRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwWarrantyDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Single-table read sorted by WarrantyID. The item views join the same table through
            ' qItem.WarrantyID.
            MyBase.New("SELECT WarrantyID, WarrantyDescription FROM qWarranty", "WarrantyID")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal description As String) As Integer
            Return FillWhere(ds, "(@p0 = '' OR WarrantyDescription LIKE '%' + @p0 + '%')", description)
        End Function
    End Class

    ''' <summary>
    ''' Holds lead times, loaded by vwLeadTimeDataAdapter.Fill.
    ''' </summary>
    Public Class vwLeadTimeDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwLeadTimeDataTable())
        End Sub

        Public Class vwLeadTimeDataTable
            Inherits DeklaritTable(Of vwLeadTimeRow)

            Public Sub New()
                MyBase.New("vwLeadTime", "LeadTimeID int, LeadTimeDescription string")
            End Sub
        End Class

        Public Class vwLeadTimeRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwLeadTimeDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            MyBase.New("SELECT LeadTimeID, LeadTimeDescription FROM qLeadTime", "LeadTimeID")
        End Sub

        Public Function Fill(ByVal ds As DataSet) As Integer
            ' An empty where makes FillWhere send no WHERE clause, so every lead time loads,
            ' sorted by LeadTimeID.
            Return FillWhere(ds, "")
        End Function
    End Class

    ''' <summary>
    ''' Holds items with their type, lead time, warranty and supplier text, loaded by
    ''' vwItemDataAdapter.Fill.
    ''' </summary>
    Public Class vwItemDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwItemDataTable())
        End Sub

        Public Class vwItemDataTable
            Inherits DeklaritTable(Of vwItemRow)

            Public Sub New()
                ' ItemPrice loads as Decimal. CompanyName is the name of the company joined
                ' through qItem.CompanyID, and the two Boolean flags load from bit columns.
                MyBase.New("vwItem", "ItemID int, ItemCode string, ItemDescription string, ItemTypeName string, ItemPrice money, ItemNote string, " &
                    "ItemIsActive bool, LeadTimeDescription string, WarrantyDescription string, CompanyName string, ItemIsTaxable bool")
            End Sub
        End Class

        Public Class vwItemRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwItemDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Every lookup is a LEFT JOIN, so an item without a type, lead time, warranty or
            ' company still loads. Rows are sorted by ItemCode.
            MyBase.New("SELECT qItem.ItemID, qItem.ItemCode, qItem.ItemDescription, qItemType.ItemTypeName, qItem.ItemPrice, " &
                "qItem.ItemNote, qItem.ItemIsActive, qLeadTime.LeadTimeDescription, qWarranty.WarrantyDescription, " &
                "xCompanies.CompanyName, qItem.ItemIsTaxable FROM qItem LEFT JOIN qItemType ON qItemType.ItemTypeID = " &
                "qItem.ItemTypeID LEFT JOIN qLeadTime ON qLeadTime.LeadTimeID = qItem.LeadTimeID LEFT JOIN qWarranty ON " &
                "qWarranty.WarrantyID = qItem.WarrantyID LEFT JOIN xCompanies ON xCompanies.CompanyID = qItem.CompanyID", "qItem.ItemCode")
        End Sub

        ''' <summary>
        ''' code and description filter on the item itself, and supplier filters on the joined
        ''' company name. ItemIsActive is loaded but not filtered.
        ''' </summary>
        Public Function Fill(ByVal ds As DataSet, ByVal code As String, ByVal description As String, ByVal supplier As String) As Integer
            ' A non-empty supplier drops items without a company, because LIKE against the NULL
            ' name from the LEFT JOIN is never true.
            Return FillWhere(ds, "(@p0 = '' OR qItem.ItemCode LIKE '%' + @p0 + '%') AND (@p1 = '' OR qItem.ItemDescription LIKE '%' + @p1 + '%') " &
                "AND (@p2 = '' OR xCompanies.CompanyName LIKE '%' + @p2 + '%')", code, description, supplier)
        End Function
    End Class

    ''' <summary>
    ''' Holds the items with one exact code, loaded by vwItemByItemCodeDataAdapter.Fill.
    ''' </summary>
    Public Class vwItemByItemCodeDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwItemByItemCodeDataTable())
        End Sub

        Public Class vwItemByItemCodeDataTable
            Inherits DeklaritTable(Of vwItemByItemCodeRow)

            Public Sub New()
                ' Has the same columns as vwItemDataTable, so the two can share code that reads
                ' rows by column name.
                MyBase.New("vwItemByItemCode", "ItemID int, ItemCode string, ItemDescription string, ItemTypeName string, ItemPrice money, ItemNote string, " &
                    "ItemIsActive bool, LeadTimeDescription string, WarrantyDescription string, CompanyName string, ItemIsTaxable bool")
            End Sub
        End Class

        Public Class vwItemByItemCodeRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwItemByItemCodeDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Uses the same SELECT as vwItemDataAdapter but sorts by ItemID, so duplicate codes
            ' come back lowest ID first.
            MyBase.New("SELECT qItem.ItemID, qItem.ItemCode, qItem.ItemDescription, qItemType.ItemTypeName, qItem.ItemPrice, " &
                "qItem.ItemNote, qItem.ItemIsActive, qLeadTime.LeadTimeDescription, qWarranty.WarrantyDescription, " &
                "xCompanies.CompanyName, qItem.ItemIsTaxable FROM qItem LEFT JOIN qItemType ON qItemType.ItemTypeID = " &
                "qItem.ItemTypeID LEFT JOIN qLeadTime ON qLeadTime.LeadTimeID = qItem.LeadTimeID LEFT JOIN qWarranty ON " &
                "qWarranty.WarrantyID = qItem.WarrantyID LEFT JOIN xCompanies ON xCompanies.CompanyID = qItem.CompanyID", "qItem.ItemID")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal code As String) As Integer
            ' An exact match. An unknown code loads no rows and Fill returns 0.
            Return FillWhere(ds, "qItem.ItemCode = @p0", code)
        End Function
    End Class

    ''' <summary>
    ''' Holds the follow-up notes of one quote, loaded by vwQuoteFollowupDataAdapter.Fill.
    ''' </summary>
    Public Class vwQuoteFollowupDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwQuoteFollowupDataTable())
        End Sub

        Public Class vwQuoteFollowupDataTable
            Inherits DeklaritTable(Of vwQuoteFollowupRow)

            Public Sub New()
                ' The follow-up date and time are String columns in this table, not Date columns.
                MyBase.New("vwQuoteFollowup", "QuoteFollowupID int, QuoteID int, QuoteFollowupDate string, QuoteFollowupTime string, QuoteFollowupNote string, " &
                    "QuoteFollowupPerson string")
            End Sub
        End Class

        Public Class vwQuoteFollowupRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwQuoteFollowupDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Single-table read, sorted by QuoteFollowupID.
            MyBase.New("SELECT QuoteFollowupID, QuoteID, QuoteFollowupDate, QuoteFollowupTime, QuoteFollowupNote, QuoteFollowupPerson " &
                "FROM qQuoteFollowup", "QuoteFollowupID")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal quoteID As Long) As Integer
            ' quoteID is a Long, sent as a bigint parameter. Every call is limited to one quote.
            Return FillWhere(ds, "QuoteID = @p0", quoteID)
        End Function
    End Class

    ''' <summary>
    ''' Holds the trading names of one company, loaded by vwTradingNamesDataAdapter.Fill.
    ''' </summary>
    Public Class vwTradingNamesDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwTradingNamesDataTable())
        End Sub

        Public Class vwTradingNamesDataTable
            Inherits DeklaritTable(Of vwTradingNamesRow)

            Public Sub New()
                MyBase.New("vwTradingNames", "TradingNameID int, TradingNameCode string, TradingNameDescription string, CompanyID int")
            End Sub
        End Class

        Public Class vwTradingNamesRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwTradingNamesDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Single-table read sorted by TradingNameID. vwQuoteDataAdapter joins the same table
            ' through qQuote.TradingNameID.
            MyBase.New("SELECT TradingNameID, TradingNameCode, TradingNameDescription, CompanyID FROM qTradingNames", "TradingNameID")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal companyID As Long) As Integer
            ' An exact company match. A company with no trading names loads nothing and returns 0.
            Return FillWhere(ds, "CompanyID = @p0", companyID)
        End Function
    End Class

    ''' <summary>
    ''' Holds the quote sections that match one code, loaded by vwSectionByCodeDataAdapter.Fill.
    ''' </summary>
    Public Class vwSectionByCodeDataSet
        Inherits DeklaritDataSet

        Public Sub New()
            MyBase.New(New vwSectionByCodeDataTable())
        End Sub

        Public Class vwSectionByCodeDataTable
            Inherits DeklaritTable(Of vwSectionByCodeRow)

            Public Sub New()
                ' QuoteSectionSubTotal loads as Decimal.
                MyBase.New("vwSectionByCode", "QuoteSectionID int, QuoteSectionCode string, QuoteSectionDesc string, QuoteSectionSubTotal money")
            End Sub
        End Class

        Public Class vwSectionByCodeRow
            Inherits DeklaritRow

            Public Sub New(ByVal builder As DataRowBuilder)
                MyBase.New(builder)
            End Sub
        End Class
    End Class

    Public Class vwSectionByCodeDataAdapter
        Inherits DeklaritDataAdapter

        Public Sub New()
            ' Single-table read of qQuoteSection, sorted by QuoteSectionID, so duplicate codes
            ' come back lowest ID first.
            MyBase.New("SELECT QuoteSectionID, QuoteSectionCode, QuoteSectionDesc, QuoteSectionSubTotal FROM qQuoteSection", "QuoteSectionID")
        End Sub

        Public Function Fill(ByVal ds As DataSet, ByVal code As String) As Integer
            ' An exact match with no wildcards. A Nothing code becomes "" in FillWhere and matches
            ' only sections whose code is empty.
            Return FillWhere(ds, "QuoteSectionCode = @p0", code)
        End Function
    End Class

End Namespace
