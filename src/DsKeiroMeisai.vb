Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet for Form2's shipping-route detail (daKeiroMeisai): the table TF004SYKKIRMSIT with the
''' columns of the adapter's TableMappings, in the order of its SELECT.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DsKeiroMeisai
    Inherits DataSet

    Private tableTF004SYKKIRMSIT As TF004SYKKIRMSITDataTable

    Public Sub New()
        MyBase.New()
        DataSetName = "DsKeiroMeisai"
        Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DsKeiroMeisai.xsd"
        ' Strings in this DataSet are compared and sorted under the ja-JP culture, without regard
        ' to case.
        Locale = New System.Globalization.CultureInfo("ja-JP")
        CaseSensitive = False
        EnforceConstraints = True
        tableTF004SYKKIRMSIT = New TF004SYKKIRMSITDataTable
        Tables.Add(tableTF004SYKKIRMSIT)
    End Sub

    ''' <summary>
    ''' Always the instance built in the constructor; the property has no setter.
    ''' </summary>
    Public ReadOnly Property TF004SYKKIRMSIT() As TF004SYKKIRMSITDataTable
        Get
            Return Me.tableTF004SYKKIRMSIT
        End Get
    End Property

    Public Class TF004SYKKIRMSITDataTable
        Inherits DataTable

        Friend Sub New()
            ' Rows arrive here only when the adapter maps its source to the name TF004SYKKIRMSIT.
            MyBase.New("TF004SYKKIRMSIT")
            Me.Columns.Add("SYKSSZB", GetType(System.String))
            Me.Columns.Add("SKSSZNO", GetType(System.String))
            Me.Columns.Add("KEIROCD", GetType(System.String))
            Me.Columns.Add("HINCD", GetType(System.String))
            ' SURYO is the only Int32 column, so it sorts by number; the other four are String and
            ' sort as text, "10" before "9".
            Me.Columns.Add("SURYO", GetType(System.Int32))
        End Sub
    End Class
End Class
