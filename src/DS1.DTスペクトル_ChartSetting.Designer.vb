Option Strict Off
Option Explicit On

Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTスペクトル_ケース名γτDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTスペクトル_ケース名γτRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnケース名 = MyBase.Columns("ケース名")
            Me.column層 = MyBase.Columns("層")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnケース名 = New Global.System.Data.DataColumn("ケース名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnケース名)
            Me.column層 = New Global.System.Data.DataColumn("層", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column層)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewDTスペクトル_ケース名γτRow() As DTスペクトル_ケース名γτRow
            Return CType(Me.NewRow,DTスペクトル_ケース名γτRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DTスペクトル_ケース名γτRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DTスペクトル_ケース名γτRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DTスペクトル_ケース名γτRowChanged(Me, New DTスペクトル_ケース名γτRowChangeEvent(CType(e.Row,DTスペクトル_ケース名γτRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DTスペクトル_ケース名γτRowChanging(Me, New DTスペクトル_ケース名γτRowChangeEvent(CType(e.Row,DTスペクトル_ケース名γτRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DTスペクトル_ケース名γτRowDeleted(Me, New DTスペクトル_ケース名γτRowChangeEvent(CType(e.Row,DTスペクトル_ケース名γτRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DTスペクトル_ケース名γτRowDeleting(Me, New DTスペクトル_ケース名γτRowChangeEvent(CType(e.Row,DTスペクトル_ケース名γτRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveDTスペクトル_ケース名γτRow(ByVal row As DTスペクトル_ケース名γτRow)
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
            attribute2.FixedValue = "DTスペクトル_ケース名γτDataTable"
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
    '''DTスペクトル_ChartSetting のテーブルを表します。
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class DTスペクトル_ChartSettingDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTスペクトル_ChartSettingRow)
        
        Private columnChart名 As Global.System.Data.DataColumn
        
        Private columnYmin線形軸用 As Global.System.Data.DataColumn
        
        Private columnYmax線形軸用 As Global.System.Data.DataColumn
        
        Private columnXmin線形軸用 As Global.System.Data.DataColumn
        
        Private columnXmax線形軸用 As Global.System.Data.DataColumn
        
        Private columnYmin対数軸用 As Global.System.Data.DataColumn
        
        Private columnYmax対数軸用 As Global.System.Data.DataColumn
        
        Private columnXmin対数軸用 As Global.System.Data.DataColumn
        
        Private columnXmax対数軸用 As Global.System.Data.DataColumn
        
        Private columnカラー1 As Global.System.Data.DataColumn
        
        Private columnカラー2 As Global.System.Data.DataColumn
        
        Private columnカラー3 As Global.System.Data.DataColumn
        
        Private columnカラー透過率 As Global.System.Data.DataColumn
        
        Private columnY軸対数表示 As Global.System.Data.DataColumn
        
        Private columnX軸対数表示 As Global.System.Data.DataColumn
        
        Private columnX軸TorF表示 As Global.System.Data.DataColumn
        
        Private column表示層1SelectedIndex As Global.System.Data.DataColumn
        
        Private column表示層2SelectedIndex As Global.System.Data.DataColumn
        
        Private column表示層3SelectedIndex As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DTスペクトル_ChartSetting"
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
        Public ReadOnly Property Chart名Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnChart名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Ymin線形軸用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnYmin線形軸用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Ymax線形軸用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnYmax線形軸用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Xmin線形軸用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXmin線形軸用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Xmax線形軸用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXmax線形軸用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Ymin対数軸用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnYmin対数軸用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Ymax対数軸用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnYmax対数軸用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Xmin対数軸用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXmin対数軸用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Xmax対数軸用Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnXmax対数軸用
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property カラー1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnカラー1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property カラー2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnカラー2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property カラー3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnカラー3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property カラー透過率Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnカラー透過率
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Y軸対数表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnY軸対数表示
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property X軸対数表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnX軸対数表示
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property X軸TorF表示Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnX軸TorF表示
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 表示層1SelectedIndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column表示層1SelectedIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 表示層2SelectedIndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column表示層2SelectedIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 表示層3SelectedIndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column表示層3SelectedIndex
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DTスペクトル_ChartSettingRow
            Get
                Return CType(Me.Rows(index),DTスペクトル_ChartSettingRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DTスペクトル_ChartSettingRowChanging As DTスペクトル_ChartSettingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DTスペクトル_ChartSettingRowChanged As DTスペクトル_ChartSettingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DTスペクトル_ChartSettingRowDeleting As DTスペクトル_ChartSettingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DTスペクトル_ChartSettingRowDeleted As DTスペクトル_ChartSettingRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddDTスペクトル_ChartSettingRow(ByVal row As DTスペクトル_ChartSettingRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDTスペクトル_ChartSettingRow( _
                    ByVal Chart名 As String,  _
                    ByVal Ymin線形軸用 As Double,  _
                    ByVal Ymax線形軸用 As Double,  _
                    ByVal Xmin線形軸用 As Double,  _
                    ByVal Xmax線形軸用 As Double,  _
                    ByVal Ymin対数軸用 As Double,  _
                    ByVal Ymax対数軸用 As Double,  _
                    ByVal Xmin対数軸用 As Double,  _
                    ByVal Xmax対数軸用 As Double,  _
                    ByVal カラー1 As Integer,  _
                    ByVal カラー2 As Integer,  _
                    ByVal カラー3 As Integer,  _
                    ByVal カラー透過率 As Byte,  _
                    ByVal Y軸対数表示 As Boolean,  _
                    ByVal X軸対数表示 As Boolean,  _
                    ByVal X軸TorF表示 As String,  _
                    ByVal 表示層1SelectedIndex As Integer,  _
                    ByVal 表示層2SelectedIndex As Integer,  _
                    ByVal 表示層3SelectedIndex As Integer) As DTスペクトル_ChartSettingRow
            Dim rowDTスペクトル_ChartSettingRow As DTスペクトル_ChartSettingRow = CType(Me.NewRow,DTスペクトル_ChartSettingRow)
            Dim columnValuesArray() As Object = New Object() {Chart名, Ymin線形軸用, Ymax線形軸用, Xmin線形軸用, Xmax線形軸用, Ymin対数軸用, Ymax対数軸用, Xmin対数軸用, Xmax対数軸用, カラー1, カラー2, カラー3, カラー透過率, Y軸対数表示, X軸対数表示, X軸TorF表示, 表示層1SelectedIndex, 表示層2SelectedIndex, 表示層3SelectedIndex}
            rowDTスペクトル_ChartSettingRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDTスペクトル_ChartSettingRow)
            Return rowDTスペクトル_ChartSettingRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DTスペクトル_ChartSettingDataTable = CType(MyBase.Clone,DTスペクトル_ChartSettingDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DTスペクトル_ChartSettingDataTable()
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
        
    End Class
    
End Class
