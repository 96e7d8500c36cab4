''' <summary>
''' Checks Form3, which lists four route master grids: routes, route-routes, route masters and route
''' items. The constructor inserts two complete routes, and Counts reports the four grids' row
''' counts in that order. Button1 searches by the code boxes and Button2 clears them and reloads.
''' Clicks on route or route-route rows copy codes into the boxes and reload.
''' </summary>
Public Class Form3Tests
    Inherits FormTest

    Private ReadOnly Masters As New ZaikoChk.Form3()

    Public Sub New()
        ' Routes K0000000001 (R0001) and K0000000002 (R0002), each with its route-route, route and
        ' route-item rows.
        For Each n As String In New String() {"1", "2"}
            Dim keiro As String = "K000000000" & n
            ' Route n uses shipper M0n, destination T00000n and route R000n. The click tests
            ' expect these values back in the boxes.
            Insert("TF001KEIROM", keiro, "01", "経路" & n, "01", "01", "M0" & n, "02", "T00000" & n, "", "", "U001", 10, "", "", "", "", "1", "1", "1", "1", "1", "0", "0", 1, "R000" & n, "0", "", "", "", "")
            Insert("TF001KRRTM", keiro, "R000" & n, 100, "", "0", "", "", "", "")
            Insert("TF001SEIRTM", "R000" & n, "", "", "U001", "ルート" & n, "", 1, 0, 0, 0, "0", "", "", "", "")
            Insert("TF001KRRTHINM", keiro, "R000" & n, "1201", 50, "0", "", "", "", "")
        Next
        Masters.Show()
    End Sub

    Private Function Counts() As Integer()
        ' Counts are listed in grid order: routes, route-routes, route masters, route items.
        Return New Integer() {Rows(Masters.KeiroGrid).Length, Rows(Masters.KeiroRouteGrid).Length, Rows(Masters.RouteGrid).Length, Rows(Masters.KRHinmDataGrid).Length}
    End Function

    <Fact>
    Public Sub OpeningListsTheRouteMaster()
        Assert.Equal("経路マスタ", Masters.KeiroGrid.CaptionText)
        Assert.Equal(2, Rows(Masters.KeiroGrid).Length)
    End Sub

    <Fact>
    Public Sub AFailedOpeningIsShownAndClearThenConnects()
        Dim failed As New ZaikoChk.Form3()
        failed.Catalog.Text = "NOSUCH"
        ' The failed connection is reported when the form is shown. Button2 with F001 restored
        ' then loads both routes.
        Assert.NotNull(Message(AddressOf failed.Show))
        failed.Catalog.Text = "F001"
        failed.Button2.PerformClick()
        Assert.Equal(2, Rows(failed.KeiroGrid).Length)
    End Sub

    <Fact>
    Public Sub SearchFillsTheFourMastersAndRouteItemsOnlyForCompleteCodes()
        Masters.KeiroCd.Text = "K"
        Masters.Route.Text = "R0002"
        Masters.Button1.PerformClick()
        ' "K" matches both routes by prefix and R0002 narrows them to one. Route items stay empty
        ' because "K" is not a complete route code.
        Assert.Equal(New Integer() {1, 1, 1, 0}, Counts())
        Masters.KeiroCd.Text = "K0000000002"
        Masters.Button1.PerformClick()
        Assert.Equal("1201", Rows(Masters.KRHinmDataGrid).Single()("HINCD"))
        Masters.Catalog.Text = "NOSUCH"
        Assert.NotNull(Message(AddressOf Masters.Button1.PerformClick))
        ' After the failed search, all four grids keep the rows of the previous search.
        Assert.Equal(New Integer() {1, 1, 1, 1}, Counts())
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheBoxesAndReloads()
        Masters.KeiroCd.Text = "K0000000001"
        Masters.ShukaCd.Text = "M01"
        Masters.TodokeCd.Text = "T000001"
        Masters.Route.Text = "R0001"
        Masters.Button1.PerformClick()
        Masters.Button2.PerformClick()
        Assert.Equal("", Masters.KeiroCd.Text & Masters.ShukaCd.Text & Masters.TodokeCd.Text & Masters.Route.Text)
        ' Clearing reloads both rows of the first three grids, but route items stay empty without
        ' a route code.
        Assert.Equal(New Integer() {2, 2, 2, 0}, Counts())
    End Sub

    <Fact>
    Public Sub ClickingARouteTakesItsCodesAndReloadsAll()
        Masters.KeiroCd.Text = "X"
        Masters.Button1.PerformClick()
        ClickRow(Masters.KeiroGrid, -1)
        ClickRow(Masters.KeiroRouteGrid, -1)
        ' "X" matches no route, so clicks on the empty grids leave the box unchanged.
        Assert.Equal("X", Masters.KeiroCd.Text)
        For i As Integer = 1 To 2
            Masters.Button2.PerformClick()
            ClickRow(Masters.KeiroGrid, 1)
            ' Row 1 is route 2. All four codes are copied and all four grids reload to one row
            ' each. The second pass does the same after Button2 clears the boxes.
            Assert.Equal(New String() {"K0000000002", "M02", "T000002", "R0002"}, {Masters.KeiroCd.Text, Masters.ShukaCd.Text, Masters.TodokeCd.Text, Masters.Route.Text})
            Assert.Equal(New Integer() {1, 1, 1, 1}, Counts())
        Next
    End Sub

    <Fact>
    Public Sub ClickingARouteRouteRowReloadsOnlyRoutesAndItems()
        For i As Integer = 1 To 2
            Masters.Button2.PerformClick()
            ClickRow(Masters.KeiroRouteGrid, 1)
            Assert.Equal(New String() {"K0000000002", "R0002"}, {Masters.KeiroCd.Text, Masters.Route.Text})
            ' Only the route master and route item grids narrow. The route and route-route grids
            ' keep both rows.
            Assert.Equal(New Integer() {2, 2, 1, 1}, Counts())
        Next
    End Sub

End Class
