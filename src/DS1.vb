' Defines, inside the DS1 DataSet, two strongly typed DataTable classes whose rows are exposed as
' typed row classes rather than plain DataRow. The first table keeps two cached column fields:
' InitClass creates them, and InitVars re-binds them by column name whenever the columns come from
' elsewhere, such as after cloning or deserialization. Its row-event overrides call the base
' DataTable handler first and then raise a matching typed event. Its shared GetTypedTableSchema
' builds an XML schema type and adds the DS1 schema to a schema set unless a byte-identical copy
' is already there. The second table is built through a parameterless constructor and exposes nine
' column accessors, a row count, an indexer and typed change events.
Imports System.Data.OleDb
Imports System.IO
Imports NPOI.SS.UserModel
Imports NPOI.HSSF.UserModel
Imports NPOI.HPSF
Imports NPOI.HSSF.Extractor
Imports NPOI.XSSF.UserModel
Imports NPOI.HSSF.Util
Imports NPOI.XSSF.Extractor
Imports NPOI.SS.Util
Imports Microsoft.VisualBasic.FileIO
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.Text.Encoding
Imports System.Xml.Schema

Partial Public Class DS1
    Inherits DataSet

    Partial Public Class DT時刻歴_ケース名γτDataTable
        Inherits TypedTableBase(Of DT時刻歴_ケース名γτRow)

        ''' <summary>
        ''' Builds a typed table from an existing untyped table. CaseSensitive, Locale and Namespace
        ''' are copied only when they differ from the owning DataSet, so matching values keep
        ''' following the DataSet rather than being fixed on the table. Locales are compared by
        ''' their culture names, so en-US against ja-JP is copied while two en-US values are not.
        ''' Reading table.DataSet assumes the source table belongs to a DataSet; if it does not, the
        ''' first comparison throws NullReferenceException. No columns are created and InitVars is
        ''' not called here.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Sub New(ByVal table As DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' Deserialization constructor. The base constructor restores the columns from the
        ''' serialized data. InitVars then points the cached column fields at them; without that
        ''' step the column accessors would return Nothing.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Sub New(ByVal info As Runtime.Serialization.SerializationInfo, ByVal context As Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Returns the cached field assigned by InitClass or InitVars, not a fresh lookup by name.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property ケース名Column() As DataColumn
            Get
                Return Me.columnケース名
            End Get
        End Property

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property 層Column() As DataColumn
            Get
                Return Me.column層
            End Get
        End Property

        ''' <summary>
        ''' Same value as Rows.Count, including rows marked as deleted but not yet removed.
        ''' Browsable(False) keeps it out of property grids.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' The cast holds because NewRowFromBuilder makes every row of this table the typed row
        ''' class. An index outside 0 to Count-1 throws from the Rows collection.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DT時刻歴_ケース名γτRow
            Get
                Return CType(Me.Rows(index), DT時刻歴_ケース名γτRow)
            End Get
        End Property

        ''' <summary>
        ''' This and the next three events are raised only by the OnRow overrides below, and only
        ''' after the base DataTable events have run.
        ''' </summary>
        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event DT時刻歴_ケース名γτRowChanging As DT時刻歴_ケース名γτRowChangeEventHandler

        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event DT時刻歴_ケース名γτRowChanged As DT時刻歴_ケース名γτRowChangeEventHandler

        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event DT時刻歴_ケース名γτRowDeleting As DT時刻歴_ケース名γτRowChangeEventHandler

        <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event DT時刻歴_ケース名γτRowDeleted As DT時刻歴_ケース名γτRowChangeEventHandler

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Overloads Sub AddDT時刻歴_ケース名γτRow(ByVal row As DT時刻歴_ケース名γτRow)
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' Values are matched to columns by position in ItemArray, so their order must match the
        ''' column order set in InitClass. For example, ("A", 3) gives ケース名 = "A" and 層 = 3.
        ''' Reordering the columns would silently swap or reject the values.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Overloads Function AddDT時刻歴_ケース名γτRow( _
                    ByVal ケース名 As String, _
                    ByVal 層 As Integer) As DT時刻歴_ケース名γτRow
            Dim rowDT時刻歴_ケース名γτRow As DT時刻歴_ケース名γτRow = CType(Me.NewRow, DT時刻歴_ケース名γτRow)
            Dim columnValuesArray() As Object = New Object() {ケース名, 層}
            rowDT時刻歴_ケース名γτRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDT時刻歴_ケース名γτRow)
            Return rowDT時刻歴_ケース名γτRow
        End Function

        ''' <summary>
        ''' The base Clone makes a new instance through CreateInstance and copies the schema without
        ''' the rows. InitVars then re-binds the clone's cached fields to the clone's own columns,
        ''' not those of the source table.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Overrides Function Clone() As DataTable
            Dim cln As DT時刻歴_ケース名γτDataTable = CType(MyBase.Clone, DT時刻歴_ケース名γτDataTable)
            cln.InitVars()
            Return cln
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Function CreateInstance() As DataTable
            ' Called by the base class wherever it must create a table of the same type, for
            ' example in Clone, so that copies stay typed.
            Return New DT時刻歴_ケース名γτDataTable()
        End Function

        ''' <summary>
        ''' Looks columns up by name, so a column that has been renamed or removed leaves its field
        ''' Nothing rather than throwing. It must run whenever the columns were created by something
        ''' other than InitClass.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Sub InitVars()
            Me.columnケース名 = MyBase.Columns("ケース名")
            Me.column層 = MyBase.Columns("層")
        End Sub

        ''' <summary>
        ''' The order in which columns are added here sets the ItemArray order that
        ''' AddDT時刻歴_ケース名γτRow depends on. MappingType.Element writes each value as a child element
        ''' in XML output.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Private Sub InitClass()
            Me.columnケース名 = New DataColumn("ケース名", GetType(String), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnケース名)
            Me.column層 = New DataColumn("層", GetType(Integer), Nothing, System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column層)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Function NewDT時刻歴_ケース名γτRow() As DT時刻歴_ケース名γτRow
            Return CType(Me.NewRow, DT時刻歴_ケース名γτRow)
        End Function

        ''' <summary>
        ''' DataTable.NewRow calls this method, which is why every row made with NewRow can be cast
        ''' to the typed row in Item and NewDT時刻歴_ケース名γτRow.
        ''' </summary>
        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New DT時刻歴_ケース名γτRow(builder)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Function GetRowType() As System.Type
            ' Tells the base class which row type this table holds.
            Return GetType(DT時刻歴_ケース名γτRow)
        End Function

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As DataRowChangeEventArgs)
            ' Calls the base first so that the untyped RowChanged handlers run before the typed
            ' event. The typed event is raised only if it has subscribers, and it carries the row
            ' cast to the typed class together with the original action.
            MyBase.OnRowChanged(e)
            If (Not (Me.DT時刻歴_ケース名γτRowChangedEvent) Is Nothing) Then
                RaiseEvent DT時刻歴_ケース名γτRowChanged(Me, New DT時刻歴_ケース名γτRowChangeEvent(CType(e.Row, DT時刻歴_ケース名γτRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As DataRowChangeEventArgs)
            ' The same pattern as OnRowChanged. The typed Changing event fires before the new
            ' values are committed to the row.
            MyBase.OnRowChanging(e)
            If (Not (Me.DT時刻歴_ケース名γτRowChangingEvent) Is Nothing) Then
                RaiseEvent DT時刻歴_ケース名γτRowChanging(Me, New DT時刻歴_ケース名γτRowChangeEvent(CType(e.Row, DT時刻歴_ケース名γτRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As DataRowChangeEventArgs)
            ' Deleted fires after the row state has become Deleted; Deleting, below, fires before
            ' that.
            MyBase.OnRowDeleted(e)
            If (Not (Me.DT時刻歴_ケース名γτRowDeletedEvent) Is Nothing) Then
                RaiseEvent DT時刻歴_ケース名γτRowDeleted(Me, New DT時刻歴_ケース名γτRowChangeEvent(CType(e.Row, DT時刻歴_ケース名γτRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DT時刻歴_ケース名γτRowDeletingEvent) Is Nothing) Then
                RaiseEvent DT時刻歴_ケース名γτRowDeleting(Me, New DT時刻歴_ケース名γτRowChangeEvent(CType(e.Row, DT時刻歴_ケース名γτRow), e.Action))
            End If
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub RemoveDT時刻歴_ケース名γτRow(ByVal row As DT時刻歴_ケース名γτRow)
            ' Rows.Remove takes the row out of the collection completely, rather than leaving it
            ' marked Deleted as row.Delete does, so it is not included as a deletion in later
            ' change tracking.
            Me.Rows.Remove(row)
        End Sub

        <System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As XmlSchemaSet) As XmlSchemaComplexType
            Dim type As XmlSchemaComplexType = New XmlSchemaComplexType()
            Dim sequence As XmlSchemaSequence = New XmlSchemaSequence()
            ' A throwaway DS1 instance, used only to read its Namespace and its serializable
            ' schema.
            Dim ds As DS1 = New DS1()
            Dim any1 As XmlSchemaAny = New XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue stands for an unbounded maxOccurs.
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As XmlSchemaAny = New XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As XmlSchemaAttribute = New XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As XmlSchemaAttribute = New XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DT時刻歴_ケース名γτDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As XmlSchema = ds.GetSchemaSerializable
            ' Skips adding a duplicate schema. The DS1 schema is written to s1, and each schema
            ' already in xs under the same target namespace is written to s2. The two are compared
            ' by length first and then byte by byte. For example, lengths of 1200 and 1180 skip
            ' the byte loop entirely.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, XmlSchema)
                        ' Clears s2 so that bytes from the previously checked schema do not remain
                        ' after a shorter write.
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' Stops at the first byte that differs or at the end of s1. Reaching
                            ' the end with equal lengths means the two schemas are byte-identical.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' This runs on the early Return as well, so both memory streams are closed on
                    ' every path.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when no schema with the same target namespace exists, or when none of those
            ' schemas matched byte for byte.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class DT時刻歴_最大値UavdDataTable
        Inherits Global.System.Data.TypedTableBase(Of DT時刻歴_最大値UavdRow)

        ''' <summary>
        ''' Sets the table name before InitClass. BeginInit and EndInit bracket the schema setup so
        ''' that it is treated as one initialization batch.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Sub New()
            MyBase.New()
            Me.TableName = "DT時刻歴_最大値Uavd"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        ''' <summary>
        ''' Same copying rules as the first table's constructor of this form: settings are copied
        ''' only when they differ from the owning DataSet. The source table must belong to a
        ''' DataSet, or reading table.DataSet throws.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        ''' <summary>
        ''' The base constructor restores the columns from serialized data, and InitVars then binds
        ''' the cached column fields to them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' This and the eight accessors after it cover Min, Max and Max_Time for each of Ua, Uv and
        ''' Ud. Each one returns its stored field as last assigned and does no lookup by name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Ua_MinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUa_Min
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Ua_MaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUa_Max
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Ua_Max_TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUa_Max_Time
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Uv_MinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUv_Min
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Uv_MaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUv_Max
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Uv_Max_TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUv_Max_Time
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Ud_MinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUd_Min
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Ud_MaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUd_Max
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public ReadOnly Property Ud_Max_TimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUd_Max_Time
            End Get
        End Property

        ''' <summary>
        ''' Returns Rows.Count, which includes rows marked Deleted but not yet removed. It is hidden
        ''' from property browsers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"), _
         Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        ''' <summary>
        ''' Casts the row at the given position to the typed row class; an index outside 0 to
        ''' Count-1 throws from the Rows collection.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DT時刻歴_最大値UavdRow
            Get
                Return CType(Me.Rows(index), DT時刻歴_最大値UavdRow)
            End Get
        End Property

        ''' <summary>
        ''' Typed counterpart of the base RowChanging event; it is raised with the affected row and
        ''' its action.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event DT時刻歴_最大値UavdRowChanging As DT時刻歴_最大値UavdRowChangeEventHandler

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")> _
        Public Event DT時刻歴_最大値UavdRowChanged As DT時刻歴_最大値UavdRowChangeEventHandler

    End Class

End Class
