Option Strict Off
Option Explicit On

Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT考慮範囲_ChartSettingDataTable
        Inherits Global.System.Data.TypedTableBase(Of DT考慮範囲_ChartSettingRow)
        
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As DT考慮範囲_ChartSettingRow
            Get
                Return CType(Me.Rows(index),DT考慮範囲_ChartSettingRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT考慮範囲_ChartSettingRowChanging As DT考慮範囲_ChartSettingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT考慮範囲_ChartSettingRowChanged As DT考慮範囲_ChartSettingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT考慮範囲_ChartSettingRowDeleting As DT考慮範囲_ChartSettingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT考慮範囲_ChartSettingRowDeleted As DT考慮範囲_ChartSettingRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddDT考慮範囲_ChartSettingRow(ByVal row As DT考慮範囲_ChartSettingRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDT考慮範囲_ChartSettingRow(ByVal Chart名 As String, ByVal Ymin線形軸用 As Double, ByVal Ymax線形軸用 As Double, ByVal Xmin線形軸用 As Double, ByVal Xmax線形軸用 As Double, ByVal Ymin対数軸用 As Double, ByVal Ymax対数軸用 As Double, ByVal Xmin対数軸用 As Double, ByVal Xmax対数軸用 As Double, ByVal カラー1 As Integer, ByVal カラー2 As Integer, ByVal カラー透過率 As Byte, ByVal Y軸対数表示 As Boolean, ByVal X軸対数表示 As Boolean, ByVal X軸TorF表示 As String) As DT考慮範囲_ChartSettingRow
            Dim rowDT考慮範囲_ChartSettingRow As DT考慮範囲_ChartSettingRow = CType(Me.NewRow,DT考慮範囲_ChartSettingRow)
            Dim columnValuesArray() As Object = New Object() {Chart名, Ymin線形軸用, Ymax線形軸用, Xmin線形軸用, Xmax線形軸用, Ymin対数軸用, Ymax対数軸用, Xmin対数軸用, Xmax対数軸用, カラー1, カラー2, カラー透過率, Y軸対数表示, X軸対数表示, X軸TorF表示}
            rowDT考慮範囲_ChartSettingRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDT考慮範囲_ChartSettingRow)
            Return rowDT考慮範囲_ChartSettingRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DT考慮範囲_ChartSettingDataTable = CType(MyBase.Clone,DT考慮範囲_ChartSettingDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DT考慮範囲_ChartSettingDataTable()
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
            Me.columnカラー透過率 = MyBase.Columns("カラー透過率")
            Me.columnY軸対数表示 = MyBase.Columns("Y軸対数表示")
            Me.columnX軸対数表示 = MyBase.Columns("X軸対数表示")
            Me.columnX軸TorF表示 = MyBase.Columns("X軸TorF表示")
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
            Me.columnカラー透過率 = New Global.System.Data.DataColumn("カラー透過率", GetType(Byte), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnカラー透過率)
            Me.columnY軸対数表示 = New Global.System.Data.DataColumn("Y軸対数表示", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnY軸対数表示)
            Me.columnX軸対数表示 = New Global.System.Data.DataColumn("X軸対数表示", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnX軸対数表示)
            Me.columnX軸TorF表示 = New Global.System.Data.DataColumn("X軸TorF表示", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnX軸TorF表示)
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
            Me.columnX軸TorF表示.DefaultValue = "f"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewDT考慮範囲_ChartSettingRow() As DT考慮範囲_ChartSettingRow
            Return CType(Me.NewRow,DT考慮範囲_ChartSettingRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DT考慮範囲_ChartSettingRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DT考慮範囲_ChartSettingRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DT考慮範囲_ChartSettingRowChangedEvent) Is Nothing) Then
                RaiseEvent DT考慮範囲_ChartSettingRowChanged(Me, New DT考慮範囲_ChartSettingRowChangeEvent(CType(e.Row,DT考慮範囲_ChartSettingRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DT考慮範囲_ChartSettingRowChangingEvent) Is Nothing) Then
                RaiseEvent DT考慮範囲_ChartSettingRowChanging(Me, New DT考慮範囲_ChartSettingRowChangeEvent(CType(e.Row,DT考慮範囲_ChartSettingRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DT考慮範囲_ChartSettingRowDeletedEvent) Is Nothing) Then
                RaiseEvent DT考慮範囲_ChartSettingRowDeleted(Me, New DT考慮範囲_ChartSettingRowChangeEvent(CType(e.Row,DT考慮範囲_ChartSettingRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DT考慮範囲_ChartSettingRowDeletingEvent) Is Nothing) Then
                RaiseEvent DT考慮範囲_ChartSettingRowDeleting(Me, New DT考慮範囲_ChartSettingRowChangeEvent(CType(e.Row,DT考慮範囲_ChartSettingRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveDT考慮範囲_ChartSettingRow(ByVal row As DT考慮範囲_ChartSettingRow)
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
            attribute2.FixedValue = "DT考慮範囲_ChartSettingDataTable"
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
    Partial Public Class DT詳細設定_基本設定DataTable
        Inherits Global.System.Data.TypedTableBase(Of DT詳細設定_基本設定Row)
        
        Private column複素剛性計算方法 As Global.System.Data.DataColumn
        
        Private column収束最大回数 As Global.System.Data.DataColumn
        
        Private column収束誤差 As Global.System.Data.DataColumn
        
        Private column重力加速度 As Global.System.Data.DataColumn
        
        Private column水単重 As Global.System.Data.DataColumn
        
        Private column入力地震波調整SW As Global.System.Data.DataColumn
        
        Private column入力地震波調整値 As Global.System.Data.DataColumn
        
        Private column解析方向数 As Global.System.Data.DataColumn
        
        Private column二方向平均方法 As Global.System.Data.DataColumn
        
        Private column表_対数設定 As Global.System.Data.DataColumn
        
        Private column表_超過時 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DT詳細設定_基本設定"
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
        Public ReadOnly Property 複素剛性計算方法Column() As Global.System.Data.DataColumn
            Get
                Return Me.column複素剛性計算方法
            End Get
        End Property
        
    End Class
    
End Class
