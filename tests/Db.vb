''' <summary>
''' Test helpers: rows put into the test catalog through SqlClient, and the events a user raises on
''' the forms' controls.
''' </summary>
Module Db

    Private ReadOnly Tables As String() = {"TF003SYWRATPLT", "TF003SYWRATPLMSIT", "TF002HNBPLT", "TF002HNBPLMSIT", "TF002SISYKPLT", "TF002SISYKPLMSIT",
        "TF004SYKSSZT", "TF004SYKSSZMSIT", "TF004KRPLT", "TF004KRPLMSIT", "TF004SYKKIRT", "TF004SYKKIRMSIT", "TF005TRHKRRKT", "TF005TRHKRRKMSIT",
        "TF001KEIROM", "TF001KRRTM", "TF001SEIRTM", "TF001KRRTHINM"}

    Public Function Scalar(ByVal statement As String, ByVal ParamArray values As Object()) As Object
        Dim connection As SqlConnection = Nothing
        Call New ZaikoChk.DbConnect().ConnectDb("F001", connection)
        Using connection
            Dim command As New SqlCommand(statement, connection)
            For i As Integer = 0 To values.Length - 1
                command.Parameters.AddWithValue("@p" & i, values(i))
            Next
            Return command.ExecuteScalar()
        End Using
    End Function

    Public Sub Insert(ByVal table As String, ByVal ParamArray values As Object())
        Scalar("INSERT INTO dbo." & table & " VALUES (" & String.Join(", ", Enumerable.Range(0, values.Length).Select(Function(i) "@p" & i)) & ")", values)
    End Sub

    Public Sub EmptyTables()
        Scalar(String.Join("; ", Tables.Select(Function(t) "DELETE FROM dbo." & t)))
    End Sub

    ''' <summary>
    ''' Clicks row as a user does: the grid's own mouse handling (OnMouseDown, OnMouseUp) at the
    ''' centre of the row's first cell, then the click itself (OnClick, OnDoubleClick). Row -1
    ''' clicks the centre of the grid, as on a grid with no rows.
    ''' </summary>
    Public Sub ClickRow(ByVal grid As DataGrid, ByVal row As Integer, Optional ByVal method As String = "OnClick")
        Dim cell As Drawing.Rectangle = If(row < 0, grid.ClientRectangle, grid.GetCellBounds(row, 0))
        Dim mouse As New MouseEventArgs(MouseButtons.Left, 1, cell.X + cell.Width \ 2, cell.Y + cell.Height \ 2, 0)
        For Each name As String In New String() {"OnMouseDown", "OnMouseUp", method}
            GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, New Object() {If(name = method, EventArgs.Empty, mouse)})
        Next
    End Sub

    ''' <summary>
    ''' Runs action and returns the text of the message box that it shows (Mono's MessageBoxForm),
    ''' closing the box; Nothing when it shows none. SqlClient retries a missing catalog until its
    ''' connect timeout, so that failure shows either the refusal or the timeout.
    ''' </summary>
    Public Function Message(ByVal action As Action) As String
        Dim shown As String = Nothing
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                           shown = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                           box.Close()
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return shown
    End Function

    Public Function Rows(ByVal grid As DataGrid) As DataRow()
        Return CType(grid.DataSource, DataTable).Rows.Cast(Of DataRow)().ToArray()
    End Function

End Module

''' <summary>Each test starts on empty tables and ends with every form it opened closed.</summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Sub New()
        EmptyTables()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
    End Sub

End Class
