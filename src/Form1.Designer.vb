Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    Friend WithEvents daWariate As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents dGrid As System.Windows.Forms.DataGrid
    Friend WithEvents Week As System.Windows.Forms.TextBox
    Friend WithEvents Hincd As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dGrid2 As System.Windows.Forms.DataGrid
    Friend WithEvents Kubun As System.Windows.Forms.GroupBox
    Friend WithEvents RB1 As System.Windows.Forms.RadioButton
    Friend WithEvents RB2 As System.Windows.Forms.RadioButton
    Friend WithEvents RB3 As System.Windows.Forms.RadioButton
    Friend WithEvents daHanbai As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents daHanbaiMeisai As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents DsHanbai1 As ZaikoChk.DsHanbai
    Friend WithEvents DsHanbaiMeisai1 As ZaikoChk.DsHanbaiMeisai
    Friend WithEvents daSaien As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents daSaienMeisai As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents DsSaien1 As ZaikoChk.DsSaien
    Friend WithEvents DsSaienMeisai1 As ZaikoChk.DsSaienMeisai
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents daWariateMeisai As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlSelectCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents DsWariate1 As ZaikoChk.DsWariate
    Friend WithEvents DsWariateMeisai1 As ZaikoChk.DsWariateMeisai
    Friend WithEvents JgsCd As System.Windows.Forms.TextBox
    Friend WithEvents SqlSelectCommand4 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlSelectCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents Catalog As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents SqlSelectCommand6 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlSelectCommand5 As System.Data.SqlClient.SqlCommand

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.daWariate = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection
        Me.dGrid = New System.Windows.Forms.DataGrid
        Me.Button1 = New System.Windows.Forms.Button
        Me.Week = New System.Windows.Forms.TextBox
        Me.Hincd = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.dGrid2 = New System.Windows.Forms.DataGrid
        Me.daWariateMeisai = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand2 = New System.Data.SqlClient.SqlCommand
        Me.Kubun = New System.Windows.Forms.GroupBox
        Me.RB3 = New System.Windows.Forms.RadioButton
        Me.RB2 = New System.Windows.Forms.RadioButton
        Me.RB1 = New System.Windows.Forms.RadioButton
        Me.daHanbai = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand3 = New System.Data.SqlClient.SqlCommand
        Me.daHanbaiMeisai = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand4 = New System.Data.SqlClient.SqlCommand
        Me.DsHanbai1 = New ZaikoChk.DsHanbai
        Me.DsHanbaiMeisai1 = New ZaikoChk.DsHanbaiMeisai
        Me.daSaien = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand5 = New System.Data.SqlClient.SqlCommand
        Me.daSaienMeisai = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand6 = New System.Data.SqlClient.SqlCommand
        Me.DsSaien1 = New ZaikoChk.DsSaien
        Me.DsSaienMeisai1 = New ZaikoChk.DsSaienMeisai
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.JgsCd = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.DsWariate1 = New ZaikoChk.DsWariate
        Me.DsWariateMeisai1 = New ZaikoChk.DsWariateMeisai
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Catalog = New System.Windows.Forms.TextBox
        CType(Me.dGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Kubun.SuspendLayout()
        CType(Me.DsHanbai1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsHanbaiMeisai1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsSaien1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsSaienMeisai1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsWariate1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsWariateMeisai1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'daWariate
        '
        Me.daWariate.SelectCommand = Me.SqlSelectCommand1
        Me.daWariate.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF003SYWRATPLMSIT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("WEEK", "WEEK"), New System.Data.Common.DataColumnMapping("TDKCD", "TDKCD"), New System.Data.Common.DataColumnMapping("NYKHIZ", "NYKHIZ"), New System.Data.Common.DataColumnMapping("HINCD", "HINCD"), New System.Data.Common.DataColumnMapping("SKASU", "SKASU"), New System.Data.Common.DataColumnMapping("YEAR", "YEAR")})})
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT dbo.TF003SYWRATPLMSIT.WEEK, dbo.TF003SYWRATPLMSIT.TDKCD, dbo.TF003SYWRATPL" & _
        "MSIT.NYKHIZ, dbo.TF003SYWRATPLMSIT.HINCD, SUM(dbo.TF003SYWRATPLMSIT.SKASU) AS SK" & _
        "ASU, dbo.TF003SYWRATPLMSIT.YEAR FROM dbo.TF003SYWRATPLMSIT INNER JOIN dbo.TF003S" & _
        "YWRATPLT ON dbo.TF003SYWRATPLMSIT.SKMCD = dbo.TF003SYWRATPLT.SKMCD AND dbo.TF003" & _
        "SYWRATPLMSIT.YEAR = dbo.TF003SYWRATPLT.YEAR AND dbo.TF003SYWRATPLMSIT.WEEK = dbo" & _
        ".TF003SYWRATPLT.WEEK AND dbo.TF003SYWRATPLMSIT.SKAHZK = dbo.TF003SYWRATPLT.SKAHZ" & _
        "K AND dbo.TF003SYWRATPLMSIT.TDKCD = dbo.TF003SYWRATPLT.TDKCD AND dbo.TF003SYWRAT" & _
        "PLMSIT.SSZKBN = dbo.TF003SYWRATPLT.SSZKBN GROUP BY dbo.TF003SYWRATPLMSIT.WEEK, " & _
        "dbo.TF003SYWRATPLMSIT.TDKCD, dbo.TF003SYWRATPLMSIT.NYKHIZ, dbo.TF003SYWRATPLMSIT" & _
        ".HINCD, dbo.TF003SYWRATPLMSIT.YEAR HAVING (dbo.TF003SYWRATPLMSIT.WEEK = @WEEK) A" & _
        "ND (dbo.TF003SYWRATPLMSIT.HINCD LIKE @HINCD) AND (dbo.TF003SYWRATPLMSIT.TDKCD LI" & _
        "KE @TDKCD) AND (dbo.TF003SYWRATPLMSIT.YEAR = '2005') ORDER BY dbo.TF003SYWRATPLM" & _
        "SIT.WEEK, dbo.TF003SYWRATPLMSIT.TDKCD, dbo.TF003SYWRATPLMSIT.NYKHIZ"
        Me.SqlSelectCommand1.Connection = Me.SqlConnection1
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WEEK", System.Data.SqlDbType.VarChar, 2, "WEEK"))
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@HINCD", System.Data.SqlDbType.VarChar, 4, "HINCD"))
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TDKCD", System.Data.SqlDbType.VarChar, 7, "TDKCD"))
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "workstation id=ws01.example;packet size=4096;user id=sa;data source=db01.example;persist " & _
        "security info=True;initial catalog=F001;password=<password>"
        '
        'dGrid
        '
        Me.dGrid.AccessibleName = ""
        Me.dGrid.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.dGrid.DataMember = ""
        Me.dGrid.DataSource = Me.DsWariate1.TF003SYWRATPLMSIT
        Me.dGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dGrid.Location = New System.Drawing.Point(24, 72)
        Me.dGrid.Name = "dGrid"
        Me.dGrid.Size = New System.Drawing.Size(480, 648)
        Me.dGrid.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(656, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "検　索"
        '
        'Week
        '
        Me.Week.Location = New System.Drawing.Point(416, 40)
        Me.Week.Name = "Week"
        Me.Week.Size = New System.Drawing.Size(64, 19)
        Me.Week.TabIndex = 2
        Me.Week.Text = ""
        '
        'Hincd
        '
        Me.Hincd.Location = New System.Drawing.Point(496, 40)
        Me.Hincd.Name = "Hincd"
        Me.Hincd.Size = New System.Drawing.Size(64, 19)
        Me.Hincd.TabIndex = 3
        Me.Hincd.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(416, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "週:"
        '
        'dGrid2
        '
        Me.dGrid2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.dGrid2.DataMember = ""
        Me.dGrid2.DataSource = Me.DsWariateMeisai1.TF003SYWRATPLMSIT
        Me.dGrid2.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dGrid2.Location = New System.Drawing.Point(520, 72)
        Me.dGrid2.Name = "dGrid2"
        Me.dGrid2.Size = New System.Drawing.Size(480, 648)
        Me.dGrid2.TabIndex = 6
        '
        'daWariateMeisai
        '
        Me.daWariateMeisai.SelectCommand = Me.SqlSelectCommand2
        Me.daWariateMeisai.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF003SYWRATPLMSIT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("WEEK", "WEEK"), New System.Data.Common.DataColumnMapping("TDKCD", "TDKCD"), New System.Data.Common.DataColumnMapping("NYKHIZ", "NYKHIZ"), New System.Data.Common.DataColumnMapping("HINCD", "HINCD"), New System.Data.Common.DataColumnMapping("SKASU", "SKASU"), New System.Data.Common.DataColumnMapping("YEAR", "YEAR")})})
        '
        'SqlSelectCommand2
        '
        Me.SqlSelectCommand2.CommandText = "SELECT WEEK, TDKCD, NYKHIZ, HINCD, SUM(SKASU) AS SKASU, YEAR FROM dbo.TF003SYWRAT" & _
        "PLMSIT GROUP BY WEEK, TDKCD, NYKHIZ, HINCD, YEAR HAVING (WEEK = @WEEK) AND (HINC" & _
        "D LIKE @HINCD) AND (TDKCD LIKE @TDKCD) AND (YEAR = '2005') ORDER BY WEEK, TDKCD," & _
        " NYKHIZ"
        Me.SqlSelectCommand2.Connection = Me.SqlConnection1
        Me.SqlSelectCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WEEK", System.Data.SqlDbType.VarChar, 2, "WEEK"))
        Me.SqlSelectCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@HINCD", System.Data.SqlDbType.VarChar, 4, "HINCD"))
        Me.SqlSelectCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TDKCD", System.Data.SqlDbType.VarChar, 7, "TDKCD"))
        '
        'Kubun
        '
        Me.Kubun.Controls.Add(Me.RB3)
        Me.Kubun.Controls.Add(Me.RB2)
        Me.Kubun.Controls.Add(Me.RB1)
        Me.Kubun.Location = New System.Drawing.Point(24, 16)
        Me.Kubun.Name = "Kubun"
        Me.Kubun.Size = New System.Drawing.Size(264, 48)
        Me.Kubun.TabIndex = 7
        Me.Kubun.TabStop = False
        Me.Kubun.Text = "表示区分"
        '
        'RB3
        '
        Me.RB3.Location = New System.Drawing.Point(184, 16)
        Me.RB3.Name = "RB3"
        Me.RB3.Size = New System.Drawing.Size(72, 24)
        Me.RB3.TabIndex = 2
        Me.RB3.Text = "菜園計画"
        '
        'RB2
        '
        Me.RB2.Location = New System.Drawing.Point(96, 16)
        Me.RB2.Name = "RB2"
        Me.RB2.Size = New System.Drawing.Size(72, 24)
        Me.RB2.TabIndex = 1
        Me.RB2.Text = "販売計画"
        '
        'RB1
        '
        Me.RB1.Checked = True
        Me.RB1.Location = New System.Drawing.Point(8, 16)
        Me.RB1.Name = "RB1"
        Me.RB1.Size = New System.Drawing.Size(80, 24)
        Me.RB1.TabIndex = 0
        Me.RB1.TabStop = True
        Me.RB1.Text = "エリア割当"
        '
        'daHanbai
        '
        Me.daHanbai.SelectCommand = Me.SqlSelectCommand3
        Me.daHanbai.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF002HNBPLMSIT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ARAKBCD", "ARAKBCD"), New System.Data.Common.DataColumnMapping("WEEK", "WEEK"), New System.Data.Common.DataColumnMapping("SKMCD", "SKMCD"), New System.Data.Common.DataColumnMapping("SKYTBI", "SKYTBI"), New System.Data.Common.DataColumnMapping("HINCD", "HINCD"), New System.Data.Common.DataColumnMapping("SURYO", "SURYO")})})
        '
        'SqlSelectCommand3
        '
        Me.SqlSelectCommand3.CommandText = "SELECT dbo.TF002HNBPLMSIT.ARAKBCD, dbo.TF002HNBPLMSIT.WEEK, dbo.TF002HNBPLMSIT.S" & _
        "KMCD, dbo.TF002HNBPLMSIT.SKYTBI, dbo.TF002HNBPLMSIT.HINCD, SUM(dbo.TF002HNBPLMSI" & _
        "T.SURYO) AS SURYO FROM dbo.TF002HNBPLT INNER JOIN dbo.TF002HNBPLMSIT ON dbo.TF00" & _
        "2HNBPLT.ARAKBCD = dbo.TF002HNBPLMSIT.ARAKBCD AND dbo.TF002HNBPLT.KEIROCD = dbo.T" & _
        "F002HNBPLMSIT.KEIROCD AND dbo.TF002HNBPLT.SKMCD = dbo.TF002HNBPLMSIT.SKMCD AND db" & _
        "o.TF002HNBPLT.TDKCD = dbo.TF002HNBPLMSIT.TDKCD AND dbo.TF002HNBPLT.YEAR = dbo.TF0" & _
        "02HNBPLMSIT.YEAR AND dbo.TF002HNBPLT.WEEK = dbo.TF002HNBPLMSIT.WEEK AND dbo.TF002" & _
        "HNBPLT.MRKKBN = dbo.TF002HNBPLMSIT.MRKKBN AND dbo.TF002HNBPLT.SKYTBI = dbo.TF002H" & _
        "NBPLMSIT.SKYTBI GROUP BY dbo.TF002HNBPLMSIT.HINCD, dbo.TF002HNBPLMSIT.WEEK, dbo.T" & _
        "F002HNBPLMSIT.SKYTBI, dbo.TF002HNBPLMSIT.SKMCD, dbo.TF002HNBPLMSIT.ARAKBCD HAVING" & _
        " (dbo.TF002HNBPLMSIT.HINCD LIKE @HINCD) AND (dbo.TF002HNBPLMSIT.WEEK = @WEEK) AN" & _
        "D (dbo.TF002HNBPLMSIT.SKMCD LIKE @SKMCD) ORDER BY dbo.TF002HNBPLMSIT.WEEK, dbo.T" & _
        "F002HNBPLMSIT.SKMCD, dbo.TF002HNBPLMSIT.SKYTBI"
        Me.SqlSelectCommand3.Connection = Me.SqlConnection1
        Me.SqlSelectCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@HINCD", System.Data.SqlDbType.VarChar, 4, "HINCD"))
        Me.SqlSelectCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WEEK", System.Data.SqlDbType.VarChar, 2, "WEEK"))
        Me.SqlSelectCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SKMCD", System.Data.SqlDbType.VarChar, 3, "SKMCD"))
        '
        'daHanbaiMeisai
        '
        Me.daHanbaiMeisai.SelectCommand = Me.SqlSelectCommand4
        Me.daHanbaiMeisai.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF002HNBPLMSIT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("ARAKBCD", "ARAKBCD"), New System.Data.Common.DataColumnMapping("WEEK", "WEEK"), New System.Data.Common.DataColumnMapping("SKMCD", "SKMCD"), New System.Data.Common.DataColumnMapping("SKYTBI", "SKYTBI"), New System.Data.Common.DataColumnMapping("HINCD", "HINCD"), New System.Data.Common.DataColumnMapping("SURYO", "SURYO")})})
        '
        'SqlSelectCommand4
        '
        Me.SqlSelectCommand4.CommandText = "SELECT ARAKBCD, WEEK, SKMCD, SKYTBI, HINCD, SUM(SURYO) AS SURYO FROM dbo.TF002HNB" & _
        "PLMSIT GROUP BY HINCD, WEEK, SKYTBI, SKMCD, ARAKBCD HAVING (HINCD LIKE @HINCD) A" & _
        "ND (WEEK = @WEEK) AND (SKMCD LIKE @SKMCD) ORDER BY ARAKBCD, WEEK, SKMCD, SKYTBI"
        Me.SqlSelectCommand4.Connection = Me.SqlConnection1
        Me.SqlSelectCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@HINCD", System.Data.SqlDbType.VarChar, 4, "HINCD"))
        Me.SqlSelectCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WEEK", System.Data.SqlDbType.VarChar, 2, "WEEK"))
        Me.SqlSelectCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SKMCD", System.Data.SqlDbType.VarChar, 3, "SKMCD"))
        '
        'DsHanbai1
        '
        Me.DsHanbai1.DataSetName = "DsHanbai"
        Me.DsHanbai1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DsHanbaiMeisai1
        '
        Me.DsHanbaiMeisai1.DataSetName = "DsHanbaiMeisai"
        Me.DsHanbaiMeisai1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'daSaien
        '
        Me.daSaien.SelectCommand = Me.SqlSelectCommand5
        Me.daSaien.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF002SISYKPLMSIT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("WEEK", "WEEK"), New System.Data.Common.DataColumnMapping("JIGCD", "JIGCD"), New System.Data.Common.DataColumnMapping("SKAHZK", "SKAHZK"), New System.Data.Common.DataColumnMapping("HINCD", "HINCD"), New System.Data.Common.DataColumnMapping("PLSUU", "PLSUU"), New System.Data.Common.DataColumnMapping("IRISUU", "IRISUU")})})
        '
        'SqlSelectCommand5
        '
        Me.SqlSelectCommand5.CommandText = "SELECT dbo.TF002SISYKPLMSIT.WEEK, dbo.TF002SISYKPLMSIT.JIGCD, dbo.TF002SISYKPLMS" & _
        "IT.SKAHZK, dbo.TF002SISYKPLMSIT.HINCD, SUM(dbo.TF002SISYKPLMSIT.PLSUU) AS PLSUU," & _
        " SUM(dbo.TF002SISYKPLMSIT.IRISUU) AS IRISUU FROM dbo.TF002SISYKPLT INNER JOIN db" & _
        "o.TF002SISYKPLMSIT ON dbo.TF002SISYKPLT.JIGCD = dbo.TF002SISYKPLMSIT.JIGCD AND d" & _
        "bo.TF002SISYKPLT.NENDO = dbo.TF002SISYKPLMSIT.NENDO AND dbo.TF002SISYKPLT.YEAR =" & _
        " dbo.TF002SISYKPLMSIT.YEAR AND dbo.TF002SISYKPLT.WEEK = dbo.TF002SISYKPLMSIT.WEE" & _
        "K AND dbo.TF002SISYKPLT.SKYTBI = dbo.TF002SISYKPLMSIT.SKAHZK AND dbo.TF002SISYKP" & _
        "LT.MRKKBN = dbo.TF002SISYKPLMSIT.MRKKBN GROUP BY dbo.TF002SISYKPLMSIT.WEEK, dbo." & _
        "TF002SISYKPLMSIT.JIGCD, dbo.TF002SISYKPLMSIT.SKAHZK, dbo.TF002SISYKPLMSIT.HINCD " & _
        "HAVING (dbo.TF002SISYKPLMSIT.WEEK = @WEEK) AND (dbo.TF002SISYKPLMSIT.HINCD LIKE " & _
        "@HINCD) AND (dbo.TF002SISYKPLMSIT.JIGCD LIKE @JIGCD) ORDER BY dbo.TF002SISYKPLMS" & _
        "IT.WEEK, dbo.TF002SISYKPLMSIT.JIGCD, dbo.TF002SISYKPLMSIT.SKAHZK"
        Me.SqlSelectCommand5.Connection = Me.SqlConnection1
        Me.SqlSelectCommand5.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WEEK", System.Data.SqlDbType.VarChar, 2, "WEEK"))
        Me.SqlSelectCommand5.Parameters.Add(New System.Data.SqlClient.SqlParameter("@HINCD", System.Data.SqlDbType.VarChar, 4, "HINCD"))
        Me.SqlSelectCommand5.Parameters.Add(New System.Data.SqlClient.SqlParameter("@JIGCD", System.Data.SqlDbType.VarChar, 3, "JIGCD"))
        '
        'daSaienMeisai
        '
        Me.daSaienMeisai.SelectCommand = Me.SqlSelectCommand6
        Me.daSaienMeisai.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF002SISYKPLMSIT", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("WEEK", "WEEK"), New System.Data.Common.DataColumnMapping("JIGCD", "JIGCD"), New System.Data.Common.DataColumnMapping("SKAHZK", "SKAHZK"), New System.Data.Common.DataColumnMapping("HINCD", "HINCD"), New System.Data.Common.DataColumnMapping("PLSUU", "PLSUU"), New System.Data.Common.DataColumnMapping("IRISUU", "IRISUU")})})
        '
        'SqlSelectCommand6
        '
        Me.SqlSelectCommand6.CommandText = "SELECT WEEK, JIGCD, SKAHZK, HINCD, SUM(PLSUU) AS PLSUU, SUM(IRISUU) AS IRISUU FRO" & _
        "M dbo.TF002SISYKPLMSIT GROUP BY WEEK, JIGCD, SKAHZK, HINCD HAVING (WEEK = @WEEK)" & _
        " AND (HINCD LIKE @HINCD) AND (JIGCD LIKE @JIGCD) ORDER BY WEEK, JIGCD, SKAHZK"
        Me.SqlSelectCommand6.Connection = Me.SqlConnection1
        Me.SqlSelectCommand6.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WEEK", System.Data.SqlDbType.VarChar, 2, "WEEK"))
        Me.SqlSelectCommand6.Parameters.Add(New System.Data.SqlClient.SqlParameter("@HINCD", System.Data.SqlDbType.VarChar, 4, "HINCD"))
        Me.SqlSelectCommand6.Parameters.Add(New System.Data.SqlClient.SqlParameter("@JIGCD", System.Data.SqlDbType.VarChar, 3, "JIGCD"))
        '
        'DsSaien1
        '
        Me.DsSaien1.DataSetName = "DsSaien"
        Me.DsSaien1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DsSaienMeisai1
        '
        Me.DsSaienMeisai1.DataSetName = "DsSaienMeisai"
        Me.DsSaienMeisai1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(832, 40)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "指図チェック"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(496, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "品名コード:"
        '
        'JgsCd
        '
        Me.JgsCd.Location = New System.Drawing.Point(576, 40)
        Me.JgsCd.Name = "JgsCd"
        Me.JgsCd.Size = New System.Drawing.Size(64, 19)
        Me.JgsCd.TabIndex = 9
        Me.JgsCd.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(576, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "DC(菜園):"
        '
        'DsWariate1
        '
        Me.DsWariate1.DataSetName = "DsWariate"
        Me.DsWariate1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'DsWariateMeisai1
        '
        Me.DsWariateMeisai1.DataSetName = "DsWariateMeisai"
        Me.DsWariateMeisai1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(920, 40)
        Me.Button3.Name = "Button3"
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "終　了"
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(744, 40)
        Me.Button4.Name = "Button4"
        Me.Button4.TabIndex = 12
        Me.Button4.Text = "クリア"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(304, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "DB Catalog:"
        '
        'Catalog
        '
        Me.Catalog.Location = New System.Drawing.Point(304, 40)
        Me.Catalog.Name = "Catalog"
        Me.Catalog.TabIndex = 14
        Me.Catalog.Text = "F001"
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 734)
        Me.Controls.Add(Me.Catalog)
        Me.Controls.Add(Me.JgsCd)
        Me.Controls.Add(Me.Hincd)
        Me.Controls.Add(Me.Week)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Kubun)
        Me.Controls.Add(Me.dGrid2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.dGrid)
        Me.Name = "Form1"
        Me.Text = "生鮮データチェック　割当・販売・出荷"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.dGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Kubun.ResumeLayout(False)
        CType(Me.DsHanbai1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsHanbaiMeisai1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsSaien1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsSaienMeisai1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsWariate1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsWariateMeisai1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
