''' <summary>
''' The rules the data functions rest on, through clsDatabaseFunctions and the data layer
''' as the program calls them.
''' </summary>
<Collection("Database")>
Public Class DataLayerTests
    ''' <summary>
    ''' Takes the shared clsTestServer of the Database collection. xUnit therefore sets it up before
    ''' these tests and runs them one after another with the other classes of that collection. The
    ''' body needs nothing from it.
    ''' </summary>
    Public Sub New(ByVal objServer As clsTestServer)
    End Sub

    <Fact>
    Public Sub TextFilterMeansContainsAndEmptyMeansAll()
        ' An eight-character slice of a new GUID marks this run's suburbs, so the counts below see
        ' only these rows in a table that also holds others.
        Dim strTag As String = Guid.NewGuid().ToString("N").Substring(0, 8)
        Assert.True(clsDatabaseFunctions.SuburbInsert("North " & strTag))
        Assert.True(clsDatabaseFunctions.SuburbInsert("South " & strTag))
        Dim dsAll As DataSet = clsDatabaseFunctions.SuburbGetDataset("")
        ' "th " plus the upper-cased tag sits inside both "North tag" and "South tag". Two rows
        ' come back only if the filter is a case-insensitive contains.
        Dim dsSome As DataSet = clsDatabaseFunctions.SuburbGetDataset("th " & strTag.ToUpper())
        Dim dsOne As DataSet = clsDatabaseFunctions.SuburbGetDataset("north " & strTag)
        ' The empty filter returns every suburb, so only the names in column 1 that end in the tag
        ' are counted.
        Assert.Equal(2, dsAll.Tables(0).Rows.Cast(Of DataRow)().Count(Function(dr) CStr(dr(1)).EndsWith(strTag)))
        Assert.Equal(2, dsSome.Tables(0).Rows.Count)
        Assert.Equal("North " & strTag, CStr(dsOne.Tables(0).Rows.Cast(Of DataRow)().Single()(1)))
    End Sub

    <Fact>
    Public Sub SectionIsInsertedWithItsNewIdentityFoundByExactCodeUpdatedAndDeleted()
        ' The leading "S" and eight GUID characters make a nine-character code that no other
        ' section shares.
        Dim strCode As String = "S" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim lngFirst As Long = clsDatabaseFunctions.QuoteSectionInsert(strCode, "First", 10.5)
        Dim lngSecond As Long = clsDatabaseFunctions.QuoteSectionInsert(strCode & "X", "Second", 0)
        Assert.True(lngFirst > 0)
        Assert.NotEqual(lngFirst, lngSecond)

        ' The code lookup is an exact match: the longer code must not be found for the shorter one.
        Assert.Equal(lngFirst, clsDatabaseFunctions.QuoteSectionGetID(strCode))
        ' Five characters of the code are a prefix of both codes, yet neither is found, and the
        ' lookup answers -1 rather than 0.
        Assert.Equal(-1L, clsDatabaseFunctions.QuoteSectionGetID(strCode.Substring(0, 5)))

        Assert.True(clsDatabaseFunctions.QuoteSectionUpdate(lngFirst, "Renamed", 25.25D))
        Dim drSection As DataRow = clsDatabaseFunctions.QuoteSectionGetDatasetBySectionID(lngFirst).Tables(0).Rows(0)
        Assert.Equal("Renamed", drSection("QuoteSectionDesc"))
        Assert.Equal(25.25D, CDec(drSection("QuoteSectionSubTotal")))

        Assert.True(clsDatabaseFunctions.QuoteSectionDelete(lngFirst))
        Assert.Equal(0, clsDatabaseFunctions.QuoteSectionGetDatasetBySectionID(lngFirst).Tables(0).Rows.Count)
        ' A second delete of the same ID returns False, so the result tells whether a row was
        ' actually removed.
        Assert.False(clsDatabaseFunctions.QuoteSectionDelete(lngFirst))
    End Sub
End Class
