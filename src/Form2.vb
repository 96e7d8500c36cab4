' Lets a user look up shipping records by date, number and branch number, view them in two pairs
' of read-only grids, and mark the matching records as sent. InitData connects using the Catalog
' text and stores the connection in the shared hConnection field. It then refills eight datasets
' through their data adapters and rebinds the grids. The Sashizu and Plan buttons choose which
' pair of tables the upper grids (SashizuTGrid, SashizuMGrid) show, and RB1 and RB2 do the same
' for the lower grids (WorkTGrid, WorkMGrid). Grid clicks copy a row's keys into the filter boxes
' and query again, and Button4 stamps the matching rows before HostSoshin writes them back over
' the same hConnection.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The wait cursor covers the queries InitData runs; the search uses whatever is already in
        ' the filter boxes.
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        InitData()
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both on the button that loses its check and on the one that gains it,
    ''' so the If lets only the newly checked button rebind the lower grids.
    ''' </summary>
    Private Sub RB2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB2.CheckedChanged
        If RB2.Checked Then
            Call SetTorihikiData()
        End If
    End Sub

    Private Sub RB1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RB1.CheckedChanged
        If RB1.Checked Then
            Call SetKeiroData()
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Clearing the boxes before InitData widens the search: an empty date is passed as is, and
        ' the number and branch parameters become a bare "%".
        SashizuYmd.Text = ""
        SashizuNo.Text = ""
        SashizuEdaNo.Text = ""
        TodokeCd.Text = ""
        Call InitData()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Each click opens a new, non-modal Form3 with its three fields blank.
        Dim Form3 As New Form3
        Form3.TodokeCd.Text = ""
        Form3.ShukaCd.Text = ""
        Form3.Route.Text = ""
        Form3.Show()

    End Sub

    Private Sub SashizuTGrid_DoubleClick(ByVal sender As Object, ByVal ne As System.EventArgs) Handles SashizuTGrid.DoubleClick
        Dim oBindingManager As BindingManagerBase = Me.SashizuTGrid.BindingContext.Item(Me.SashizuTGrid.DataSource, Me.SashizuTGrid.DataMember)
        ' A search that found nothing leaves no current row to take.
        If oBindingManager.Count = 0 Then Exit Sub
        Dim oCurrentRow As DataRow
        Dim oCurrentRowView As DataRowView = oBindingManager.Current
        oCurrentRow = oCurrentRowView.Row

        ' Rows are taken only in the shipping-instruction view; double-clicking a plan row does
        ' nothing. Column 0 gives the date, 1 the number and 11 the destination code.
        If Me.Sashizu.Checked Then
            Me.SashizuYmd.Text = oCurrentRow(0)
            Me.SashizuNo.Text = oCurrentRow(1)
            If IsDBNull(oCurrentRow(11)) Then
                ' Writing the blank into the row marks the DataRow as changed, but InitData clears
                ' DsSashizu1 straight after, so the edit does not survive to HostSoshin.
                oCurrentRow(11) = ""
            End If

            Me.TodokeCd.Text = oCurrentRow(11)
            Call InitData()

        End If
    End Sub

    Private Sub WorkTGrid_Click(ByVal sender As Object, ByVal ne As System.EventArgs) Handles WorkTGrid.Click
        Dim oBindingManager As BindingManagerBase = Me.WorkTGrid.BindingContext.Item(Me.WorkTGrid.DataSource, Me.WorkTGrid.DataMember)
        If oBindingManager.Count = 0 Then Exit Sub
        Dim oCurrentRow As DataRow
        Dim oCurrentRowView As DataRowView = oBindingManager.Current
        oCurrentRow = oCurrentRowView.Row

        ' Route rows set only the date and number, so SashizuEdaNo keeps its earlier value.
        ' History rows also set the branch number from column 2, which affects only the two
        ' history queries.
        If Me.RB1.Checked Then
            Me.SashizuYmd.Text = oCurrentRow(0)
            Me.SashizuNo.Text = oCurrentRow(1)
        ElseIf Me.RB2.Checked = True Then
            Me.SashizuYmd.Text = oCurrentRow(0)
            Me.SashizuNo.Text = oCurrentRow(1)
            Me.SashizuEdaNo.Text = oCurrentRow(2)

        End If

        Call InitData()

    End Sub

    Private Sub WorkTGrid_DoubleClick(ByVal sender As Object, ByVal ne As System.EventArgs) Handles WorkTGrid.DoubleClick
        Dim oBindingManager As BindingManagerBase = Me.WorkTGrid.BindingContext.Item(Me.WorkTGrid.DataSource, Me.WorkTGrid.DataMember)
        If oBindingManager.Count = 0 Then Exit Sub
        Dim oCurrentRow As DataRow
        Dim oCurrentRowView As DataRowView = oBindingManager.Current
        oCurrentRow = oCurrentRowView.Row

        ' Route rows give destination, shipping code and route from columns 7, 5 and 14, a null as
        ' a blank; double-clicking a history row does nothing.
        If Me.RB1.Checked Then
            ' Each double-click opens a separate Form3 instance.
            Dim Form3 As New Form3
            Form3.TodokeCd.Text = oCurrentRow(7).ToString()
            Form3.ShukaCd.Text = oCurrentRow(5).ToString()
            Form3.Route.Text = oCurrentRow(14).ToString()
            Form3.Show()
        End If

    End Sub

    ''' <summary>
    ''' Same rule as the RB handlers: only the button that becomes checked rebinds, here the upper
    ''' grids.
    ''' </summary>
    Private Sub Sashizu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Sashizu.CheckedChanged
        If Me.Sashizu.Checked Then
            Call SetShukaData()
        End If
    End Sub

    Private Sub Plan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Plan.CheckedChanged
        If Me.Plan.Checked Then
            Call SetPlanData()
        End If
    End Sub

    ''' <summary>
    ''' Every call refills all eight tables, whichever views are selected. That is why the
    ''' radio-button handlers only rebind and never query.
    ''' </summary>
    Private Sub InitData()

        ' Connection and fill errors are caught and shown here, so tables filled before a failure
        ' keep their rows and later ones stay empty; the grids below are still rebound.
        Try
            Dim oDbConnect As New DbConnect
            ' The connection placed in hConnection is assigned to each adapter's select command
            ' below, and HostSoshin reuses the same field for its updates.
            Call oDbConnect.ConnectDb(Me.Catalog.Text, hConnection)
            ' Mono's DataGrid loses its rows and later clicks when a bound table is cleared and
            ' filled, so the grids are unbound here; the Set* routines below bind them again.
            SashizuTGrid.DataSource = Nothing
            SashizuMGrid.DataSource = Nothing
            WorkTGrid.DataSource = Nothing
            WorkMGrid.DataSource = Nothing
            ' Fill adds rows to a table that already holds data, so without these Clear calls a
            ' new search would also show the previous results.
            Me.DsSashizu1.Clear()
            Me.DsSashizuMeisai1.Clear()
            Me.DsPlan1.Clear()
            Me.DsPlanMeisai1.Clear()

            Me.DsKeiro1.Clear()
            Me.DsKeiroMeisai1.Clear()

            Me.DsRireki1.Clear()
            Me.DsRirekiMeisai1.Clear()

            ' Read-only grids keep users from editing rows that HostSoshin would otherwise send
            ' back through Update.
            SashizuTGrid.ReadOnly = True
            SashizuMGrid.ReadOnly = True
            WorkTGrid.ReadOnly = True
            WorkMGrid.ReadOnly = True

            'セット抽出条件
            With Me.daSashizu.SelectCommand
                .Connection = hConnection
                .Parameters("@SSZB").Value = Me.SashizuYmd.Text
                ' The date must match as typed, while the number gets "%" appended: "12" becomes
                ' "12%", and an empty box becomes "%".
                .Parameters("@SSZNO").Value = Me.SashizuNo.Text & "%"
            End With
            '抽出実行
            Me.daSashizu.Fill(Me.DsSashizu1, "TF004SYKSSZT")


            'セット抽出条件
            With Me.daSashizuMeisai.SelectCommand
                .Connection = hConnection
                .Parameters("@SSZB").Value = Me.SashizuYmd.Text
                .Parameters("@SSZNO").Value = Me.SashizuNo.Text & "%"
            End With
            '抽出実行
            Me.daSashizuMeisai.Fill(Me.DsSashizuMeisai1, "TF004SYKSSZMSIT")

            'セット抽出条件
            With Me.daPlan.SelectCommand
                .Connection = hConnection
                .Parameters("@SSZB").Value = Me.SashizuYmd.Text
                .Parameters("@SSZNO").Value = Me.SashizuNo.Text & "%"
            End With
            '抽出実行
            Me.daPlan.Fill(Me.DsPlan1, "TF004KRPLT")

            'セット抽出条件
            With Me.daPlanMeisai.SelectCommand
                .Connection = hConnection
                .Parameters("@SSZB").Value = Me.SashizuYmd.Text
                .Parameters("@SSZNO").Value = Me.SashizuNo.Text & "%"
            End With
            '抽出実行
            Me.daPlanMeisai.Fill(Me.DsPlanMeisai1, "TF004KRPLMSIT")



            'セット抽出条件
            With Me.daKeiro.SelectCommand
                .Connection = hConnection
                .Parameters("@SSZB").Value = Me.SashizuYmd.Text
                .Parameters("@SSZNO").Value = Me.SashizuNo.Text & "%"
            End With
            '抽出実行
            Me.daKeiro.Fill(Me.DsKeiro1, "TF004SYKKIRT")


            'セット抽出条件
            With Me.daKeiroMeisai.SelectCommand
                .Connection = hConnection
                .Parameters("@SSZB").Value = Me.SashizuYmd.Text
                .Parameters("@SSZNO").Value = Me.SashizuNo.Text & "%"
            End With
            '抽出実行
            Me.daKeiroMeisai.Fill(Me.DsKeiroMeisai1, "TF004SYKKIRMSIT")

            'セット抽出条件
            With Me.daRireki.SelectCommand
                .Connection = hConnection
                .Parameters("@SSZB").Value = Me.SashizuYmd.Text
                .Parameters("@SSZNO").Value = Me.SashizuNo.Text & "%"
                ' Only the two history adapters take the branch-number parameter, with "%"
                ' appended in the same way as the number.
                .Parameters("@SSZEDB").Value = Me.SashizuEdaNo.Text & "%"
            End With
            '抽出実行
            Me.daRireki.Fill(Me.DsRireki1, "TF005TRHKRRKT")


            'セット抽出条件
            With Me.daRirekiMeisai.SelectCommand
                .Connection = hConnection
                .Parameters("@SSZB").Value = Me.SashizuYmd.Text
                .Parameters("@SSZNO").Value = Me.SashizuNo.Text & "%"
                .Parameters("@SSZEDB").Value = Me.SashizuEdaNo.Text & "%"
            End With
            '抽出実行
            Me.daRirekiMeisai.Fill(Me.DsRirekiMeisai1, "TF005TRHKRRKMSIT")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' The two groups are independent, so one checked button from the upper group and one from
        ' the lower group each bind their own pair of grids.
        If Me.Sashizu.Checked Then
            SetShukaData()
        End If
        If Me.Plan.Checked Then
            SetPlanData()
        End If
        If Me.RB1.Checked Then
            Call SetKeiroData()
        End If
        If Me.RB2.Checked Then
            Call SetTorihikiData()
        End If


    End Sub

    Private Sub SetPlanData()
        ' The caption states the row count of the bound table; for example, three plan rows give a
        ' caption with 3.
        Me.SashizuTGrid.DataSource = Me.DsPlan1.TF004KRPLT
        Me.SashizuTGrid.CaptionText = "仮計画　" & "データ件数は " & CStr(Me.DsPlan1.TF004KRPLT.Rows.Count) & " 件です。"
        Me.SashizuMGrid.DataSource = Me.DsPlanMeisai1.TF004KRPLMSIT
        Me.SashizuMGrid.CaptionText = "仮計画明細　" & "データ件数は " & CStr(Me.DsPlanMeisai1.TF004KRPLMSIT.Rows.Count) & " 件です。"

    End Sub

    Private Sub SetShukaData()
        Me.SashizuTGrid.DataSource = Me.DsSashizu1.TF004SYKSSZT
        Me.SashizuTGrid.CaptionText = "出荷指図　" & "データ件数は " & CStr(Me.DsSashizu1.TF004SYKSSZT.Rows.Count) & " 件です。"
        Me.SashizuMGrid.DataSource = Me.DsSashizuMeisai1.TF004SYKSSZMSIT
        Me.SashizuMGrid.CaptionText = "出荷指図明細　" & "データ件数は " & CStr(Me.DsSashizuMeisai1.TF004SYKSSZMSIT.Rows.Count) & " 件です。"

    End Sub
    Private Sub SetKeiroData()
        ' The Set routines do not query the database; they show whatever the last InitData left in
        ' the tables.
        Me.WorkTGrid.DataSource = Me.DsKeiro1.TF004SYKKIRT
        Me.WorkTGrid.CaptionText = "出荷経路　" & "データ件数は " & CStr(Me.DsKeiro1.TF004SYKKIRT.Rows.Count) & " 件です。"
        Me.WorkMGrid.DataSource = Me.DsKeiroMeisai1.TF004SYKKIRMSIT
        Me.WorkMGrid.CaptionText = "出荷経路明細　" & "データ件数は " & CStr(Me.DsKeiroMeisai1.TF004SYKKIRMSIT.Rows.Count) & " 件です。"


    End Sub

    Private Sub SetTorihikiData()
        Me.WorkTGrid.DataSource = Me.DsRireki1.TF005TRHKRRKT
        Me.WorkTGrid.CaptionText = "取引履歴　" & "データ件数は " & CStr(Me.DsRireki1.TF005TRHKRRKT.Rows.Count) & " 件です。"
        Me.WorkMGrid.DataSource = Me.DsRirekiMeisai1.TF005TRHKRRKMSIT
        Me.WorkMGrid.CaptionText = "取引履歴明細　" & "データ件数は " & CStr(Me.DsRirekiMeisai1.TF005TRHKRRKMSIT.Rows.Count) & " 件です。"


    End Sub
    ''' <summary>
    ''' DataAdapter.Update sends only rows whose state has changed, using the command for that
    ''' state. Here those are the rows Button4 modified, so they go through each UpdateCommand. The
    ''' header table is written first, then the history table, then its detail table. Unlike
    ''' InitData, these calls have no Try, so a failing update raises out of Button4_Click.
    ''' </summary>
    Private Sub HostSoshin()

        '履歴を更新送信済みにする

        With Me.daSashizu.UpdateCommand
            .Connection = hConnection
        End With
        Me.daSashizu.Update(Me.DsSashizu1)


        With Me.daRireki.UpdateCommand
            .Connection = hConnection
        End With
        Me.daRireki.Update(Me.DsRireki1)


        With Me.daRirekiMeisai.UpdateCommand
            .Connection = hConnection
        End With
        Me.daRirekiMeisai.Update(Me.DsRirekiMeisai1)
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim dr As DataRow


        ' Instruction rows are matched on date and number only, without the branch number.
        For Each dr In Me.DsSashizu1.TF004SYKSSZT.Rows
            If dr("SYKSSZB") = Me.SashizuYmd.Text And dr("SKSSZNO") = Me.SashizuNo.Text Then
                ' Characters 3–4, 5–6 and 7–8 of the date text are joined with slashes and a
                ' midnight time; for example, "ABCDEFGH" gives "CD/EF/GH 00:00:00".
                dr("HOSTSJIK") = Mid(Me.SashizuYmd.Text, 3, 2) & "/" & Mid(Me.SashizuYmd.Text, 5, 2) & "/" & Mid(Me.SashizuYmd.Text, 7, 2) & " 00:00:00"

            End If
        Next

        ' An empty branch number defaults to "01" both in the box and for the history matches
        ' below; this change does not trigger a new query.
        If Me.SashizuEdaNo.Text = "" Then
            Me.SashizuEdaNo.Text = "01"
        End If
        For Each dr In Me.DsRireki1.TF005TRHKRRKT.Rows
            If dr("SYKSSZB") = Me.SashizuYmd.Text And dr("SSZNO") = Me.SashizuNo.Text And dr("SSZEDB") = Me.SashizuEdaNo.Text Then
                ' Each matching history row gets the date text as DENSOBI1 and "1" in DENFLG1; the
                ' detail loop below does the same.
                dr("DENSOBI1") = Me.SashizuYmd.Text
                dr("DENFLG1") = "1"
            End If
        Next

        For Each dr In Me.DsRirekiMeisai1.TF005TRHKRRKMSIT.Rows
            If dr("SYKSSZB") = Me.SashizuYmd.Text And dr("SSZNO") = Me.SashizuNo.Text And dr("SSZEDB") = Me.SashizuEdaNo.Text Then
                dr("DENSOBI1") = Me.SashizuYmd.Text
                dr("DENFLG1") = "1"
            End If
        Next

        ' If no row matched, no row has changed, so the updates send nothing.
        Call HostSoshin()
    End Sub

End Class
