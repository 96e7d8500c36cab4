' Defines a typed ADO.NET DataSet that holds one table of six columns (five required strings and
' one nullable integer) under a Japanese locale. The outer set, its nested table class, row class
' and event-args class work together: the set creates or rebuilds the table, the table owns cached
' column references that the row properties read through, and row events are rethrown as typed
' events. Whenever the table is rebuilt from a schema or XML, the table must be added, then
' merged, then InitVars must run so the cached column fields point at the live columns.
Option Strict Off
Option Explicit On

<Serializable(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.ComponentModel.ToolboxItem(True), _
 System.Diagnostics.DebuggerStepThrough()> _
Public Class DsHanbaiMeisai
    Inherits DataSet

    ''' <summary>
    ''' Cached typed reference to the single table; it is refreshed by InitVars and is Nothing once
    ''' the table is removed from Tables.
    ''' </summary>
    Private tableTF002HNBPLMSIT As TF002HNBPLMSITDataTable

    Public Sub New()
        MyBase.New()

        InitClass()

        ' One handler serves both collections, so removing a table or a relation makes the set
        ' re-resolve its cached table reference.
        Dim schemaChangedHandler As New System.ComponentModel.CollectionChangeEventHandler(AddressOf SchemaChanged)

        AddHandler Tables.CollectionChanged, schemaChangedHandler
        AddHandler Relations.CollectionChanged, schemaChangedHandler
    End Sub

    ''' <summary>
    ''' Deserialization path: if the stream carries an "XmlSchema" string, the shape is rebuilt from
    ''' that schema; otherwise the fixed shape from InitClass is used, and row data is then loaded
    ''' by GetSerializationData in both cases.
    ''' </summary>
    Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
        MyBase.New()

        Dim strSchema As String = CStr(info.GetValue("XmlSchema", GetType(String)))

        If Not strSchema Is Nothing Then
            Dim ds As DataSet = New DataSet
            ds.ReadXmlSchema(New Xml.XmlTextReader(New System.IO.StringReader(strSchema)))

            ' The typed table is added before Merge so that Merge finds a table with the same name
            ' and fills it rather than adding a plain DataTable; Merge with
            ' MissingSchemaAction.Add then supplies the columns.
            If Not (ds.Tables("TF002HNBPLMSIT") Is Nothing) Then
                Tables.Add(New TF002HNBPLMSITDataTable(ds.Tables("TF002HNBPLMSIT")))
            End If

            DataSetName = ds.DataSetName
            Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Locale = ds.Locale
            CaseSensitive = ds.CaseSensitive
            EnforceConstraints = ds.EnforceConstraints
            Merge(ds, False, MissingSchemaAction.Add)
            ' Must follow Merge, because the columns only exist after it; called earlier, every
            ' cached column field would be Nothing.
            InitVars()
        Else
            InitClass()
        End If
        GetSerializationData(info, context)
        Dim schemaChangedHandler As New System.ComponentModel.CollectionChangeEventHandler(AddressOf SchemaChanged)

        AddHandler Tables.CollectionChanged, schemaChangedHandler
        AddHandler Relations.CollectionChanged, schemaChangedHandler
    End Sub

    <System.ComponentModel.Browsable(False), System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Content)> _
    Public ReadOnly Property TF002HNBPLMSIT() As TF002HNBPLMSITDataTable
        Get
            Return Me.tableTF002HNBPLMSIT
        End Get
    End Property

    Public Overrides Function Clone() As DataSet
        ' The base clone copies the schema into a new instance of this type, but its cached field
        ' may not match the cloned table, so InitVars rebinds it by name.
        Dim clnDs As DsHanbaiMeisai = CType(MyBase.Clone, DsHanbaiMeisai)
        clnDs.InitVars()
        Return clnDs
    End Function

    ''' <summary>
    ''' Returning False here and for relations keeps tables and relations from being written out
    ''' separately; the schema string read back in the deserialization constructor describes them
    ''' instead.
    ''' </summary>
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return False
    End Function

    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Reset empties the set first, so tables and settings come only from the incoming XML; the
    ''' rest mirrors the schema branch of the deserialization constructor, ending with InitVars for
    ''' the same reason.
    ''' </summary>
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Xml.XmlReader)
        Reset()
        Dim ds As DataSet = New DataSet
        ds.ReadXml(reader)

        If Not (ds.Tables("TF002HNBPLMSIT") Is Nothing) Then
            Tables.Add(New TF002HNBPLMSITDataTable(ds.Tables("TF002HNBPLMSIT")))
        End If

        DataSetName = ds.DataSetName
        Prefix = ds.Prefix
        Me.Namespace = ds.Namespace
        Locale = ds.Locale
        CaseSensitive = ds.CaseSensitive
        EnforceConstraints = ds.EnforceConstraints
        Merge(ds, False, MissingSchemaAction.Add)
        InitVars()
    End Sub

    Protected Overrides Function GetSchemaSerializable() As Xml.Schema.XmlSchema
        Dim stream As IO.MemoryStream = New IO.MemoryStream
        WriteXmlSchema(New Xml.XmlTextWriter(stream, Nothing))
        ' The stream is rewound after writing; without this the reader would start at the end and
        ' find no schema.
        stream.Position = 0
        Return Xml.Schema.XmlSchema.Read(New Xml.XmlTextReader(stream), Nothing)
    End Function

    ''' <summary>
    ''' Looks the table up by name rather than trusting the field, so after a removal the field
    ''' becomes Nothing and the table's own InitVars is skipped.
    ''' </summary>
    Friend Sub InitVars()
        tableTF002HNBPLMSIT = CType(Tables("TF002HNBPLMSIT"), TF002HNBPLMSITDataTable)

        If Not (tableTF002HNBPLMSIT Is Nothing) Then
            tableTF002HNBPLMSIT.InitVars()
        End If
    End Sub

    ''' <summary>
    ''' Builds the fixed shape: Japanese culture for comparisons and formatting, case-insensitive
    ''' matching, constraints enforced, and the one table created with its columns.
    ''' </summary>
    Private Sub InitClass()
        DataSetName = "DsHanbaiMeisai"
        Prefix = ""
        Me.Namespace = "http://www.tempuri.org/DsHanbaiMeisai.xsd"
        Locale = New System.Globalization.CultureInfo("ja-JP")
        CaseSensitive = False
        EnforceConstraints = True
        tableTF002HNBPLMSIT = New TF002HNBPLMSITDataTable
        Tables.Add(tableTF002HNBPLMSIT)
    End Sub

    ''' <summary>
    ''' Keeps designer code generation from writing the table property, since the table is created
    ''' in InitClass.
    ''' </summary>
    Private Function ShouldSerializeTF002HNBPLMSIT() As Boolean
        Return False
    End Function

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As System.ComponentModel.CollectionChangeEventArgs)
        ' Only removals need handling: an added table has no cached field to refresh until
        ' InitVars runs from another path.
        If (e.Action = System.ComponentModel.CollectionChangeAction.Remove) Then
            InitVars()
        End If
    End Sub

    Public Delegate Sub TF002HNBPLMSITRowChangeEventHandler(ByVal sender As Object, ByVal e As TF002HNBPLMSITRowChangeEvent)

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class TF002HNBPLMSITDataTable
        Inherits DataTable
        Implements System.Collections.IEnumerable

        Private columnARAKBCD As DataColumn

        Private columnWEEK As DataColumn

        Private columnSKMCD As DataColumn

        Private columnSKYTBI As DataColumn

        Private columnHINCD As DataColumn

        Private columnSURYO As DataColumn

        Friend Sub New()
            MyBase.New("TF002HNBPLMSIT")
            InitClass()
        End Sub

        ''' <summary>
        ''' Copies only table-level settings from a table read from schema or XML; columns are not
        ''' copied here and arrive through the later Merge. Case sensitivity, locale and namespace
        ''' are set only where the source table differs from its set, so in the usual case they
        ''' follow the owning set. The source table must belong to a DataSet, as table.DataSet is
        ''' read.
        ''' </summary>
        Friend Sub New(ByVal table As DataTable)
            MyBase.New(table.TableName)
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Prefix = table.Prefix
            MinimumCapacity = table.MinimumCapacity
            DisplayExpression = table.DisplayExpression
        End Sub

        ''' <summary>
        ''' Number of rows in the table, counting rows marked deleted but not yet accepted, as
        ''' Rows.Count does.
        ''' </summary>
        <System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Friend ReadOnly Property ARAKBCDColumn() As DataColumn
            Get
                Return Me.columnARAKBCD
            End Get
        End Property

        Friend ReadOnly Property WEEKColumn() As DataColumn
            Get
                Return Me.columnWEEK
            End Get
        End Property

        Friend ReadOnly Property SKMCDColumn() As DataColumn
            Get
                Return Me.columnSKMCD
            End Get
        End Property

        Friend ReadOnly Property SKYTBIColumn() As DataColumn
            Get
                Return Me.columnSKYTBI
            End Get
        End Property

        Friend ReadOnly Property HINCDColumn() As DataColumn
            Get
                Return Me.columnHINCD
            End Get
        End Property

        Friend ReadOnly Property SURYOColumn() As DataColumn
            Get
                Return Me.columnSURYO
            End Get
        End Property

        ''' <summary>
        ''' Position-based access into Rows, cast to the typed row; an index outside 0 to Count - 1
        ''' fails in Rows.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal index As Integer) As TF002HNBPLMSITRow
            Get
                Return CType(Me.Rows(index), TF002HNBPLMSITRow)
            End Get
        End Property

        Public Event TF002HNBPLMSITRowChanged As TF002HNBPLMSITRowChangeEventHandler

        Public Event TF002HNBPLMSITRowChanging As TF002HNBPLMSITRowChangeEventHandler

        Public Event TF002HNBPLMSITRowDeleted As TF002HNBPLMSITRowChangeEventHandler

        Public Event TF002HNBPLMSITRowDeleting As TF002HNBPLMSITRowChangeEventHandler

        Public Overloads Sub AddTF002HNBPLMSITRow(ByVal row As TF002HNBPLMSITRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Values are placed by position, so their order must match the column order set in
        ''' InitClass: ARAKBCD, WEEK, SKMCD, SKYTBI, HINCD, then SURYO. For example, a call with
        ''' "1", "W", "S", "B", "H", 5 puts 5 into SURYO.
        ''' </summary>
        Public Overloads Function AddTF002HNBPLMSITRow(ByVal ARAKBCD As String, ByVal WEEK As String, ByVal SKMCD As String, ByVal SKYTBI As String, ByVal HINCD As String, ByVal SURYO As Integer) As TF002HNBPLMSITRow
            Dim rowTF002HNBPLMSITRow As TF002HNBPLMSITRow = CType(Me.NewRow, TF002HNBPLMSITRow)
            rowTF002HNBPLMSITRow.ItemArray = New Object() {ARAKBCD, WEEK, SKMCD, SKYTBI, HINCD, SURYO}
            Me.Rows.Add(rowTF002HNBPLMSITRow)
            Return rowTF002HNBPLMSITRow
        End Function

        ''' <summary>
        ''' Lets callers write For Each over the table directly; items come out as objects and need
        ''' casting to the typed row.
        ''' </summary>
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function

        Public Overrides Function Clone() As DataTable
            Dim cln As TF002HNBPLMSITDataTable = CType(MyBase.Clone, TF002HNBPLMSITDataTable)
            cln.InitVars()
            Return cln
        End Function

        ''' <summary>
        ''' Called by the base table when cloning or copying, so copies come back as this typed
        ''' table rather than a plain DataTable.
        ''' </summary>
        Protected Overrides Function CreateInstance() As DataTable
            Return New TF002HNBPLMSITDataTable
        End Function

        ''' <summary>
        ''' Rebinds every cached column field by name; a column missing from a rebuilt schema leaves
        ''' its field Nothing, and the matching row property then fails.
        ''' </summary>
        Friend Sub InitVars()
            Me.columnARAKBCD = Me.Columns("ARAKBCD")
            Me.columnWEEK = Me.Columns("WEEK")
            Me.columnSKMCD = Me.Columns("SKMCD")
            Me.columnSKYTBI = Me.Columns("SKYTBI")
            Me.columnHINCD = Me.Columns("HINCD")
            Me.columnSURYO = Me.Columns("SURYO")
        End Sub

        Private Sub InitClass()
            ' Columns are added in the same order that the value-taking add method relies on.
            Me.columnARAKBCD = New DataColumn("ARAKBCD", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnARAKBCD)
            Me.columnWEEK = New DataColumn("WEEK", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnWEEK)
            Me.columnSKMCD = New DataColumn("SKMCD", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSKMCD)
            Me.columnSKYTBI = New DataColumn("SKYTBI", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSKYTBI)
            Me.columnHINCD = New DataColumn("HINCD", GetType(System.String), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnHINCD)
            Me.columnSURYO = New DataColumn("SURYO", GetType(System.Int32), Nothing, System.Data.MappingType.Element)
            Me.Columns.Add(Me.columnSURYO)
            ' The five string columns reject DBNull; SURYO is the only nullable column, which is
            ' why only it has IsNull and SetNull helpers on the row.
            Me.columnARAKBCD.AllowDBNull = False
            Me.columnWEEK.AllowDBNull = False
            Me.columnSKMCD.AllowDBNull = False
            Me.columnSKYTBI.AllowDBNull = False
            Me.columnHINCD.AllowDBNull = False
            ' SURYO is marked read-only at the column level, while the row class still exposes a
            ' setter for it.
            Me.columnSURYO.ReadOnly = True
        End Sub

        Public Function NewTF002HNBPLMSITRow() As TF002HNBPLMSITRow
            Return CType(Me.NewRow, TF002HNBPLMSITRow)
        End Function

        ''' <summary>
        ''' Makes every row the table creates, including through NewRow, an instance of the typed
        ''' row class.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New TF002HNBPLMSITRow(builder)
        End Function

        Protected Overrides Function GetRowType() As System.Type
            Return GetType(TF002HNBPLMSITRow)
        End Function

        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            ' The base handler runs first so untyped DataTable events still fire; the typed event
            ' is raised only when something is subscribed, wrapping the same row and action. The
            ' other three overrides follow the same pattern.
            If (Not (Me.TF002HNBPLMSITRowChangedEvent) Is Nothing) Then
                RaiseEvent TF002HNBPLMSITRowChanged(Me, New TF002HNBPLMSITRowChangeEvent(CType(e.Row, TF002HNBPLMSITRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TF002HNBPLMSITRowChangingEvent) Is Nothing) Then
                RaiseEvent TF002HNBPLMSITRowChanging(Me, New TF002HNBPLMSITRowChangeEvent(CType(e.Row, TF002HNBPLMSITRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TF002HNBPLMSITRowDeletedEvent) Is Nothing) Then
                RaiseEvent TF002HNBPLMSITRowDeleted(Me, New TF002HNBPLMSITRowChangeEvent(CType(e.Row, TF002HNBPLMSITRow), e.Action))
            End If
        End Sub

        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TF002HNBPLMSITRowDeletingEvent) Is Nothing) Then
                RaiseEvent TF002HNBPLMSITRowDeleting(Me, New TF002HNBPLMSITRowChangeEvent(CType(e.Row, TF002HNBPLMSITRow), e.Action))
            End If
        End Sub

        Public Sub RemoveTF002HNBPLMSITRow(ByVal row As TF002HNBPLMSITRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class TF002HNBPLMSITRow
        Inherits DataRow

        Private tableTF002HNBPLMSIT As TF002HNBPLMSITDataTable

        ''' <summary>
        ''' Caches the owning table once, so each property reaches its column through the table's
        ''' cached column fields.
        ''' </summary>
        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
            Me.tableTF002HNBPLMSIT = CType(Me.Table, TF002HNBPLMSITDataTable)
        End Sub

        ''' <summary>
        ''' The string properties cast the stored value directly; their columns reject DBNull once a
        ''' row is in the table.
        ''' </summary>
        Public Property ARAKBCD() As String
            Get
                Return CType(Me(Me.tableTF002HNBPLMSIT.ARAKBCDColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.tableTF002HNBPLMSIT.ARAKBCDColumn) = Value
            End Set
        End Property

        Public Property WEEK() As String
            Get
                Return CType(Me(Me.tableTF002HNBPLMSIT.WEEKColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.tableTF002HNBPLMSIT.WEEKColumn) = Value
            End Set
        End Property

        Public Property SKMCD() As String
            Get
                Return CType(Me(Me.tableTF002HNBPLMSIT.SKMCDColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.tableTF002HNBPLMSIT.SKMCDColumn) = Value
            End Set
        End Property

        Public Property SKYTBI() As String
            Get
                Return CType(Me(Me.tableTF002HNBPLMSIT.SKYTBIColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.tableTF002HNBPLMSIT.SKYTBIColumn) = Value
            End Set
        End Property

        Public Property HINCD() As String
            Get
                Return CType(Me(Me.tableTF002HNBPLMSIT.HINCDColumn), String)
            End Get
            Set(ByVal Value As String)
                Me(Me.tableTF002HNBPLMSIT.HINCDColumn) = Value
            End Set
        End Property

        ''' <summary>
        ''' Reading a DBNull value fails the integer cast; the InvalidCastException is rethrown as
        ''' StrongTypingException with a message that the value is DBNull, so callers should check
        ''' IsSURYONull first.
        ''' </summary>
        Public Property SURYO() As Integer
            Get
                Try
                    Return CType(Me(Me.tableTF002HNBPLMSIT.SURYOColumn), Integer)
                Catch e As InvalidCastException
                    Throw New StrongTypingException("値は DBNull であるため、取得できません。", e)
                End Try
            End Get
            Set(ByVal Value As Integer)
                Me(Me.tableTF002HNBPLMSIT.SURYOColumn) = Value
            End Set
        End Property

        Public Function IsSURYONull() As Boolean
            Return Me.IsNull(Me.tableTF002HNBPLMSIT.SURYOColumn)
        End Function

        ''' <summary>
        ''' Stores DBNull, allowed because SURYO is the only column left nullable; afterwards
        ''' IsSURYONull returns True and the getter throws.
        ''' </summary>
        Public Sub SetSURYONull()
            Me(Me.tableTF002HNBPLMSIT.SURYOColumn) = System.Convert.DBNull
        End Sub

    End Class

    ''' <summary>
    ''' Carries the typed row and the DataRowAction from the base event into the four typed row
    ''' events.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Public Class TF002HNBPLMSITRowChangeEvent
        Inherits EventArgs

        Private eventRow As TF002HNBPLMSITRow

        Private eventAction As DataRowAction

        Public Sub New(ByVal row As TF002HNBPLMSITRow, ByVal action As DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        Public ReadOnly Property Row() As TF002HNBPLMSITRow
            Get
                Return Me.eventRow
            End Get
        End Property

        Public ReadOnly Property Action() As DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
