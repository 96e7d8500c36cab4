Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet for Form2's provisional-plan detail (daPlanMeisai): the table TF004KRPLMSIT with the
''' columns of the adapter's TableMappings, in the order of its SELECT.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DsPlanMeisai
    Inherits DataSet

    Private tableTF004KRPLMSIT As TF004KRPLMSITDataTable

    Public Sub New()
        MyBase.New()
        DataSetName = "DsPlanMeisai"
        Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DsPlanMeisai.xsd"
        Locale = New System.Globalization.CultureInfo("ja-JP")
        CaseSensitive = False
        EnforceConstraints = True
        tableTF004KRPLMSIT = New TF004KRPLMSITDataTable
        Tables.Add(tableTF004KRPLMSIT)
    End Sub

    Public ReadOnly Property TF004KRPLMSIT() As TF004KRPLMSITDataTable
        Get
            Return Me.tableTF004KRPLMSIT
        End Get
    End Property

    Public Class TF004KRPLMSITDataTable
        Inherits DataTable

        Friend Sub New()
            MyBase.New("TF004KRPLMSIT")
            Me.Columns.Add("SYKSSZB", GetType(System.String))
            Me.Columns.Add("SKSSZNO", GetType(System.String))
            Me.Columns.Add("HINCD", GetType(System.String))
            Me.Columns.Add("SURYO", GetType(System.Int32))
        End Sub
    End Class
End Class
