' Forms and cMain are shared by every test, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ClassMainTests

    ''' <summary>Sets table 0: start fare, End steps and, where given, a Sub tier.</summary>
    Private Shared Sub SetTable(startDis As Integer, startCost As Integer, endAdd As Integer, endCost As Integer,
                                Optional subDis As Integer = 0, Optional subAdd As Integer = 0, Optional subCost As Integer = 0)
        cMain.taxi_Start_dis(0) = startDis
        cMain.taxi_Start_cost(0) = startCost
        cMain.taxi_End_add(0) = endAdd
        cMain.taxi_End_cost(0) = endCost
        cMain.taxi_Sub_dis(0) = subDis
        cMain.taxi_Sub_add(0) = subAdd
        cMain.taxi_Sub_cost(0) = subCost
    End Sub

    <Fact>
    Public Sub StartFareThenAWholeStepForPartOfOne()
        SetTable(1096, 500, 255, 100)
        Assert.Equal(500, cMain.TaxiCostCheck(0, 1000))
        Assert.Equal(500, cMain.TaxiCostCheck(0, 1096))
        Assert.Equal(600, cMain.TaxiCostCheck(0, 1100))
        Assert.Equal(900, cMain.TaxiCostCheck(0, 2000))
    End Sub

    <Fact>
    Public Sub SubTierRunsFromStartToSubDistance()
        SetTable(2000, 710, 236, 90, 10000, 288, 90)
        Assert.Equal(710 + 11 * 90, cMain.TaxiCostCheck(0, 5000))
        Assert.Equal(4040, cMain.TaxiCostCheck(0, 12000))
    End Sub

    <Fact>
    Public Sub NoDistanceOrNoStepAddsNothing()
        SetTable(1096, 500, 0, 100)
        Assert.Equal(0, cMain.TaxiCostCheck(0, 0))
        Assert.Equal(500, cMain.TaxiCostCheck(0, 5000))
    End Sub

    <Fact>
    Public Sub SettingsWrittenComeBackThroughInitLoad()
        Dim dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Path.Combine(dir, "INI"))
        cMain.MainPath = dir & Path.DirectorySeparatorChar
        Dim iPath As String = cMain.MainPath & "INI\main.ini"
        ' A file that did not exist, then a section added at its end, then keys added to it.
        cMain.IniWrite(iPath, "web", "url", "https://example.org/a")
        cMain.IniWrite(iPath, "Cost1", "Name", "個人")
        cMain.IniWrite(iPath, "Window", "max", "1")
        cMain.IniWrite(iPath, "Cost1", "End_Add", "236")
        cMain.IniWrite(iPath, "Cost1", "Start_Dis", "1000")
        ' Replaced values, names matched without regard to case; Nothing writes as empty.
        cMain.IniWrite(iPath, "COST1", "start_dis", "2000")
        cMain.IniWrite(iPath, "web", "url", Nothing)
        cMain.IniWrite(iPath, "Web", "URL", "https://example.org/b")
        cMain.IniWrite(iPath, "Cost0", "Name", Nothing)
        cMain.InitLoad()
        Assert.Equal("https://example.org/b", cMain.defUri)
        Assert.Equal(1, cMain.windowMax)
        Assert.Equal("個人", cMain.taxi_Name(1))
        Assert.Equal(2000, cMain.taxi_Start_dis(1))
        Assert.Equal(236, cMain.taxi_End_add(1))
        Assert.Equal(0, cMain.taxi_End_cost(1))
        Assert.Equal("", cMain.taxi_Name(0))
        Directory.Delete(dir, True)
    End Sub

End Class
