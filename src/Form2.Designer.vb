Option Strict Off
Option Explicit On

Partial Public Class Form2
    Inherits System.Windows.Forms.Form

#Region " Windows フォーム デザイナで生成されたコード "

    Public Sub New()
        ' The base form must be built first, because InitializeComponent, called next, creates the
        ' controls and adds them to this form.
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化処理を追加してください

    End Sub

    'Form は、コンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call; when run from the
        ' finalizer, disposing is False and those objects may already have been finalized.
        If disposing Then
            ' components stays Nothing when no designer component needs the container, so this
            ' check avoids a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whatever the value of disposing, so the window handle is released on
        ' both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these fields, and assigning a new object to one
    ''' moves its handlers to that object. The designer rewrites this region, so hand edits here can
    ''' be lost.
    ''' </summary>
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents SashizuYmd As System.Windows.Forms.TextBox
    Friend WithEvents SashizuNo As System.Windows.Forms.TextBox
    Friend WithEvents TodokeCd As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents SashizuTGrid As System.Windows.Forms.DataGrid
    Friend WithEvents SashizuMGrid As System.Windows.Forms.DataGrid
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents daSashizu As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents DsSashizu1 As ZaikoChk.DsSashizu
    Friend WithEvents daSashizuMeisai As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents DsSashizuMeisai1 As ZaikoChk.DsSashizuMeisai
    Friend WithEvents SqlSelectCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents WorkMGrid As System.Windows.Forms.DataGrid
    Friend WithEvents WorkTGrid As System.Windows.Forms.DataGrid
    Friend WithEvents RB1 As System.Windows.Forms.RadioButton
    Friend WithEvents RB2 As System.Windows.Forms.RadioButton
    Friend WithEvents daKeiro As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents daKeiroMeisai As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand4 As System.Data.SqlClient.SqlCommand
    Friend WithEvents DsKeiro1 As ZaikoChk.DsKeiro
    Friend WithEvents DsKeiroMeisai1 As ZaikoChk.DsKeiroMeisai
    Friend WithEvents daRireki As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents daRirekiMeisai As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents DsRireki1 As ZaikoChk.DsRireki
    Friend WithEvents DsRirekiMeisai1 As ZaikoChk.DsRirekiMeisai
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SashizuEdaNo As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Group1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Plan As System.Windows.Forms.RadioButton
    Friend WithEvents daPlan As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand7 As System.Data.SqlClient.SqlCommand
    Friend WithEvents daPlanMeisai As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand8 As System.Data.SqlClient.SqlCommand
    Friend WithEvents DsPlan1 As ZaikoChk.DsPlan
    Friend WithEvents DsPlanMeisai1 As ZaikoChk.DsPlanMeisai
    Friend WithEvents Sashizu As System.Windows.Forms.RadioButton
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Catalog As System.Windows.Forms.TextBox
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDeleteCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlSelectCommand5 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDeleteCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlDeleteCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents SqlSelectCommand6 As System.Data.SqlClient.SqlCommand

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.daSashizu = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlUpdateCommand1 = New System.Data.SqlClient.SqlCommand
        Me.daSashizuMeisai = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand2 = New System.Data.SqlClient.SqlCommand
        Me.daKeiro = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand3 = New System.Data.SqlClient.SqlCommand
        Me.daKeiroMeisai = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand4 = New System.Data.SqlClient.SqlCommand
        Me.daRireki = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand5 = New System.Data.SqlClient.SqlCommand
        Me.SqlUpdateCommand2 = New System.Data.SqlClient.SqlCommand
        Me.daRirekiMeisai = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand6 = New System.Data.SqlClient.SqlCommand
        Me.SqlUpdateCommand3 = New System.Data.SqlClient.SqlCommand
        Me.daPlan = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand7 = New System.Data.SqlClient.SqlCommand
        Me.daPlanMeisai = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand8 = New System.Data.SqlClient.SqlCommand
        Me.DsSashizu1 = New ZaikoChk.DsSashizu
        Me.DsSashizuMeisai1 = New ZaikoChk.DsSashizuMeisai
        Me.DsKeiro1 = New ZaikoChk.DsKeiro
        Me.DsKeiroMeisai1 = New ZaikoChk.DsKeiroMeisai
        Me.DsRireki1 = New ZaikoChk.DsRireki
        Me.DsRirekiMeisai1 = New ZaikoChk.DsRirekiMeisai
        Me.DsPlan1 = New ZaikoChk.DsPlan
        Me.DsPlanMeisai1 = New ZaikoChk.DsPlanMeisai
        Me.Group1 = New System.Windows.Forms.GroupBox
        Me.Sashizu = New System.Windows.Forms.RadioButton
        Me.Plan = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.RB1 = New System.Windows.Forms.RadioButton
        Me.RB2 = New System.Windows.Forms.RadioButton
        Me.Label5 = New System.Windows.Forms.Label
        Me.Catalog = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SashizuYmd = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.SashizuNo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SashizuEdaNo = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TodokeCd = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.SashizuTGrid = New System.Windows.Forms.DataGrid
        Me.SashizuMGrid = New System.Windows.Forms.DataGrid
        Me.WorkTGrid = New System.Windows.Forms.DataGrid
        Me.WorkMGrid = New System.Windows.Forms.DataGrid
        CType(Me.SashizuTGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SashizuMGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsSashizu1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsSashizuMeisai1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsKeiro1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsKeiroMeisai1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsRireki1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsRirekiMeisai1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsPlan1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsPlanMeisai1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorkTGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WorkMGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Group1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'daSashizu
        '
        Me.daSashizu.SelectCommand = Me.SqlSelectCommand1
        Me.daSashizu.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF004SYKSSZT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SYKSSZB", "SYKSSZB"), New System.Data.Common.DataColumnMapping("SKSSZNO", "SKSSZNO"), New System.Data.Common.DataColumnMapping("SSZKBN", "SSZKBN"), New System.Data.Common.DataColumnMapping("YEAR", "YEAR"), New System.Data.Common.DataColumnMapping("WEEK", "WEEK"), New System.Data.Common.DataColumnMapping("SKMCD", "SKMCD"), New System.Data.Common.DataColumnMapping("SKYTBI", "SKYTBI"), New System.Data.Common.DataColumnMapping("IDMTCD", "IDMTCD"), New System.Data.Common.DataColumnMapping("KEIROCD", "KEIROCD"), New System.Data.Common.DataColumnMapping("RUTCD", "RUTCD"), New System.Data.Common.DataColumnMapping("UNSOCD", "UNSOCD"), New System.Data.Common.DataColumnMapping("TDKCD", "TDKCD"), New System.Data.Common.DataColumnMapping("HOSTSJIK", "HOSTSJIK")})})
        Me.daSashizu.UpdateCommand = Me.SqlUpdateCommand1
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT SYKSSZB, SKSSZNO, SSZKBN, YEAR, WEEK, SKMCD, SKYTBI, IDMTCD, KEIROCD, RUT" & _
        "CD, UNSOCD, TDKCD, HOSTSJIK FROM dbo.TF004SYKSSZT WHERE (SYKSSZB = @SSZB) AND (S" & _
        "KSSZNO LIKE @SSZNO)"
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZB", System.Data.SqlDbType.VarChar, 8, "SYKSSZB"))
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZNO", System.Data.SqlDbType.VarChar, 10, "SKSSZNO"))
        '
        'SqlUpdateCommand1
        '
        Me.SqlUpdateCommand1.CommandText = "UPDATE dbo.TF004SYKSSZT SET TDKCD = @TDKCD, HOSTSJIK = @HOSTSJIK WHERE (SYKSSZB " & _
        "= @Original_SYKSSZB) AND (SKSSZNO = @Original_SKSSZNO)"
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TDKCD", System.Data.SqlDbType.VarChar, 7, "TDKCD"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@HOSTSJIK", System.Data.SqlDbType.VarChar, 17, "HOSTSJIK"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SYKSSZB", System.Data.SqlDbType.VarChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SYKSSZB", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SKSSZNO", System.Data.SqlDbType.VarChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SKSSZNO", System.Data.DataRowVersion.Original, Nothing))
        '
        'daSashizuMeisai
        '
        Me.daSashizuMeisai.SelectCommand = Me.SqlSelectCommand2
        Me.daSashizuMeisai.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF004SYKSSZMSIT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SYKSSZB", "SYKSSZB"), New System.Data.Common.DataColumnMapping("SKSSZNO", "SKSSZNO"), New System.Data.Common.DataColumnMapping("HINCD", "HINCD"), New System.Data.Common.DataColumnMapping("SURYO", "SURYO")})})
        '
        'SqlSelectCommand2
        '
        Me.SqlSelectCommand2.CommandText = "SELECT SYKSSZB, SKSSZNO, HINCD, SURYO FROM dbo.TF004SYKSSZMSIT WHERE (SYKSSZB = " & _
        "@SSZB) AND (SKSSZNO LIKE @SSZNO)"
        Me.SqlSelectCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZB", System.Data.SqlDbType.VarChar, 8, "SYKSSZB"))
        Me.SqlSelectCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZNO", System.Data.SqlDbType.VarChar, 10, "SKSSZNO"))
        '
        'daKeiro
        '
        Me.daKeiro.SelectCommand = Me.SqlSelectCommand3
        Me.daKeiro.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF004SYKKIRT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SYKSSZB", "SYKSSZB"), New System.Data.Common.DataColumnMapping("SKSSZNO", "SKSSZNO"), New System.Data.Common.DataColumnMapping("KEIROCD", "KEIROCD"), New System.Data.Common.DataColumnMapping("UNKEIKB", "UNKEIKB"), New System.Data.Common.DataColumnMapping("IDMTKBN", "IDMTKBN"), New System.Data.Common.DataColumnMapping("IDMTCD", "IDMTCD"), New System.Data.Common.DataColumnMapping("IDSKKBN", "IDSKKBN"), New System.Data.Common.DataColumnMapping("IDSKCD", "IDSKCD"), New System.Data.Common.DataColumnMapping("TYUKEIP", "TYUKEIP"), New System.Data.Common.DataColumnMapping("SISYACD", "SISYACD"), New System.Data.Common.DataColumnMapping("UNSOCD", "UNSOCD"), New System.Data.Common.DataColumnMapping("SYPTJKN", "SYPTJKN"), New System.Data.Common.DataColumnMapping("NOHINT", "NOHINT"), New System.Data.Common.DataColumnMapping("LETIME", "LETIME"), New System.Data.Common.DataColumnMapping("RUTCD", "RUTCD")})})
        '
        'SqlSelectCommand3
        '
        Me.SqlSelectCommand3.CommandText = "SELECT SYKSSZB, SKSSZNO, KEIROCD, UNKEIKB, IDMTKBN, IDMTCD, IDSKKBN, IDSKCD, TYU" & _
        "KEIP, SISYACD, UNSOCD, SYPTJKN, NOHINT, LETIME, RUTCD FROM dbo.TF004SYKKIRT WHER" & _
        "E (SYKSSZB = @SSZB) AND (SKSSZNO LIKE @SSZNO)"
        Me.SqlSelectCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZB", System.Data.SqlDbType.VarChar, 8, "SYKSSZB"))
        Me.SqlSelectCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZNO", System.Data.SqlDbType.VarChar, 10, "SKSSZNO"))
        '
        'daKeiroMeisai
        '
        Me.daKeiroMeisai.SelectCommand = Me.SqlSelectCommand4
        Me.daKeiroMeisai.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF004SYKKIRMSIT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SYKSSZB", "SYKSSZB"), New System.Data.Common.DataColumnMapping("SKSSZNO", "SKSSZNO"), New System.Data.Common.DataColumnMapping("KEIROCD", "KEIROCD"), New System.Data.Common.DataColumnMapping("HINCD", "HINCD"), New System.Data.Common.DataColumnMapping("SURYO", "SURYO")})})
        '
        'SqlSelectCommand4
        '
        Me.SqlSelectCommand4.CommandText = "SELECT SYKSSZB, SKSSZNO, KEIROCD, HINCD, SURYO FROM dbo.TF004SYKKIRMSIT WHERE (S" & _
        "YKSSZB = @SSZB) AND (SKSSZNO LIKE @SSZNO)"
        Me.SqlSelectCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZB", System.Data.SqlDbType.VarChar, 8, "SYKSSZB"))
        Me.SqlSelectCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZNO", System.Data.SqlDbType.VarChar, 10, "SKSSZNO"))
        '
        'daRireki
        '
        Me.daRireki.SelectCommand = Me.SqlSelectCommand5
        Me.daRireki.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF005TRHKRRKT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SYKSSZB", "SYKSSZB"), New System.Data.Common.DataColumnMapping("SSZNO", "SSZNO"), New System.Data.Common.DataColumnMapping("SSZEDB", "SSZEDB"), New System.Data.Common.DataColumnMapping("TDKCD", "TDKCD"), New System.Data.Common.DataColumnMapping("DENSOBI1", "DENSOBI1"), New System.Data.Common.DataColumnMapping("DENFLG1", "DENFLG1")})})
        Me.daRireki.UpdateCommand = Me.SqlUpdateCommand2
        '
        'SqlSelectCommand5
        '
        Me.SqlSelectCommand5.CommandText = "SELECT SYKSSZB, SSZNO, SSZEDB, TDKCD, DENSOBI1, DENFLG1 FROM dbo.TF005TRHKRRKT W" & _
        "HERE (SYKSSZB = @SSZB) AND (SSZNO LIKE @SSZNO) AND (SSZEDB LIKE @SSZEDB)"
        Me.SqlSelectCommand5.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZB", System.Data.SqlDbType.VarChar, 8, "SYKSSZB"))
        Me.SqlSelectCommand5.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZNO", System.Data.SqlDbType.VarChar, 10, "SSZNO"))
        Me.SqlSelectCommand5.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZEDB", System.Data.SqlDbType.VarChar, 2, "SSZEDB"))
        '
        'SqlUpdateCommand2
        '
        Me.SqlUpdateCommand2.CommandText = "UPDATE dbo.TF005TRHKRRKT SET DENSOBI1 = @DENSOBI1, DENFLG1 = @DENFLG1 WHERE (SYK" & _
        "SSZB = @Original_SYKSSZB) AND (SSZNO = @Original_SSZNO) AND (SSZEDB = @Original_" & _
        "SSZEDB)"
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DENSOBI1", System.Data.SqlDbType.VarChar, 8, "DENSOBI1"))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DENFLG1", System.Data.SqlDbType.VarChar, 1, "DENFLG1"))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SYKSSZB", System.Data.SqlDbType.VarChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SYKSSZB", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SSZNO", System.Data.SqlDbType.VarChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SSZNO", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SSZEDB", System.Data.SqlDbType.VarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SSZEDB", System.Data.DataRowVersion.Original, Nothing))
        '
        'daRirekiMeisai
        '
        Me.daRirekiMeisai.SelectCommand = Me.SqlSelectCommand6
        Me.daRirekiMeisai.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF005TRHKRRKMSIT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SYKSSZB", "SYKSSZB"), New System.Data.Common.DataColumnMapping("SSZNO", "SSZNO"), New System.Data.Common.DataColumnMapping("SSZEDB", "SSZEDB"), New System.Data.Common.DataColumnMapping("HINCD", "HINCD"), New System.Data.Common.DataColumnMapping("SURYO", "SURYO"), New System.Data.Common.DataColumnMapping("DENSOBI1", "DENSOBI1"), New System.Data.Common.DataColumnMapping("DENFLG1", "DENFLG1")})})
        Me.daRirekiMeisai.UpdateCommand = Me.SqlUpdateCommand3
        '
        'SqlSelectCommand6
        '
        Me.SqlSelectCommand6.CommandText = "SELECT SYKSSZB, SSZNO, SSZEDB, HINCD, SURYO, DENSOBI1, DENFLG1 FROM dbo.TF005TRH" & _
        "KRRKMSIT WHERE (SYKSSZB = @SSZB) AND (SSZNO LIKE @SSZNO) AND (SSZEDB LIKE @SSZED" & _
        "B)"
        Me.SqlSelectCommand6.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZB", System.Data.SqlDbType.VarChar, 8, "SYKSSZB"))
        Me.SqlSelectCommand6.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZNO", System.Data.SqlDbType.VarChar, 10, "SSZNO"))
        Me.SqlSelectCommand6.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZEDB", System.Data.SqlDbType.VarChar, 2, "SSZEDB"))
        '
        'SqlUpdateCommand3
        '
        Me.SqlUpdateCommand3.CommandText = "UPDATE dbo.TF005TRHKRRKMSIT SET DENSOBI1 = @DENSOBI1, DENFLG1 = @DENFLG1 WHERE (" & _
        "SYKSSZB = @Original_SYKSSZB) AND (SSZNO = @Original_SSZNO) AND (SSZEDB = @Origin" & _
        "al_SSZEDB) AND (HINCD = @Original_HINCD)"
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DENSOBI1", System.Data.SqlDbType.VarChar, 8, "DENSOBI1"))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DENFLG1", System.Data.SqlDbType.VarChar, 1, "DENFLG1"))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SYKSSZB", System.Data.SqlDbType.VarChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SYKSSZB", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SSZNO", System.Data.SqlDbType.VarChar, 10, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SSZNO", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SSZEDB", System.Data.SqlDbType.VarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SSZEDB", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_HINCD", System.Data.SqlDbType.VarChar, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "HINCD", System.Data.DataRowVersion.Original, Nothing))
        '
        'daPlan
        '
        Me.daPlan.SelectCommand = Me.SqlSelectCommand7
        Me.daPlan.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF004KRPLT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SYKSSZB", "SYKSSZB"), New System.Data.Common.DataColumnMapping("SKSSZNO", "SKSSZNO"), New System.Data.Common.DataColumnMapping("TDKCD", "TDKCD")})})
        '
        'SqlSelectCommand7
        '
        Me.SqlSelectCommand7.CommandText = "SELECT SYKSSZB, SKSSZNO, TDKCD FROM dbo.TF004KRPLT WHERE (SYKSSZB = @SSZB) AND (" & _
        "SKSSZNO LIKE @SSZNO)"
        Me.SqlSelectCommand7.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZB", System.Data.SqlDbType.VarChar, 8, "SYKSSZB"))
        Me.SqlSelectCommand7.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZNO", System.Data.SqlDbType.VarChar, 10, "SKSSZNO"))
        '
        'daPlanMeisai
        '
        Me.daPlanMeisai.SelectCommand = Me.SqlSelectCommand8
        Me.daPlanMeisai.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF004KRPLMSIT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("SYKSSZB", "SYKSSZB"), New System.Data.Common.DataColumnMapping("SKSSZNO", "SKSSZNO"), New System.Data.Common.DataColumnMapping("HINCD", "HINCD"), New System.Data.Common.DataColumnMapping("SURYO", "SURYO")})})
        '
        'SqlSelectCommand8
        '
        Me.SqlSelectCommand8.CommandText = "SELECT SYKSSZB, SKSSZNO, HINCD, SURYO FROM dbo.TF004KRPLMSIT WHERE (SYKSSZB = @S" & _
        "SZB) AND (SKSSZNO LIKE @SSZNO)"
        Me.SqlSelectCommand8.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZB", System.Data.SqlDbType.VarChar, 8, "SYKSSZB"))
        Me.SqlSelectCommand8.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SSZNO", System.Data.SqlDbType.VarChar, 10, "SKSSZNO"))
        '
        'DsSashizu1
        '
        Me.DsSashizu1.DataSetName = "DsSashizu"
        Me.DsSashizu1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DsSashizuMeisai1
        '
        Me.DsSashizuMeisai1.DataSetName = "DsSashizuMeisai"
        Me.DsSashizuMeisai1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DsKeiro1
        '
        Me.DsKeiro1.DataSetName = "DsKeiro"
        Me.DsKeiro1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DsKeiroMeisai1
        '
        Me.DsKeiroMeisai1.DataSetName = "DsKeiroMeisai"
        Me.DsKeiroMeisai1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DsRireki1
        '
        Me.DsRireki1.DataSetName = "DsRireki"
        Me.DsRireki1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DsRirekiMeisai1
        '
        Me.DsRirekiMeisai1.DataSetName = "DsRirekiMeisai"
        Me.DsRirekiMeisai1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DsPlan1
        '
        Me.DsPlan1.DataSetName = "DsPlan"
        Me.DsPlan1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DsPlanMeisai1
        '
        Me.DsPlanMeisai1.DataSetName = "DsPlanMeisai"
        Me.DsPlanMeisai1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'Group1
        '
        Me.Group1.Controls.Add(Me.Plan)
        Me.Group1.Controls.Add(Me.Sashizu)
        Me.Group1.Location = New System.Drawing.Point(16, 8)
        Me.Group1.Name = "Group1"
        Me.Group1.Size = New System.Drawing.Size(184, 48)
        Me.Group1.TabIndex = 0
        Me.Group1.Text = "表示区分"
        Me.Group1.TabStop = False
        '
        'Sashizu
        '
        Me.Sashizu.Checked = True
        Me.Sashizu.Location = New System.Drawing.Point(8, 16)
        Me.Sashizu.Name = "Sashizu"
        Me.Sashizu.Size = New System.Drawing.Size(80, 24)
        Me.Sashizu.TabIndex = 0
        Me.Sashizu.Text = "出荷指図"
        Me.Sashizu.TabStop = True
        '
        'Plan
        '
        Me.Plan.Location = New System.Drawing.Point(96, 16)
        Me.Plan.Name = "Plan"
        Me.Plan.Size = New System.Drawing.Size(80, 24)
        Me.Plan.TabIndex = 1
        Me.Plan.Text = "仮計画"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RB2)
        Me.GroupBox1.Controls.Add(Me.RB1)
        Me.GroupBox1.Location = New System.Drawing.Point(208, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(184, 48)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.Text = "経路・履歴"
        Me.GroupBox1.TabStop = False
        '
        'RB1
        '
        Me.RB1.Checked = True
        Me.RB1.Location = New System.Drawing.Point(8, 16)
        Me.RB1.Name = "RB1"
        Me.RB1.Size = New System.Drawing.Size(80, 24)
        Me.RB1.TabIndex = 0
        Me.RB1.Text = "出荷経路"
        Me.RB1.TabStop = True
        '
        'RB2
        '
        Me.RB2.Location = New System.Drawing.Point(96, 16)
        Me.RB2.Name = "RB2"
        Me.RB2.Size = New System.Drawing.Size(80, 24)
        Me.RB2.TabIndex = 1
        Me.RB2.Text = "取引履歴"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(400, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "DB Catalog:"
        '
        'Catalog
        '
        Me.Catalog.Location = New System.Drawing.Point(400, 40)
        Me.Catalog.Name = "Catalog"
        Me.Catalog.Size = New System.Drawing.Size(56, 19)
        Me.Catalog.TabIndex = 3
        Me.Catalog.Text = "F001"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(464, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "指図日付:"
        '
        'SashizuYmd
        '
        Me.SashizuYmd.Location = New System.Drawing.Point(464, 40)
        Me.SashizuYmd.Name = "SashizuYmd"
        Me.SashizuYmd.Size = New System.Drawing.Size(64, 19)
        Me.SashizuYmd.TabIndex = 5
        Me.SashizuYmd.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(536, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "指図番号:"
        '
        'SashizuNo
        '
        Me.SashizuNo.Location = New System.Drawing.Point(536, 40)
        Me.SashizuNo.Name = "SashizuNo"
        Me.SashizuNo.Size = New System.Drawing.Size(64, 19)
        Me.SashizuNo.TabIndex = 7
        Me.SashizuNo.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(608, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 16)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "枝番:"
        '
        'SashizuEdaNo
        '
        Me.SashizuEdaNo.Location = New System.Drawing.Point(608, 40)
        Me.SashizuEdaNo.Name = "SashizuEdaNo"
        Me.SashizuEdaNo.Size = New System.Drawing.Size(32, 19)
        Me.SashizuEdaNo.TabIndex = 9
        Me.SashizuEdaNo.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(648, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "届け先:"
        '
        'TodokeCd
        '
        Me.TodokeCd.Location = New System.Drawing.Point(648, 40)
        Me.TodokeCd.Name = "TodokeCd"
        Me.TodokeCd.Size = New System.Drawing.Size(56, 19)
        Me.TodokeCd.TabIndex = 11
        Me.TodokeCd.Text = ""
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(712, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 23)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "検　索"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(784, 40)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(64, 23)
        Me.Button3.TabIndex = 13
        Me.Button3.Text = "クリア"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(856, 40)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(72, 23)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "経路関連"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(936, 40)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(72, 23)
        Me.Button4.TabIndex = 15
        Me.Button4.Text = "ホスト送信"
        '
        'SashizuTGrid
        '
        Me.SashizuTGrid.DataMember = ""
        Me.SashizuTGrid.DataSource = Me.DsSashizu1.TF004SYKSSZT
        Me.SashizuTGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.SashizuTGrid.Location = New System.Drawing.Point(16, 72)
        Me.SashizuTGrid.Name = "SashizuTGrid"
        Me.SashizuTGrid.Size = New System.Drawing.Size(488, 312)
        Me.SashizuTGrid.TabIndex = 16
        '
        'SashizuMGrid
        '
        Me.SashizuMGrid.DataMember = ""
        Me.SashizuMGrid.DataSource = Me.DsSashizuMeisai1.TF004SYKSSZMSIT
        Me.SashizuMGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.SashizuMGrid.Location = New System.Drawing.Point(512, 72)
        Me.SashizuMGrid.Name = "SashizuMGrid"
        Me.SashizuMGrid.Size = New System.Drawing.Size(488, 312)
        Me.SashizuMGrid.TabIndex = 17
        '
        'WorkTGrid
        '
        Me.WorkTGrid.DataMember = ""
        Me.WorkTGrid.DataSource = Me.DsKeiro1.TF004SYKKIRT
        Me.WorkTGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.WorkTGrid.Location = New System.Drawing.Point(16, 392)
        Me.WorkTGrid.Name = "WorkTGrid"
        Me.WorkTGrid.Size = New System.Drawing.Size(488, 328)
        Me.WorkTGrid.TabIndex = 18
        '
        'WorkMGrid
        '
        Me.WorkMGrid.DataMember = ""
        Me.WorkMGrid.DataSource = Me.DsKeiroMeisai1.TF004SYKKIRMSIT
        Me.WorkMGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.WorkMGrid.Location = New System.Drawing.Point(512, 392)
        Me.WorkMGrid.Name = "WorkMGrid"
        Me.WorkMGrid.Size = New System.Drawing.Size(488, 328)
        Me.WorkMGrid.TabIndex = 19
        '
        'Form2
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.WorkMGrid)
        Me.Controls.Add(Me.WorkTGrid)
        Me.Controls.Add(Me.SashizuMGrid)
        Me.Controls.Add(Me.SashizuTGrid)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TodokeCd)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.SashizuEdaNo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.SashizuNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SashizuYmd)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Catalog)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Group1)
        Me.Name = "Form2"
        Me.Text = "生鮮データチェック　出荷指図"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.SashizuTGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SashizuMGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsSashizu1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsSashizuMeisai1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsKeiro1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsKeiroMeisai1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsRireki1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsRirekiMeisai1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsPlan1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsPlanMeisai1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorkTGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WorkMGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Group1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


#End Region

    ''' <summary>
    ''' This connection is not created here and stays Nothing until assigned; it is a separate field
    ''' from SqlConnection1.
    ''' </summary>
    Dim hConnection As System.Data.SqlClient.SqlConnection
    ''' <summary>
    ''' One row reference is shared by the whole form, so every use sees whichever row was assigned
    ''' last.
    ''' </summary>
    Dim Row As DataRow

End Class
