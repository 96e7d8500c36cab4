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
    Friend WithEvents SashzuNo As System.Windows.Forms.TextBox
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
    Friend WithEvents CataLog As System.Windows.Forms.TextBox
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
