''' <summary>J1, J2: first-run setup and the start-up connection.</summary>
<Collection("Database")>
Public Class StartUpTests
    Private ReadOnly m_objServer As clsTestServer

    Public Sub New(ByVal objServer As clsTestServer)
        m_objServer = objServer
    End Sub

    <Fact>
    Public Sub FirstRunSetupCreatesTheDatabaseThatTheNextStartConnectsTo()
        Assert.True(m_objServer.SetupSucceeded, m_objServer.SetupError)
        Assert.Contains(Environment.MachineName & "\CYROFEN", m_objServer.SetupConnectionString)
        Assert.True(ConnectToDatabase(m_objServer.SetupConnectionString))
        Dim dsUsers As DataSet = clsDatabaseFunctions.UsersGetDataset("admin", "", True)
        Assert.Equal(1, dsUsers.Tables(0).Rows.Count)
    End Sub

    <Fact>
    Public Sub ConnectionToAMissingDatabaseFails()
        Assert.False(ConnectToDatabase(m_objServer.SetupConnectionString.Replace("CyrofenQuotationSystem", "NoSuchDatabase")))
    End Sub
End Class
