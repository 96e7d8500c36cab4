Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet for Form1's area-allocation summary (daWariate). Its table TF003SYWRATPLMSIT has the same
''' columns as DsWariateMeisai's, so it inherits that class and changes only its names.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DsWariate
    Inherits DsWariateMeisai

    Public Sub New()
        MyBase.New()
        DataSetName = "DsWariate"
        Me.Namespace = "http://www.tempuri.org/DsWariate.xsd"
    End Sub
End Class
