Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet for Form3's route-item master (daKeiroRouteHinM): the table TF001KRRTHINM with the
''' columns of the adapter's TableMappings, in the order of its SELECT.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DsKeiroRouteHinM
    Inherits DataSet

    Private tableTF001KRRTHINM As TF001KRRTHINMDataTable

    Public Sub New()
        MyBase.New()
        DataSetName = "DsKeiroRouteHinM"
        Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DsKeiroRouteHinM.xsd"
        Locale = New System.Globalization.CultureInfo("ja-JP")
        CaseSensitive = False
        ' No keys are declared on the table, so this setting lets duplicate KEIROCD, RUTCD and
        ' HINCD rows load.
        EnforceConstraints = True
        tableTF001KRRTHINM = New TF001KRRTHINMDataTable
        Tables.Add(tableTF001KRRTHINM)
    End Sub

    ''' <summary>
    ''' Read-only view of the one table added in the constructor; callers cannot replace it.
    ''' </summary>
    Public ReadOnly Property TF001KRRTHINM() As TF001KRRTHINMDataTable
        Get
            Return Me.tableTF001KRRTHINM
        End Get
    End Property

    Public Class TF001KRRTHINMDataTable
        Inherits DataTable

        Friend Sub New()
            ' The adapter's mapping must name TF001KRRTHINM for Fill to load rows into this table.
            MyBase.New("TF001KRRTHINM")
            Me.Columns.Add("KEIROCD", GetType(System.String))
            Me.Columns.Add("RUTCD", GetType(System.String))
            Me.Columns.Add("HINCD", GetType(System.String))
            ' UNSOTNK is the only Int32 column; a value read into it is converted, and one beyond
            ' ±2,147,483,647 cannot be stored.
            Me.Columns.Add("UNSOTNK", GetType(System.Int32))
            Me.Columns.Add("DELFLG", GetType(System.String))
            Me.Columns.Add("ENDUSR", GetType(System.String))
            Me.Columns.Add("ENDPGM", GetType(System.String))
            Me.Columns.Add("KOSYMD", GetType(System.String))
            Me.Columns.Add("TSTAMP", GetType(System.String))
        End Sub
    End Class
End Class
