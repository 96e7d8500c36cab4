Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet for Form2's shipping-instruction detail (daSashizuMeisai): the table TF004SYKSSZMSIT with the
''' columns of the adapter's TableMappings, in the order of its SELECT.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DsSashizuMeisai
    Inherits DataSet

    Private tableTF004SYKSSZMSIT As TF004SYKSSZMSITDataTable

    Public Sub New()
        MyBase.New()
        DataSetName = "DsSashizuMeisai"
        Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DsSashizuMeisai.xsd"
        Locale = New System.Globalization.CultureInfo("ja-JP")
        CaseSensitive = False
        ' No key or unique constraint is declared, so rows repeating the same SYKSSZB, SKSSZNO and
        ' HINCD still load.
        EnforceConstraints = True
        tableTF004SYKSSZMSIT = New TF004SYKSSZMSITDataTable
        Tables.Add(tableTF004SYKSSZMSIT)
    End Sub

    Public ReadOnly Property TF004SYKSSZMSIT() As TF004SYKSSZMSITDataTable
        Get
            Return Me.tableTF004SYKSSZMSIT
        End Get
    End Property

    Public Class TF004SYKSSZMSITDataTable
        Inherits DataTable

        Friend Sub New()
            ' Rows load here only when the adapter maps its source to exactly TF004SYKSSZMSIT.
            MyBase.New("TF004SYKSSZMSIT")
            Me.Columns.Add("SYKSSZB", GetType(System.String))
            Me.Columns.Add("SKSSZNO", GetType(System.String))
            Me.Columns.Add("HINCD", GetType(System.String))
            ' SURYO is the only Int32 column and sorts by number; the other three are String and
            ' sort as text.
            Me.Columns.Add("SURYO", GetType(System.Int32))
        End Sub
    End Class
End Class
