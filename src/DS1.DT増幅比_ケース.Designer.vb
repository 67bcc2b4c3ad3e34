Option Strict Off
Option Explicit On

Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT応答スペクトル_ChartSettingDataTable
        Inherits Global.System.Data.TypedTableBase(Of DT応答スペクトル_ChartSettingRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT応答スペクトル_ChartSettingRowDeleted As DT応答スペクトル_ChartSettingRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddDT応答スペクトル_ChartSettingRow(ByVal row As DT応答スペクトル_ChartSettingRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDT応答スペクトル_ChartSettingRow(ByVal Chart名 As String, ByVal Ymin線形軸用 As Double, ByVal Ymax線形軸用 As Double, ByVal Xmin線形軸用 As Double, ByVal Xmax線形軸用 As Double, ByVal Ymin対数軸用 As Double, ByVal Ymax対数軸用 As Double, ByVal Xmin対数軸用 As Double, ByVal Xmax対数軸用 As Double, ByVal カラー1 As Integer, ByVal カラー2 As Integer, ByVal カラー3 As Integer, ByVal カラー透過率 As Byte, ByVal Y軸対数表示 As Boolean, ByVal X軸対数表示 As Boolean, ByVal X軸TorF表示 As String, ByVal 表示層1SelectedIndex As Integer, ByVal 表示層2SelectedIndex As Integer, ByVal 表示層3SelectedIndex As Integer) As DT応答スペクトル_ChartSettingRow
            Dim rowDT応答スペクトル_ChartSettingRow As DT応答スペクトル_ChartSettingRow = CType(Me.NewRow,DT応答スペクトル_ChartSettingRow)
            Dim columnValuesArray() As Object = New Object() {Chart名, Ymin線形軸用, Ymax線形軸用, Xmin線形軸用, Xmax線形軸用, Ymin対数軸用, Ymax対数軸用, Xmin対数軸用, Xmax対数軸用, カラー1, カラー2, カラー3, カラー透過率, Y軸対数表示, X軸対数表示, X軸TorF表示, 表示層1SelectedIndex, 表示層2SelectedIndex, 表示層3SelectedIndex}
            rowDT応答スペクトル_ChartSettingRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDT応答スペクトル_ChartSettingRow)
            Return rowDT応答スペクトル_ChartSettingRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DT応答スペクトル_ChartSettingDataTable = CType(MyBase.Clone,DT応答スペクトル_ChartSettingDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DT応答スペクトル_ChartSettingDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnChart名 = MyBase.Columns("Chart名")
            Me.columnYmin線形軸用 = MyBase.Columns("Ymin線形軸用")
            Me.columnYmax線形軸用 = MyBase.Columns("Ymax線形軸用")
            Me.columnXmin線形軸用 = MyBase.Columns("Xmin線形軸用")
            Me.columnXmax線形軸用 = MyBase.Columns("Xmax線形軸用")
            Me.columnYmin対数軸用 = MyBase.Columns("Ymin対数軸用")
            Me.columnYmax対数軸用 = MyBase.Columns("Ymax対数軸用")
            Me.columnXmin対数軸用 = MyBase.Columns("Xmin対数軸用")
            Me.columnXmax対数軸用 = MyBase.Columns("Xmax対数軸用")
            Me.columnカラー1 = MyBase.Columns("カラー1")
            Me.columnカラー2 = MyBase.Columns("カラー2")
            Me.columnカラー3 = MyBase.Columns("カラー3")
            Me.columnカラー透過率 = MyBase.Columns("カラー透過率")
            Me.columnY軸対数表示 = MyBase.Columns("Y軸対数表示")
            Me.columnX軸対数表示 = MyBase.Columns("X軸対数表示")
            Me.columnX軸TorF表示 = MyBase.Columns("X軸TorF表示")
            Me.column表示層1SelectedIndex = MyBase.Columns("表示層1SelectedIndex")
            Me.column表示層2SelectedIndex = MyBase.Columns("表示層2SelectedIndex")
            Me.column表示層3SelectedIndex = MyBase.Columns("表示層3SelectedIndex")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnChart名 = New Global.System.Data.DataColumn("Chart名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChart名)
            Me.columnYmin線形軸用 = New Global.System.Data.DataColumn("Ymin線形軸用", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYmin線形軸用)
            Me.columnYmax線形軸用 = New Global.System.Data.DataColumn("Ymax線形軸用", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYmax線形軸用)
            Me.columnXmin線形軸用 = New Global.System.Data.DataColumn("Xmin線形軸用", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXmin線形軸用)
            Me.columnXmax線形軸用 = New Global.System.Data.DataColumn("Xmax線形軸用", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXmax線形軸用)
            Me.columnYmin対数軸用 = New Global.System.Data.DataColumn("Ymin対数軸用", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYmin対数軸用)
            Me.columnYmax対数軸用 = New Global.System.Data.DataColumn("Ymax対数軸用", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYmax対数軸用)
            Me.columnXmin対数軸用 = New Global.System.Data.DataColumn("Xmin対数軸用", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXmin対数軸用)
            Me.columnXmax対数軸用 = New Global.System.Data.DataColumn("Xmax対数軸用", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXmax対数軸用)
            Me.columnカラー1 = New Global.System.Data.DataColumn("カラー1", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカラー1)
            Me.columnカラー2 = New Global.System.Data.DataColumn("カラー2", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカラー2)
            Me.columnカラー3 = New Global.System.Data.DataColumn("カラー3", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカラー3)
            Me.columnカラー透過率 = New Global.System.Data.DataColumn("カラー透過率", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカラー透過率)
            Me.columnY軸対数表示 = New Global.System.Data.DataColumn("Y軸対数表示", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY軸対数表示)
            Me.columnX軸対数表示 = New Global.System.Data.DataColumn("X軸対数表示", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnX軸対数表示)
            Me.columnX軸TorF表示 = New Global.System.Data.DataColumn("X軸TorF表示", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnX軸TorF表示)
            Me.column表示層1SelectedIndex = New Global.System.Data.DataColumn("表示層1SelectedIndex", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column表示層1SelectedIndex)
            Me.column表示層2SelectedIndex = New Global.System.Data.DataColumn("表示層2SelectedIndex", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column表示層2SelectedIndex)
            Me.column表示層3SelectedIndex = New Global.System.Data.DataColumn("表示層3SelectedIndex", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column表示層3SelectedIndex)
            Me.columnYmin線形軸用.DefaultValue = CType(0,Double)
            Me.columnYmax線形軸用.DefaultValue = CType(100,Double)
            Me.columnXmin線形軸用.DefaultValue = CType(0,Double)
            Me.columnXmax線形軸用.DefaultValue = CType(10,Double)
            Me.columnYmin対数軸用.DefaultValue = CType(0.01,Double)
            Me.columnYmax対数軸用.DefaultValue = CType(100,Double)
            Me.columnXmin対数軸用.DefaultValue = CType(0.01,Double)
            Me.columnXmax対数軸用.DefaultValue = CType(10,Double)
            Me.columnY軸対数表示.DefaultValue = CType(false,Boolean)
            Me.columnX軸対数表示.DefaultValue = CType(false,Boolean)
            Me.columnX軸TorF表示.DefaultValue = CType("f",String)
            Me.column表示層1SelectedIndex.DefaultValue = CType(0,Integer)
            Me.column表示層2SelectedIndex.DefaultValue = CType(0,Integer)
            Me.column表示層3SelectedIndex.DefaultValue = CType(0,Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewDT応答スペクトル_ChartSettingRow() As DT応答スペクトル_ChartSettingRow
            Return CType(Me.NewRow,DT応答スペクトル_ChartSettingRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DT応答スペクトル_ChartSettingRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DT応答スペクトル_ChartSettingRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DT応答スペクトル_ChartSettingRowChangedEvent) Is Nothing) Then
                RaiseEvent DT応答スペクトル_ChartSettingRowChanged(Me, New DT応答スペクトル_ChartSettingRowChangeEvent(CType(e.Row,DT応答スペクトル_ChartSettingRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DT応答スペクトル_ChartSettingRowChangingEvent) Is Nothing) Then
                RaiseEvent DT応答スペクトル_ChartSettingRowChanging(Me, New DT応答スペクトル_ChartSettingRowChangeEvent(CType(e.Row,DT応答スペクトル_ChartSettingRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DT応答スペクトル_ChartSettingRowDeletedEvent) Is Nothing) Then
                RaiseEvent DT応答スペクトル_ChartSettingRowDeleted(Me, New DT応答スペクトル_ChartSettingRowChangeEvent(CType(e.Row,DT応答スペクトル_ChartSettingRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DT応答スペクトル_ChartSettingRowDeletingEvent) Is Nothing) Then
                RaiseEvent DT応答スペクトル_ChartSettingRowDeleting(Me, New DT応答スペクトル_ChartSettingRowChangeEvent(CType(e.Row,DT応答スペクトル_ChartSettingRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveDT応答スペクトル_ChartSettingRow(ByVal row As DT応答スペクトル_ChartSettingRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DS1 = New DS1()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "DT応答スペクトル_ChartSettingDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DT増幅比_ケースDataTable
        Inherits Global.System.Data.TypedTableBase(Of DT増幅比_ケースRow)
        
        Private column対象層No As Global.System.Data.DataColumn
        
        Private column対象波Type As Global.System.Data.DataColumn
        
        Private column基準層No As Global.System.Data.DataColumn
        
        Private column基準波Type As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DT増幅比_ケース"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 対象層NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column対象層No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 対象波TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column対象波Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 基準層NoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column基準層No
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 基準波TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column基準波Type
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DT増幅比_ケースRow
            Get
                Return CType(Me.Rows(index),DT増幅比_ケースRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT増幅比_ケースRowChanging As DT増幅比_ケースRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT増幅比_ケースRowChanged As DT増幅比_ケースRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT増幅比_ケースRowDeleting As DT増幅比_ケースRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT増幅比_ケースRowDeleted As DT増幅比_ケースRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddDT増幅比_ケースRow(ByVal row As DT増幅比_ケースRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDT増幅比_ケースRow(ByVal 対象層No As Integer, ByVal 対象波Type As String, ByVal 基準層No As Integer, ByVal 基準波Type As String) As DT増幅比_ケースRow
            Dim rowDT増幅比_ケースRow As DT増幅比_ケースRow = CType(Me.NewRow,DT増幅比_ケースRow)
            Dim columnValuesArray() As Object = New Object() {対象層No, 対象波Type, 基準層No, 基準波Type}
            rowDT増幅比_ケースRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDT増幅比_ケースRow)
            Return rowDT増幅比_ケースRow
        End Function
        
    End Class
    
End Class
