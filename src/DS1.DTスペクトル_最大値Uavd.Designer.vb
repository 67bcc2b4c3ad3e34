Option Strict Off
Option Explicit On

Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTスペクトル_ChartSettingDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTスペクトル_ChartSettingRow)
        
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
            Me.columnYmin線形軸用.DefaultValue = CType(0R, Double)
            Me.columnYmax線形軸用.DefaultValue = CType(100R, Double)
            Me.columnXmin線形軸用.DefaultValue = CType(0R, Double)
            Me.columnXmax線形軸用.DefaultValue = CType(10R, Double)
            Me.columnYmin対数軸用.DefaultValue = CType(0.01R, Double)
            Me.columnYmax対数軸用.DefaultValue = CType(100R, Double)
            Me.columnXmin対数軸用.DefaultValue = CType(0.01R, Double)
            Me.columnXmax対数軸用.DefaultValue = CType(10R, Double)
            Me.columnY軸対数表示.DefaultValue = CType(false,Boolean)
            Me.columnX軸対数表示.DefaultValue = CType(false,Boolean)
            Me.columnX軸TorF表示.DefaultValue = CType("f", String)
            Me.column表示層1SelectedIndex.DefaultValue = CType(0, Integer)
            Me.column表示層2SelectedIndex.DefaultValue = CType(0, Integer)
            Me.column表示層3SelectedIndex.DefaultValue = CType(0, Integer)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewDTスペクトル_ChartSettingRow() As DTスペクトル_ChartSettingRow
            Return CType(Me.NewRow,DTスペクトル_ChartSettingRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DTスペクトル_ChartSettingRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DTスペクトル_ChartSettingRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DTスペクトル_ChartSettingRowChanged(Me, New DTスペクトル_ChartSettingRowChangeEvent(CType(e.Row,DTスペクトル_ChartSettingRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DTスペクトル_ChartSettingRowChanging(Me, New DTスペクトル_ChartSettingRowChangeEvent(CType(e.Row,DTスペクトル_ChartSettingRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DTスペクトル_ChartSettingRowDeleted(Me, New DTスペクトル_ChartSettingRowChangeEvent(CType(e.Row,DTスペクトル_ChartSettingRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DTスペクトル_ChartSettingRowDeleting(Me, New DTスペクトル_ChartSettingRowChangeEvent(CType(e.Row,DTスペクトル_ChartSettingRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveDTスペクトル_ChartSettingRow(ByVal row As DTスペクトル_ChartSettingRow)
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
            attribute2.FixedValue = "DTスペクトル_ChartSettingDataTable"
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
    Partial Public Class DTスペクトル_最大値UavdDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTスペクトル_最大値UavdRow)
        
        Private columnUa_Min As Global.System.Data.DataColumn
        
        Private columnUa_Max As Global.System.Data.DataColumn
        
        Private columnUa_Max_f As Global.System.Data.DataColumn
        
        Private columnUv_Min As Global.System.Data.DataColumn
        
        Private columnUv_Max As Global.System.Data.DataColumn
        
        Private columnUv_Max_f As Global.System.Data.DataColumn
        
        Private columnUd_Min As Global.System.Data.DataColumn
        
        Private columnUd_Max As Global.System.Data.DataColumn
        
        Private columnUd_Max_f As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DTスペクトル_最大値Uavd"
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
        Public ReadOnly Property Ua_MinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUa_Min
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Ua_MaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUa_Max
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Ua_Max_fColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUa_Max_f
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Uv_MinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUv_Min
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Uv_MaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUv_Max
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Uv_Max_fColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUv_Max_f
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Ud_MinColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUd_Min
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Ud_MaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUd_Max
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property Ud_Max_fColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUd_Max_f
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DTスペクトル_最大値UavdRow
            Get
                Return CType(Me.Rows(index),DTスペクトル_最大値UavdRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DTスペクトル_最大値UavdRowChanging As DTスペクトル_最大値UavdRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DTスペクトル_最大値UavdRowChanged As DTスペクトル_最大値UavdRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DTスペクトル_最大値UavdRowDeleting As DTスペクトル_最大値UavdRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DTスペクトル_最大値UavdRowDeleted As DTスペクトル_最大値UavdRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddDTスペクトル_最大値UavdRow(ByVal row As DTスペクトル_最大値UavdRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDTスペクトル_最大値UavdRow(ByVal Ua_Min As Double, ByVal Ua_Max As Double, ByVal Ua_Max_f As Double, ByVal Uv_Min As Double, ByVal Uv_Max As Double, ByVal Uv_Max_f As Double, ByVal Ud_Min As Double, ByVal Ud_Max As Double, ByVal Ud_Max_f As Double) As DTスペクトル_最大値UavdRow
            Dim rowDTスペクトル_最大値UavdRow As DTスペクトル_最大値UavdRow = CType(Me.NewRow,DTスペクトル_最大値UavdRow)
            Dim columnValuesArray() As Object = New Object() {Ua_Min, Ua_Max, Ua_Max_f, Uv_Min, Uv_Max, Uv_Max_f, Ud_Min, Ud_Max, Ud_Max_f}
            rowDTスペクトル_最大値UavdRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDTスペクトル_最大値UavdRow)
            Return rowDTスペクトル_最大値UavdRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DTスペクトル_最大値UavdDataTable = CType(MyBase.Clone,DTスペクトル_最大値UavdDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DTスペクトル_最大値UavdDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnUa_Min = MyBase.Columns("Ua_Min")
            Me.columnUa_Max = MyBase.Columns("Ua_Max")
            Me.columnUa_Max_f = MyBase.Columns("Ua_Max_f")
            Me.columnUv_Min = MyBase.Columns("Uv_Min")
            Me.columnUv_Max = MyBase.Columns("Uv_Max")
            Me.columnUv_Max_f = MyBase.Columns("Uv_Max_f")
            Me.columnUd_Min = MyBase.Columns("Ud_Min")
            Me.columnUd_Max = MyBase.Columns("Ud_Max")
            Me.columnUd_Max_f = MyBase.Columns("Ud_Max_f")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnUa_Min = New Global.System.Data.DataColumn("Ua_Min", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUa_Min)
            Me.columnUa_Max = New Global.System.Data.DataColumn("Ua_Max", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUa_Max)
            Me.columnUa_Max_f = New Global.System.Data.DataColumn("Ua_Max_f", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUa_Max_f)
            Me.columnUv_Min = New Global.System.Data.DataColumn("Uv_Min", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUv_Min)
            Me.columnUv_Max = New Global.System.Data.DataColumn("Uv_Max", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUv_Max)
            Me.columnUv_Max_f = New Global.System.Data.DataColumn("Uv_Max_f", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUv_Max_f)
            Me.columnUd_Min = New Global.System.Data.DataColumn("Ud_Min", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUd_Min)
            Me.columnUd_Max = New Global.System.Data.DataColumn("Ud_Max", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUd_Max)
            Me.columnUd_Max_f = New Global.System.Data.DataColumn("Ud_Max_f", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUd_Max_f)
        End Sub
        
    End Class
    
End Class
