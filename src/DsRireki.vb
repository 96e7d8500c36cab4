Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet for Form2's trade history (daRireki): the table TF005TRHKRRKT with the
''' columns of the adapter's TableMappings, in the order of its SELECT.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DsRireki
    Inherits DataSet

    Private tableTF005TRHKRRKT As TF005TRHKRRKTDataTable

    ''' <summary>
    ''' Builds the one table and adds it to Tables; the property below returns that same instance.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        DataSetName = "DsRireki"
        Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DsRireki.xsd"
        Locale = New System.Globalization.CultureInfo("ja-JP")
        ' String filters and sorts here ignore case and follow the ja-JP culture.
        CaseSensitive = False
        EnforceConstraints = True
        tableTF005TRHKRRKT = New TF005TRHKRRKTDataTable
        Tables.Add(tableTF005TRHKRRKT)
    End Sub

    Public ReadOnly Property TF005TRHKRRKT() As TF005TRHKRRKTDataTable
        Get
            Return Me.tableTF005TRHKRRKT
        End Get
    End Property

    Public Class TF005TRHKRRKTDataTable
        Inherits DataTable

        Friend Sub New()
            ' Fill reaches this table only when the adapter's mapping names TF005TRHKRRKT exactly.
            MyBase.New("TF005TRHKRRKT")
            ' All six columns are String, so a DataView sort orders them as text: "10" before "9".
            Me.Columns.Add("SYKSSZB", GetType(System.String))
            Me.Columns.Add("SSZNO", GetType(System.String))
            Me.Columns.Add("SSZEDB", GetType(System.String))
            Me.Columns.Add("TDKCD", GetType(System.String))
            Me.Columns.Add("DENSOBI1", GetType(System.String))
            Me.Columns.Add("DENFLG1", GetType(System.String))
        End Sub
    End Class
End Class
