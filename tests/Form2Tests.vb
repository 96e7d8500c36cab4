''' <summary>
''' Checks Form2, which looks up shipping instructions by date (SashizuYmd), number (SashizuNo) and
''' branch (SashizuEdaNo). It reads the instruction, instruction detail, plan, route and history
''' tables into separate datasets. Search fills the three boxes and presses Button1. The
''' Sashizu/Plan radios choose what the upper grids show, and RB1/RB2 choose route or history for
''' the lower grids. Grid clicks copy a row's keys back into the boxes and search again, and a
''' double click on a route row opens Form3 with that row's codes. Button4 stamps the host-send
''' fields that the last test reads back through Db.Scalar.
''' </summary>
Public Class Form2Tests
    Inherits FormTest

    Private ReadOnly Check As New ZaikoChk.Form2()

    Public Sub New()
        ' Instructions A001 and A002 (no destination, already sent) of 2005-03-21 and A001 of the
        ' next day, each with plan, route and history rows; history A001 has branches 01, 02 and 11.
        For Each key As String() In {New String() {"20050321", "A001"}, New String() {"20050321", "A002"}, New String() {"20050322", "A001"}}
            ' A002 gets no destination and an existing send stamp; A001 gets a destination and no
            ' stamp.
            Dim destination As Object = If(key(1) = "A002", DBNull.Value, "1000001")
            Dim sent As Object = If(key(1) = "A002", "05/03/20 00:00:00", DBNull.Value)
            Insert("TF004SYKSSZT", key(0), key(1), "1", "2005", "12", "101", "20050321", "M01", "K0000000001", "R0001", "U001", destination, sent)
            Insert("TF004SYKSSZMSIT", key(0), key(1), "1201", 10)
            Insert("TF004KRPLT", key(0), key(1), "1000001")
            Insert("TF004KRPLMSIT", key(0), key(1), "1201", 10)
            ' The shipper, destination and route codes come from the instruction number, so for
            ' A002 they are MA002, TA002 and R002. Form3 shows these codes after a double click.
            Insert("TF004SYKKIRT", key(0), key(1), "K0000000001", "01", "01", "M" & key(1), "02", "T" & key(1), "", "", "U001", "", "", "", "R" & key(1).Substring(1))
            Insert("TF004SYKKIRMSIT", key(0), key(1), "K0000000001", "1201", 10)
            ' A001 gets three history branches and every other key gets only branch 01. This lets
            ' the branch filter show different counts.
            For Each branch As String In If(key(1) = "A001", New String() {"01", "02", "11"}, New String() {"01"})
                ' The history rows start with no send date and a send flag of "0". Button4 changes
                ' only branch 01's values.
                Insert("TF005TRHKRRKT", key(0), key(1), branch, "1000001", DBNull.Value, "0")
                Insert("TF005TRHKRRKMSIT", key(0), key(1), branch, "1201", 10, DBNull.Value, "0")
            Next
        Next
        Check.Show()
    End Sub

    Private Sub Search(ByVal day As String, ByVal number As String, ByVal branch As String)
        Check.SashizuYmd.Text = day
        Check.SashizuNo.Text = number
        Check.SashizuEdaNo.Text = branch
        Check.Button1.PerformClick()
    End Sub

    <Fact>
    Public Sub OpenedFromForm1ItShowsEveryControl()
        Dim main As New ZaikoChk.Form1()
        main.Show()
        main.Button2.PerformClick()
        Dim shown As ZaikoChk.Form2 = Application.OpenForms.OfType(Of ZaikoChk.Form2)().Last()
        For Each name As String In New String() {"Label1", "Label2", "Label3", "Label4", "Label5", "SashizuYmd", "SashizuNo", "SashizuEdaNo", "TodokeCd", "Catalog", "Button1", "Button2", "Button3", "Button4", "Sashizu", "Plan", "RB1", "RB2", "SashizuTGrid", "SashizuMGrid", "WorkTGrid", "WorkMGrid"}
            Assert.True(shown.Controls.Find(name, True).Single().Visible, name)
        Next
        ' The catalog box starts at F001, the same catalog that Db.Scalar opens.
        Assert.Equal("F001", shown.Catalog.Text)
    End Sub

    <Fact>
    Public Sub SearchFillsEveryTableForDateNumberAndBranch()
        ' Number "A00" and branch "0" match as prefixes. On 20050321 that gives A001 and A002, so
        ' two rows each.
        Search("20050321", "A00", "0")
        Assert.Equal("出荷指図　データ件数は 2 件です。", Check.SashizuTGrid.CaptionText)
        Assert.Equal("出荷指図明細　データ件数は 2 件です。", Check.SashizuMGrid.CaptionText)
        Assert.Equal("出荷経路　データ件数は 2 件です。", Check.WorkTGrid.CaptionText)
        Assert.Equal("出荷経路明細　データ件数は 2 件です。", Check.WorkMGrid.CaptionText)
        ' History has three rows: branches 01 and 02 of A001 and branch 01 of A002. Branch 11
        ' fails the "0" prefix.
        Assert.Equal(New Integer() {2, 2, 3, 3}, {Check.DsPlan1.TF004KRPLT.Rows.Count, Check.DsPlanMeisai1.TF004KRPLMSIT.Rows.Count, Check.DsRireki1.TF005TRHKRRKT.Rows.Count, Check.DsRirekiMeisai1.TF005TRHKRRKMSIT.Rows.Count})
        Check.Catalog.Text = "NOSUCH"
        Assert.NotNull(Message(Sub() Search("20050321", "A00", "0")))
    End Sub

    <Fact>
    Public Sub SwitchingTheRadiosRebindsTheGrids()
        Search("20050321", "A001", "")
        Check.Plan.Checked = True
        Check.RB2.Checked = True
        ' With an empty branch, A001 has one plan header and all three history branches (01, 02
        ' and 11).
        Assert.Equal("仮計画　データ件数は 1 件です。", Check.SashizuTGrid.CaptionText)
        Assert.Same(Check.DsPlanMeisai1.TF004KRPLMSIT, Check.SashizuMGrid.DataSource)
        Assert.Equal("取引履歴　データ件数は 3 件です。", Check.WorkTGrid.CaptionText)
        Assert.Equal("取引履歴明細　データ件数は 3 件です。", Check.WorkMGrid.CaptionText)
        Check.Sashizu.Checked = True
        Check.RB1.Checked = True
        ' Switching back rebinds the grids to the instruction and route tables, not to the plan
        ' and history tables.
        Assert.Same(Check.DsSashizu1.TF004SYKSSZT, Check.SashizuTGrid.DataSource)
        Assert.Same(Check.DsKeiroMeisai1.TF004SYKKIRMSIT, Check.WorkMGrid.DataSource)
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheBoxesAndSearches()
        Search("20050321", "A00", "")
        Check.TodokeCd.Text = "1000001"
        Check.Button3.PerformClick()
        Assert.Equal("", Check.SashizuYmd.Text & Check.SashizuNo.Text & Check.SashizuEdaNo.Text & Check.TodokeCd.Text)
        ' After Button3 clears the boxes it searches with an empty date, which matches no
        ' instruction.
        Assert.Equal("出荷指図　データ件数は 0 件です。", Check.SashizuTGrid.CaptionText)
    End Sub

    <Fact>
    Public Sub DoubleClickingAnInstructionSearchesForIt()
        Search("20050323", "A00", "")
        ClickRow(Check.SashizuTGrid, -1, "OnDoubleClick")
        ' No instruction exists on 20050323, so the double click changes nothing.
        Assert.Equal("20050323", Check.SashizuYmd.Text)
        Search("20050322", "A00", "")
        For i As Integer = 1 To 2
            ' The second pass starts from the state left by the first pass's click, so the click
            ' must give the same result twice in a row.
            Search("20050321", "A00", "")
            ClickRow(Check.SashizuTGrid, 1, "OnDoubleClick")
            Assert.Equal(New String() {"20050321", "A002", ""}, {Check.SashizuYmd.Text, Check.SashizuNo.Text, Check.TodokeCd.Text})
            Assert.Equal("出荷指図　データ件数は 1 件です。", Check.SashizuTGrid.CaptionText)
        Next
    End Sub

    <Fact>
    Public Sub ClickingARouteOrHistoryRowSearchesForIt()
        Search("20050323", "A00", "")
        ClickRow(Check.WorkTGrid, -1)
        ClickRow(Check.WorkTGrid, -1, "OnDoubleClick")
        Assert.Equal("20050323", Check.SashizuYmd.Text)
        ' Neither click on an empty route grid opens Form3.
        Assert.Empty(Application.OpenForms.OfType(Of ZaikoChk.Form3)())
        Search("20050321", "A00", "1")
        ClickRow(Check.WorkTGrid, 1)
        ' Row 1 is A002's route. The click copies its date and number, the branch box keeps "1",
        ' and the new search leaves one route row.
        Assert.Equal(New String() {"20050321", "A002", "1"}, {Check.SashizuYmd.Text, Check.SashizuNo.Text, Check.SashizuEdaNo.Text})
        Assert.Equal("出荷経路　データ件数は 1 件です。", Check.WorkTGrid.CaptionText)
        Search("20050321", "A001", "")
        Check.RB2.Checked = True
        ClickRow(Check.WorkTGrid, 2)
        ' With RB2 the grid shows history rows, and row 2 is A001's branch 11. Its branch is
        ' copied, so the new search keeps only that row.
        Assert.Equal(New String() {"20050321", "A001", "11"}, {Check.SashizuYmd.Text, Check.SashizuNo.Text, Check.SashizuEdaNo.Text})
        Assert.Equal("取引履歴　データ件数は 1 件です。", Check.WorkTGrid.CaptionText)
    End Sub

    <Fact>
    Public Sub DoubleClickingARouteOpensItsRouteMasters()
        Search("20050321", "A00", "")
        ClickRow(Check.WorkTGrid, 1, "OnDoubleClick")
        Dim masters As ZaikoChk.Form3 = Application.OpenForms.OfType(Of ZaikoChk.Form3)().Single()
        ' Row 1 is A002's route, so Form3 opens with the codes that the constructor built from
        ' "A002".
        Assert.Equal(New String() {"TA002", "MA002", "R002"}, {masters.TodokeCd.Text, masters.ShukaCd.Text, masters.Route.Text})
        ' This route row has null shipper, destination and route codes. The next check expects
        ' Form3 to open with empty boxes for it.
        Insert("TF004SYKKIRT", "20050323", "A003", "K0000000001", "01", "01", DBNull.Value, "02", DBNull.Value, "", "", "U001", "", "", "", DBNull.Value)
        Search("20050323", "A003", "")
        ClickRow(Check.WorkTGrid, 0, "OnDoubleClick")
        masters = Application.OpenForms.OfType(Of ZaikoChk.Form3)().Last()
        Assert.Equal("", masters.TodokeCd.Text & masters.ShukaCd.Text & masters.Route.Text)
    End Sub

    <Fact>
    Public Sub Button2OpensEmptyRouteMasters()
        Check.Button2.PerformClick()
        Dim masters As ZaikoChk.Form3 = Application.OpenForms.OfType(Of ZaikoChk.Form3)().Single()
        Assert.True(masters.Visible)
        Assert.Equal("", masters.TodokeCd.Text & masters.ShukaCd.Text & masters.Route.Text)
    End Sub

    <Fact>
    Public Sub HostSendStampsTheInstructionAndTheFirstBranch()
        Search("20050321", "A001", "")
        Check.Button4.PerformClick()
        ' Button4 sets the branch box to 01, the first branch, even though the box was empty.
        Assert.Equal("01", Check.SashizuEdaNo.Text)
        ' Only A001's stamp is new. A002 keeps the stamp it was inserted with.
        Assert.Equal("05/03/21 00:00:00|05/03/20 00:00:00", Scalar("SELECT GROUP_CONCAT(COALESCE(HOSTSJIK, ''), '|') FROM TF004SYKSSZT WHERE SYKSSZB = @p0", "20050321"))
        For Each table As String In New String() {"TF005TRHKRRKT", "TF005TRHKRRKMSIT"}
            ' Only branch 01 gets send date 20050321 and flag 1; branches 02 and 11 keep no date
            ' and flag 0. The same holds in both history tables.
            Assert.Equal("01 20050321 1,02  0,11  0", Scalar("SELECT GROUP_CONCAT(SSZEDB || ' ' || COALESCE(DENSOBI1, '') || ' ' || DENFLG1) FROM " & table & " WHERE SYKSSZB = @p0 AND SSZNO = @p1", "20050321", "A001"))
        Next
    End Sub

End Class
