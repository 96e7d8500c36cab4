Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet for Form1's farm-plan summary (daSaien). Its table TF002SISYKPLMSIT has the same
''' columns as DsSaienMeisai's, so it inherits that class and changes only its names.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DsSaien
    Inherits DsSaienMeisai

    Public Sub New()
        MyBase.New()
        DataSetName = "DsSaien"
        Me.Namespace = "http://www.tempuri.org/DsSaien.xsd"
    End Sub
End Class
