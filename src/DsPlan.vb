Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet for Form2's provisional plan (daPlan): the table TF004KRPLT with the
''' columns of the adapter's TableMappings, in the order of its SELECT.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DsPlan
    Inherits DataSet

    Private tableTF004KRPLT As TF004KRPLTDataTable

    Public Sub New()
        MyBase.New()
        DataSetName = "DsPlan"
        Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DsPlan.xsd"
        Locale = New System.Globalization.CultureInfo("ja-JP")
        CaseSensitive = False
        EnforceConstraints = True
        tableTF004KRPLT = New TF004KRPLTDataTable
        Tables.Add(tableTF004KRPLT)
    End Sub

    Public ReadOnly Property TF004KRPLT() As TF004KRPLTDataTable
        Get
            Return Me.tableTF004KRPLT
        End Get
    End Property

    Public Class TF004KRPLTDataTable
        Inherits DataTable

        Friend Sub New()
            MyBase.New("TF004KRPLT")
            Me.Columns.Add("SYKSSZB", GetType(System.String))
            Me.Columns.Add("SKSSZNO", GetType(System.String))
            Me.Columns.Add("TDKCD", GetType(System.String))
        End Sub
    End Class
End Class
