Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet for Form3's route master (daRouteM): the table TF001SEIRTM with the
''' columns of the adapter's TableMappings, in the order of its SELECT.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DsRouteM
    Inherits DataSet

    ''' <summary>
    ''' Assigned only in the constructor, so the TF001SEIRTM property always returns the table held
    ''' in Tables.
    ''' </summary>
    Private tableTF001SEIRTM As TF001SEIRTMDataTable

    Public Sub New()
        MyBase.New()
        DataSetName = "DsRouteM"
        Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DsRouteM.xsd"
        Locale = New System.Globalization.CultureInfo("ja-JP")
        ' Filters such as RUTCD = 'r1' also match 'R1', and string sorting follows the ja-JP
        ' culture.
        CaseSensitive = False
        EnforceConstraints = True
        tableTF001SEIRTM = New TF001SEIRTMDataTable
        Tables.Add(tableTF001SEIRTM)
    End Sub

    Public ReadOnly Property TF001SEIRTM() As TF001SEIRTMDataTable
        Get
            ' Read-only: callers share this one table and cannot put another in its place.
            Return Me.tableTF001SEIRTM
        End Get
    End Property

    Public Class TF001SEIRTMDataTable
        Inherits DataTable

        Friend Sub New()
            ' The adapter's mapping must name TF001SEIRTM exactly for Fill to load into this
            ' table.
            MyBase.New("TF001SEIRTM")
            Me.Columns.Add("RUTCD", GetType(System.String))
            Me.Columns.Add("SISYACD", GetType(System.String))
            Me.Columns.Add("UNKEIKB", GetType(System.String))
            Me.Columns.Add("UNSOCD", GetType(System.String))
            Me.Columns.Add("RUTMES", GetType(System.String))
            Me.Columns.Add("SYPTJKN", GetType(System.String))
            ' MINLOT, SYAUN, SYAUNMIN and SYAUNMAX are the only Int32 columns and sort by number;
            ' the rest are String and sort as text, "10" before "9".
            Me.Columns.Add("MINLOT", GetType(System.Int32))
            Me.Columns.Add("SYAUN", GetType(System.Int32))
            Me.Columns.Add("SYAUNMIN", GetType(System.Int32))
            Me.Columns.Add("SYAUNMAX", GetType(System.Int32))
            Me.Columns.Add("DELFLG", GetType(System.String))
            Me.Columns.Add("ENDUSR", GetType(System.String))
            Me.Columns.Add("ENDPGM", GetType(System.String))
            Me.Columns.Add("KOSYMD", GetType(System.String))
            Me.Columns.Add("TSTAMP", GetType(System.String))
        End Sub
    End Class
End Class
