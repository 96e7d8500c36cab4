Public Class Form3

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Shared by all four Set* methods, which each assign it to their adapter's select command at
    ''' every refresh.
    ''' </summary>
    Dim hConnection As SqlClient.SqlConnection
    ''' <summary>
    ''' Only the KeiroM grid is filled at startup; the other three stay empty until a search, a
    ''' clear or a grid click.
    ''' </summary>
    Private Sub Form3_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            '生鮮データベースとのコネクション作成
            Dim cDbConnect As New DbConnect
            Call cDbConnect.ConnectDb(Me.Catalog.Text, hConnection)

            Call SetKeiroM()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            '生鮮データベースとのコネクション作成
            Dim cDbConnect As New DbConnect
            ' Reconnecting on each search lets a changed catalog take effect. Any failure is
            ' caught and shown; a failed connect leaves the grids with their earlier rows.
            Call cDbConnect.ConnectDb(Me.Catalog.Text, hConnection)

            ' The four refreshes read the same text boxes and do not depend on each other's
            ' results, so their order only sets the order in which grids repaint.
            Call SetKeiroM()
            Call SetKeiroRouteM()
            Call SetRouteM()
            Call SetKeiroRouteHinM()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Unlike the search and load handlers, this runs without a Try block, so a failing query here
    ''' is not turned into a message box.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.KeiroCd.Text = ""
        Me.ShukaCd.Text = ""
        Me.TodokeCd.Text = ""
        Me.Route.Text = ""

        ' Clear reloads on the existing connection, opening one only when loading could not.
        If hConnection Is Nothing Then Call New DbConnect().ConnectDb(Me.Catalog.Text, hConnection)
        Call SetKeiroM()
        Call SetKeiroRouteM()
        Call SetRouteM()
        Call SetKeiroRouteHinM()
    End Sub

    ''' <summary>
    ''' Narrows every grid to the clicked KeiroM row.
    ''' </summary>
    Private Sub KeiroGrid_Click(ByVal sender As Object, ByVal ne As System.EventArgs) Handles KeiroGrid.Click
        Dim bm As BindingManagerBase = KeiroGrid.BindingContext(KeiroGrid.DataSource, KeiroGrid.DataMember)
        ' A search that found nothing leaves no current row to take.
        If bm.Count = 0 Then Exit Sub
        Dim dv As DataRowView = CType(bm.Current, DataRowView)
        Dim dr As DataRow = dv.Row

        ' Columns are taken by position in TF001KEIROM, so changing the query's column order would
        ' copy the wrong values into these boxes.
        Me.KeiroCd.Text = CStr(dr(0))                 '経路コード
        Me.ShukaCd.Text = CStr(dr(5))                 '出荷元
        Me.TodokeCd.Text = CStr(dr(7))                '届け先
        Me.Route.Text = CStr(dr(24))                  'ルート

        Call SetKeiroM()
        Call SetKeiroRouteM()
        Call SetRouteM()
        Call SetKeiroRouteHinM()


    End Sub

    '-----------------------------------------------------------------
    '   経路ルートマスタデータグリッドクリック
    '-----------------------------------------------------------------
    Private Sub KeiroRouteGrid_Click(ByVal sender As Object, ByVal ne As System.EventArgs) Handles KeiroRouteGrid.Click
        Dim bm As BindingManagerBase = KeiroRouteGrid.BindingContext(KeiroRouteGrid.DataSource, KeiroRouteGrid.DataMember)
        If bm.Count = 0 Then Exit Sub
        Dim dv As DataRowView = CType(bm.Current, DataRowView)
        Dim dr As DataRow = dv.Row

        Me.KeiroCd.Text = CStr(dr(0))                                                   '経路コード
        Me.Route.Text = CStr(dr(1))                                                     'ルート

        Call SetRouteM()
        Call SetKeiroRouteHinM()
    End Sub

    '-----------------------------------------------------------------
    '   経路マスタ表示
    '-----------------------------------------------------------------
    Private Sub SetKeiroM()

        ' Mono's DataGrid loses its rows and later clicks when a bound table is cleared and filled,
        ' so each grid is unbound before its Clear and bound again after its Fill.
        Me.KeiroGrid.DataSource = Nothing
        ' Fill adds rows to whatever the table already holds, so clearing first keeps earlier
        ' results from piling up with each refresh.
        Me.DsKeiroM1.Clear()

        Me.KeiroGrid.ReadOnly = True
        Me.KeiroGrid.CaptionText = "経路マスタ"

        Me.daKeiroM.SelectCommand.Connection = hConnection                                              'コネクション
        ' Each criterion is sent as the box text with "%" appended, for example KeiroCd "K01" goes
        ' out as "K01%".
        Me.daKeiroM.SelectCommand.Parameters.Item("@KEIROCD").Value = Me.KeiroCd.Text + "%"             '経路コード
        Me.daKeiroM.SelectCommand.Parameters.Item("@IDMTCD").Value = Me.ShukaCd.Text + "%"              '出荷元
        Me.daKeiroM.SelectCommand.Parameters.Item("@IDSKCD").Value = Me.TodokeCd.Text + "%"             '届け先
        Me.daKeiroM.SelectCommand.Parameters.Item("@RUTCD").Value = Me.Route.Text + "%"                 'ルート

        ' The adapter opens the connection for the fill if it is closed and returns it to its
        ' earlier state afterwards.
        Me.daKeiroM.Fill(Me.DsKeiroM1, "TF001KEIROM")                                                   'データセット
        ' Binding again only after Fill lets the grid show the finished table in one step.
        Me.KeiroGrid.DataSource = Me.DsKeiroM1.TF001KEIROM


    End Sub

    '-----------------------------------------------------------------
    '   経路ルートマスタ表示
    '-----------------------------------------------------------------
    Private Sub SetKeiroRouteM()

        Me.KeiroRouteGrid.DataSource = Nothing
        Me.DsKeiroRouteM1.Clear()

        Me.KeiroRouteGrid.ReadOnly = True
        Me.KeiroRouteGrid.CaptionText = "経路ルートマスタ"

        Me.daKeiroRouteM.SelectCommand.Connection = hConnection                                         'コネクション
        Me.daKeiroRouteM.SelectCommand.Parameters.Item("@KEIROCD").Value = Me.KeiroCd.Text + "%"        '経路コード
        Me.daKeiroRouteM.SelectCommand.Parameters.Item("@RUTCD").Value = Me.Route.Text + "%"            'ルート

        Me.daKeiroRouteM.Fill(Me.DsKeiroRouteM1, "TF001KRRTM")                                          'データセット
        Me.KeiroRouteGrid.DataSource = Me.DsKeiroRouteM1.TF001KRRTM

    End Sub

    '-----------------------------------------------------------------
    '   ルートマスタ表示
    '-----------------------------------------------------------------
    Private Sub SetRouteM()

        Me.RouteGrid.DataSource = Nothing
        Me.DsRouteM1.Clear()

        Me.RouteGrid.ReadOnly = True
        Me.RouteGrid.CaptionText = "ルートマスタ"

        Me.daRouteM.SelectCommand.Connection = hConnection                                      'コネクション
        ' Filtered on the route code alone, so a route row appears whatever the other three boxes
        ' hold.
        Me.daRouteM.SelectCommand.Parameters.Item("@RUTCD").Value = Me.Route.Text + "%"         'ルートコード

        Me.daRouteM.Fill(Me.DsRouteM1, "TF001SEIRTM")                                           'データセット
        Me.RouteGrid.DataSource = Me.DsRouteM1.TF001SEIRTM

    End Sub

    '-----------------------------------------------------------------
    '   経路ルート品名マスタ表示
    '-----------------------------------------------------------------
    Private Sub SetKeiroRouteHinM()

        Me.KRHinmDataGrid.DataSource = Nothing
        Me.DsKeiroRouteHinM1.Clear()

        Me.KRHinmDataGrid.ReadOnly = True
        Me.KRHinmDataGrid.CaptionText = "経路ルート品名マスタ"

        Me.daKeiroRouteHinM.SelectCommand.Connection = hConnection                                     'コネクション
        ' Unlike the other three grids, these values are passed without "%", so this grid shows
        ' only rows whose codes equal the box contents, as set by clicking a row in one of the
        ' first two grids.
        Me.daKeiroRouteHinM.SelectCommand.Parameters.Item("@KEIROCD").Value = Me.KeiroCd.Text          '経路コード
        Me.daKeiroRouteHinM.SelectCommand.Parameters.Item("@RUTCD").Value = Me.Route.Text              'ルート

        Me.daKeiroRouteHinM.Fill(Me.DsKeiroRouteHinM1, "TF001KRRTHINM")                                'データセット
        Me.KRHinmDataGrid.DataSource = Me.DsKeiroRouteHinM1.TF001KRRTHINM

    End Sub

End Class
