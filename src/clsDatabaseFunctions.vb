' Gathers the application's database reads and writes into Shared functions grouped by table:
' settings, users and privileges, companies with their addresses and contacts, licence records,
' departments, attachments, quotes with their items, sections and follow-ups, and the lookup lists
' those rows point to. Most reads build a typed dataset and its adapter, pass the filter arguments
' to Fill and hand the dataset back; a few send SQL text through SQLHelper.ExecuteDataSet with the
' global g_strConnectionString. Most writes follow one order: create a transaction object, add a
' row or fill one by ID, change it, call the adapter's Update, then Commit, returning True, or
' False if anything throws, while Finally disposes the dataset and the transaction. Updates and
' deletes change row 0 of what the fill loads, so an ID that matches nothing makes the index throw
' and the method returns False. No state is kept between calls, since each method creates its own
' adapter, command or connection.
Imports ExistcoQuote

''' <summary>
''' Every member is Shared and the class declares no fields, so it is used through its name without
''' an instance and separate calls share nothing but the global connection string.
''' </summary>
Public Class clsDatabaseFunctions
    ''' <summary>
    ''' Passes key, value and PC straight to the view adapter's Fill and returns the filled dataset;
    ''' how each string filters is up to the adapter, and nothing here catches errors, so a failed
    ''' Fill throws to the caller.
    ''' </summary>
    Public Shared Function ConfigurationGetDataset(ByVal strKey As String, ByVal strValue As String, ByVal strPC As String) As System.Data.DataSet
        Dim ds As New vwConfigurationsDataSet
        Dim da As New vwConfigurationsDataAdapter
        da.Fill(ds, strKey, strValue, strPC)
        Return ds
    End Function
    ''' <summary>
    ''' Resolves a setting in two lookups on one connection: the row for this machine's name first,
    ''' then, only if that finds no row, the shared row whose ConfigurationPC is empty. Example: for
    ''' a key with rows (PC1, Dark) and ('', Light), PC1 gets Dark and any other machine gets Light.
    ''' When no row exists, or anything throws, the function reaches End Function without a Return
    ''' and yields Nothing, so callers must test for Nothing.
    ''' </summary>
    Public Shared Function ConfigurationGetValue(ByVal strKey As String) As String
        Dim sql As String
        sql = "SELECT ConfigurationValue FROM xConfigurations WHERE ConfigurationKey = @ConfigurationKey AND ConfigurationPC = @ConfigurationPC"

        Try
            ' The Using closes the connection on every exit path, including the Return inside it
            ' and an exception caught below.
            Using con As New SqlClient.SqlConnection(g_strConnectionString)
                con.Open()

                ' Declared Object because ExecuteScalar returns Nothing when no row matches,
                ' DBNull when the matching row's value column is NULL, and otherwise the stored
                ' value.
                Dim configValue As Object
                Using cmd As New SqlClient.SqlCommand(sql, con)
                    With cmd.Parameters
                        .AddWithValue("@ConfigurationKey", strKey)
                        .AddWithValue("@ConfigurationPC", Environment.MachineName)
                    End With
                    ' Only Nothing, meaning no row, sends control to the fallback below; a machine
                    ' row holding NULL returns DBNull, so the shared row is not consulted for it.
                    configValue = cmd.ExecuteScalar()
                End Using

                If configValue Is Nothing Then
                    ' A second command is built because the first has its PC parameter bound to
                    ' the machine name; this one binds the empty string that marks the shared
                    ' default row, and it reuses the connection already open.
                    Using cmd As New SqlClient.SqlCommand(sql, con)
                        With cmd.Parameters
                            .AddWithValue("@ConfigurationKey", strKey)
                            .AddWithValue("@ConfigurationPC", "")
                        End With
                        configValue = cmd.ExecuteScalar()
                    End Using
                End If

                If configValue IsNot Nothing Then
                    ' A text value converts directly; a DBNull from a NULL column makes CType
                    ' throw, the Catch takes it, and the caller receives Nothing just as when no
                    ' row exists.
                    Return CType(configValue, String)
                End If

            End Using
        Catch ex As Exception
            ' Log error
        End Try
    End Function

    ''' <summary>
    ''' Writes a setting. The UPDATE touches this machine's row, or the shared row when this machine
    ''' has none. When it touches none,
    ''' the INSERT writes the row with an empty ConfigurationPC, which is the shared default
    ''' ConfigurationGetValue falls back to on every machine. Errors are swallowed, so the caller
    ''' cannot tell whether the value was stored.
    ''' </summary>
    Public Shared Sub ConfigurationSetValue(ByVal strKey As String, ByVal strValue As String)
        Try
            Using conn As New SqlClient.SqlConnection(g_strConnectionString)
                conn.Open()
                ' The UPDATE and the INSERT run on one connection inside one transaction, so each
                ' command must be given trans; if either throws before Commit, the uncommitted
                ' SqlTransaction rolls back when the Using disposes it and the table is left as it
                ' was.
                Using trans = conn.BeginTransaction

                    Dim sql As String
                    ' Worked case for key Theme run on PC1: with a (Theme, PC1) row the CASE
                    ' yields PC1 and only that row changes; without one it yields the empty string
                    ' and the shared row changes instead, so a machine with no row of its own
                    ' rewrites the default that other machines also read.
                    sql = "UPDATE xConfigurations SET ConfigurationValue = @ConfigurationValue WHERE ConfigurationKey = @ConfigurationKey AND ConfigurationPC = CASE WHEN EXISTS (SELECT 1 FROM xConfigurations WHERE ConfigurationKey = @ConfigurationKey AND ConfigurationPC = @ConfigurationPC) THEN @ConfigurationPC ELSE '' END"
                    Dim rowsAffected As Integer
                    Using cmd As New SqlClient.SqlCommand(sql, conn, trans)
                        With cmd.Parameters
                            .AddWithValue("@ConfigurationValue", strValue)
                            .AddWithValue("@ConfigurationKey", strKey)
                            .AddWithValue("@ConfigurationPC", System.Environment.MachineName())
                        End With
                        rowsAffected = cmd.ExecuteNonQuery()
                    End Using

                    ' ExecuteNonQuery counts every matching row, so duplicate rows for the same
                    ' key and PC are all updated and the INSERT is skipped; zero is the only count
                    ' that leads to the insert.
                    If rowsAffected = 0 Then
                        sql = "INSERT INTO xConfigurations (ConfigurationKey, ConfigurationValue ,ConfigurationPC) VALUES (@ConfigurationKey, @ConfigurationValue, @ConfigurationPC)"
                        Using cmd As New SqlClient.SqlCommand(sql, conn, trans)
                            With cmd.Parameters
                                .AddWithValue("@ConfigurationKey", strKey)
                                .AddWithValue("@ConfigurationValue", strValue)
                                .AddWithValue("@ConfigurationPC", "")
                            End With
                            cmd.ExecuteNonQuery()
                        End Using
                    End If

                    ' Neither write is visible to other connections until this Commit; an
                    ' exception anywhere above jumps past it to the Catch.
                    trans.Commit()
                End Using
            End Using
        Catch ex As Exception
            ' Log error
        End Try
    End Sub

    ''' <summary>
    ''' Adds one configuration row with the exact key, value and PC given, without looking for an
    ''' existing row first; the result is True when Update and Commit both succeed and False on any
    ''' exception.
    ''' </summary>
    Public Shared Function ConfigurationInsert(ByVal strKey As String, ByVal txtValue As String, ByVal txtPC As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xConfigurationsDataSet
        Dim da As New ExistcoQuote.xConfigurationsDataAdapter
        Try
            ' The new row exists only in memory until Update sends the pending insert to the
            ' database.
            ds.xConfigurations.AddxConfigurationsRow(strKey, txtValue, txtPC)
            da.Update(ds)
            ' Commit follows Update so it is reached only when the write succeeded; on an
            ' exception control goes to the Catch, Commit is skipped and Finally disposes the
            ' transaction object uncommitted. Most write methods below keep this same order.
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Loads the rows for strKey and rewrites only row 0, replacing both its value and its PC; an
    ''' empty strPC therefore turns that row into the shared default ConfigurationGetValue falls
    ''' back to, while a machine name makes it machine-specific. A key with no row makes the index
    ''' throw, which returns False.
    ''' </summary>
    Public Shared Function ConfigurationUpdate(ByVal strKey As String, ByVal strValue As String, ByVal strPC As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xConfigurationsDataSet
        Dim da As New ExistcoQuote.xConfigurationsDataAdapter

        Try
            da.Fill(ds, strKey)
            ds.xConfigurations(0).ConfigurationValue = strValue
            ds.xConfigurations(0).ConfigurationPC = strPC
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns users from the view filtered by name, description and active flag; the matching
    ''' rules belong to the view adapter, and Fill errors reach the caller.
    ''' </summary>
    Public Shared Function UsersGetDataset(ByVal strName As String, ByVal strDescription As String, ByVal blnIsActive As Boolean) As System.Data.DataSet
        Dim ds As New vwUsersDataSet
        Dim da As New vwUsersDataAdapter
        da.Fill(ds, strName, strDescription, blnIsActive)
        Return ds
    End Function

    ''' <summary>
    ''' This overload takes no filter and fills from the users table itself rather than the view the
    ''' filtered overload uses.
    ''' </summary>
    Public Shared Function UsersGetDataset() As System.Data.DataSet
        Dim ds As New xUsersDataSet
        Dim da As New xUsersDataAdapter
        da.Fill(ds)
        Return ds
    End Function

    ''' <summary>
    ''' Appends a user with the four values in the same order AddxUsersRow takes them: name,
    ''' password, active flag, privilege ID; no user ID is passed in.
    ''' </summary>
    Public Shared Function UsersInsert(ByVal strName As String, ByVal strPassword As String, ByVal IsActive As Boolean, ByVal intPrivilegeID As Integer) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xUsersDataSet
        Dim da As New ExistcoQuote.xUsersDataAdapter

        Try
            ds.xUsers.AddxUsersRow(strName, strPassword, IsActive, intPrivilegeID)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Overwrites name, password, active flag and privilege of the user loaded by intUserID, so
    ''' callers must pass the current values of any field they do not mean to change; an unknown ID
    ''' returns False.
    ''' </summary>
    Public Shared Function UsersUpdate(ByVal intUserID As Integer, ByVal strName As String, ByVal strPassword As String, ByVal IsActive As Boolean, ByVal intPrivilegeID As Integer) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xUsersDataSet
        Dim da As New ExistcoQuote.xUsersDataAdapter

        Try
            da.Fill(ds, intUserID)
            ds.xUsers(0).UserName = strName
            ds.xUsers(0).UserPassword = strPassword
            ds.xUsers(0).UserIsActive = IsActive
            ds.xUsers(0).PrivilegeID = intPrivilegeID
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads the whole privileges table with no filter; errors reach the caller.
    ''' </summary>
    Public Shared Function PrivilegeGetDataset() As System.Data.DataSet
        Dim ds As New xPrivilegesDataSet
        Dim da As New xPrivilegesDataAdapter
        da.Fill(ds)
        Return ds
    End Function

    ''' <summary>
    ''' Returns privileges matching either the level or the description, through a text query run by
    ''' SQLHelper rather than a typed adapter.
    ''' </summary>
    Public Shared Function PrivilegeGetDatasetByLevelByDesc(ByVal intLevel As Integer, ByVal strDesc As String) As DataSet
        Dim ds As DataSet = Nothing
        Dim strSQL As String
        ' intLevel is an Integer, so its concatenation adds only digits and a sign; the
        ' description goes in as a parameter wrapped in %, so level 3 with text Adm returns every
        ' level-3 privilege plus any whose description contains Adm, and an empty text matches
        ' every non-NULL description.
        strSQL = "SELECT PrivilegeID, PrivilegeDescription, PrivilegeLevel " & _
                "FROM xPrivileges " & _
                "WHERE (PrivilegeLevel = " & intLevel & " OR PrivilegeDescription LIKE @PrivilegeDescription)"

        Try
            ds = SQLHelper.ExecuteDataSet(g_strConnectionString, CommandType.Text, strSQL, _
                                          New SqlClient.SqlParameter("@PrivilegeDescription", "%" & strDesc & "%"))
        Catch ex As Exception
            ' The error goes to ExceptionHandler and ds keeps its initial Nothing, so callers get
            ' Nothing rather than an empty dataset after a failure.
            ExceptionHandler(ex)
        End Try
        Return ds

    End Function

    Public Shared Function PrivilegeInsert(ByVal intLevel As Integer, ByVal strDescription As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xPrivilegesDataSet
        Dim da As New ExistcoQuote.xPrivilegesDataAdapter

        Try
            ds.xPrivileges.AddxPrivilegesRow(intLevel, strDescription)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Loads the privilege by ID and overwrites both its level and its description; an unknown ID
    ''' returns False.
    ''' </summary>
    Public Shared Function PrivilegeUpdate(ByVal intPrivilegeID As Integer, ByVal intLevel As Integer, ByVal strDescription As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xPrivilegesDataSet
        Dim da As New ExistcoQuote.xPrivilegesDataAdapter

        Try
            da.Fill(ds, intPrivilegeID)
            ds.xPrivileges(0).PrivilegeLevel = intLevel
            ds.xPrivileges(0).PrivilegeDescription = strDescription
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Fills from the companies table through the adapter's company-ID fill, returning the table's
    ''' typed dataset rather than the view dataset CompanyGetDataset uses.
    ''' </summary>
    Public Shared Function CompanyGetDatasetByCompanyID(ByVal intCompanyID As Integer) As System.Data.DataSet
        Dim ds As New xCompaniesDataSet
        Dim da As New xCompaniesDataAdapter
        da.FillByCompanyID(ds, intCompanyID)
        Return ds
    End Function

    ''' <summary>
    ''' Passes code, name, type and the two flags to the view adapter in the order given; matching
    ''' rules are the adapter's, and errors are not caught.
    ''' </summary>
    Public Shared Function CompanyGetDataset(ByVal strCode As String, ByVal strName As String, ByVal strType As String, ByVal blnIsActive As Boolean, ByVal blnShow As Boolean) As System.Data.DataSet
        Dim ds As New vwCompaniesDataSet
        Dim da As New vwCompaniesDataAdapter

        da.Fill(ds, strCode, strName, strType, blnIsActive, blnShow)
        Return ds
    End Function

    ''' <summary>
    ''' Adds a company row and stamps it with Now, the local clock at the moment of the call, passed
    ''' between the ABN and the active flag in AddxCompaniesRow's argument order.
    ''' </summary>
    Public Shared Function CompanyInsert(ByVal strCode As String, ByVal strName As String, ByVal strABN As String, ByVal blnIsActive As Boolean, ByVal strNote As String, ByVal intCoType As Integer, ByVal strWebsite As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xCompaniesDataSet
        Dim da As New ExistcoQuote.xCompaniesDataAdapter

        Try
            ds.xCompanies.AddxCompaniesRow(strCode, strName, strABN, Now, blnIsActive, strNote, intCoType, strWebsite)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Rewrites seven fields of the loaded company but never the timestamp CompanyInsert set, so
    ''' that value survives every update; an unknown ID returns False.
    ''' </summary>
    Public Shared Function CompanyUpdate(ByVal intCoID As Integer, ByVal strCode As String, ByVal strName As String, ByVal strABN As String, ByVal blnIsActive As Boolean, ByVal strNote As String, ByVal intCoType As Integer, ByVal strWebsite As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xCompaniesDataSet
        Dim da As New ExistcoQuote.xCompaniesDataAdapter

        Try
            da.Fill(ds, intCoID)
            ds.xCompanies(0).CompanyCode = strCode
            ds.xCompanies(0).CompanyName = strName
            ds.xCompanies(0).CompanyABN = strABN
            ds.xCompanies(0).CompanyIsActive = blnIsActive
            ds.xCompanies(0).CompanyNote = strNote
            ds.xCompanies(0).CompanyTypeID = intCoType
            ds.xCompanies(0).CompanyWebsite = strWebsite
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Searches company types through the view by type text and show flag; errors reach the caller.
    ''' </summary>
    Public Shared Function CompanyTypeGetDataset(ByVal strType As String, ByVal blnShow As Boolean) As System.Data.DataSet
        Dim ds As New vwCompanyTypesDataSet
        Dim da As New vwCompanyTypesDataAdapter

        da.Fill(ds, strType, blnShow)
        Return ds
    End Function

    ''' <summary>
    ''' The show flag is set only here; CompanyTypeUpdate changes the name alone, so a type keeps
    ''' the flag it was inserted with.
    ''' </summary>
    Public Shared Function CompanyTypeInsert(ByVal strName As String, ByVal blnShow As Boolean) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xCompanyTypesDataSet
        Dim da As New ExistcoQuote.xCompanyTypesDataAdapter

        Try
            ds.xCompanyTypes.AddxCompanyTypesRow(strName, blnShow)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    Public Shared Function CompanyTypeUpdate(ByVal intCoTypeID As Integer, ByVal strName As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xCompanyTypesDataSet
        Dim da As New ExistcoQuote.xCompanyTypesDataAdapter

        Try
            da.Fill(ds, intCoTypeID)
            ds.xCompanyTypes(0).CompanyTypeName = strName
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Searches address types through the view by type text; errors reach the caller.
    ''' </summary>
    Public Shared Function AddressTypeGetDataset(ByVal strType As String) As DataSet
        Dim ds As New vwAddressTypesDataSet
        Dim da As New vwAddressTypesDataAdapter

        da.Fill(ds, strType)
        Return ds
    End Function
    ''' <summary>
    ''' As with company types, the show flag is written only at insert.
    ''' </summary>
    Public Shared Function AddressTypeInsert(ByVal strName As String, ByVal blnShow As Boolean) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xAddressTypesDataSet
        Dim da As New ExistcoQuote.xAddressTypesDataAdapter

        Try
            ds.xAddressTypes.AddxAddressTypesRow(strName, blnShow)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' intCoTypeID selects the address type row to load; only its name changes and the show flag
    ''' set at insert is kept.
    ''' </summary>
    Public Shared Function AddressTypeUpdate(ByVal intCoTypeID As Integer, ByVal strName As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xAddressTypesDataSet
        Dim da As New ExistcoQuote.xAddressTypesDataAdapter

        Try
            da.Fill(ds, intCoTypeID)
            ds.xAddressTypes(0).AddressTypeName = strName
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Searches suburbs through the view by name text; errors reach the caller.
    ''' </summary>
    Public Shared Function SuburbGetDataset(ByVal strSuburb As String) As System.Data.DataSet
        Dim ds As New vwSuburbsDataSet
        Dim da As New vwSuburbsDataAdapter

        da.Fill(ds, strSuburb)
        Return ds
    End Function
    Public Shared Function SuburbInsert(ByVal strName As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xSuburbsDataSet
        Dim da As New ExistcoQuote.xSuburbsDataAdapter

        Try
            ds.xSuburbs.AddxSuburbsRow(strName)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Loads the suburb by ID and renames it; an unknown ID returns False.
    ''' </summary>
    Public Shared Function SuburbUpdate(ByVal intID As Integer, ByVal strName As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xSuburbsDataSet
        Dim da As New ExistcoQuote.xSuburbsDataAdapter

        Try
            da.Fill(ds, intID)
            ds.xSuburbs(0).SuburbName = strName
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Takes a Long ID and fills the postcode table by it, whereas PostcodeGetDataset below
    ''' searches the view by postcode text.
    ''' </summary>
    Public Shared Function PostcodeGetDatasetByPostCodeID(ByVal intPostCodeID As Long) As System.Data.DataSet
        Dim ds As New xPostcodesDataSet
        Dim da As New xPostcodesDataAdapter

        da.Fill(ds, intPostCodeID)

        Return ds
    End Function
    Public Shared Function PostcodeGetDataset(ByVal strPostcode As String) As System.Data.DataSet
        Dim ds As New vwPostcodesDataSet
        Dim da As New vwPostcodesDataAdapter

        da.Fill(ds, strPostcode)

        Return ds
    End Function
    Public Shared Function PostcodeInsert(ByVal strNo As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xPostcodesDataSet
        Dim da As New ExistcoQuote.xPostcodesDataAdapter

        Try
            ds.xPostcodes.AddxPostcodesRow(strNo)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Loads the postcode by ID and replaces its number; an unknown ID returns False.
    ''' </summary>
    Public Shared Function PostcodeUpdate(ByVal intID As Integer, ByVal strNo As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xPostcodesDataSet
        Dim da As New ExistcoQuote.xPostcodesDataAdapter

        Try
            da.Fill(ds, intID)
            ds.xPostcodes(0).PostcodeNumber = strNo
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Searches states through the view by name text; errors reach the caller.
    ''' </summary>
    Public Shared Function StateGetDataset(ByVal strState As String) As System.Data.DataSet
        Dim ds As New vwStatesDataSet
        Dim da As New vwStatesDataAdapter

        da.Fill(ds, strState)
        Return ds
    End Function
    Public Shared Function StateInsert(ByVal strName As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xStatesDataSet
        Dim da As New ExistcoQuote.xStatesDataAdapter

        Try
            ds.xStates.AddxStatesRow(strName)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    Public Shared Function StateUpdate(ByVal intID As Integer, ByVal strName As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xStatesDataSet
        Dim da As New ExistcoQuote.xStatesDataAdapter

        Try
            da.Fill(ds, intID)
            ds.xStates(0).StateName = strName
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Code and name are both filters handed to the country view adapter; errors reach the caller.
    ''' </summary>
    Public Shared Function CountryGetDataset(ByVal strCode As String, ByVal strCountry As String) As DataSet
        Dim ds As New vwCountriesDataSet
        Dim da As New vwCountriesDataAdapter
        da.Fill(ds, strCode, strCountry)
        Return ds
    End Function
    Public Shared Function CountryInsert(ByVal strCode As String, ByVal strName As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xCountriesDataSet
        Dim da As New ExistcoQuote.xCountriesDataAdapter

        Try
            ds.xCountries.AddxCountriesRow(strCode, strName)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Overwrites both the code and the name of the loaded country; an unknown ID returns False.
    ''' </summary>
    Public Shared Function CountryUpdate(ByVal intID As Integer, ByVal strCode As String, ByVal strName As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xCountriesDataSet
        Dim da As New ExistcoQuote.xCountriesDataAdapter

        Try
            da.Fill(ds, intID)
            ds.xCountries(0).CountryCode = strCode
            ds.xCountries(0).CountryName = strName
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The company ID arrives as a string and CInt converts it before Fill; a non-numeric value
    ''' throws InvalidCastException to the caller, and a fractional one is rounded half to even, so
    ''' "12.5" becomes 12 and "13.5" becomes 14.
    ''' </summary>
    Public Shared Function AddressGetDataset(ByVal intCoID As String) As DataSet
        Dim ds As New vwAddressDataSet
        Dim da As New vwAddressDataAdapter
        da.Fill(ds, CInt(intCoID))

        Return ds
    End Function
    ''' <summary>
    ''' The eight values go to AddxAddressesRow in the signature's order: two text lines, then type,
    ''' suburb, state, postcode, country and company IDs.
    ''' </summary>
    Public Shared Function AddressInsert(ByVal strLine1 As String, ByVal strLine2 As String, ByVal intTypeID As Integer, ByVal intSuburbID As Integer, ByVal intStateID As Integer, ByVal intPostcodeID As Integer, ByVal intCountryID As Integer, ByVal intCoID As Integer) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xAddressesDataSet
        Dim da As New ExistcoQuote.xAddressesDataAdapter

        Try
            ds.xAddresses.AddxAddressesRow(strLine1, strLine2, intTypeID, intSuburbID, intStateID, intPostcodeID, intCountryID, intCoID)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Rewrites every column of the address loaded by intAddressD, including the company it belongs
    ''' to, so passing a different intCoID moves the address to that company.
    ''' </summary>
    Public Shared Function AddressUpdate(ByVal intAddressD As Integer, ByVal strLine1 As String, ByVal strLine2 As String, ByVal intTypeID As Integer, ByVal intSuburbID As Integer, ByVal intStateID As Integer, ByVal intPostcodeID As Integer, ByVal intCountryID As Integer, ByVal intCoID As Integer) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xAddressesDataSet
        Dim da As New ExistcoQuote.xAddressesDataAdapter

        Try
            da.Fill(ds, intAddressD)
            ds.xAddresses(0).AddressLine1 = strLine1
            ds.xAddresses(0).AddressLine2 = strLine2
            ds.xAddresses(0).SuburbID = intSuburbID
            ds.xAddresses(0).StateID = intStateID
            ds.xAddresses(0).AddressTypeID = intTypeID
            ds.xAddresses(0).PostcodeID = intPostcodeID
            ds.xAddresses(0).CountryID = intCountryID
            ds.xAddresses(0).CompanyID = intCoID
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Delete only marks the loaded row; the DELETE reaches the database when Update runs, and an
    ''' ID with no row throws at the index and returns False.
    ''' </summary>
    Public Shared Function AddressDelete(ByVal intAddressID As Long) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xAddressesDataSet
        Dim da As New ExistcoQuote.xAddressesDataAdapter

        Try
            da.Fill(ds, intAddressID)
            ds.xAddresses(0).Delete()
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Searches salutations through the view by text; errors reach the caller.
    ''' </summary>
    Public Shared Function SalutationGetDataset(ByVal strSalutation As String) As DataSet
        Dim ds As New vwSaluteDataSet
        Dim da As New vwSaluteDataAdapter

        da.Fill(ds, strSalutation)
        Return ds
    End Function
    Public Shared Function SalutationInsert(ByVal strSalutation As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xSalutationDataSet
        Dim da As New ExistcoQuote.xSalutationDataAdapter

        Try
            ds.xSalutation.AddxSalutationRow(strSalutation)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Loads the salutation by ID and replaces its text; an unknown ID returns False.
    ''' </summary>
    Public Shared Function SalutationUpdate(ByVal intSalutationID As Integer, ByVal strSalutation As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xSalutationDataSet
        Dim da As New ExistcoQuote.xSalutationDataAdapter

        Try
            da.Fill(ds, intSalutationID)
            ds.xSalutation(0).SalutationName = strSalutation
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads the whole defaults table, whereas the String overload below searches the view by key.
    ''' </summary>
    Public Shared Function DefaultGetDataset() As System.Data.DataSet
        Dim ds As New xDefaultsDataSet
        Dim da As New xDefaultsDataAdapter

        da.Fill(ds)
        Return ds
    End Function

    Public Shared Function DefaultGetDataset(ByVal strKey As String) As System.Data.DataSet
        Dim ds As New vwDefaultsDataSet
        Dim da As New vwDefaultsDataAdapter

        da.Fill(ds, strKey)
        Return ds
    End Function
    
    Public Shared Function DefaultInsert(ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xDefaultsDataSet
        Dim da As New ExistcoQuote.xDefaultsDataAdapter

        Try
            ds.xDefaults.AddxDefaultsRow(strKey, strValue)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Both key and value are overwritten, so this can rename a default's key as well as change its
    ''' value.
    ''' </summary>
    Public Shared Function DefaultUpdate(ByVal intDefaultID As Integer, ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xDefaultsDataSet
        Dim da As New ExistcoQuote.xDefaultsDataAdapter

        Try
            da.Fill(ds, intDefaultID)
            ds.xDefaults(0).DefaultKey = strKey
            ds.xDefaults(0).DefaultValue = strValue
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Overloads are picked by argument type: an integer such as 5 widens to Long and selects this
    ''' table fill by ID, while a string such as "5" selects the view search below.
    ''' </summary>
    Public Shared Function StatusGetDataset(ByVal lngStatusID As Long) As System.Data.DataSet
        Dim ds As New xStatusDataSet
        Dim da As New xStatusDataAdapter
        da.Fill(ds, lngStatusID)
        Return ds
    End Function
    Public Shared Function StatusGetDataset(ByVal strStatus As String) As System.Data.DataSet
        Dim ds As New vwStatusDataSet
        Dim da As New vwStatusDataAdapter
        da.Fill(ds, strStatus)
        Return ds
    End Function

    ''' <summary>
    ''' Adds a status with its description only; no status ID is passed in.
    ''' </summary>
    Public Shared Function StatusInsert(ByVal strStatus As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xStatusDataSet
        Dim da As New ExistcoQuote.xStatusDataAdapter

        Try
            ds.xStatus.AddxStatusRow(strStatus)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' The company ID arrives as a string and CLng converts it; a non-numeric value throws to the
    ''' caller, since nothing here catches it.
    ''' </summary>
    Public Shared Function ContactGetDatasetByCompanyID(ByVal intCompanyID As String) As DataSet
        Dim ds As New xContactsDataSet
        Dim da As New ExistcoQuote.xContactsDataAdapter
        da.FillByCompanyID(ds, CLng(intCompanyID))
        Return ds
    End Function

    ''' <summary>
    ''' Fills the user-contact view with no filter and returns whatever rows it yields.
    ''' </summary>
    Public Shared Function GetEmployeeContact() As DataSet
        Dim ds As New vwUserContactDataSet
        Dim da As New vwUserContactDataAdapter


        da.Fill(ds)

        Return ds
    End Function

    ''' <summary>
    ''' CLng converts the contact ID string before the contact-ID fill; a non-numeric value throws
    ''' to the caller.
    ''' </summary>
    Public Shared Function ContactGetDatasetByContactID(ByVal intContactID As String) As DataSet
        Dim ds As New xContactsDataSet
        Dim da As New ExistcoQuote.xContactsDataAdapter
        da.FillByContactID(ds, CLng(intContactID))
        Return ds
    End Function
    ''' <summary>
    ''' CInt converts the company ID string, and Fill takes it last, after the code and names, while
    ''' this signature puts it first.
    ''' </summary>
    Public Shared Function ContactGetDataset(ByVal intCoID As String, ByVal strCode As String, ByVal strFirstName As String, ByVal strLastName As String) As DataSet
        Dim ds As New vwContactsDataSet
        Dim da As New vwContactsDataAdapter
        da.Fill(ds, strCode, strFirstName, strLastName, CInt(intCoID))
        Return ds
    End Function
    ''' <summary>
    ''' Adds a contact with all sixteen values in the signature's order, the picture last;
    ''' AddxContactsRow takes them in that same order.
    ''' </summary>
    Public Shared Function ContactInsert(ByVal strCode As String, ByVal strPosition As String, ByVal strFirstName As String, ByVal strLastName As String, ByVal strInitials As String, ByVal strPhone1 As String, ByVal strphone2 As String, ByVal strMobile As String, ByVal strFax As String, ByVal strEmail As String, ByVal strNote As String, ByVal blnIsActive As Boolean, ByVal intSaluteID As Integer, ByVal intCoID As Integer, ByVal intDepartmentID As Integer, ByVal abytPicture() As Byte) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xContactsDataSet
        Dim da As New ExistcoQuote.xContactsDataAdapter

        Try
            ' A zero-length array is replaced by Nothing, so an empty picture and no picture reach
            ' AddxContactsRow the same way.
            If abytPicture IsNot Nothing AndAlso abytPicture.Length = 0 Then
                abytPicture = Nothing
            End If
            ds.xContacts.AddxContactsRow(strCode, strPosition, strFirstName, strLastName, strInitials, strPhone1, strphone2, strMobile, strFax, strEmail, strNote, blnIsActive, intSaluteID, intCoID, intDepartmentID, abytPicture)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Overwrites every field of the loaded contact, picture included, so to keep a stored picture
    ''' the caller must pass its bytes back in.
    ''' </summary>
    Public Shared Function ContactUpdate(ByVal intContactID As Integer, ByVal strCode As String, ByVal strPosition As String, ByVal strFirstName As String, ByVal strLastName As String, ByVal strInitials As String, ByVal strPhone1 As String, ByVal strphone2 As String, ByVal strMobile As String, ByVal strFax As String, ByVal strEmail As String, ByVal strNote As String, ByVal blnIsActive As Boolean, ByVal intSaluteID As Integer, ByVal intCoID As Integer, ByVal intDepartmentID As Integer, ByVal abytPicture() As Byte) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xContactsDataSet
        Dim da As New ExistcoQuote.xContactsDataAdapter

        Try
            da.Fill(ds, intContactID)
            ds.xContacts(0).ContactCode = strCode
            ds.xContacts(0).ContactPosition = strPosition
            ds.xContacts(0).ContactFirstName = strFirstName
            ds.xContacts(0).ContactLastName = strLastName
            ds.xContacts(0).ContactInitials = strInitials
            ds.xContacts(0).ContactPhone1 = strPhone1
            ds.xContacts(0).ContactPhone2 = strphone2
            ds.xContacts(0).ContactMobile = strMobile
            ds.xContacts(0).ContactFax = strFax
            ds.xContacts(0).ContactEmail = strEmail
            ds.xContacts(0).ContactNote = strNote
            ds.xContacts(0).ContactIsActive = blnIsActive
            ds.xContacts(0).SalutationID = intSaluteID
            ds.xContacts(0).DepartmentID = intDepartmentID
            ds.xContacts(0).CompanyID = intCoID
            ' Nothing or a zero-length array sets the picture column NULL, clearing any stored
            ' photo; any other array replaces the stored bytes.
            If abytPicture Is Nothing OrElse abytPicture.Length = 0 Then
                ds.xContacts(0).SetContactPictureNull()
            Else
                ds.xContacts(0).ContactPicture = abytPicture
            End If
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Searches licence records through the view by key and value; errors reach the caller.
    ''' </summary>
    Public Shared Function LicenseGetDataset(ByVal strKey As String, ByVal strValue As String) As DataSet
        Dim ds As New vwLicensesDataSet
        Dim da As New vwLicensesDataAdapter

        da.Fill(ds, strKey, strValue)
        Return ds
    End Function
    Public Shared Function LicenseInsert(ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xLicensesDataSet
        Dim da As New ExistcoQuote.xLicensesDataAdapter

        Try
            ' Formatting Date.Now and reading it back with CDate yields the current local time
            ' without fractional seconds, parsed under the current culture's date settings.
            ds.xLicenses.AddxLicensesRow(strKey, strValue, CDate(Format(Date.Now, "dd/MM/yyyy HH:mm:ss")))
            da.Update(ds)

            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Loads by key and changes only the value of row 0, leaving the date written at insert as it
    ''' was; an unknown key returns False.
    ''' </summary>
    Public Shared Function LicenseUpdate(ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xLicensesDataSet
        Dim da As New ExistcoQuote.xLicensesDataAdapter

        Try
            da.Fill(ds, strKey)
            ds.xLicenses(0).LicenseValue = strValue
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads the whole licence-server table with no filter; errors reach the caller.
    ''' </summary>
    Public Shared Function LicenseSerGetDataset() As DataSet
        Dim ds As New xLicenseServerDataSet
        Dim da As New xLicenseServerDataAdapter

        da.Fill(ds)
        Return ds
    End Function
    Public Shared Function LicenseSerInsert(ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xLicenseServerDataSet
        Dim da As New ExistcoQuote.xLicenseServerDataAdapter

        Try
            ' The timestamp goes through the same Format and CDate round trip as in LicenseInsert.
            ds.xLicenseServer.AddxLicenseServerRow(strKey, strValue, CDate(Format(Date.Now, "dd/MM/yyyy HH:mm:ss")))
            da.Update(ds)

            Trans.Commit()
            Return True
        Catch ex As Exception
            ' The exception is rethrown after Finally disposes the dataset and transaction, so the
            ' caller receives the exception and the False assigned here never reaches it.
            LicenseSerInsert = False
            Throw ex
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Loads by key and changes only the server value of row 0; an unknown key returns False.
    ''' </summary>
    Public Shared Function LicenseSerUpdate(ByVal strKey As String, ByVal strValue As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New ExistcoQuote.xLicenseServerDataSet
        Dim da As New ExistcoQuote.xLicenseServerDataAdapter

        Try
            da.Fill(ds, strKey)
            ds.xLicenseServer(0).LicenseServerValue = strValue
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Fills the department table through the adapter's department-ID fill; errors reach the
    ''' caller.
    ''' </summary>
    Public Shared Function DepartmentGetDatasetByDepartmentID(ByVal intDepartmentID As Long) As DataSet
        Dim ds As New xDepartmentDataSet
        Dim da As New ExistcoQuote.xDepartmentDataAdapter

        da.FillByDepartmentID(ds, intDepartmentID)

        Return ds
    End Function

    ''' <summary>
    ''' A failure in Fill is taken by the empty Catch and the dataset is returned with whatever Fill
    ''' loaded, possibly no rows, so callers cannot tell a failure from an empty search.
    ''' </summary>
    Public Shared Function DepartmentGetDataset(ByVal strDepartmentCode As String, ByVal strDepartmentName As String) As DataSet
        Dim ds As DataSet
        Try
            ds = New vwDepartmentDataSet
            Dim da As New vwDepartmentDataAdapter
            da.Fill(ds, strDepartmentCode, strDepartmentName)
        Catch ex As Exception

        End Try

        Return ds

    End Function

    Public Shared Function DepartmentInsert(ByVal strDepartmentCode As String, ByVal strDepartmentName As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New xDepartmentDataSet
        Dim da As New xDepartmentDataAdapter

        Try
            ds.xDepartment.AddxDepartmentRow(strDepartmentCode, strDepartmentName)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Overwrites both code and name of the loaded department; an unknown ID returns False.
    ''' </summary>
    Public Shared Function DepartmentUpdate(ByVal intDepartmentID As Integer, ByVal strDepartmentCode As String, ByVal strDepartmentName As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New xDepartmentDataSet
        Dim da As New xDepartmentDataAdapter

        Try
            da.Fill(ds, intDepartmentID)
            ds.xDepartment(0).DepartmentCode = strDepartmentCode
            ds.xDepartment(0).DepartmentName = strDepartmentName
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads attachments whose foreign ID matches; on error it shows the exception message in a
    ''' message box, which waits for the user to close it, and then returns the dataset anyway.
    ''' </summary>
    Public Shared Function AttachmentGetDataset(ByVal intForeignID As Integer) As DataSet
        Dim ds As DataSet
        Try
            ds = New vwAttachmentDataSet
            Dim da As New vwAttachmentDataAdapter

            da.Fill(ds, intForeignID)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Return ds

    End Function

    ''' <summary>
    ''' AddxAttachmentRow takes the foreign ID first, then the file name and type ID, which differs
    ''' from this signature's order.
    ''' </summary>
    Public Shared Function AttachmentInsert(ByVal strAttachmentFileName As String, ByVal intAttachmentTypeID As Integer, ByVal intForeignID As Integer) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New xAttachmentDataSet
        Dim da As New xAttachmentDataAdapter

        Try
            ds.xAttachment.AddxAttachmentRow(intForeignID, strAttachmentFileName, intAttachmentTypeID)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Rewrites file name, type and foreign ID of the loaded attachment, so it can also reattach
    ''' the record to another owner.
    ''' </summary>
    Public Shared Function AttachmentUpdate(ByVal intAttachmentID As Integer, ByVal strAttachmentFileName As String, ByVal intAttachmentTypeID As Integer, ByVal intForeignID As Integer) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New xAttachmentDataSet
        Dim da As New xAttachmentDataAdapter

        Try
            da.Fill(ds, intAttachmentID)
            ds.xAttachment(0).AttachmentFileName = strAttachmentFileName
            ds.xAttachment(0).AttachmentTypeID = intAttachmentTypeID
            ds.xAttachment(0).ForeignID = intForeignID
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Changes only the file name of the loaded attachment, leaving its type and foreign ID as
    ''' stored.
    ''' </summary>
    Public Shared Function AttachmentUpdateFileName(ByVal intAttachmentID As Integer, ByVal strAttachmentFileName As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New xAttachmentDataSet
        Dim da As New xAttachmentDataAdapter

        Try
            da.Fill(ds, intAttachmentID)
            ds.xAttachment(0).AttachmentFileName = strAttachmentFileName
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' A Fill error here is swallowed the same way as in DepartmentGetDataset, leaving a dataset
    ''' with partial or no rows and no report.
    ''' </summary>
    Public Shared Function AttachmentTypeGetDataset(ByVal strTypeDescription As String) As DataSet
        Dim ds As DataSet
        Try
            ds = New vwAttachmentTypeDataSet
            Dim da As New vwAttachmentTypeDataAdapter

            da.Fill(ds, strTypeDescription)
        Catch ex As Exception

        End Try

        Return ds

    End Function
    Public Shared Function AttachmentTypeInsert(ByVal strTypeDescription As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New xAttachmentTypeDataSet
        Dim da As New xAttachmentTypeDataAdapter

        Try
            ds.xAttachmentType.AddxAttachmentTypeRow(strTypeDescription)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Loads the attachment type by ID and replaces its description; an unknown ID returns False.
    ''' </summary>
    Public Shared Function AttachmentTypeUpdate(ByVal intAttachmentTypeID As Integer, ByVal strTypeDescription As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New xAttachmentTypeDataSet
        Dim da As New xAttachmentTypeDataAdapter

        Try
            da.Fill(ds, intAttachmentTypeID)
            ds.xAttachmentType(0).AttachmentTypeDescription = strTypeDescription
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads one quote through the adapter's quote-ID fill and returns its typed dataset; errors
    ''' reach the caller.
    ''' </summary>
    Public Shared Function QuoteGetDatasetByQuoteID(ByVal intQuoteID As Integer) As DataSet
        Dim ds As New qQuoteDataSet
        Dim da As New qQuoteDataAdapter

        da.FillByQuoteID(ds, intQuoteID)

        Return ds
    End Function
    ''' <summary>
    ''' Matches the quote number exactly through a parameter, with no % added as in the search
    ''' below; an error goes to ExceptionHandler and Nothing is returned.
    ''' </summary>
    Public Shared Function QuoteGetDatasetByQuoteNo(ByVal strQuoteNo As String) As DataSet
        Dim ds As DataSet = Nothing
        Dim strSQL As String
        Try
            strSQL = "SELECT * FROM [dbo].[qQuote] WHERE QuoteNo = @QuoteNo"

            ds = SQLHelper.ExecuteDataSet(g_strConnectionString, CommandType.Text, strSQL, _
                                               New SqlClient.SqlParameter("@QuoteNo", strQuoteNo))
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try

        Return ds

    End Function
    ''' <summary>
    ''' Searches active quotes with nine filters and returns one row per matching quote, carrying
    ''' its customer, contact, stage, payment, referral and trading-name details for display and
    ''' editing.
    ''' </summary>
    Public Shared Function QuoteGetDataset(ByVal strQuoteNo As String, ByVal strCustomer As String, ByVal strCustomerFirstName As String, ByVal strCustomerLastName As String, ByVal strStage As String, ByVal dtFrom As DateTime, ByVal dtTo As DateTime, ByVal strItemCode As String, ByVal strItemDesc As String) As DataSet
        Dim ds As DataSet = Nothing
        Dim strSQL As String
        Try
            ' The inner query MyQuotes joins each quote to its items, contact, company and stage
            ' and applies the filters, so a quote with no items never appears, and a quote
            ' matching through three items yields three inner rows that DISTINCT folds back into
            ' one. The joins to payment, referral and trading name are INNER too, so a quote
            ' missing any of those links is left out. QuoteTotalValue is QuoteGST times 10, so
            ' QuoteGST 15 shows 150; rows come highest quote ID first.
            strSQL = "SELECT DISTINCT MyQuotes.QuoteID, qQuote_1.QuoteNo, qQuote_1.QuoteDateTime, qQuote_1.QuoteEstConversionDate, qQuote_1.QuoteEstSuccessRate, qQuote_1.QuoteActConversionDate, " & _
                          "xCompanies_1.CompanyName AS qQuoteCustomerCompanyCompanyName, xContacts_1.ContactFirstName AS qCustomerContactContactFirstName, xContacts_1.ContactLastName AS qCustomerContactContactLastName, " & _
                          " qQuote_1.QuoteDescription, qQuote_1.QuoteGST * 10 AS QuoteTotalValue, MyQuotes.StageDescription," & _
                          " qQuote_1.QuoteMessage, qQuote_1.QuoteColourLetterHead, qQuote_1.QuotePrintTermsConditions, qQuote_1.QuoteIsVerbal, qQuote_1.QuoteGST, qQuote_1.QuoteFreight," & _
                          " qQuote_1.QuoteProfIndemnity, qQuote_1.QuoteCurrencyVariation, dbo.qPayment.PaymentDescription, dbo.qReferral.ReferralDescription, qQuote_1.QuoteLostTo, qQuote_1.qQuoteCustomerCompanyCompanyID, qQuote_1.qCustomerContactContactID," & _
                          " qQuote_1.qEmployeeContactContactID, MyQuotes.QuoteIsActive, dbo.qTradingNames.TradingNameDescription, dbo.qTradingNames.TradingNameID," & _
                          " dbo.qPayment.PaymentID, MyQuotes.StageID, dbo.qReferral.ReferralID" & _
                          " FROM (SELECT     dbo.qQuote.QuoteID, dbo.qQuote.QuoteNo, dbo.qQuote.QuoteDateTime, dbo.xCompanies.CompanyName, dbo.xContacts.ContactFirstName, dbo.xContacts.ContactLastName, dbo.qQuote.QuoteDescription," & _
                                                              " dbo.qItem.ItemCode, dbo.qItem.ItemDescription, dbo.qStage.StageDescription, dbo.qQuote.QuoteIsActive, dbo.qStage.StageID" & _
                                                        " FROM          dbo.qQuote INNER JOIN" & _
                                                                              " dbo.qQuoteItem ON dbo.qQuote.QuoteID = dbo.qQuoteItem.QuoteID INNER JOIN" & _
                                                                              " dbo.qItem ON dbo.qQuoteItem.ItemID = dbo.qItem.ItemID INNER JOIN" & _
                                                                              " dbo.xContacts ON dbo.qQuote.qCustomerContactContactID = dbo.xContacts.ContactID INNER JOIN" & _
                                                                              " dbo.xCompanies ON dbo.qQuote.qQuoteCustomerCompanyCompanyID = dbo.xCompanies.CompanyID INNER JOIN" & _
                                                                              " dbo.qStage ON dbo.qQuote.StageID = dbo.qStage.StageID" & _
                                                        " WHERE      (dbo.qQuote.QuoteNo LIKE @QuoteNo) AND" & _
                                                                              " (dbo.qQuote.QuoteDateTime >= @QuoteDateTimeFrom) AND" & _
                                                                              " (dbo.xContacts.ContactFirstName LIKE @ContactFirstName) AND" & _
                                                                              " (dbo.xContacts.ContactLastName LIKE @ContactLastName) AND" & _
                                                                              " (dbo.qItem.ItemCode LIKE @ItemCode) AND" & _
                                                                              " (dbo.xCompanies.CompanyName LIKE @CompanyName) AND" &
                                                                              " (dbo.qItem.ItemDescription LIKE @ItemDescription) AND" & _
                                                                              " (dbo.qQuote.QuoteDateTime < @QuoteDateTimeTo) AND" & _
                                                                              " (dbo.qStage.StageDescription LIKE @StageDescription) AND" & _
                                                                              " (dbo.qQuote.QuoteIsActive = 1)" & _
                                                             ") AS MyQuotes INNER JOIN" & _
                                                              " dbo.qQuote AS qQuote_1 ON MyQuotes.QuoteID = qQuote_1.QuoteID INNER JOIN" & _
                                                              " dbo.xCompanies AS xCompanies_1 ON qQuote_1.qQuoteCustomerCompanyCompanyID = xCompanies_1.CompanyID INNER JOIN" & _
                                                              " dbo.xContacts AS xContacts_1 ON qQuote_1.qCustomerContactContactID = xContacts_1.ContactID INNER JOIN" & _
                                                              " dbo.qPayment ON qQuote_1.PaymentID = dbo.qPayment.PaymentID INNER JOIN" & _
                                                              " dbo.qReferral ON qQuote_1.ReferralID = dbo.qReferral.ReferralID INNER JOIN" & _
                                                                " dbo.qTradingNames ON qQuote_1.TradingNameID = dbo.qTradingNames.TradingNameID" & _
                                                        " ORDER BY MyQuotes.QuoteID DESC"

            ' Every text filter becomes LIKE '%text%'. An empty filter matches any non-NULL value
            ' but never NULL, so a quote whose contact has a NULL last name is dropped even when
            ' the last-name box is blank. A % or _ typed by the user acts as a wildcard. Both
            ' dates are cut to midnight by .Date and dtTo is moved on one day, so rows match from
            ' the start of dtFrom's day up to the end of dtTo's day; a quote timed 09:30 on the
            ' dtTo day is included.
            ds = SQLHelper.ExecuteDataSet(g_strConnectionString, CommandType.Text, strSQL, _
                                           New SqlClient.SqlParameter("@QuoteNo", "%" & strQuoteNo & "%"), _
                                           New SqlClient.SqlParameter("@QuoteDateTimeFrom", dtFrom.Date), _
                                           New SqlClient.SqlParameter("@QuoteDateTimeTo", dtTo.Date.AddDays(1)), _
                                           New SqlClient.SqlParameter("@ContactFirstName", "%" & strCustomerFirstName & "%"), _
                                           New SqlClient.SqlParameter("@ContactLastName", "%" & strCustomerLastName & "%"), _
                                           New SqlClient.SqlParameter("@ItemCode", "%" & strItemCode & "%"), _
                                           New SqlClient.SqlParameter("@CompanyName", "%" & strCustomer & "%"), _
                                           New SqlClient.SqlParameter("@ItemDescription", "%" & strItemDesc & "%"), _
                                           New SqlClient.SqlParameter("@StageDescription", "%" & strStage & "%"))

        Catch ex As Exception
            ' The error goes to ExceptionHandler and ds stays Nothing.
            ExceptionHandler(ex)
        End Try

        Return ds

    End Function

    ''' <summary>
    ''' Passes the same filters, less the item ones, to the view adapter; the dates go through
    ''' exactly as given, without the whole-day widening QuoteGetDataset applies.
    ''' </summary>
    Public Shared Function QuoteActiveGetDataset(ByVal strQuoteNo As String, ByVal strCustomer As String, ByVal strCustomerFirstName As String, ByVal strCustomerLastName As String, ByVal strStage As String, ByVal dtFrom As DateTime, ByVal dtTo As DateTime) As DataSet
        Dim ds As New vwQuoteDataSet
        Dim da As New vwQuoteDataAdapter

        da.Fill(ds, strQuoteNo, strCustomer, strCustomerFirstName, strCustomerLastName, strStage, dtFrom, dtTo)

        Return ds
    End Function

    ''' <summary>
    ''' Fills quote IDs for the date range through the view adapter, which decides how the
    ''' boundaries are compared.
    ''' </summary>
    Public Shared Function QuoteGetAllQuoteID(ByVal dtFrom As DateTime, ByVal dtTo As DateTime) As DataSet
        Dim ds As New vwQuoteGetQuoteIDDataSet
        Dim da As New vwQuoteGetQuoteIDDataAdapter

        da.Fill(ds, dtFrom, dtTo)

        Return ds
    End Function

    ''' <summary>
    ''' Inserts a quote with one parameterised INSERT on its own connection instead of a typed
    ''' adapter, with no transaction object; it returns True unless anything throws.
    ''' </summary>
    Public Shared Function QuoteInsert(ByVal strQuoteNo As String, ByVal strQuoteDescription As String, _
                                        ByVal dtQuoteDateTime As Date, _
                                        ByVal dQuoteEstConversionDate As Object, _
                                       ByVal decQuoteEstSuccessRate As Decimal, _
                                       ByVal dQuoteActConversionDate As Object, _
                                       ByVal strQuoteMessage As String, ByVal boolQuoteColourLetterHead As Boolean, ByVal boolQuotePrintTermsConditions As Boolean, ByVal boolQuoteIsVerbal As Boolean, ByVal decQuoteGST As Decimal, ByVal decQuoteFreight As Decimal, ByVal intStageID As Integer, ByVal strProfIndemnity As String, ByVal strQuoteCurrencyVariation As String, ByVal intTradingNameID As Long, ByVal intPaymentID As Integer, ByVal intReferralID As Integer, _
                                        ByVal strQuoteLostTo As String, _
                                       ByVal intQCustomerCompanyCompanyID As Integer, ByVal intQCustomerContactContactID As Integer, ByVal intQEmployeeContactContactID As Integer, ByVal boolQuoteIsActive As Boolean) As Boolean

        ' result starts True and only the Catch sets it False, so reaching the Return without an
        ' exception means the INSERT was accepted.
        Dim result As Boolean = True

        Try
            Dim strSQL As String = "INSERT INTO [CyrofenQuotationSystem].[dbo].[qQuote] " & _
                    "    ([QuoteNo],[QuoteDescription],[QuoteDateTime],[QuoteMessage],[QuoteColourLetterHead],[QuotePrintTermsConditions],[QuoteIsVerbal], " & _
                    "   [QuoteGST],[QuoteFreight],[QuoteProfIndemnity],[QuoteCurrencyVariation],[QuoteLostTo],[qQuoteCustomerCompanyCompanyID],[qCustomerContactContactID], " & _
                    "   [qEmployeeContactContactID],[QuoteIsActive],[StageID],[ReferralID],[PaymentID],[TradingNameID],[QuoteEstConversionDate],[QuoteEstSuccessRate], " & _
                    "   [QuoteActConversionDate]) " & _
                    "VALUES " & _
                    "    (@QuoteNo,@QuoteDescription,@QuoteDateTime,@QuoteMessage,@QuoteColourLetterHead,@QuotePrintTermsConditions,@QuoteIsVerbal,@QuoteGST,@QuoteFreight, " & _
                    "   @QuoteProfIndemnity,@QuoteCurrencyVariation,@QuoteLostTo,@qQuoteCustomerCompanyCompanyID,@qCustomerContactContactID,@qEmployeeContactContactID, " & _
                    "   @QuoteIsActive,@StageID,@ReferralID,@PaymentID,@TradingNameID,@QuoteEstConversionDate,@QuoteEstSuccessRate,@QuoteActConversionDate)"
            ' The Using blocks close the command and connection whether ExecuteNonQuery succeeds
            ' or throws.
            Using conn As New SqlClient.SqlConnection(g_strConnectionString)
                conn.Open()

                Using cmd As New SqlClient.SqlCommand(strSQL, conn)
                    With cmd.Parameters
                        .AddWithValue("@QuoteNo", strQuoteNo)
                        .AddWithValue("@QuoteDescription", strQuoteDescription)
                        .AddWithValue("@QuoteDateTime", dtQuoteDateTime)
                        ' Typed Object, the two conversion dates accept DBNull.Value, which stores
                        ' NULL; a plain Nothing leaves the parameter with no value, SQL Server
                        ' rejects the command, and the method returns False.
                        .AddWithValue("@QuoteEstConversionDate", dQuoteEstConversionDate)
                        .AddWithValue("@QuoteEstSuccessRate", decQuoteEstSuccessRate)
                        .AddWithValue("@QuoteActConversionDate", dQuoteActConversionDate)
                        .AddWithValue("@QuoteMessage", strQuoteMessage)
                        .AddWithValue("@QuoteColourLetterHead", boolQuoteColourLetterHead)
                        .AddWithValue("@QuotePrintTermsConditions", boolQuotePrintTermsConditions)
                        .AddWithValue("@QuoteIsVerbal", boolQuoteIsVerbal)
                        .AddWithValue("@QuoteGST", decQuoteGST)
                        .AddWithValue("@QuoteFreight", decQuoteFreight)
                        .AddWithValue("@StageID", intStageID)
                        .AddWithValue("@QuoteProfIndemnity", strProfIndemnity)
                        .AddWithValue("@QuoteCurrencyVariation", strQuoteCurrencyVariation)
                        ' AddWithValue takes the SQL type from the .NET type, so the Long
                        ' trading-name ID is sent as bigint and the Decimal amounts as decimal.
                        .AddWithValue("@TradingNameID", intTradingNameID)
                        .AddWithValue("@PaymentID", intPaymentID)
                        .AddWithValue("@ReferralID", intReferralID)
                        .AddWithValue("@QuoteLostTo", strQuoteLostTo)
                        .AddWithValue("@qQuoteCustomerCompanyCompanyID", intQCustomerCompanyCompanyID)
                        .AddWithValue("@qCustomerContactContactID", intQCustomerContactContactID)
                        .AddWithValue("@qEmployeeContactContactID", intQEmployeeContactContactID)
                        .AddWithValue("@QuoteIsActive", boolQuoteIsActive)
                    End With
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Catch ex As Exception
            result = False
        End Try

        Return result
    End Function


    ''' <summary>
    ''' Rewrites the loaded quote's fields from the arguments but leaves QuoteIsActive alone, which
    ''' only QuoteDelete sets; an unknown quote ID throws at the row index and returns False.
    ''' </summary>
    Public Shared Function QuoteUpdate(ByVal intQuoteID As Integer, ByVal strQuoteNo As String, _
                                       ByVal dtQuoteDateTime As Date, _
                                       ByVal dQuoteEstConversionDate As Object, _
                                       ByVal decQuoteEstSuccessRate As Decimal, _
                                       ByVal dQuoteActConversionDate As Object,
                                       ByVal intCustomerID As Integer, ByVal intCustomerContactID As Integer, ByVal intTradingNameID As Integer, ByVal intEmployeeID As Integer, ByVal strMessage As String, ByVal decFreight As Decimal, ByVal strProfIndemnity As String, ByVal strDescription As String, ByVal strCurrencyVariation As String, ByVal intPaymentID As Integer, ByVal intStageID As Integer, ByVal decGST As Decimal, ByVal intReferralID As Integer, _
                                       ByVal strLostTo As String, _
                                       ByVal boolIsVerbal As Boolean) As Boolean

        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qQuoteDataSet
        Dim da As New qQuoteDataAdapter

        Try
            da.Fill(ds, intQuoteID)
            ds.qQuote(0).QuoteNo = strQuoteNo
            ds.qQuote(0).QuoteDateTime = dtQuoteDateTime
            ' Only DBNull clears the estimated conversion date; any other object is converted to
            ' the column type on assignment, and one that cannot convert throws and returns False.
            If TypeOf dQuoteEstConversionDate Is DBNull Then
                ds.qQuote(0).SetQuoteEstConversionDateNull()
            Else
                ds.qQuote(0).QuoteEstConversionDate = dQuoteEstConversionDate
            End If
            ' Convert.ToInt16 rounds half to even, so 62.5 is stored as 62 and 63.5 as 64, and a
            ' rate outside the Int16 range throws OverflowException, which returns False.
            ds.qQuote(0).QuoteEstSuccessRate = Convert.ToInt16(decQuoteEstSuccessRate)
            ' The actual conversion date follows the same DBNull rule as the estimated one above.
            If TypeOf dQuoteActConversionDate Is DBNull Then
                ds.qQuote(0).SetQuoteActConversionDateNull()
            Else
                ds.qQuote(0).QuoteActConversionDate = dQuoteActConversionDate
            End If

            ds.qQuote(0).qQuoteCustomerCompanyCompanyID = intCustomerID
            ds.qQuote(0).qCustomerContactContactID = intCustomerContactID
            ds.qQuote(0).TradingNameID = intTradingNameID
            ds.qQuote(0).qEmployeeContactContactID = intEmployeeID
            ds.qQuote(0).QuoteMessage = strMessage
            ds.qQuote(0).QuoteFreight = decFreight
            ds.qQuote(0).QuoteProfIndemnity = strProfIndemnity
            ds.qQuote(0).QuoteDescription = strDescription
            ds.qQuote(0).QuoteCurrencyVariation = strCurrencyVariation
            ds.qQuote(0).PaymentID = intPaymentID
            ds.qQuote(0).StageID = intStageID
            ds.qQuote(0).QuoteGST = decGST
            ds.qQuote(0).ReferralID = intReferralID
            ds.qQuote(0).QuoteLostTo = strLostTo
            ds.qQuote(0).QuoteIsVerbal = boolIsVerbal

            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Does not remove the row: it sets QuoteIsActive to the flag passed, so False hides the quote
    ''' from QuoteGetDataset, which keeps only QuoteIsActive = 1, and True brings it back.
    ''' </summary>
    Public Shared Function QuoteDelete(ByVal intQuoteID As Integer, ByVal boolIsActive As Boolean) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qQuoteDataSet
        Dim da As New qQuoteDataAdapter


        Try
            da.Fill(ds, intQuoteID)
            ds.qQuote(0).QuoteIsActive = boolIsActive
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Fills item types by ID; the overload below with no argument loads them all.
    ''' </summary>
    Public Shared Function ItemTypeGetDatasetByItemTypeID(ByVal intItemTypeID As Long) As DataSet
        Dim ds As New qItemTypeDataSet
        Dim da As New qItemTypeDataAdapter

        da.Fill(ds, intItemTypeID)

        Return ds
    End Function

    Public Shared Function ItemTypeGetDataset() As DataSet
        Dim ds As New qItemTypeDataSet
        Dim da As New qItemTypeDataAdapter

        da.Fill(ds)

        Return ds
    End Function

    Public Shared Function ItemTypeInsert(ByVal strItemTypeName As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qItemTypeDataSet
        Dim da As New qItemTypeDataAdapter

        Try
            ds.qItemType.AddqItemTypeRow(strItemTypeName)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads the item type by ID and renames it; an unknown ID returns False.
    ''' </summary>
    Public Shared Function ItemTypeUpdate(ByVal intItemTypeID As Long, ByVal strItemTypeName As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qItemTypeDataSet
        Dim da As New qItemTypeDataAdapter

        Try
            da.Fill(ds, intItemTypeID)
            ds.qItemType(0).ItemTypeName = strItemTypeName
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Fills the stage table by ID; StageGetDataset below searches the view by description.
    ''' </summary>
    Public Shared Function StageGetDatasetByStageID(ByVal intStageID As Long) As DataSet
        Dim ds As New qStageDataSet
        Dim da As New qStageDataAdapter

        da.Fill(ds, intStageID)

        Return ds
    End Function

    Public Shared Function StageGetDataset(ByVal strStageDescription As String) As DataSet
        Dim ds As New vwStageDataSet
        Dim da As New vwStageDataAdapter
        da.Fill(ds, strStageDescription)
        Return ds
    End Function

    ''' <summary>
    ''' Adds a stage unless the stage search already returns a row for the description, in which
    ''' case it returns True without inserting, so True means the stage was either added or already
    ''' matched.
    ''' </summary>
    Public Shared Function StageInsert(ByVal strStageDescription As String, ByVal boolStageIsActive As Boolean) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim dsSearch As DataSet = Nothing
        Dim ds As New qStageDataSet
        Dim da As New qStageDataAdapter

        Try
            'Early Exit if already found
            dsSearch = StageGetDataset(strStageDescription)
            ' The Nothing checks let an empty search fall through to the insert; any returned row
            ' counts as a match, so the outcome follows how the view adapter matches the text.
            If dsSearch IsNot Nothing AndAlso dsSearch.Tables(0) IsNot Nothing AndAlso dsSearch.Tables(0).Rows.Count > 0 Then
                ' Finally still runs on this early Return, disposing the unused dataset and the
                ' uncommitted transaction.
                Return True
            End If

            ds.qStage.AddqStageRow(strStageDescription, boolStageIsActive)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Overwrites both description and active flag of the loaded stage; an unknown ID returns
    ''' False.
    ''' </summary>
    Public Shared Function StageUpdate(ByVal intStageID As Long, ByVal strStageDescription As String, ByVal boolStageIsActive As Boolean) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qStageDataSet
        Dim da As New qStageDataAdapter

        Try
            da.Fill(ds, intStageID)
            ds.qStage(0).StageDescription = strStageDescription
            ds.qStage(0).StageIsActive = boolStageIsActive
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    Public Shared Function ReferralGetDatasetByReferralID(ByVal intReferralID As Long) As DataSet
        Dim ds As New qReferralDataSet
        Dim da As New qReferralDataAdapter
        da.Fill(ds, intReferralID)
        Return ds
    End Function

    Public Shared Function ReferralGetDataset(ByVal strReferralDescription As String) As DataSet
        Dim ds As New vwReferralDataSet
        Dim da As New vwReferralDataAdapter
        da.Fill(ds, strReferralDescription)
        Return ds
    End Function
    ''' <summary>
    ''' No search is made first, so the same referral description can be added more than once.
    ''' </summary>
    Public Shared Function ReferralInsert(ByVal strReferralDescription As String, ByVal boolReferralIsActive As Boolean) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qReferralDataSet
        Dim da As New qReferralDataAdapter

        Try
            ds.qReferral.AddqReferralRow(strReferralDescription, boolReferralIsActive)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Overwrites description and active flag of the loaded referral; an unknown ID returns False.
    ''' </summary>
    Public Shared Function ReferralUpdate(ByVal intReferralID As Long, ByVal strReferralDescription As String, ByVal boolReferralIsActive As Boolean) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qReferralDataSet
        Dim da As New qReferralDataAdapter

        Try
            da.Fill(ds, intReferralID)
            ds.qReferral(0).ReferralDescription = strReferralDescription
            ds.qReferral(0).ReferralIsActive = boolReferralIsActive
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    Public Shared Function PaymentGetDatasetByPaymentID(ByVal intPaymentID As Long) As DataSet
        Dim ds As New qPaymentDataSet
        Dim da As New qPaymentDataAdapter

        da.Fill(ds, intPaymentID)

        Return ds
    End Function
    
    Public Shared Function PaymentGetDataset(ByVal strPaymentDescription As String) As DataSet
        Dim ds As New vwPaymentDataSet
        Dim da As New vwPaymentDataAdapter

        da.Fill(ds, strPaymentDescription)

        Return ds
    End Function
    ''' <summary>
    ''' Like referrals, payments are added without checking for an existing description.
    ''' </summary>
    Public Shared Function PaymentInsert(ByVal strPaymentDescription As String, ByVal boolPaymentIsActive As Boolean) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qPaymentDataSet
        Dim da As New qPaymentDataAdapter

        Try
            ds.qPayment.AddqPaymentRow(strPaymentDescription, boolPaymentIsActive)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Overwrites description and active flag of the loaded payment; an unknown ID returns False.
    ''' </summary>
    Public Shared Function PaymentUpdate(ByVal intPaymentID As Long, ByVal strPaymentDescription As String, ByVal boolPaymentIsActive As Boolean) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qPaymentDataSet
        Dim da As New qPaymentDataAdapter

        Try
            da.Fill(ds, intPaymentID)
            ds.qPayment(0).PaymentDescription = strPaymentDescription
            ds.qPayment(0).PaymentIsActive = boolPaymentIsActive
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Searches warranties through the view by description; errors reach the caller.
    ''' </summary>
    Public Shared Function WarrantyGetDataset(ByVal strWarrantyDescription As String) As DataSet
        Dim ds As New vwWarrantyDataSet
        Dim da As New vwWarrantyDataAdapter

        da.Fill(ds, strWarrantyDescription)

        Return ds
    End Function

    Public Shared Function WarrantyInsert(ByVal strWarrantyDescription As String, ByVal blnWarrantyIsActive As Boolean) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qWarrantyDataSet
        Dim da As New qWarrantyDataAdapter

        Try
            ds.qWarranty.AddqWarrantyRow(strWarrantyDescription, blnWarrantyIsActive)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Overwrites description and active flag of the loaded warranty; an unknown ID returns False.
    ''' </summary>
    Public Shared Function WarrantyUpdate(ByVal lngWarrantyID As Long, ByVal strWarrantyDescription As String, ByVal blnWarrantyIsActive As Boolean) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qWarrantyDataSet
        Dim da As New qWarrantyDataAdapter

        Try
            da.Fill(ds, lngWarrantyID)
            ds.qWarranty(0).WarrantyDescription = strWarrantyDescription
            ds.qWarranty(0).WarrantyIsActive = blnWarrantyIsActive
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Fills the item table by ID; the two searches below go through views instead.
    ''' </summary>
    Public Shared Function ItemGetDatasetByItemID(ByVal intItemID As Long) As DataSet
        Dim ds As New qItemDataSet
        Dim da As New qItemDataAdapter

        da.Fill(ds, intItemID)

        Return ds
    End Function
    
    Public Shared Function ItemGetDatasetByItemCode(ByVal strItemCode As String) As DataSet
        Dim ds As New vwItemByItemCodeDataSet
        Dim da As New vwItemByItemCodeDataAdapter

        da.Fill(ds, strItemCode)

        Return ds
    End Function

    ''' <summary>
    ''' Searches items by code, description and supplier text through the view; matching is the
    ''' adapter's, and errors reach the caller.
    ''' </summary>
    Public Shared Function ItemGetDataset(ByVal strItemCode As String, ByVal strItemDescription As String, ByVal strSupplier As String) As DataSet
        Dim ds As New vwItemDataSet
        Dim da As New vwItemDataAdapter

        da.Fill(ds, strItemCode, strItemDescription, strSupplier)

        Return ds
    End Function
    
    Public Shared Function ItemInsert(ByVal strItemCode As String, ByVal lngTypeID As Long, ByVal decItemPrice As Decimal, ByVal strItemDescription As String, ByVal intLeadTimeID As Long, ByVal strItemNote As String, ByVal intWarrantyID As Integer, ByVal intCompanyID As Integer, ByVal blnIsTaxable As Boolean, ByVal boolItemIsActive As Boolean) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qItemDataSet
        Dim da As New qItemDataAdapter

        Try
            ' AddqItemRow's order differs from the signature: description comes before price, and
            ' note and the active flag come before lead time, warranty, company and the taxable
            ' flag, so take care when adding or moving arguments.
            ds.qItem.AddqItemRow(strItemCode, lngTypeID, strItemDescription, decItemPrice, strItemNote, boolItemIsActive, intLeadTimeID, intWarrantyID, intCompanyID, blnIsTaxable)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    
    ''' <summary>
    ''' Every listed field of the loaded item is overwritten, with intItemSupplier written to
    ''' CompanyID; an unknown ID returns False.
    ''' </summary>
    Public Shared Function ItemUpdate(ByVal intItemID As Long, ByVal strItemCode As String, ByVal lngItemTypeID As Long, ByVal decItemPrice As Decimal, ByVal strItemDescription As String, ByVal intItemLeadID As Long, ByVal strItemNote As String, ByVal intItemWarranty As Integer, ByVal intItemSupplier As Integer, ByVal boolItemIsTaxable As Boolean, ByVal boolItemIsActive As Boolean) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qItemDataSet
        Dim da As New qItemDataAdapter

        Try
            da.Fill(ds, intItemID)
            ds.qItem(0).ItemCode = strItemCode
            ds.qItem(0).ItemTypeID = lngItemTypeID
            ds.qItem(0).ItemNote = strItemNote
            ds.qItem(0).ItemDescription = strItemDescription
            ds.qItem(0).ItemPrice = decItemPrice
            ds.qItem(0).LeadTimeID = intItemLeadID
            ds.qItem(0).CompanyID = intItemSupplier
            ds.qItem(0).WarrantyID = intItemWarranty
            ds.qItem(0).ItemIsActive = boolItemIsActive
            ds.qItem(0).ItemIsTaxable = boolItemIsTaxable
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns the lead time ID stored on one quote item, or 0 when the item does not exist, its
    ''' lead time is NULL, or the lookup throws.
    ''' </summary>
    Public Shared Function GetLeadTimeValueByQuoteItemID(longQuoteItem As Long) As Long
        Dim DsQuoteItem As New qQuoteItemDataSet
        Dim DaQuoteItem As New qQuoteItemDataAdapter
        Try
            DaQuoteItem.FillByQuoteItemID(DsQuoteItem, longQuoteItem)
            If DsQuoteItem.Tables(0).Rows.Count > 0 Then
                ' The value becomes text and is converted back to Long by the Return; 7 comes back
                ' as 7, while a NULL gives an empty string that cannot convert, so the Catch
                ' returns 0.
                Return DsQuoteItem.Tables(0).Rows(0).Item("qLeadLeadTimeID").ToString
            Else
                Return 0
            End If

        Catch ex As Exception
            Return 0
        End Try


    End Function

    ''' <summary>
    ''' Lists a quote's items with item code, warranty, lead time and section, plus a line total of
    ''' price times quantity, for example 12.50 × 4 = 50.00.
    ''' </summary>
    Public Shared Function QuoteItemGetByQuoteIDDataset(ByVal longQuoteID As Long) As DataSet
        Dim ds As DataSet = Nothing
        Try
            ' All four joins are INNER, so an item with no lead time or section, or whose
            ' catalogue item has no warranty, is left out; the quote ID comes from a Long, so its
            ' text holds only digits and a sign.
            Dim strSQL As String = "SELECT     dbo.qQuoteItem.QuoteItemID, dbo.qItem.ItemCode, dbo.qQuoteItem.QuoteItemDescription, dbo.qQuoteItem.QuoteItemQty, " & _
                                     "dbo.qQuoteItem.QuoteItemPrice, dbo.qQuoteItem.QuoteItemPrice * dbo.qQuoteItem.QuoteItemQty AS QuoteItemTotalPrice, " & _
                                     "dbo.qWarranty.WarrantyDescription, dbo.qItem.ItemID, dbo.qQuoteItem.QuoteID, dbo.qLeadTime.LeadTimeDescription, dbo.qQuoteSection.QuoteSectionID, " & _
                                     "dbo.qLeadTime.LeadTimeID " & _
                                        "FROM         dbo.qQuoteItem INNER JOIN " & _
                                        "dbo.qLeadTime ON dbo.qQuoteItem.qLeadLeadTimeID = dbo.qLeadTime.LeadTimeID INNER JOIN " & _
                                          "dbo.qQuoteSection ON dbo.qQuoteItem.QuoteSectionID = dbo.qQuoteSection.QuoteSectionID INNER JOIN " & _
                                                    "dbo.qItem ON dbo.qQuoteItem.ItemID = dbo.qItem.ItemID INNER JOIN " & _
                                                    "dbo.qWarranty ON dbo.qItem.WarrantyID = dbo.qWarranty.WarrantyID " & _
                                        "WHERE(dbo.qQuoteItem.QuoteID = " & longQuoteID.ToString & ")"
            ds = SQLHelper.ExecuteDataSet(g_strConnectionString, CommandType.Text, strSQL)
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Same columns for a single item, but without the join to qQuoteSection, so an item with no
    ''' section still appears here if it has a lead time and warranty, its QuoteSectionID then being
    ''' NULL.
    ''' </summary>
    Public Shared Function QuoteItemGetByQuoteItemIDDataset(ByVal longQuoteItemID As Long) As DataSet
        Dim ds As DataSet = Nothing
        Try
            Dim strSQL As String = "SELECT     dbo.qQuoteItem.QuoteItemID, dbo.qItem.ItemCode, dbo.qQuoteItem.QuoteItemDescription, dbo.qQuoteItem.QuoteItemQty, " & _
                                    "dbo.qQuoteItem.QuoteItemPrice, dbo.qQuoteItem.QuoteItemPrice * dbo.qQuoteItem.QuoteItemQty AS QuoteItemTotalPrice, " & _
                                    "dbo.qWarranty.WarrantyDescription, dbo.qItem.ItemID, dbo.qQuoteItem.QuoteID, dbo.qLeadTime.LeadTimeDescription, dbo.qQuoteItem.QuoteSectionID, dbo.qLeadTime.LeadTimeID " & _
                                        "FROM         dbo.qQuoteItem INNER JOIN " & _
                                        "dbo.qLeadTime ON dbo.qQuoteItem.qLeadLeadTimeID = dbo.qLeadTime.LeadTimeID INNER JOIN " & _
                                        "dbo.qItem ON dbo.qQuoteItem.ItemID = dbo.qItem.ItemID INNER JOIN " & _
                                        "dbo.qWarranty ON dbo.qItem.WarrantyID = dbo.qWarranty.WarrantyID " & _
                                        "WHERE(dbo.qQuoteItem.QuoteItemID = " & longQuoteItemID.ToString & ")"
            ds = SQLHelper.ExecuteDataSet(g_strConnectionString, CommandType.Text, strSQL)
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Finds quote items whose lead time is still NULL and pairs each with its catalogue item's
    ''' LeadTimeID; these are items the lead-time joins above drop, and QuoteItemLeadTimeIDUpdate
    ''' can copy that ID onto each.
    ''' </summary>
    Public Shared Function QuoteItemGetDatasetForUpdateLeadID() As DataSet
        Dim ds As DataSet = Nothing
        Try
            Dim strSQL As String = "SELECT     dbo.qQuoteItem.QuoteItemID, dbo.qQuoteItem.ItemID, dbo.qItem.LeadTimeID " & _
                                "FROM         dbo.qQuoteItem INNER JOIN " & _
                                "dbo.qItem ON dbo.qQuoteItem.ItemID = dbo.qItem.ItemID " & _
                                "WHERE(dbo.qQuoteItem.qLeadLeadTimeID Is NULL)"
            ds = SQLHelper.ExecuteDataSet(g_strConnectionString, CommandType.Text, strSQL)
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Lists the items of one section, joined like the quote-level list, so items lacking a lead
    ''' time or warranty are again excluded.
    ''' </summary>
    Public Shared Function QuoteItemGetDatasetBySectionID(ByVal longQuoteSectionID As Long) As DataSet
        Dim ds As DataSet = Nothing
        Try
            Dim strSQL As String = "SELECT     dbo.qQuoteItem.QuoteItemID, dbo.qItem.ItemCode, dbo.qQuoteItem.QuoteItemQty, dbo.qQuoteItem.QuoteItemDescription, " & _
                                    "dbo.qQuoteItem.QuoteItemPrice, dbo.qQuoteItem.QuoteItemPrice * dbo.qQuoteItem.QuoteItemQty AS QuoteItemTotalPrice, " & _
                                    "dbo.qItem.ItemID, dbo.qQuoteItem.QuoteID, dbo.qQuoteItem.QuoteSectionID, dbo.qLeadTime.LeadTimeDescription, " & _
                                    "dbo.qWarranty.WarrantyDescription, dbo.qLeadTime.LeadTimeID " & _
                                        "FROM         dbo.qQuoteItem INNER JOIN " & _
                                        "dbo.qLeadTime ON dbo.qQuoteItem.qLeadLeadTimeID = dbo.qLeadTime.LeadTimeID INNER JOIN " & _
                                        "dbo.qItem ON dbo.qQuoteItem.ItemID = dbo.qItem.ItemID INNER JOIN " & _
                                        "dbo.qWarranty ON dbo.qItem.WarrantyID = dbo.qWarranty.WarrantyID " & _
                                        "WHERE(dbo.qQuoteItem.QuoteSectionID = " & longQuoteSectionID.ToString & ")"
            ds = SQLHelper.ExecuteDataSet(g_strConnectionString, CommandType.Text, strSQL)
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
        Return ds
    End Function
    Public Shared Function QuoteItemInsert(ByVal strQuoteItemDescription As String, ByVal decQuoteItemPrice As Decimal, _
                                           ByVal intQuoteItemQty As Integer, ByVal longItemID As Long, _
                                           ByVal longQuoteID As Long, _
                                           ByVal longSectionID As Long, ByVal longLeadTimeID As Long) As Boolean


        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qQuoteItemDataSet
        Dim da As New qQuoteItemDataAdapter

        Try
            ' The row builder takes the arguments in the signature's order, with the section and
            ' lead time IDs last.
            ds.qQuoteItem.AddqQuoteItemRow(strQuoteItemDescription, decQuoteItemPrice, intQuoteItemQty, longItemID, longQuoteID, longSectionID, longLeadTimeID)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Marks the loaded item deleted and sends the DELETE through Update; an unknown ID returns
    ''' False.
    ''' </summary>
    Public Shared Function QuoteItemDelete(ByVal longQuoteItemID As Long) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qQuoteItemDataSet
        Dim da As New qQuoteItemDataAdapter

        Try
            da.Fill(ds, longQuoteItemID)
            ds.qQuoteItem(0).Delete()
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Overwrites description, price, quantity and lead time of the loaded item; its item, quote
    ''' and section links stay, and QuoteItemUpdateQuoteSectionID is the call that moves it between
    ''' sections.
    ''' </summary>
    Public Shared Function QuoteItemUpdate(ByVal intQuoteItemID As Long, ByVal strQuoteItemDescription As String, ByVal decQuoteItemPrice As Decimal, ByVal intQuoteItemQty As Integer, ByVal longLeadTime As Long) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qQuoteItemDataSet
        Dim da As New qQuoteItemDataAdapter

        Try
            da.Fill(ds, intQuoteItemID)
            ds.qQuoteItem(0).QuoteItemDescription = strQuoteItemDescription
            ds.qQuoteItem(0).QuoteItemPrice = decQuoteItemPrice
            ds.qQuoteItem(0).QuoteItemQty = intQuoteItemQty
            ds.qQuoteItem(0).qLeadLeadTimeID = longLeadTime
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Sets only the lead time of the loaded item, which pairs with the NULL lead-time list from
    ''' QuoteItemGetDatasetForUpdateLeadID.
    ''' </summary>
    Public Shared Function QuoteItemLeadTimeIDUpdate(ByVal intQuoteItemID As Long, ByVal longLeadTime As Long) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qQuoteItemDataSet
        Dim da As New qQuoteItemDataAdapter

        Try
            da.Fill(ds, intQuoteItemID)
            ds.qQuoteItem(0).qLeadLeadTimeID = longLeadTime
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    Public Shared Function QuoteItemUpdateQuoteSectionID(ByVal lngQuoteItemID As Long, ByVal lngQuoteSectionID As Long) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qQuoteItemDataSet
        Dim da As New qQuoteItemDataAdapter

        Try
            da.Fill(ds, lngQuoteItemID)
            ' A section ID of -1 or less skips the assignment and leaves the row unchanged; row 0
            ' is then never indexed, so even an item ID with no row returns True.
            If lngQuoteSectionID > -1 Then
                ds.qQuoteItem(0).QuoteSectionID = lngQuoteSectionID
            End If
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Loads one follow-up by its own ID; QuoteFollowupGetDatasetByQuoteID below lists those of a
    ''' quote.
    ''' </summary>
    Public Shared Function QuoteFollowupGetDataset(ByVal intQuoteFollowupID As Long) As DataSet
        Dim ds As New qQuoteFollowupDataSet
        Dim da As New qQuoteFollowupDataAdapter

        da.Fill(ds, intQuoteFollowupID)
        Return ds
    End Function

    ''' <summary>
    ''' CInt narrows the Long quote ID to Integer for the view adapter; an ID above 2,147,483,647
    ''' throws OverflowException to the caller.
    ''' </summary>
    Public Shared Function QuoteFollowupGetDatasetByQuoteID(ByVal intQuoteID As Long) As DataSet
        Dim ds As New vwQuoteFollowupDataSet
        Dim da As New vwQuoteFollowupDataAdapter

        da.Fill(ds, CInt(intQuoteID))
        Return ds
    End Function

    Public Shared Function QuoteFollowupInsert(ByVal strQuoteFollowupDate As String, ByVal strQuoteFollowupTime As String, ByVal strQuoteFollowupNote As String, ByVal strQuoteFollowupPerson As String, ByVal longQuoteID As Long) _
As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qQuoteFollowupDataSet
        Dim da As New qQuoteFollowupDataAdapter

        Try
            ' Date and time arrive as separate strings and are passed on as given, with no parsing
            ' or check here.
            ds.qQuoteFollowup.AddqQuoteFollowupRow(strQuoteFollowupDate, strQuoteFollowupTime, strQuoteFollowupNote, strQuoteFollowupPerson, longQuoteID)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Marks the loaded follow-up deleted and sends the DELETE through Update; an unknown ID
    ''' returns False.
    ''' </summary>
    Public Shared Function QuoteFollowupDelete(ByVal intQuoteFollowupID As Long) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qQuoteFollowupDataSet
        Dim da As New qQuoteFollowupDataAdapter

        Try
            da.Fill(ds, intQuoteFollowupID)
            ds.qQuoteFollowup(0).Delete()
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Only the note changes; date, time, person and quote keep the values set at insert.
    ''' </summary>
    Public Shared Function QuoteFollowupUpdate(ByVal intQuoteFollowupID As Long, ByVal strQuoteFollowupNote As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qQuoteFollowupDataSet
        Dim da As New qQuoteFollowupDataAdapter

        Try
            da.Fill(ds, intQuoteFollowupID)
            ds.qQuoteFollowup(0).QuoteFollowupNote = strQuoteFollowupNote
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    Public Shared Function TradingNamesGetDatasetByTradingNameID(ByVal intTradingNameID As Long) As DataSet
        Dim ds As New qTradingNamesDataSet
        Dim da As New qTradingNamesDataAdapter

        da.Fill(ds, intTradingNameID)

        Return ds
    End Function

    ''' <summary>
    ''' Loads every trading name from the table; the overload below filters by company through the
    ''' view.
    ''' </summary>
    Public Shared Function TradingNamesGetDataset() As DataSet
        Dim ds As New qTradingNamesDataSet
        Dim da As New qTradingNamesDataAdapter
        da.Fill(ds)
        Return ds
    End Function
    ''' <summary>
    ''' This overload takes a company ID and fills the view with it, returning that company's
    ''' trading names as the adapter selects them.
    ''' </summary>
    Public Shared Function TradingNamesGetDataset(ByVal intCompanyID As Long) As DataSet
        Dim ds As New vwTradingNamesDataSet
        Dim da As New vwTradingNamesDataAdapter
        da.Fill(ds, intCompanyID)
        Return ds
    End Function

    Public Shared Function TradingNamesInsert(ByVal strTradingNameDescription As String, ByVal strTradingNameCode As String, ByVal intCompanyID As Long) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qTradingNamesDataSet
        Dim da As New qTradingNamesDataAdapter

        Try
            ' AddqTradingNamesRow takes the code before the description, the reverse of this
            ' signature, so swapping the two here would store each in the other's column.
            ds.qTradingNames.AddqTradingNamesRow(strTradingNameCode, strTradingNameDescription, intCompanyID)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Marks the loaded trading name deleted; a failed DELETE, for instance one the database
    ''' refuses, returns False.
    ''' </summary>
    Public Shared Function TradingNamesDelete(ByVal intTradingNameID As Long) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qTradingNamesDataSet
        Dim da As New qTradingNamesDataAdapter

        Try
            da.Fill(ds, intTradingNameID)
            ds.qTradingNames(0).Delete()
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Here the signature puts the code before the description, the reverse of TradingNamesInsert.
    ''' </summary>
    Public Shared Function TradingNamesUpdate(ByVal intTradingNameID As Long, ByVal strTradingNameCode As String, ByVal strTradingNameDescription As String) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qTradingNamesDataSet
        Dim da As New qTradingNamesDataAdapter

        Try
            da.Fill(ds, intTradingNameID)
            ds.qTradingNames(0).TradingNameCode = strTradingNameCode
            ds.qTradingNames(0).TradingNameDescription = strTradingNameDescription
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads the lead time view with no filter; errors reach the caller.
    ''' </summary>
    Public Shared Function LeadTimeGetDataset() As DataSet
        Dim ds As New vwLeadTimeDataSet
        Dim da As New vwLeadTimeDataAdapter

        da.Fill(ds)

        Return ds
    End Function
    ''' <summary>
    ''' Returns a catalogue item's lead time ID, or 0 when the item is missing, its lead time is
    ''' NULL or the read fails; the value goes through ToString and back to Long as in
    ''' GetLeadTimeValueByQuoteItemID.
    ''' </summary>
    Public Shared Function GetLeadTimeValue(longItemID As Long) As Long
        Dim DsItem As New qItemDataSet
        Dim DaItem As New qItemDataAdapter
        Try
            DaItem.FillByItemID(DsItem, longItemID)
            If DsItem.Tables(0).Rows.Count > 0 Then
                Return DsItem.Tables(0).Rows(0).Item("LeadTimeID").ToString
            Else
                Return 0
            End If

        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Fills the lead time table by ID; errors reach the caller.
    ''' </summary>
    Public Shared Function LeadTimeGetDatasetByLeadTimeID(ByVal intLeadTimeID As Long) As DataSet
        Dim ds As New qLeadTimeDataSet
        Dim da As New qLeadTimeDataAdapter

        da.Fill(ds, intLeadTimeID)

        Return ds

    End Function
    Public Shared Function LeadTimeInsert(ByVal strLeadTimeDescription As String, ByVal boolLeadTimeIsActive As Boolean) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qLeadTimeDataSet
        Dim da As New qLeadTimeDataAdapter

        Try
            ds.qLeadTime.AddqLeadTimeRow(strLeadTimeDescription, boolLeadTimeIsActive)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Overwrites description and active flag of the loaded lead time; an unknown ID returns False.
    ''' </summary>
    Public Shared Function LeadTimeUpdate(ByVal intLeadTimeID As Long, ByVal strLeadTimeDescription As String, ByVal boolLeadTimeIsActive As Boolean) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qLeadTimeDataSet
        Dim da As New qLeadTimeDataAdapter

        Try
            da.Fill(ds, intLeadTimeID)
            ds.qLeadTime(0).LeadTimeDescription = strLeadTimeDescription
            ds.qLeadTime(0).LeadTimeIsActive = boolLeadTimeIsActive
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function


    ''' <summary>
    ''' Links a contact to a user with one new row; no existing link is looked for, so calling it
    ''' twice for a contact adds a second row, and QuoteUserContactUpdate changes only the first one
    ''' its fill returns.
    ''' </summary>
    Public Shared Function QuoteUserContactInsert(intContactID As Long, intUserID As Long) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qUserContactDataSet
        Dim da As New qUserContactDataAdapter

        Try
            ds.qUserContact.AddqUserContactRow(intContactID, intUserID)
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Reassigns a contact to another user by changing UserID on row 0 of that contact's links; a
    ''' contact with no link throws at the index and returns False, so QuoteUserContactInsert must
    ''' run first.
    ''' </summary>
    Public Shared Function QuoteUserContactUpdate(intContactID As Long, intUserID As Long) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qUserContactDataSet
        Dim da As New qUserContactDataAdapter

        Try
            da.FillByContactID(ds, intContactID)
            ds.qUserContact(0).UserID = intUserID
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Looks the link up from the contact side; the function below looks it up from the user side.
    ''' </summary>
    Public Shared Function QuoteUserContactGetDatasetByContactID(intContactID As Long) As DataSet
        Dim ds As New qUserContactDataSet
        Dim da As New qUserContactDataAdapter


        da.FillByContactID(ds, intContactID)

        Return ds
    End Function
    Public Shared Function QuoteUserContactGetDatasetByUserID(intUserID As Long) As DataSet
        Dim ds As New qUserContactDataSet
        Dim da As New qUserContactDataAdapter


        da.FillByUserID(ds, intUserID)

        Return ds
    End Function

    ''' <summary>
    ''' Fills one section through the adapter's section-ID fill; errors reach the caller.
    ''' </summary>
    Public Shared Function QuoteSectionGetDatasetBySectionID(ByVal longSectionID As Long) As DataSet
        Dim ds As New qQuoteSectionDataSet
        Dim da As New qQuoteSectionDataAdapter
        da.FillByQuoteSectionID(ds, longSectionID)
        Return ds
    End Function

    ''' <summary>
    ''' Lists quotes that have items without a section, one row per quote with a SubTotal of
    ''' QuoteGST times 10.
    ''' </summary>
    Public Shared Function QuoteGetDatasetFromQuoteItem() As DataSet
        Dim ds As DataSet = Nothing
        Try
            ' Grouping by quote, section and the computed value folds a quote's unsectioned items
            ' into one row, and HAVING keeps only the group whose section is NULL; a quote with
            ' QuoteGST 20 gives SubTotal 200.
            Dim strSQL As String = "SELECT     TOP (100) PERCENT dbo.qQuoteItem.QuoteID, dbo.qQuoteItem.QuoteSectionID, dbo.qQuote.QuoteGST * 10 AS SubTotal " & _
                                "FROM         dbo.qQuoteItem INNER JOIN dbo.qQuote ON dbo.qQuoteItem.QuoteID = dbo.qQuote.QuoteID " & _
                                "GROUP BY dbo.qQuoteItem.QuoteID, dbo.qQuoteItem.QuoteSectionID, dbo.qQuote.QuoteGST * 10 " & _
                                "HAVING(dbo.qQuoteItem.QuoteSectionID Is NULL) " & _
                                "ORDER BY dbo.qQuoteItem.QuoteID "
            ds = SQLHelper.ExecuteDataSet(g_strConnectionString, CommandType.Text, strSQL)
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Returns the sections reached through the quote's items, one row per section because of GROUP
    ''' BY even when several items share it; sections with no items cannot appear through these
    ''' INNER joins, and GetEmptyQuoteSection returns those.
    ''' </summary>
    Public Shared Function QuoteSectionGetDatasetByQuoteID(ByVal longQuoteID As Long) As DataSet
        Dim ds As DataSet = Nothing
        Try
            ' The ID is placed in quotes as a string literal, which SQL Server converts to compare
            ' with the numeric QuoteID; coming from a Long, it holds only digits and a sign.
            Dim strSQL As String = "SELECT dbo.qQuoteSection.QuoteSectionSubTotal AS SectionSubTotal, dbo.qQuoteSection.QuoteSectionDesc AS SectionDesc, " & _
                                "dbo.qQuoteSection.QuoteSectionCode AS SectionCode, dbo.qQuoteSection.QuoteSectionID AS SectionID, " & _
                                "dbo.qQuote.QuoteID " & _
                                "FROM dbo.qQuoteSection INNER JOIN " & _
                                "dbo.qQuoteItem ON dbo.qQuoteSection.QuoteSectionID = dbo.qQuoteItem.QuoteSectionID INNER JOIN " & _
                                "dbo.qQuote ON dbo.qQuoteItem.QuoteID = dbo.qQuote.QuoteID " & _
                                "GROUP BY dbo.qQuoteSection.QuoteSectionSubTotal, dbo.qQuoteSection.QuoteSectionDesc, dbo.qQuoteSection.QuoteSectionCode, " & _
                                "dbo.qQuoteSection.QuoteSectionID, dbo.qQuote.QuoteID " & _
                                "HAVING dbo.qQuote.QuoteID ='" & longQuoteID.ToString & "'"
            ds = SQLHelper.ExecuteDataSet(g_strConnectionString, CommandType.Text, strSQL)
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' Declared without a return type, so it returns Object holding the dataset, or Nothing after
    ''' an error, and callers must cast it.
    ''' </summary>
    Public Shared Function GetEmptyQuoteSection()
        Dim ds As DataSet = Nothing
        Try
            ' The LEFT OUTER JOINs keep sections with no items and the IS NULL test keeps only
            ' those, so QuoteID is NULL on every row returned.
            Dim strSQL As String = "SELECT dbo.qQuoteSection.QuoteSectionSubTotal AS SectionSubTotal, dbo.qQuoteSection.QuoteSectionDesc AS SectionDesc, " & _
                                    "dbo.qQuoteSection.QuoteSectionCode AS SectionCode, dbo.qQuoteSection.QuoteSectionID AS SectionID, " & _
                                    "dbo.qQuote.QuoteID " & _
                                    "FROM dbo.qQuoteSection LEFT OUTER JOIN " & _
                                    "dbo.qQuoteItem ON dbo.qQuoteSection.QuoteSectionID = dbo.qQuoteItem.QuoteSectionID LEFT OUTER JOIN " & _
                                    "dbo.qQuote ON dbo.qQuoteItem.QuoteID = dbo.qQuote.QuoteID " & _
                                    "WHERE dbo.qQuoteItem.QuoteItemID IS NULL " & _
                                    "GROUP BY dbo.qQuoteSection.QuoteSectionSubTotal, dbo.qQuoteSection.QuoteSectionDesc, dbo.qQuoteSection.QuoteSectionCode, " & _
                                    "dbo.qQuoteSection.QuoteSectionID, dbo.qQuote.QuoteID"
            ds = SQLHelper.ExecuteDataSet(g_strConnectionString, CommandType.Text, strSQL)
        Catch ex As Exception
            ExceptionHandler(ex)
        End Try
        Return ds
    End Function
    ''' <summary>
    ''' Returns the ID of the first section the code search yields, or -1 when none matches; a Fill
    ''' error is not caught and reaches the caller.
    ''' </summary>
    Public Shared Function QuoteSectionGetID(ByVal strSectionCode As String) As Long
        Dim ds As New vwSectionByCodeDataSet
        Dim da As New vwSectionByCodeDataAdapter
        Dim lngResult As Long = -1
        da.Fill(ds, strSectionCode)
        If ds.Tables(0).Rows.Count > 0 Then
            ' Item(0) is the first column of the view row, taken as the section ID and converted
            ' to Long on assignment.
            lngResult = ds.Tables(0).Rows(0).Item(0)
        End If
        Return lngResult
    End Function
    ''' <summary>
    ''' Adds a section and returns its new ID, or 0 on any failure, so 0 here and -1 from
    ''' QuoteSectionGetID mark different outcomes: a failed insert versus no match.
    ''' </summary>
    Public Shared Function QuoteSectionInsert(ByVal strSectionCode As String, ByVal strSectionDescription As String, ByVal dblSubTotal As Double) As Long

        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qQuoteSectionDataSet
        Dim da As New qQuoteSectionDataAdapter
        Dim dr As qQuoteSectionDataSet.qQuoteSectionRow
        Dim lngQuoteSectionID As Long

        Try
            dr = ds.qQuoteSection.AddqQuoteSectionRow(strSectionCode, strSectionDescription, dblSubTotal)
            da.Update(ds)
            Trans.Commit()
            ' The ID is read from the added row only after Update and Commit, so it is whatever
            ' the row's first column holds once the adapter has saved it.
            lngQuoteSectionID = dr.Item(0)
            Return lngQuoteSectionID
        Catch ex As Exception
            Return 0
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Changes description and subtotal but not the code that QuoteSectionGetID searches on; the
    ''' subtotal is Decimal here but Double in QuoteSectionInsert.
    ''' </summary>
    Public Shared Function QuoteSectionUpdate(ByVal longQuoteSectionID As Long, ByVal strDesc As String, ByVal decSubTotal As Decimal) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qQuoteSectionDataSet
        Dim da As New qQuoteSectionDataAdapter

        Try
            da.FillByQuoteSectionID(ds, longQuoteSectionID)
            ds.qQuoteSection(0).QuoteSectionDesc = strDesc
            ds.qQuoteSection(0).QuoteSectionSubTotal = decSubTotal
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Deletes the section row only; items that point at it are not touched here, and if the
    ''' database refuses the delete the method returns False.
    ''' </summary>
    Public Shared Function QuoteSectionDelete(ByVal longQuoteSectionID As Long) As Boolean
        Dim Trans As New ExistcoQuote.DeklaritTransaction
        Dim ds As New qQuoteSectionDataSet
        Dim da As New qQuoteSectionDataAdapter

        Try
            da.Fill(ds, longQuoteSectionID)
            ds.qQuoteSection(0).Delete()
            da.Update(ds)
            Trans.Commit()
            Return True
        Catch ex As Exception
            Return False
        Finally
            ds.Dispose()
            Trans.Dispose()
        End Try
    End Function
    
End Class
