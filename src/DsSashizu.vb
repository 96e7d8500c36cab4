Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet for Form2's shipping instructions (daSashizu): the table TF004SYKSSZT with the
''' columns of the adapter's TableMappings, in the order of its SELECT.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DsSashizu
    Inherits DataSet

    ''' <summary>
    ''' Set only in the constructor, so the TF004SYKSSZT property always returns the table held in
    ''' Tables.
    ''' </summary>
    Private tableTF004SYKSSZT As TF004SYKSSZTDataTable

    Public Sub New()
        MyBase.New()
        DataSetName = "DsSashizu"
        Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DsSashizu.xsd"
        Locale = New System.Globalization.CultureInfo("ja-JP")
        ' Case-insensitive: a filter such as KEIROCD = 'a1' also finds a row holding 'A1', and
        ' sorting follows the ja-JP culture.
        CaseSensitive = False
        EnforceConstraints = True
        tableTF004SYKSSZT = New TF004SYKSSZTDataTable
        Tables.Add(tableTF004SYKSSZT)
    End Sub

    ''' <summary>
    ''' No setter, so callers always share the table created in the constructor.
    ''' </summary>
    Public ReadOnly Property TF004SYKSSZT() As TF004SYKSSZTDataTable
        Get
            Return Me.tableTF004SYKSSZT
        End Get
    End Property

    Public Class TF004SYKSSZTDataTable
        Inherits DataTable

        Friend Sub New()
            ' The adapter's mapping must name TF004SYKSSZT exactly for Fill to put rows here.
            MyBase.New("TF004SYKSSZT")
            ' All thirteen columns are String, including YEAR and WEEK, so sorting goes by text:
            ' "10" before "9".
            Me.Columns.Add("SYKSSZB", GetType(System.String))
            Me.Columns.Add("SKSSZNO", GetType(System.String))
            Me.Columns.Add("SSZKBN", GetType(System.String))
            Me.Columns.Add("YEAR", GetType(System.String))
            Me.Columns.Add("WEEK", GetType(System.String))
            Me.Columns.Add("SKMCD", GetType(System.String))
            Me.Columns.Add("SKYTBI", GetType(System.String))
            Me.Columns.Add("IDMTCD", GetType(System.String))
            Me.Columns.Add("KEIROCD", GetType(System.String))
            Me.Columns.Add("RUTCD", GetType(System.String))
            Me.Columns.Add("UNSOCD", GetType(System.String))
            Me.Columns.Add("TDKCD", GetType(System.String))
            Me.Columns.Add("HOSTSJIK", GetType(System.String))
        End Sub
    End Class
End Class
