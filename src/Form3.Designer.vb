Partial Class Form3
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ShukaCd As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TodokeCd As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Route As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button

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
    Friend WithEvents SqlConnection1 As System.Data.SqlClient.SqlConnection
    Friend WithEvents daKeiroM As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents DsKeiroM1 As ZaikoChk.DsKeiroM
    Friend WithEvents KeiroGrid As System.Windows.Forms.DataGrid
    Friend WithEvents SqlSelectCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlInsertCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents SqlUpdateCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents KeiroCd As System.Windows.Forms.TextBox
    Friend WithEvents SqlDeleteCommand1 As System.Data.SqlClient.SqlCommand
    Friend WithEvents KeiroRouteGrid As System.Windows.Forms.DataGrid
    Friend WithEvents RouteGrid As System.Windows.Forms.DataGrid
    Friend WithEvents daKeiroRouteM As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand2 As System.Data.SqlClient.SqlCommand
    Friend WithEvents DsKeiroRouteM1 As ZaikoChk.DsKeiroRouteM
    Friend WithEvents daRouteM As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand3 As System.Data.SqlClient.SqlCommand
    Friend WithEvents DsRouteM1 As ZaikoChk.DsRouteM
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents KRHinmDataGrid As System.Windows.Forms.DataGrid
    Friend WithEvents daKeiroRouteHinM As System.Data.SqlClient.SqlDataAdapter
    Friend WithEvents SqlSelectCommand4 As System.Data.SqlClient.SqlCommand
    Friend WithEvents DsKeiroRouteHinM1 As ZaikoChk.DsKeiroRouteHinM
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Catalog As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.ShukaCd = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.TodokeCd = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Route = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.SqlConnection1 = New System.Data.SqlClient.SqlConnection
        Me.daKeiroM = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlDeleteCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlInsertCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlSelectCommand1 = New System.Data.SqlClient.SqlCommand
        Me.SqlUpdateCommand1 = New System.Data.SqlClient.SqlCommand
        Me.DsKeiroM1 = New ZaikoChk.DsKeiroM
        Me.KeiroGrid = New System.Windows.Forms.DataGrid
        Me.Label4 = New System.Windows.Forms.Label
        Me.KeiroCd = New System.Windows.Forms.TextBox
        Me.KeiroRouteGrid = New System.Windows.Forms.DataGrid
        Me.RouteGrid = New System.Windows.Forms.DataGrid
        Me.daKeiroRouteM = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand2 = New System.Data.SqlClient.SqlCommand
        Me.DsKeiroRouteM1 = New ZaikoChk.DsKeiroRouteM
        Me.daRouteM = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand3 = New System.Data.SqlClient.SqlCommand
        Me.DsRouteM1 = New ZaikoChk.DsRouteM
        Me.Button2 = New System.Windows.Forms.Button
        Me.KRHinmDataGrid = New System.Windows.Forms.DataGrid
        Me.daKeiroRouteHinM = New System.Data.SqlClient.SqlDataAdapter
        Me.SqlSelectCommand4 = New System.Data.SqlClient.SqlCommand
        Me.DsKeiroRouteHinM1 = New ZaikoChk.DsKeiroRouteHinM
        Me.Label5 = New System.Windows.Forms.Label
        Me.Catalog = New System.Windows.Forms.TextBox
        CType(Me.DsKeiroM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeiroGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeiroRouteGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RouteGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsKeiroRouteM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsRouteM1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KRHinmDataGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsKeiroRouteHinM1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(392, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "出荷元:"
        '
        'ShukaCd
        '
        Me.ShukaCd.Location = New System.Drawing.Point(392, 40)
        Me.ShukaCd.Name = "ShukaCd"
        Me.ShukaCd.TabIndex = 1
        Me.ShukaCd.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(504, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "届け先:"
        '
        'TodokeCd
        '
        Me.TodokeCd.Location = New System.Drawing.Point(504, 40)
        Me.TodokeCd.Name = "TodokeCd"
        Me.TodokeCd.TabIndex = 3
        Me.TodokeCd.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(728, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "ルート:"
        '
        'Route
        '
        Me.Route.Location = New System.Drawing.Point(728, 40)
        Me.Route.Name = "Route"
        Me.Route.TabIndex = 5
        Me.Route.Text = ""
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(840, 40)
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "検　索"
        '
        'SqlConnection1
        '
        Me.SqlConnection1.ConnectionString = "workstation id=ws01.example;packet size=4096;user id=sa;data source=dbserver.example;persist " & _
        "security info=True;initial catalog=F001;password=<password>"
        '
        'daKeiroM
        '
        Me.daKeiroM.DeleteCommand = Me.SqlDeleteCommand1
        Me.daKeiroM.InsertCommand = Me.SqlInsertCommand1
        Me.daKeiroM.SelectCommand = Me.SqlSelectCommand1
        Me.daKeiroM.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF001KEIROM", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("KEIROCD", "KEIROCD"), New System.Data.Common.DataColumnMapping("KEIRKBN", "KEIRKBN"), New System.Data.Common.DataColumnMapping("KEIROMS", "KEIROMS"), New System.Data.Common.DataColumnMapping("UNKEIKB", "UNKEIKB"), New System.Data.Common.DataColumnMapping("IDMTKBN", "IDMTKBN"), New System.Data.Common.DataColumnMapping("IDMTCD", "IDMTCD"), New System.Data.Common.DataColumnMapping("IDSKKBN", "IDSKKBN"), New System.Data.Common.DataColumnMapping("IDSKCD", "IDSKCD"), New System.Data.Common.DataColumnMapping("TYUKEIP", "TYUKEIP"), New System.Data.Common.DataColumnMapping("SISYACD", "SISYACD"), New System.Data.Common.DataColumnMapping("UNSOCD", "UNSOCD"), New System.Data.Common.DataColumnMapping("KRKYORI", "KRKYORI"), New System.Data.Common.DataColumnMapping("SYPTJKN", "SYPTJKN"), New System.Data.Common.DataColumnMapping("NOHINT", "NOHINT"), New System.Data.Common.DataColumnMapping("LETIME", "LETIME"), New System.Data.Common.DataColumnMapping("TYKLDTM", "TYKLDTM"), New System.Data.Common.DataColumnMapping("MOFUNOFG", "MOFUNOFG"), New System.Data.Common.DataColumnMapping("TUFUNOFG", "TUFUNOFG"), New System.Data.Common.DataColumnMapping("WEFUNOFG", "WEFUNOFG"), New System.Data.Common.DataColumnMapping("THFUNOFG", "THFUNOFG"), New System.Data.Common.DataColumnMapping("FRFUNOFG", "FRFUNOFG"), New System.Data.Common.DataColumnMapping("SAFUNOFG", "SAFUNOFG"), New System.Data.Common.DataColumnMapping("SUFUNOFG", "SUFUNOFG"), New System.Data.Common.DataColumnMapping("MINLOT", "MINLOT"), New System.Data.Common.DataColumnMapping("RUTCD", "RUTCD"), New System.Data.Common.DataColumnMapping("DELFLG", "DELFLG"), New System.Data.Common.DataColumnMapping("ENDUSR", "ENDUSR"), New System.Data.Common.DataColumnMapping("ENDPGM", "ENDPGM"), New System.Data.Common.DataColumnMapping("KOSYMD", "KOSYMD"), New System.Data.Common.DataColumnMapping("TSTAMP", "TSTAMP")})})
        Me.daKeiroM.UpdateCommand = Me.SqlUpdateCommand1
        '
        'SqlDeleteCommand1
        '
        Me.SqlDeleteCommand1.CommandText = "DELETE FROM TF001KEIROM WHERE (KEIROCD = @Original_KEIROCD) AND (DELFLG = @Origi" & _
        "nal_DELFLG OR @Original_DELFLG IS NULL AND DELFLG IS NULL) AND (ENDPGM = @Origin" & _
        "al_ENDPGM OR @Original_ENDPGM IS NULL AND ENDPGM IS NULL) AND (ENDUSR = @Origina" & _
        "l_ENDUSR OR @Original_ENDUSR IS NULL AND ENDUSR IS NULL) AND (FRFUNOFG = @Origin" & _
        "al_FRFUNOFG OR @Original_FRFUNOFG IS NULL AND FRFUNOFG IS NULL) AND (IDMTCD = @Or" & _
        "iginal_IDMTCD OR @Original_IDMTCD IS NULL AND IDMTCD IS NULL) AND (IDMTKBN = @Or" & _
        "iginal_IDMTKBN OR @Original_IDMTKBN IS NULL AND IDMTKBN IS NULL) AND (IDSKCD = @" & _
        "Original_IDSKCD OR @Original_IDSKCD IS NULL AND IDSKCD IS NULL) AND (IDSKKBN = @" & _
        "Original_IDSKKBN OR @Original_IDSKKBN IS NULL AND IDSKKBN IS NULL) AND (KEIRKBN " & _
        "= @Original_KEIRKBN OR @Original_KEIRKBN IS NULL AND KEIRKBN IS NULL) AND (KEIRO" & _
        "MS = @Original_KEIROMS OR @Original_KEIROMS IS NULL AND KEIROMS IS NULL) AND (KO" & _
        "SYMD = @Original_KOSYMD OR @Original_KOSYMD IS NULL AND KOSYMD IS NULL) AND (KRK" & _
        "YORI = @Original_KRKYORI) AND (LETIME = @Original_LETIME OR @Original_LETIME IS" & _
        " NULL AND LETIME IS NULL) AND (MINLOT = @Original_MINLOT OR @Original_MINLOT IS " & _
        "NULL AND MINLOT IS NULL) AND (MOFUNOFG = @Original_MOFUNOFG OR @Original_MOFUNOF" & _
        "G IS NULL AND MOFUNOFG IS NULL) AND (NOHINT = @Original_NOHINT OR @Original_NOHI" & _
        "NT IS NULL AND NOHINT IS NULL) AND (RUTCD = @Original_RUTCD OR @Original_RUTCD I" & _
        "S NULL AND RUTCD IS NULL) AND (SAFUNOFG = @Original_SAFUNOFG OR @Original_SAFUNO" & _
        "FG IS NULL AND SAFUNOFG IS NULL) AND (SISYACD = @Original_SISYACD OR @Original_S" & _
        "ISYACD IS NULL AND SISYACD IS NULL) AND (SUFUNOFG = @Original_SUFUNOFG OR @Origi" & _
        "nal_SUFUNOFG IS NULL AND SUFUNOFG IS NULL) AND (SYPTJKN = @Original_SYPTJKN OR @" & _
        "Original_SYPTJKN IS NULL AND SYPTJKN IS NULL) AND (THFUNOFG = @Original_THFUNOFG" & _
        " OR @Original_THFUNOFG IS NULL AND THFUNOFG IS NULL) AND (TSTAMP = @Original_TST" & _
        "AMP OR @Original_TSTAMP IS NULL AND TSTAMP IS NULL) AND (TUFUNOFG = @Original_TU" & _
        "FUNOFG OR @Original_TUFUNOFG IS NULL AND TUFUNOFG IS NULL) AND (TYKLDTM = @Origi" & _
        "nal_TYKLDTM OR @Original_TYKLDTM IS NULL AND TYKLDTM IS NULL) AND (TYUKEIP = @Or" & _
        "iginal_TYUKEIP OR @Original_TYUKEIP IS NULL AND TYUKEIP IS NULL) AND (UNKEIKB = " & _
        "@Original_UNKEIKB OR @Original_UNKEIKB IS NULL AND UNKEIKB IS NULL) AND (UNSOCD " & _
        "= @Original_UNSOCD OR @Original_UNSOCD IS NULL AND UNSOCD IS NULL) AND (WEFUNOFG" & _
        " = @Original_WEFUNOFG OR @Original_WEFUNOFG IS NULL AND WEFUNOFG IS NULL)"
        Me.SqlDeleteCommand1.Connection = Me.SqlConnection1
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KEIROCD", System.Data.SqlDbType.NVarChar, 11, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KEIROCD", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DELFLG", System.Data.SqlDbType.NVarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DELFLG", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_ENDPGM", System.Data.SqlDbType.NVarChar, 12, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ENDPGM", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_ENDUSR", System.Data.SqlDbType.NVarChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ENDUSR", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_FRFUNOFG", System.Data.SqlDbType.NVarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FRFUNOFG", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDMTCD", System.Data.SqlDbType.NVarChar, 3, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDMTCD", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDMTKBN", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDMTKBN", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDSKCD", System.Data.SqlDbType.NVarChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDSKCD", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDSKKBN", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDSKKBN", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KEIRKBN", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KEIRKBN", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KEIROMS", System.Data.SqlDbType.NVarChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KEIROMS", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KOSYMD", System.Data.SqlDbType.NVarChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KOSYMD", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KRKYORI", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KRKYORI", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_LETIME", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LETIME", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MINLOT", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MINLOT", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MOFUNOFG", System.Data.SqlDbType.NVarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MOFUNOFG", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_NOHINT", System.Data.SqlDbType.NVarChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NOHINT", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_RUTCD", System.Data.SqlDbType.NVarChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RUTCD", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SAFUNOFG", System.Data.SqlDbType.NVarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SAFUNOFG", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SISYACD", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SISYACD", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SUFUNOFG", System.Data.SqlDbType.NVarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SUFUNOFG", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SYPTJKN", System.Data.SqlDbType.NVarChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SYPTJKN", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_THFUNOFG", System.Data.SqlDbType.NVarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "THFUNOFG", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_TSTAMP", System.Data.SqlDbType.NVarChar, 17, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TSTAMP", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_TUFUNOFG", System.Data.SqlDbType.NVarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TUFUNOFG", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_TYKLDTM", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TYKLDTM", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_TYUKEIP", System.Data.SqlDbType.NVarChar, 3, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TYUKEIP", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_UNKEIKB", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UNKEIKB", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_UNSOCD", System.Data.SqlDbType.NVarChar, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UNSOCD", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlDeleteCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_WEFUNOFG", System.Data.SqlDbType.NVarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WEFUNOFG", System.Data.DataRowVersion.Original, Nothing))
        '
        'SqlInsertCommand1
        '
        Me.SqlInsertCommand1.CommandText = "INSERT INTO TF001KEIROM(KEIROCD, KEIRKBN, KEIROMS, UNKEIKB, IDMTKBN, IDMTCD, IDS" & _
        "KKBN, IDSKCD, TYUKEIP, SISYACD, UNSOCD, KRKYORI, SYPTJKN, NOHINT, LETIME, TYKLDT" & _
        "M, MOFUNOFG, TUFUNOFG, WEFUNOFG, THFUNOFG, FRFUNOFG, SAFUNOFG, SUFUNOFG, MINLOT," & _
        " RUTCD, DELFLG, ENDUSR, ENDPGM, KOSYMD, TSTAMP) VALUES (@KEIROCD, @KEIRKBN, @KEI" & _
        "ROMS, @UNKEIKB, @IDMTKBN, @IDMTCD, @IDSKKBN, @IDSKCD, @TYUKEIP, @SISYACD, @UNSOC" & _
        "D, @KRKYORI, @SYPTJKN, @NOHINT, @LETIME, @TYKLDTM, @MOFUNOFG, @TUFUNOFG, @WEFUNO" & _
        "FG, @THFUNOFG, @FRFUNOFG, @SAFUNOFG, @SUFUNOFG, @MINLOT, @RUTCD, @DELFLG, @ENDUS" & _
        "R, @ENDPGM, @KOSYMD, @TSTAMP); SELECT KEIROCD, KEIRKBN, KEIROMS, UNKEIKB, IDMTKB" & _
        "N, IDMTCD, IDSKKBN, IDSKCD, TYUKEIP, SISYACD, UNSOCD, KRKYORI, SYPTJKN, NOHINT, " & _
        "LETIME, TYKLDTM, MOFUNOFG, TUFUNOFG, WEFUNOFG, THFUNOFG, FRFUNOFG, SAFUNOFG, SUF" & _
        "UNOFG, MINLOT, RUTCD, DELFLG, ENDUSR, ENDPGM, KOSYMD, TSTAMP FROM TF001KEIROM WH" & _
        "ERE (KEIROCD = @KEIROCD)"
        Me.SqlInsertCommand1.Connection = Me.SqlConnection1
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KEIROCD", System.Data.SqlDbType.NVarChar, 11, "KEIROCD"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KEIRKBN", System.Data.SqlDbType.NVarChar, 2, "KEIRKBN"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KEIROMS", System.Data.SqlDbType.NVarChar, 60, "KEIROMS"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UNKEIKB", System.Data.SqlDbType.NVarChar, 2, "UNKEIKB"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDMTKBN", System.Data.SqlDbType.NVarChar, 2, "IDMTKBN"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDMTCD", System.Data.SqlDbType.NVarChar, 3, "IDMTCD"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDSKKBN", System.Data.SqlDbType.NVarChar, 2, "IDSKKBN"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDSKCD", System.Data.SqlDbType.NVarChar, 7, "IDSKCD"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TYUKEIP", System.Data.SqlDbType.NVarChar, 3, "TYUKEIP"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SISYACD", System.Data.SqlDbType.NVarChar, 2, "SISYACD"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UNSOCD", System.Data.SqlDbType.NVarChar, 4, "UNSOCD"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KRKYORI", System.Data.SqlDbType.Int, 4, "KRKYORI"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SYPTJKN", System.Data.SqlDbType.NVarChar, 5, "SYPTJKN"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NOHINT", System.Data.SqlDbType.NVarChar, 5, "NOHINT"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@LETIME", System.Data.SqlDbType.NVarChar, 2, "LETIME"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TYKLDTM", System.Data.SqlDbType.NVarChar, 2, "TYKLDTM"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MOFUNOFG", System.Data.SqlDbType.NVarChar, 1, "MOFUNOFG"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TUFUNOFG", System.Data.SqlDbType.NVarChar, 1, "TUFUNOFG"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WEFUNOFG", System.Data.SqlDbType.NVarChar, 1, "WEFUNOFG"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@THFUNOFG", System.Data.SqlDbType.NVarChar, 1, "THFUNOFG"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@FRFUNOFG", System.Data.SqlDbType.NVarChar, 1, "FRFUNOFG"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SAFUNOFG", System.Data.SqlDbType.NVarChar, 1, "SAFUNOFG"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SUFUNOFG", System.Data.SqlDbType.NVarChar, 1, "SUFUNOFG"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MINLOT", System.Data.SqlDbType.Int, 4, "MINLOT"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RUTCD", System.Data.SqlDbType.NVarChar, 5, "RUTCD"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DELFLG", System.Data.SqlDbType.NVarChar, 1, "DELFLG"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ENDUSR", System.Data.SqlDbType.NVarChar, 8, "ENDUSR"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ENDPGM", System.Data.SqlDbType.NVarChar, 12, "ENDPGM"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KOSYMD", System.Data.SqlDbType.NVarChar, 8, "KOSYMD"))
        Me.SqlInsertCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TSTAMP", System.Data.SqlDbType.NVarChar, 17, "TSTAMP"))
        '
        'SqlSelectCommand1
        '
        Me.SqlSelectCommand1.CommandText = "SELECT KEIROCD, KEIRKBN, KEIROMS, UNKEIKB, IDMTKBN, IDMTCD, IDSKKBN, IDSKCD, TYUK" & _
        "EIP, SISYACD, UNSOCD, KRKYORI, SYPTJKN, NOHINT, LETIME, TYKLDTM, MOFUNOFG, TUFUN" & _
        "OFG, WEFUNOFG, THFUNOFG, FRFUNOFG, SAFUNOFG, SUFUNOFG, MINLOT, RUTCD, DELFLG, EN" & _
        "DUSR, ENDPGM, KOSYMD, TSTAMP FROM TF001KEIROM WHERE (IDMTCD LIKE @IDMTCD) AND (ID" & _
        "SKCD LIKE @IDSKCD) AND (RUTCD LIKE @RUTCD) AND (KEIROCD LIKE @KEIROCD)"
        Me.SqlSelectCommand1.Connection = Me.SqlConnection1
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDMTCD", System.Data.SqlDbType.NVarChar, 3, "IDMTCD"))
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDSKCD", System.Data.SqlDbType.NVarChar, 7, "IDSKCD"))
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RUTCD", System.Data.SqlDbType.NVarChar, 5, "RUTCD"))
        Me.SqlSelectCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KEIROCD", System.Data.SqlDbType.NVarChar, 11, "KEIROCD"))
        '
        'SqlUpdateCommand1
        '
        Me.SqlUpdateCommand1.CommandText = "UPDATE TF001KEIROM SET KEIROCD = @KEIROCD, KEIRKBN = @KEIRKBN, KEIROMS = @KEIROMS" & _
        ", UNKEIKB = @UNKEIKB, IDMTKBN = @IDMTKBN, IDMTCD = @IDMTCD, IDSKKBN = @IDSKKBN, " & _
        "IDSKCD = @IDSKCD, TYUKEIP = @TYUKEIP, SISYACD = @SISYACD, UNSOCD = @UNSOCD, KRKY" & _
        "ORI = @KRKYORI, SYPTJKN = @SYPTJKN, NOHINT = @NOHINT, LETIME = @LETIME, TYKLDTM " & _
        "= @TYKLDTM, MOFUNOFG = @MOFUNOFG, TUFUNOFG = @TUFUNOFG, WEFUNOFG = @WEFUNOFG, TH" & _
        "FUNOFG = @THFUNOFG, FRFUNOFG = @FRFUNOFG, SAFUNOFG = @SAFUNOFG, SUFUNOFG = @SUFU" & _
        "NOFG, MINLOT = @MINLOT, RUTCD = @RUTCD, DELFLG = @DELFLG, ENDUSR = @ENDUSR, ENDP" & _
        "GM = @ENDPGM, KOSYMD = @KOSYMD, TSTAMP = @TSTAMP WHERE (KEIROCD = @Original_KEIR" & _
        "OCD) AND (DELFLG = @Original_DELFLG OR @Original_DELFLG IS NULL AND DELFLG IS NUL" & _
        "L) AND (ENDPGM = @Original_ENDPGM OR @Original_ENDPGM IS NULL AND ENDPGM IS NULL" & _
        ") AND (ENDUSR = @Original_ENDUSR OR @Original_ENDUSR IS NULL AND ENDUSR IS NULL)" & _
        " AND (FRFUNOFG = @Original_FRFUNOFG OR @Original_FRFUNOFG IS NULL AND FRFUNOFG I" & _
        "S NULL) AND (IDMTCD = @Original_IDMTCD OR @Original_IDMTCD IS NULL AND IDMTCD IS" & _
        " NULL) AND (IDMTKBN = @Original_IDMTKBN OR @Original_IDMTKBN IS NULL AND IDMTKBN " & _
        "IS NULL) AND (IDSKCD = @Original_IDSKCD OR @Original_IDSKCD IS NULL AND IDSKCD I" & _
        "S NULL) AND (IDSKKBN = @Original_IDSKKBN OR @Original_IDSKKBN IS NULL AND IDSKKB" & _
        "N IS NULL) AND (KEIRKBN = @Original_KEIRKBN OR @Original_KEIRKBN IS NULL AND KEIR" & _
        "KBN IS NULL) AND (KEIROMS = @Original_KEIROMS OR @Original_KEIROMS IS NULL AND KE" & _
        "IROMS IS NULL) AND (KOSYMD = @Original_KOSYMD OR @Original_KOSYMD IS NULL AND KOS" & _
        "YMD IS NULL) AND (KRKYORI = @Original_KRKYORI) AND (LETIME = @Original_LETIME OR" & _
        " @Original_LETIME IS NULL AND LETIME IS NULL) AND (MINLOT = @Original_MINLOT OR @" & _
        "Original_MINLOT IS NULL AND MINLOT IS NULL) AND (MOFUNOFG = @Original_MOFUNOFG OR" & _
        " @Original_MOFUNOFG IS NULL AND MOFUNOFG IS NULL) AND (NOHINT = @Original_NOHINT" & _
        " OR @Original_NOHINT IS NULL AND NOHINT IS NULL) AND (RUTCD = @Original_RUTCD OR " & _
        "@Original_RUTCD IS NULL AND RUTCD IS NULL) AND (SAFUNOFG = @Original_SAFUNOFG OR " & _
        "@Original_SAFUNOFG IS NULL AND SAFUNOFG IS NULL) AND (SISYACD = @Original_SISYACD" & _
        " OR @Original_SISYACD IS NULL AND SISYACD IS NULL) AND (SUFUNOFG = @Original_SUFU" & _
        "NOFG OR @Original_SUFUNOFG IS NULL AND SUFUNOFG IS NULL) AND (SYPTJKN = @Original" & _
        "_SYPTJKN OR @Original_SYPTJKN IS NULL AND SYPTJKN IS NULL) AND (THFUNOFG = @Origi" & _
        "nal_THFUNOFG OR @Original_THFUNOFG IS NULL AND THFUNOFG IS NULL) AND (TSTAMP = @O" & _
        "riginal_TSTAMP OR @Original_TSTAMP IS NULL AND TSTAMP IS NULL) AND (TUFUNOFG = @O" & _
        "riginal_TUFUNOFG OR @Original_TUFUNOFG IS NULL AND TUFUNOFG IS NULL) AND (TYKLDTM" & _
        " = @Original_TYKLDTM OR @Original_TYKLDTM IS NULL AND TYKLDTM IS NULL) AND (TYUKE" & _
        "IP = @Original_TYUKEIP OR @Original_TYUKEIP IS NULL AND TYUKEIP IS NULL) AND (UNK" & _
        "EIKB = @Original_UNKEIKB OR @Original_UNKEIKB IS NULL AND UNKEIKB IS NULL) AND (U" & _
        "NSOCD = @Original_UNSOCD OR @Original_UNSOCD IS NULL AND UNSOCD IS NULL) AND (WEF" & _
        "UNOFG = @Original_WEFUNOFG OR @Original_WEFUNOFG IS NULL AND WEFUNOFG IS NULL); S" & _
        "ELECT KEIROCD, KEIRKBN, KEIROMS, UNKEIKB, IDMTKBN, IDMTCD, IDSKKBN, IDSKCD, TYUKE" & _
        "IP, SISYACD, UNSOCD, KRKYORI, SYPTJKN, NOHINT, LETIME, TYKLDTM, MOFUNOFG, TUFUNOF" & _
        "G, WEFUNOFG, THFUNOFG, FRFUNOFG, SAFUNOFG, SUFUNOFG, MINLOT, RUTCD, DELFLG, ENDUS" & _
        "R, ENDPGM, KOSYMD, TSTAMP FROM TF001KEIROM WHERE (KEIROCD = @KEIROCD)"
        Me.SqlUpdateCommand1.Connection = Me.SqlConnection1
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KEIROCD", System.Data.SqlDbType.NVarChar, 11, "KEIROCD"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KEIRKBN", System.Data.SqlDbType.NVarChar, 2, "KEIRKBN"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KEIROMS", System.Data.SqlDbType.NVarChar, 60, "KEIROMS"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UNKEIKB", System.Data.SqlDbType.NVarChar, 2, "UNKEIKB"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDMTKBN", System.Data.SqlDbType.NVarChar, 2, "IDMTKBN"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDMTCD", System.Data.SqlDbType.NVarChar, 3, "IDMTCD"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDSKKBN", System.Data.SqlDbType.NVarChar, 2, "IDSKKBN"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@IDSKCD", System.Data.SqlDbType.NVarChar, 7, "IDSKCD"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TYUKEIP", System.Data.SqlDbType.NVarChar, 3, "TYUKEIP"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SISYACD", System.Data.SqlDbType.NVarChar, 2, "SISYACD"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@UNSOCD", System.Data.SqlDbType.NVarChar, 4, "UNSOCD"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KRKYORI", System.Data.SqlDbType.Int, 4, "KRKYORI"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SYPTJKN", System.Data.SqlDbType.NVarChar, 5, "SYPTJKN"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@NOHINT", System.Data.SqlDbType.NVarChar, 5, "NOHINT"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@LETIME", System.Data.SqlDbType.NVarChar, 2, "LETIME"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TYKLDTM", System.Data.SqlDbType.NVarChar, 2, "TYKLDTM"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MOFUNOFG", System.Data.SqlDbType.NVarChar, 1, "MOFUNOFG"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TUFUNOFG", System.Data.SqlDbType.NVarChar, 1, "TUFUNOFG"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@WEFUNOFG", System.Data.SqlDbType.NVarChar, 1, "WEFUNOFG"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@THFUNOFG", System.Data.SqlDbType.NVarChar, 1, "THFUNOFG"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@FRFUNOFG", System.Data.SqlDbType.NVarChar, 1, "FRFUNOFG"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SAFUNOFG", System.Data.SqlDbType.NVarChar, 1, "SAFUNOFG"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@SUFUNOFG", System.Data.SqlDbType.NVarChar, 1, "SUFUNOFG"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@MINLOT", System.Data.SqlDbType.Int, 4, "MINLOT"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RUTCD", System.Data.SqlDbType.NVarChar, 5, "RUTCD"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@DELFLG", System.Data.SqlDbType.NVarChar, 1, "DELFLG"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ENDUSR", System.Data.SqlDbType.NVarChar, 8, "ENDUSR"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@ENDPGM", System.Data.SqlDbType.NVarChar, 12, "ENDPGM"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KOSYMD", System.Data.SqlDbType.NVarChar, 8, "KOSYMD"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@TSTAMP", System.Data.SqlDbType.NVarChar, 17, "TSTAMP"))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KEIROCD", System.Data.SqlDbType.NVarChar, 11, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KEIROCD", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_DELFLG", System.Data.SqlDbType.NVarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "DELFLG", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_ENDPGM", System.Data.SqlDbType.NVarChar, 12, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ENDPGM", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_ENDUSR", System.Data.SqlDbType.NVarChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "ENDUSR", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_FRFUNOFG", System.Data.SqlDbType.NVarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "FRFUNOFG", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDMTCD", System.Data.SqlDbType.NVarChar, 3, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDMTCD", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDMTKBN", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDMTKBN", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDSKCD", System.Data.SqlDbType.NVarChar, 7, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDSKCD", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_IDSKKBN", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "IDSKKBN", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KEIRKBN", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KEIRKBN", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KEIROMS", System.Data.SqlDbType.NVarChar, 60, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KEIROMS", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KOSYMD", System.Data.SqlDbType.NVarChar, 8, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KOSYMD", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_KRKYORI", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "KRKYORI", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_LETIME", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "LETIME", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MINLOT", System.Data.SqlDbType.Int, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MINLOT", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_MOFUNOFG", System.Data.SqlDbType.NVarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "MOFUNOFG", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_NOHINT", System.Data.SqlDbType.NVarChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "NOHINT", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_RUTCD", System.Data.SqlDbType.NVarChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "RUTCD", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SAFUNOFG", System.Data.SqlDbType.NVarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SAFUNOFG", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SISYACD", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SISYACD", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SUFUNOFG", System.Data.SqlDbType.NVarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SUFUNOFG", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_SYPTJKN", System.Data.SqlDbType.NVarChar, 5, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "SYPTJKN", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_THFUNOFG", System.Data.SqlDbType.NVarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "THFUNOFG", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_TSTAMP", System.Data.SqlDbType.NVarChar, 17, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TSTAMP", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_TUFUNOFG", System.Data.SqlDbType.NVarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TUFUNOFG", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_TYKLDTM", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TYKLDTM", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_TYUKEIP", System.Data.SqlDbType.NVarChar, 3, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "TYUKEIP", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_UNKEIKB", System.Data.SqlDbType.NVarChar, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UNKEIKB", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_UNSOCD", System.Data.SqlDbType.NVarChar, 4, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "UNSOCD", System.Data.DataRowVersion.Original, Nothing))
        Me.SqlUpdateCommand1.Parameters.Add(New System.Data.SqlClient.SqlParameter("@Original_WEFUNOFG", System.Data.SqlDbType.NVarChar, 1, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "WEFUNOFG", System.Data.DataRowVersion.Original, Nothing))
        '
        'DsKeiroM1
        '
        Me.DsKeiroM1.DataSetName = "DsKeiroM"
        Me.DsKeiroM1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'KeiroGrid
        '
        Me.KeiroGrid.DataMember = ""
        Me.KeiroGrid.DataSource = Me.DsKeiroM1.TF001KEIROM
        Me.KeiroGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.KeiroGrid.Location = New System.Drawing.Point(16, 72)
        Me.KeiroGrid.Name = "KeiroGrid"
        Me.KeiroGrid.Size = New System.Drawing.Size(984, 136)
        Me.KeiroGrid.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(616, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "経路コード:"
        '
        'KeiroCd
        '
        Me.KeiroCd.Location = New System.Drawing.Point(616, 40)
        Me.KeiroCd.Name = "KeiroCd"
        Me.KeiroCd.TabIndex = 9
        Me.KeiroCd.Text = ""
        '
        'KeiroRouteGrid
        '
        Me.KeiroRouteGrid.DataMember = ""
        Me.KeiroRouteGrid.DataSource = Me.DsKeiroRouteM1.TF001KRRTM
        Me.KeiroRouteGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.KeiroRouteGrid.Location = New System.Drawing.Point(16, 216)
        Me.KeiroRouteGrid.Name = "KeiroRouteGrid"
        Me.KeiroRouteGrid.Size = New System.Drawing.Size(984, 120)
        Me.KeiroRouteGrid.TabIndex = 10
        '
        'RouteGrid
        '
        Me.RouteGrid.DataMember = ""
        Me.RouteGrid.DataSource = Me.DsRouteM1.TF001SEIRTM
        Me.RouteGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.RouteGrid.Location = New System.Drawing.Point(16, 344)
        Me.RouteGrid.Name = "RouteGrid"
        Me.RouteGrid.Size = New System.Drawing.Size(984, 100)
        Me.RouteGrid.TabIndex = 11
        '
        'daKeiroRouteM
        '
        Me.daKeiroRouteM.SelectCommand = Me.SqlSelectCommand2
        Me.daKeiroRouteM.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF001KRRTM", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("KEIROCD", "KEIROCD"), New System.Data.Common.DataColumnMapping("RUTCD", "RUTCD"), New System.Data.Common.DataColumnMapping("TNTNK", "TNTNK"), New System.Data.Common.DataColumnMapping("LETIME", "LETIME"), New System.Data.Common.DataColumnMapping("DELFLG", "DELFLG"), New System.Data.Common.DataColumnMapping("ENDUSR", "ENDUSR"), New System.Data.Common.DataColumnMapping("ENDPGM", "ENDPGM"), New System.Data.Common.DataColumnMapping("KOSYMD", "KOSYMD"), New System.Data.Common.DataColumnMapping("TSTAMP", "TSTAMP")})})
        '
        'SqlSelectCommand2
        '
        Me.SqlSelectCommand2.CommandText = "SELECT KEIROCD, RUTCD, TNTNK, LETIME, DELFLG, ENDUSR, ENDPGM, KOSYMD, TSTAMP FROM" & _
        " TF001KRRTM WHERE (KEIROCD LIKE @KEIROCD) AND (RUTCD LIKE @RUTCD)"
        Me.SqlSelectCommand2.Connection = Me.SqlConnection1
        Me.SqlSelectCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KEIROCD", System.Data.SqlDbType.NVarChar, 11, "KEIROCD"))
        Me.SqlSelectCommand2.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RUTCD", System.Data.SqlDbType.NVarChar, 5, "RUTCD"))
        '
        'DsKeiroRouteM1
        '
        Me.DsKeiroRouteM1.DataSetName = "DsKeiroRouteM"
        Me.DsKeiroRouteM1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'daRouteM
        '
        Me.daRouteM.SelectCommand = Me.SqlSelectCommand3
        Me.daRouteM.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF001SEIRTM", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("RUTCD", "RUTCD"), New System.Data.Common.DataColumnMapping("SISYACD", "SISYACD"), New System.Data.Common.DataColumnMapping("UNKEIKB", "UNKEIKB"), New System.Data.Common.DataColumnMapping("UNSOCD", "UNSOCD"), New System.Data.Common.DataColumnMapping("RUTMES", "RUTMES"), New System.Data.Common.DataColumnMapping("SYPTJKN", "SYPTJKN"), New System.Data.Common.DataColumnMapping("MINLOT", "MINLOT"), New System.Data.Common.DataColumnMapping("SYAUN", "SYAUN"), New System.Data.Common.DataColumnMapping("SYAUNMIN", "SYAUNMIN"), New System.Data.Common.DataColumnMapping("SYAUNMAX", "SYAUNMAX"), New System.Data.Common.DataColumnMapping("DELFLG", "DELFLG"), New System.Data.Common.DataColumnMapping("ENDUSR", "ENDUSR"), New System.Data.Common.DataColumnMapping("ENDPGM", "ENDPGM"), New System.Data.Common.DataColumnMapping("KOSYMD", "KOSYMD"), New System.Data.Common.DataColumnMapping("TSTAMP", "TSTAMP")})})
        '
        'SqlSelectCommand3
        '
        Me.SqlSelectCommand3.CommandText = "SELECT RUTCD, SISYACD, UNKEIKB, UNSOCD, RUTMES, SYPTJKN, MINLOT, SYAUN, SYAUNMIN," & _
        " SYAUNMAX, DELFLG, ENDUSR, ENDPGM, KOSYMD, TSTAMP FROM TF001SEIRTM WHERE (RUTCD " & _
        "LIKE @RUTCD)"
        Me.SqlSelectCommand3.Connection = Me.SqlConnection1
        Me.SqlSelectCommand3.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RUTCD", System.Data.SqlDbType.NVarChar, 5, "RUTCD"))
        '
        'DsRouteM1
        '
        Me.DsRouteM1.DataSetName = "DsRouteM"
        Me.DsRouteM1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(920, 40)
        Me.Button2.Name = "Button2"
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "クリア"
        '
        'KRHinmDataGrid
        '
        Me.KRHinmDataGrid.DataMember = ""
        Me.KRHinmDataGrid.DataSource = Me.DsKeiroRouteHinM1.TF001KRRTHINM
        Me.KRHinmDataGrid.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.KRHinmDataGrid.Location = New System.Drawing.Point(16, 448)
        Me.KRHinmDataGrid.Name = "KRHinmDataGrid"
        Me.KRHinmDataGrid.Size = New System.Drawing.Size(984, 248)
        Me.KRHinmDataGrid.TabIndex = 13
        '
        'daKeiroRouteHinM
        '
        Me.daKeiroRouteHinM.SelectCommand = Me.SqlSelectCommand4
        Me.daKeiroRouteHinM.TableMappings.AddRange(New System.Data.Common.DataTableMapping() {New System.Data.Common.DataTableMapping("Table", "TF001KRRTHINM", New System.Data.Common.DataColumnMapping() {New System.Data.Common.DataColumnMapping("KEIROCD", "KEIROCD"), New System.Data.Common.DataColumnMapping("RUTCD", "RUTCD"), New System.Data.Common.DataColumnMapping("HINCD", "HINCD"), New System.Data.Common.DataColumnMapping("UNSOTNK", "UNSOTNK"), New System.Data.Common.DataColumnMapping("DELFLG", "DELFLG"), New System.Data.Common.DataColumnMapping("ENDUSR", "ENDUSR"), New System.Data.Common.DataColumnMapping("ENDPGM", "ENDPGM"), New System.Data.Common.DataColumnMapping("KOSYMD", "KOSYMD"), New System.Data.Common.DataColumnMapping("TSTAMP", "TSTAMP")})})
        '
        'SqlSelectCommand4
        '
        Me.SqlSelectCommand4.CommandText = "SELECT KEIROCD, RUTCD, HINCD, UNSOTNK, DELFLG, ENDUSR, ENDPGM, KOSYMD, TSTAMP FRO" & _
        "M TF001KRRTHINM WHERE (KEIROCD = @KEIROCD) AND (RUTCD = @RUTCD)"
        Me.SqlSelectCommand4.Connection = Me.SqlConnection1
        Me.SqlSelectCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@KEIROCD", System.Data.SqlDbType.NVarChar, 11, "KEIROCD"))
        Me.SqlSelectCommand4.Parameters.Add(New System.Data.SqlClient.SqlParameter("@RUTCD", System.Data.SqlDbType.NVarChar, 5, "RUTCD"))
        '
        'DsKeiroRouteHinM1
        '
        Me.DsKeiroRouteHinM1.DataSetName = "DsKeiroRouteHinM"
        Me.DsKeiroRouteHinM1.Locale = New System.Globalization.CultureInfo("ja-JP")
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(280, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "DB Catalog:"
        '
        'Catalog
        '
        Me.Catalog.Location = New System.Drawing.Point(280, 40)
        Me.Catalog.Name = "Catalog"
        Me.Catalog.TabIndex = 15
        Me.Catalog.Text = "F001"
        '
        'Form3
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 12)
        Me.ClientSize = New System.Drawing.Size(1016, 710)
        Me.Controls.Add(Me.Catalog)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.KRHinmDataGrid)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.RouteGrid)
        Me.Controls.Add(Me.KeiroRouteGrid)
        Me.Controls.Add(Me.KeiroCd)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.KeiroGrid)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Route)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TodokeCd)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ShukaCd)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form3"
        Me.Text = "生鮮データチェック　経路関連"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DsKeiroM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeiroGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeiroRouteGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RouteGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsKeiroRouteM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsRouteM1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KRHinmDataGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsKeiroRouteHinM1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
