Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet for Form3's route master (daKeiroM): the table TF001KEIROM with the
''' columns of the adapter's TableMappings, in the order of its SELECT.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DsKeiroM
    Inherits DataSet

    ''' <summary>
    ''' Set only in the constructor and private, so the TF001KEIROM property always hands out the
    ''' table held in Tables.
    ''' </summary>
    Private tableTF001KEIROM As TF001KEIROMDataTable

    Public Sub New()
        MyBase.New()
        DataSetName = "DsKeiroM"
        Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DsKeiroM.xsd"
        ' The ja-JP culture decides how this DataSet compares and sorts strings, as in Select
        ' filters and DataView sorts.
        Locale = New System.Globalization.CultureInfo("ja-JP")
        ' Case-insensitive: a filter KEIROCD = 'a1' also finds a row holding 'A1'.
        CaseSensitive = False
        ' No key or unique constraint is declared, so rows sharing a KEIROCD still load side by
        ' side despite this setting.
        EnforceConstraints = True
        tableTF001KEIROM = New TF001KEIROMDataTable
        Tables.Add(tableTF001KEIROM)
    End Sub

    ''' <summary>
    ''' Read-only, so callers cannot swap the table; removing it from Tables would leave this
    ''' returning a table outside the DataSet.
    ''' </summary>
    Public ReadOnly Property TF001KEIROM() As TF001KEIROMDataTable
        Get
            Return Me.tableTF001KEIROM
        End Get
    End Property

    Public Class TF001KEIROMDataTable
        Inherits DataTable

        Friend Sub New()
            ' Fill fills this table only when the adapter's mapping names TF001KEIROM exactly.
            MyBase.New("TF001KEIROM")
            ' Apart from KRKYORI and MINLOT every column is String, so sorting goes by text: "10"
            ' comes before "9".
            Me.Columns.Add("KEIROCD", GetType(System.String))
            Me.Columns.Add("KEIRKBN", GetType(System.String))
            Me.Columns.Add("KEIROMS", GetType(System.String))
            Me.Columns.Add("UNKEIKB", GetType(System.String))
            Me.Columns.Add("IDMTKBN", GetType(System.String))
            Me.Columns.Add("IDMTCD", GetType(System.String))
            Me.Columns.Add("IDSKKBN", GetType(System.String))
            Me.Columns.Add("IDSKCD", GetType(System.String))
            Me.Columns.Add("TYUKEIP", GetType(System.String))
            Me.Columns.Add("SISYACD", GetType(System.String))
            Me.Columns.Add("UNSOCD", GetType(System.String))
            ' Int32: a number read into it is converted, and one beyond ±2,147,483,647 cannot be
            ' stored.
            Me.Columns.Add("KRKYORI", GetType(System.Int32))
            Me.Columns.Add("SYPTJKN", GetType(System.String))
            Me.Columns.Add("NOHINT", GetType(System.String))
            Me.Columns.Add("LETIME", GetType(System.String))
            Me.Columns.Add("TYKLDTM", GetType(System.String))
            Me.Columns.Add("MOFUNOFG", GetType(System.String))
            Me.Columns.Add("TUFUNOFG", GetType(System.String))
            Me.Columns.Add("WEFUNOFG", GetType(System.String))
            Me.Columns.Add("THFUNOFG", GetType(System.String))
            Me.Columns.Add("FRFUNOFG", GetType(System.String))
            Me.Columns.Add("SAFUNOFG", GetType(System.String))
            Me.Columns.Add("SUFUNOFG", GetType(System.String))
            Me.Columns.Add("MINLOT", GetType(System.Int32))
            Me.Columns.Add("RUTCD", GetType(System.String))
            Me.Columns.Add("DELFLG", GetType(System.String))
            Me.Columns.Add("ENDUSR", GetType(System.String))
            Me.Columns.Add("ENDPGM", GetType(System.String))
            Me.Columns.Add("KOSYMD", GetType(System.String))
            Me.Columns.Add("TSTAMP", GetType(System.String))
        End Sub
    End Class
End Class
