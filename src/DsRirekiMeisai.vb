Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet for Form2's trade-history detail (daRirekiMeisai): the table TF005TRHKRRKMSIT with the
''' columns of the adapter's TableMappings, in the order of its SELECT.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DsRirekiMeisai
    Inherits DataSet

    Private tableTF005TRHKRRKMSIT As TF005TRHKRRKMSITDataTable

    Public Sub New()
        MyBase.New()
        DataSetName = "DsRirekiMeisai"
        Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DsRirekiMeisai.xsd"
        ' String comparisons in this DataSet follow the ja-JP culture and, as the next line sets,
        ' ignore case.
        Locale = New System.Globalization.CultureInfo("ja-JP")
        CaseSensitive = False
        EnforceConstraints = True
        tableTF005TRHKRRKMSIT = New TF005TRHKRRKMSITDataTable
        Tables.Add(tableTF005TRHKRRKMSIT)
    End Sub

    ''' <summary>
    ''' No setter, so this always returns the table created in the constructor.
    ''' </summary>
    Public ReadOnly Property TF005TRHKRRKMSIT() As TF005TRHKRRKMSITDataTable
        Get
            Return Me.tableTF005TRHKRRKMSIT
        End Get
    End Property

    Public Class TF005TRHKRRKMSITDataTable
        Inherits DataTable

        Friend Sub New()
            ' Rows load here only when the adapter maps its source to exactly TF005TRHKRRKMSIT.
            MyBase.New("TF005TRHKRRKMSIT")
            Me.Columns.Add("SYKSSZB", GetType(System.String))
            Me.Columns.Add("SSZNO", GetType(System.String))
            Me.Columns.Add("SSZEDB", GetType(System.String))
            Me.Columns.Add("HINCD", GetType(System.String))
            ' SURYO is the only Int32 column; a value read into it is converted, and one beyond
            ' ±2,147,483,647 cannot be stored.
            Me.Columns.Add("SURYO", GetType(System.Int32))
            Me.Columns.Add("DENSOBI1", GetType(System.String))
            Me.Columns.Add("DENFLG1", GetType(System.String))
        End Sub
    End Class
End Class
