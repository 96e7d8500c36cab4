Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet for Form3's route-route master (daKeiroRouteM): the table TF001KRRTM with the
''' columns of the adapter's TableMappings, in the order of its SELECT.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DsKeiroRouteM
    Inherits DataSet

    Private tableTF001KRRTM As TF001KRRTMDataTable

    Public Sub New()
        MyBase.New()
        DataSetName = "DsKeiroRouteM"
        Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DsKeiroRouteM.xsd"
        Locale = New System.Globalization.CultureInfo("ja-JP")
        CaseSensitive = False
        ' The table declares no key, so rows repeating a KEIROCD and RUTCD pair are still
        ' accepted.
        EnforceConstraints = True
        tableTF001KRRTM = New TF001KRRTMDataTable
        Tables.Add(tableTF001KRRTM)
    End Sub

    ''' <summary>
    ''' Read-only: always the table created in the constructor.
    ''' </summary>
    Public ReadOnly Property TF001KRRTM() As TF001KRRTMDataTable
        Get
            Return Me.tableTF001KRRTM
        End Get
    End Property

    Public Class TF001KRRTMDataTable
        Inherits DataTable

        Friend Sub New()
            ' Only an adapter mapping to exactly TF001KRRTM puts rows into this table.
            MyBase.New("TF001KRRTM")
            Me.Columns.Add("KEIROCD", GetType(System.String))
            Me.Columns.Add("RUTCD", GetType(System.String))
            ' TNTNK is the only Int32 column and sorts by number; every other column is String and
            ' sorts as text, "10" before "9".
            Me.Columns.Add("TNTNK", GetType(System.Int32))
            Me.Columns.Add("LETIME", GetType(System.String))
            Me.Columns.Add("DELFLG", GetType(System.String))
            Me.Columns.Add("ENDUSR", GetType(System.String))
            Me.Columns.Add("ENDPGM", GetType(System.String))
            Me.Columns.Add("KOSYMD", GetType(System.String))
            Me.Columns.Add("TSTAMP", GetType(System.String))
        End Sub
    End Class
End Class
