Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet for Form1's sales-plan summary (daHanbai). Its table TF002HNBPLMSIT has the same
''' columns as DsHanbaiMeisai's, so it inherits that class and changes only its names.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DsHanbai
    Inherits DsHanbaiMeisai

    Public Sub New()
        MyBase.New()
        DataSetName = "DsHanbai"
        Me.Namespace = "http://www.tempuri.org/DsHanbai.xsd"
    End Sub
End Class
