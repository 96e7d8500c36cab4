''' <summary>
''' Drives Form1's three search modes against the rows inserted in the constructor and checks what
''' its two grids show. The default mode, with RB2 and RB3 unchecked, reads area allocations, RB2
''' reads sales plans and RB3 reads farm plans. Each test fills Week, Hincd and JgsCd, presses
''' Button1, and compares the grid captions, which give the row count and the totals. dGrid holds
''' only details that match a header, while dGrid2 totals every detail. Clicking a dGrid row copies
''' its keys back into the boxes and searches again.
''' </summary>
Public Class Form1Tests
    Inherits FormTest

    Private ReadOnly Main As New ZaikoChk.Form1()

    Public Sub New()
        ' Area allocation: header and detail for products 1201 and 1301, a 1202 detail with no
        ' header, and a 2006 row that the fixed YEAR '2005' leaves out.
        Insert("TF003SYWRATPLT", "101", "2005", "12", "20050321", "1000001", "1")
        Insert("TF003SYWRATPLMSIT", "101", "2005", "12", "20050321", "1000001", "1", "20050322", "1201", 10)
        Insert("TF003SYWRATPLMSIT", "101", "2005", "12", "20050321", "1000001", "1", "20050322", "1201", 5)
        Insert("TF003SYWRATPLMSIT", "101", "2005", "12", "20050321", "1000001", "1", "20050322", "1301", 4)
        Insert("TF003SYWRATPLMSIT", "999", "2005", "12", "20050321", "1000001", "1", "20050322", "1202", 7)
        Insert("TF003SYWRATPLMSIT", "101", "2006", "12", "20050321", "1000001", "1", "20050322", "1201", 100)
        ' Showing the form puts it in Application.OpenForms, where FormTest.Dispose finds it and
        ' closes it.
        Main.Show()
    End Sub

    <Fact>
    Public Sub AreaAllocationSearchJoinsHeadersAndTotals()
        Main.Week.Text = "12"
        Main.Hincd.Text = "12"
        Main.Button1.PerformClick()
        ' Hincd "12" matches 1201 and 1202 as a prefix. Only the two 1201 details have a header,
        ' so dGrid shows one row with 10 + 5 = 15.
        Assert.Equal("データ件数は 1 件です。　割当数は 15 です。", Main.dGrid.CaptionText)
        ' dGrid2 does not need a header, so it shows 1201 (15) and 1202 (7), giving 22 over two
        ' rows. The 2006 row's 100 is left out.
        Assert.Equal("データ件数は 2 件です。　割当数は 22 です。", Main.dGrid2.CaptionText)
        Assert.Equal(New String() {"1201", "1202"}, Rows(Main.dGrid2).Select(Function(r) CStr(r("HINCD"))))
    End Sub

    Private Sub InsertSalesPlan()
        Insert("TF002HNBPLT", "01", "K1", "201", "1000001", "2005", "12", "1", "20050321")
        Insert("TF002HNBPLMSIT", "01", "K1", "201", "1000001", "2005", "12", "1", "20050321", "1201", 30)
    End Sub

    Private Sub InsertFarmPlan()
        Insert("TF002SISYKPLT", "301", "2005", "2005", "12", "20050321", "1")
        Insert("TF002SISYKPLMSIT", "301", "2005", "2005", "12", "20050321", "1", "1201", 40, 35)
    End Sub

    <Fact>
    Public Sub SalesPlanSearchTotalsSales()
        InsertSalesPlan()
        ' This K2 detail has no header, so it counts only in dGrid2: 30 + 1200 = 1,230, shown with
        ' a thousands separator.
        Insert("TF002HNBPLMSIT", "01", "K2", "201", "1000001", "2005", "12", "1", "20050321", "1201", 1200)
        Main.RB2.Checked = True
        Main.Week.Text = "12"
        Main.Button1.PerformClick()
        Assert.Equal("データ件数は 1 件です。　販売数は 30 です。", Main.dGrid.CaptionText)
        Assert.Equal("データ件数は 1 件です。　販売数は 1,230 です。", Main.dGrid2.CaptionText)
    End Sub

    <Fact>
    Public Sub FarmPlanSearchTotalsPlannedAndRequested()
        InsertFarmPlan()
        ' The date 20050322 differs from the header's 20050321, so this row reaches only dGrid2:
        ' planned 40 + 8 = 48 and requested 35 + 6 = 41.
        Insert("TF002SISYKPLMSIT", "301", "2005", "2005", "12", "20050322", "1", "1201", 8, 6)
        Main.RB3.Checked = True
        Main.Week.Text = "12"
        ' "3" selects office 301 by its leading characters.
        Main.JgsCd.Text = "3"
        Main.Button1.PerformClick()
        Assert.Equal("データ件数は 1 件です。　計画数は 40 です。 　依頼数は 35 です。", Main.dGrid.CaptionText)
        Assert.Equal("データ件数は 2 件です。　計画数は 48 です。 　依頼数は 41 です。", Main.dGrid2.CaptionText)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheBoxesAndSearchesForAnEmptyWeek()
        Insert("TF003SYWRATPLMSIT", "101", "2005", "", "20050321", "1000002", "1", "20050322", "1401", 3)
        ' First before any search, then after one.
        Main.Button4.PerformClick()
        ' Button4 searches with an empty week, so only the row inserted above with an empty week
        ' shows. This holds both before any search and after one.
        Assert.Equal("データ件数は 1 件です。　割当数は 3 です。", Main.dGrid2.CaptionText)
        Main.Week.Text = "12"
        Main.Hincd.Text = "12"
        Main.JgsCd.Text = "1"
        Main.Button1.PerformClick()
        Main.Button4.PerformClick()
        Assert.Equal("", Main.Week.Text & Main.Hincd.Text & Main.JgsCd.Text)
        Assert.Equal("データ件数は 1 件です。　割当数は 3 です。", Main.dGrid2.CaptionText)
    End Sub

    <Fact>
    Public Sub ClickingASummaryRowSearchesForIt()
        Main.Week.Text = "99"
        Main.Button1.PerformClick()
        ' Week 99 finds nothing, and a click on the empty grid leaves the boxes as they were.
        ClickRow(Main.dGrid, -1)
        Assert.Equal("99", Main.Week.Text)
        Main.Week.Text = "12"
        Main.Button1.PerformClick()
        For Each hincd As String In New String() {"", "1"}
            Main.Hincd.Text = hincd
            Main.Button1.PerformClick()
            ' Row 1 is product 1301 whether Hincd is empty or "1". The click fills all three boxes
            ' from that row and searches, leaving its single detail of 4.
            ClickRow(Main.dGrid, 1)
            Assert.Equal(New String() {"12", "1301", "1000001"}, {Main.Week.Text, Main.Hincd.Text, Main.JgsCd.Text})
            Assert.Equal("データ件数は 1 件です。　割当数は 4 です。", Main.dGrid.CaptionText)
        Next
    End Sub

    <Fact>
    Public Sub ClickingAPlanRowTakesTheColumnsOfItsMode()
        InsertSalesPlan()
        InsertFarmPlan()
        Main.RB2.Checked = True
        Main.Week.Text = "12"
        Main.Button1.PerformClick()
        ClickRow(Main.dGrid, 0)
        Assert.Equal(New String() {"12", "1201", "201"}, {Main.Week.Text, Main.Hincd.Text, Main.JgsCd.Text})
        Main.RB3.Checked = True
        ' Cleared because the click above set it to 201, which would not match the farm plan's
        ' office 301.
        Main.JgsCd.Text = ""
        Main.Button1.PerformClick()
        ClickRow(Main.dGrid, 0)
        Assert.Equal(New String() {"12", "1201", "301"}, {Main.Week.Text, Main.Hincd.Text, Main.JgsCd.Text})
        Assert.Equal("データ件数は 1 件です。　計画数は 40 です。 　依頼数は 35 です。", Main.dGrid.CaptionText)
    End Sub

    <Fact>
    Public Sub CheckOpensANewForm2EachClickAndEndCloses()
        Main.Button2.PerformClick()
        Main.Button2.PerformClick()
        Assert.Equal(2, Application.OpenForms.OfType(Of ZaikoChk.Form2)().Count(Function(f) f.Visible))
        Main.Button3.PerformClick()
        ' Button3 closes the main form, which disposes it.
        Assert.True(Main.IsDisposed)
    End Sub

    <Fact>
    Public Sub AMissingCatalogIsShownAndLeavesTheGridsAsTheyWere()
        Main.Week.Text = "12"
        Main.Button1.PerformClick()
        Main.Catalog.Text = "NOSUCH"
        Main.Hincd.Text = "13"
        Assert.NotNull(Message(AddressOf Main.Button1.PerformClick))
        ' The totals are still those of the earlier week-12 search: 1201 (15) + 1301 (4) = 19 over
        ' two rows. The failed search with Hincd "13" leaves both grids as they were.
        Assert.Equal("データ件数は 2 件です。　割当数は 19 です。", Main.dGrid.CaptionText)
        Assert.Equal(2, Rows(Main.dGrid).Length)
    End Sub

End Class
