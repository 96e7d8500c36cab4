' The form runs one of three pairs of SQL Server queries, picked by the RB1–RB3 radio buttons, and
' shows a summary result in dGrid and a detail result in dGrid2, with row counts and quantity
' totals in the grid captions. Button1 gets the connection through DbConnect.ConnectDb with the
' catalog name and runs the selected query. Button4 clears the filter boxes and reruns it. A click
' on a dGrid row copies that row's week, item and code into the filter boxes and reruns the query
' narrowed to it. Each query method uses hConnection, so it must be set before any of them runs.
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic
Friend Class Form1
#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。
        ' Mono ends the program on an exception that an event handler lets through (a click on an
        ' empty grid) unless Application.ThreadException is handled, where .NET shows it and goes on.
        RemoveHandler Application.ThreadException, AddressOf ShowThreadException
        ' Application.ThreadException is shared by the whole application, so removing the handler
        ' before adding it keeps it attached once even when several Form1 instances are created;
        ' removing a handler that was never added does nothing.
        AddHandler Application.ThreadException, AddressOf ShowThreadException

    End Sub

#End Region

    Private Shared Sub ShowThreadException(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        ' The dialog returns Abort only when the user picks Quit; Continue leaves the program
        ' running after the failed event.
        If New ThreadExceptionDialog(e.Exception).ShowDialog() = DialogResult.Abort Then Application.Exit()
    End Sub

    ''' <summary>
    ''' Shared by all three query methods; it stays Nothing until Button1 or Button4 sets it.
    ''' </summary>
    Private hConnection As SqlConnection
    ''' <summary>
    ''' Suryo1 and Irai1 total the summary grid and Suryo2 and Irai2 the detail grid; only
    ''' GetSaienShuka uses the Irai fields, and every query method reuses Row as its loop variable.
    ''' </summary>
    Private Suryo1 As Integer = 0
    Private Suryo2 As Integer = 0
    Private Irai1 As Integer = 0
    Private Irai2 As Integer = 0
    Private Row As DataRow

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            'Connect Database
            Dim DB As New DbConnect
            '-- Connectionオブジェクトの作成
            DB.ConnectDb(Catalog.Text, hConnection)
            ' Each option is tested separately, so every checked button runs its query in turn.
            If RB1.Checked = True Then
                GetShukaArea()
            End If
            If RB2.Checked = True Then
                GetZaikoHanbai()
            End If
            If RB3.Checked = True Then
                GetSaienShuka()
            End If
        Catch excpn As Exception
            ' A failed connection or query only shows its message, and the grids may be left
            ' unbound by the query method that failed.
            MsgBox(excpn.Message)
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Each click opens a new, modeless Form2.
        Dim frm2 As New Form2()
        frm2.Show()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Cursor.Current = Cursors.WaitCursor
        ' A clear before any search first opens the connection that a search would.
        If hConnection Is Nothing Then Call New DbConnect().ConnectDb(Catalog.Text, hConnection)
        ' With the boxes empty, the item and code parameters become just "%" and the week
        ' parameter becomes an empty string.
        Me.Week.Text = ""
        Me.Hincd.Text = ""
        Me.JgsCd.Text = ""
        If RB1.Checked = True Then
            GetShukaArea()
        End If
        If RB2.Checked = True Then
            GetZaikoHanbai()
        End If
        If RB3.Checked = True Then
            GetSaienShuka()
        End If
    End Sub

    Private Sub dGrid_Click(ByVal sender As Object, ByVal ne As System.EventArgs) Handles dGrid.Click
        'Get Current Row Value.
        Dim bm As BindingManagerBase = dGrid.BindingContext.Item(dGrid.DataSource, _
                                                            dGrid.DataMember)
        ' A search that found nothing leaves no current row to take.
        If bm.Count = 0 Then Exit Sub
        Dim drv As DataRowView
        Dim dr As DataRow
        ' After a click the binding manager's current position is the clicked row, and its
        ' DataRowView gives the underlying DataRow.
        drv = CType(bm.Current, DataRowView)
        dr = drv.Row
        Cursor.Current = Cursors.WaitCursor
        ' Column positions differ by query: RB1 and RB3 rows hold week, code and item at 0, 1 and
        ' 3, while RB2 rows hold them at 1, 2 and 4. A DBNull cell cannot be converted to text and
        ' raises an exception, which the ThreadException handler shows.
        If RB1.Checked = True Then
            Week.Text = dr.Item(0)
            Hincd.Text = dr.Item(3)
            JgsCd.Text = dr.Item(1)
            GetShukaArea()
        End If
        If RB2.Checked = True Then
            Week.Text = dr.Item(1)
            Hincd.Text = dr.Item(4)
            JgsCd.Text = dr.Item(2)
            GetZaikoHanbai()
        End If
        If RB3.Checked = True Then
            Week.Text = dr.Item(0)
            Hincd.Text = dr.Item(3)
            JgsCd.Text = dr.Item(1)
            GetSaienShuka()
        End If

    End Sub

    ''' <summary>
    ''' Fills both allocation grids from daWariate and daWariateMeisai using the filter boxes, then
    ''' totals SKASU for the captions.
    ''' </summary>
    Private Sub GetShukaArea()
        'Get WARIATE DATA 
        ' Mono's DataGrid loses its rows and later clicks when a bound table is cleared and filled,
        ' so both grids are unbound here and bound again after each Fill.
        Me.dGrid.DataSource = Nothing
        Me.dGrid2.DataSource = Nothing
        Me.DsWariate1.Clear()
        Me.DsWariateMeisai1.Clear()
        Me.dGrid.ReadOnly = True
        Me.dGrid2.ReadOnly = True
        '-- Connectionオブジェクトの作成
        Me.daWariate.SelectCommand.Connection = hConnection
        ' The week is matched as typed, while item and code get a trailing "%", so Hincd "AB"
        ' becomes "AB%".
        Me.daWariate.SelectCommand.Parameters("@WEEK").Value = Me.Week.Text
        Me.daWariate.SelectCommand.Parameters("@HINCD").Value = Me.Hincd.Text & "%"
        Me.daWariate.SelectCommand.Parameters("@TDKCD").Value = Me.JgsCd.Text & "%"
        ' -- Queryの実行、DataSetへの格納
        Me.daWariate.Fill(Me.DsWariate1, "TF003SYWRATPLMSIT")
        ' -- DataGridへのバインド
        Me.dGrid.DataSource = Me.DsWariate1.TF003SYWRATPLMSIT
        ' Get WARIATE MEISAI DATA 
        '-- Connectionオブジェクトの作成
        Me.daWariateMeisai.SelectCommand.Connection = hConnection
        Me.daWariateMeisai.SelectCommand.Parameters("@WEEK").Value = Me.Week.Text
        Me.daWariateMeisai.SelectCommand.Parameters("@HINCD").Value = Me.Hincd.Text & "%"
        Me.daWariateMeisai.SelectCommand.Parameters("@TDKCD").Value = Me.JgsCd.Text & "%"
        ' -- Queryの実行、DataSetへの格納
        Me.daWariateMeisai.Fill(Me.DsWariateMeisai1, "TF003SYWRATPLMSIT")
        ' -- DataGridへのバインド
        Me.dGrid2.DataSource = Me.DsWariateMeisai1.TF003SYWRATPLMSIT
        'CountDatarows
        Suryo1 = 0
        Suryo2 = 0
        ' CInt raises an exception on a DBNull SKASU value, and an Integer sum past 2,147,483,647
        ' overflows; either one stops the method before the captions are set.
        For Each Row In Me.DsWariate1.TF003SYWRATPLMSIT.Rows
            Suryo1 += CInt(Row.Item("SKASU"))
        Next
        For Each Row In Me.DsWariateMeisai1.TF003SYWRATPLMSIT.Rows
            Suryo2 += CInt(Row.Item("SKASU"))
        Next
        ' The format groups thousands and keeps one digit for zero, so 1234567 shows as
        ' "1,234,567" and 0 shows as "0".
        Me.dGrid.CaptionText = "データ件数は " & _
        Me.DsWariate1.TF003SYWRATPLMSIT.Rows.Count & " 件です。　割当数は " & Suryo1.ToString("###,###,##0") & " です。"
        Me.dGrid2.CaptionText = "データ件数は " & _
            Me.DsWariateMeisai1.TF003SYWRATPLMSIT.Rows.Count & " 件です。　割当数は " & Suryo2.ToString("###,###,##0") & " です。"
    End Sub

    Private Sub GetZaikoHanbai()
        'Get DATA 
        Me.dGrid.DataSource = Nothing
        Me.dGrid2.DataSource = Nothing
        Me.DsHanbai1.Clear()
        Me.DsHanbaiMeisai1.Clear()
        Me.dGrid.ReadOnly = True
        Me.dGrid2.ReadOnly = True
        '-- Connectionオブジェクトの作成
        Me.daHanbai.SelectCommand.Connection = hConnection
        Me.daHanbai.SelectCommand.Parameters("@WEEK").Value = Me.Week.Text
        Me.daHanbai.SelectCommand.Parameters("@HINCD").Value = Me.Hincd.Text & "%"
        Me.daHanbai.SelectCommand.Parameters("@SKMCD").Value = Me.JgsCd.Text & "%"
        ' -- Queryの実行、DataSetへの格納
        Me.daHanbai.Fill(Me.DsHanbai1, "TF002HNBPLMSIT")
        ' -- DataGridへのバインド
        Me.dGrid.DataSource = Me.DsHanbai1.TF002HNBPLMSIT
        ' Get HANBAI MEISAI DATA 
        '-- Connectionオブジェクトの作成
        Me.daHanbaiMeisai.SelectCommand.Connection = hConnection
        Me.daHanbaiMeisai.SelectCommand.Parameters("@WEEK").Value = Me.Week.Text
        Me.daHanbaiMeisai.SelectCommand.Parameters("@HINCD").Value = Me.Hincd.Text & "%"
        Me.daHanbaiMeisai.SelectCommand.Parameters("@SKMCD").Value = Me.JgsCd.Text & "%"
        ' -- Queryの実行、DataSetへの格納
        Me.daHanbaiMeisai.Fill(Me.DsHanbaiMeisai1, "TF002HNBPLMSIT")
        ' -- DataGridへのバインド
        Me.dGrid2.DataSource = Me.DsHanbaiMeisai1.TF002HNBPLMSIT
        'CountDatarows
        Suryo1 = 0
        Suryo2 = 0
        For Each Row In Me.DsHanbai1.TF002HNBPLMSIT.Rows
            Suryo1 += CInt(Row.Item("SURYO"))
        Next
        For Each Row In Me.DsHanbaiMeisai1.TF002HNBPLMSIT.Rows
            Suryo2 += CInt(Row.Item("SURYO"))
        Next
        Me.dGrid.CaptionText = "データ件数は " & _
        Me.DsHanbai1.TF002HNBPLMSIT.Rows.Count & " 件です。　販売数は " & Suryo1.ToString("###,###,##0") & " です。"
        Me.dGrid2.CaptionText = "データ件数は " & _
            Me.DsHanbaiMeisai1.TF002HNBPLMSIT.Rows.Count & " 件です。　販売数は " & Suryo2.ToString("###,###,##0") & " です。"
    End Sub

    Private Sub GetSaienShuka()
        Me.dGrid.DataSource = Nothing
        Me.dGrid2.DataSource = Nothing
        Me.DsSaien1.Clear()
        Me.DsSaienMeisai1.Clear()
        Me.dGrid.ReadOnly = True
        Me.dGrid2.ReadOnly = True
        '-- Connectionオブジェクトの作成
        Me.daSaien.SelectCommand.Connection = hConnection
        Me.daSaien.SelectCommand.Parameters("@WEEK").Value = Me.Week.Text
        Me.daSaien.SelectCommand.Parameters("@HINCD").Value = Me.Hincd.Text & "%"
        Me.daSaien.SelectCommand.Parameters("@JIGCD").Value = Me.JgsCd.Text & "%"
        ' -- Queryの実行、DataSetへの格納
        Me.daSaien.Fill(Me.DsSaien1, "TF002SISYKPLMSIT")
        ' -- DataGridへのバインド
        Me.dGrid.DataSource = Me.DsSaien1.TF002SISYKPLMSIT
        ' Get SAIEN MEISAI DATA 
        '-- Connectionオブジェクトの作成
        Me.daSaienMeisai.SelectCommand.Connection = hConnection
        Me.daSaienMeisai.SelectCommand.Parameters("@WEEK").Value = Me.Week.Text
        Me.daSaienMeisai.SelectCommand.Parameters("@HINCD").Value = Me.Hincd.Text & "%"
        Me.daSaienMeisai.SelectCommand.Parameters("@JIGCD").Value = Me.JgsCd.Text & "%"
        ' -- Queryの実行、DataSetへの格納
        Me.daSaienMeisai.Fill(Me.DsSaienMeisai1, "TF002SISYKPLMSIT")
        ' -- DataGridへのバインド
        Me.dGrid2.DataSource = Me.DsSaienMeisai1.TF002SISYKPLMSIT
        'CountDatarows
        Suryo1 = 0
        Suryo2 = 0
        Irai1 = 0
        Irai2 = 0
        ' Both columns are read in one pass per table, so a DBNull in either column stops both
        ' totals.
        For Each Row In Me.DsSaien1.TF002SISYKPLMSIT.Rows
            Suryo1 += CInt(Row.Item("PLSUU"))
            Irai1 += CInt(Row.Item("IRISUU"))
        Next
        For Each Row In Me.DsSaienMeisai1.TF002SISYKPLMSIT.Rows
            Suryo2 += CInt(Row.Item("PLSUU"))
            Irai2 += CInt(Row.Item("IRISUU"))
        Next
        ' With 3 rows, a PLSUU total of 1500 and an IRISUU total of 20, the caption shows 3 件,
        ' 1,500 and 20.
        Me.dGrid.CaptionText = "データ件数は " & _
        Me.DsSaien1.TF002SISYKPLMSIT.Rows.Count & " 件です。　計画数は " & Suryo1.ToString("###,###,##0") & " です。" & " 　依頼数は " & Irai1.ToString("###,###,##0") & " です。"
        Me.dGrid2.CaptionText = "データ件数は " & _
            Me.DsSaienMeisai1.TF002SISYKPLMSIT.Rows.Count & " 件です。　計画数は " & Suryo2.ToString("###,###,##0") & " です。" & " 　依頼数は " & Irai2.ToString("###,###,##0") & " です。"

    End Sub

End Class
