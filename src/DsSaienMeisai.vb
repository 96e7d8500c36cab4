Option Strict Off
Option Explicit On

''' <summary>
''' Typed DataSet for Form1's farm-plan detail (daSaienMeisai): the table TF002SISYKPLMSIT with the
''' columns of the adapter's TableMappings, in the order of its SELECT.
''' </summary>
<System.ComponentModel.DesignerCategoryAttribute("code")> _
Public Class DsSaienMeisai
    Inherits DataSet

    Private tableTF002SISYKPLMSIT As TF002SISYKPLMSITDataTable

    ''' <summary>
    ''' DsSaien runs this constructor first and then replaces only DataSetName and Namespace, so a
    ''' column changed here changes DsSaien's table too.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        DataSetName = "DsSaienMeisai"
        Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DsSaienMeisai.xsd"
        ' String comparisons and sorts follow the ja-JP culture and, as the next line sets, ignore
        ' case.
        Locale = New System.Globalization.CultureInfo("ja-JP")
        CaseSensitive = False
        EnforceConstraints = True
        tableTF002SISYKPLMSIT = New TF002SISYKPLMSITDataTable
        Tables.Add(tableTF002SISYKPLMSIT)
    End Sub

    Public ReadOnly Property TF002SISYKPLMSIT() As TF002SISYKPLMSITDataTable
        Get
            Return Me.tableTF002SISYKPLMSIT
        End Get
    End Property

    Public Class TF002SISYKPLMSITDataTable
        Inherits DataTable

        Friend Sub New()
            ' Fill reaches this table only when the adapter's mapping names TF002SISYKPLMSIT
            ' exactly.
            MyBase.New("TF002SISYKPLMSIT")
            Me.Columns.Add("WEEK", GetType(System.String))
            Me.Columns.Add("JIGCD", GetType(System.String))
            Me.Columns.Add("SKAHZK", GetType(System.String))
            Me.Columns.Add("HINCD", GetType(System.String))
            ' PLSUU and IRISUU are the only Int32 columns; a value read into them is converted,
            ' and one beyond ±2,147,483,647 cannot be stored.
            Me.Columns.Add("PLSUU", GetType(System.Int32))
            Me.Columns.Add("IRISUU", GetType(System.Int32))
        End Sub
    End Class
End Class
