Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet for Form1's area-allocation detail (daWariateMeisai): the table TF003SYWRATPLMSIT with the
''' columns of the adapter's TableMappings, in the order of its SELECT.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DsWariateMeisai
    Inherits DataSet

    Private tableTF003SYWRATPLMSIT As TF003SYWRATPLMSITDataTable

    ''' <summary>
    ''' DsWariate runs this constructor before its own, which changes only DataSetName and
    ''' Namespace, so columns edited here change DsWariate's table too.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        DataSetName = "DsWariateMeisai"
        Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DsWariateMeisai.xsd"
        Locale = New System.Globalization.CultureInfo("ja-JP")
        CaseSensitive = False
        EnforceConstraints = True
        tableTF003SYWRATPLMSIT = New TF003SYWRATPLMSITDataTable
        Tables.Add(tableTF003SYWRATPLMSIT)
    End Sub

    Public ReadOnly Property TF003SYWRATPLMSIT() As TF003SYWRATPLMSITDataTable
        Get
            Return Me.tableTF003SYWRATPLMSIT
        End Get
    End Property

    Public Class TF003SYWRATPLMSITDataTable
        Inherits DataTable

        Friend Sub New()
            ' Fill reaches this table only when the adapter's mapping names TF003SYWRATPLMSIT
            ' exactly.
            MyBase.New("TF003SYWRATPLMSIT")
            Me.Columns.Add("WEEK", GetType(System.String))
            Me.Columns.Add("TDKCD", GetType(System.String))
            Me.Columns.Add("NYKHIZ", GetType(System.String))
            Me.Columns.Add("HINCD", GetType(System.String))
            ' SKASU is the only Int32 column; WEEK and YEAR are String, so they sort as text, "10"
            ' before "9".
            Me.Columns.Add("SKASU", GetType(System.Int32))
            Me.Columns.Add("YEAR", GetType(System.String))
        End Sub
    End Class
End Class
