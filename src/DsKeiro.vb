Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet for Form2's shipping routes (daKeiro): the table TF004SYKKIRT with the
''' columns of the adapter's TableMappings, in the order of its SELECT.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DsKeiro
    Inherits DataSet

    ''' <summary>
    ''' Set only in the constructor and private, so the TF004SYKKIRT property always returns the
    ''' table held in Tables.
    ''' </summary>
    Private tableTF004SYKKIRT As TF004SYKKIRTDataTable

    Public Sub New()
        MyBase.New()
        DataSetName = "DsKeiro"
        Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DsKeiro.xsd"
        ' The ja-JP culture decides how this DataSet compares and sorts strings, as in Select
        ' filters and DataView sorts.
        Locale = New System.Globalization.CultureInfo("ja-JP")
        ' Case-insensitive: a filter such as KEIROCD = 'a1' also matches a row holding 'A1'.
        CaseSensitive = False
        EnforceConstraints = True
        tableTF004SYKKIRT = New TF004SYKKIRTDataTable
        Tables.Add(tableTF004SYKKIRT)
    End Sub

    ''' <summary>
    ''' Read-only, so callers cannot swap the table; removing it from Tables would leave this
    ''' returning a table outside the DataSet.
    ''' </summary>
    Public ReadOnly Property TF004SYKKIRT() As TF004SYKKIRTDataTable
        Get
            Return Me.tableTF004SYKKIRT
        End Get
    End Property

    Public Class TF004SYKKIRTDataTable
        Inherits DataTable

        Friend Sub New()
            ' Fill puts rows here only when the adapter's mapping names TF004SYKKIRT exactly;
            ' under any other name it goes to a different table.
            MyBase.New("TF004SYKKIRT")
            ' Every column is String, so sorting and comparing go by text: "10" orders before "9".
            Me.Columns.Add("SYKSSZB", GetType(System.String))
            Me.Columns.Add("SKSSZNO", GetType(System.String))
            Me.Columns.Add("KEIROCD", GetType(System.String))
            Me.Columns.Add("UNKEIKB", GetType(System.String))
            Me.Columns.Add("IDMTKBN", GetType(System.String))
            Me.Columns.Add("IDMTCD", GetType(System.String))
            Me.Columns.Add("IDSKKBN", GetType(System.String))
            Me.Columns.Add("IDSKCD", GetType(System.String))
            Me.Columns.Add("TYUKEIP", GetType(System.String))
            Me.Columns.Add("SISYACD", GetType(System.String))
            Me.Columns.Add("UNSOCD", GetType(System.String))
            Me.Columns.Add("SYPTJKN", GetType(System.String))
            Me.Columns.Add("NOHINT", GetType(System.String))
            Me.Columns.Add("LETIME", GetType(System.String))
            Me.Columns.Add("RUTCD", GetType(System.String))
        End Sub
    End Class
End Class
