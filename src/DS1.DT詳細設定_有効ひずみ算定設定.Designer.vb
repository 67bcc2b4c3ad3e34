Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT詳細設定_有効ひずみ算定設定DataTable
        Inherits Global.System.Data.TypedTableBase(Of DT詳細設定_有効ひずみ算定設定Row)
        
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DT詳細設定_有効ひずみ算定設定Row
            Get
                Return CType(Me.Rows(index),DT詳細設定_有効ひずみ算定設定Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT詳細設定_有効ひずみ算定設定RowChanging As DT詳細設定_有効ひずみ算定設定RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT詳細設定_有効ひずみ算定設定RowChanged As DT詳細設定_有効ひずみ算定設定RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT詳細設定_有効ひずみ算定設定RowDeleting As DT詳細設定_有効ひずみ算定設定RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT詳細設定_有効ひずみ算定設定RowDeleted As DT詳細設定_有効ひずみ算定設定RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddDT詳細設定_有効ひずみ算定設定Row(ByVal row As DT詳細設定_有効ひずみ算定設定Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDT詳細設定_有効ひずみ算定設定Row(ByVal SHAKE_α As Double, ByVal FDEL_α As Double, ByVal FDEL_バンド幅 As Integer, ByVal FDEL_べき As Double, ByVal DYNEQ_fe As Double, ByVal DYNEQ_べき As Double, ByVal DYNEQ_対数設定 As String, ByVal DYNEQ_γeo設定 As String, ByVal DYNEQ_γeo直接指定 As Double, ByVal DYNEQ_γeo倍率指定 As Double, ByVal DYNEQ_γeoべき As Double, ByVal 佐藤_hのf依存べき As Double) As DT詳細設定_有効ひずみ算定設定Row
            Dim rowDT詳細設定_有効ひずみ算定設定Row As DT詳細設定_有効ひずみ算定設定Row = CType(Me.NewRow,DT詳細設定_有効ひずみ算定設定Row)
            Dim columnValuesArray() As Object = New Object() {SHAKE_α, FDEL_α, FDEL_バンド幅, FDEL_べき, DYNEQ_fe, DYNEQ_べき, DYNEQ_対数設定, DYNEQ_γeo設定, DYNEQ_γeo直接指定, DYNEQ_γeo倍率指定, DYNEQ_γeoべき, 佐藤_hのf依存べき}
            rowDT詳細設定_有効ひずみ算定設定Row.ItemArray = columnValuesArray
            Me.Rows.Add(rowDT詳細設定_有効ひずみ算定設定Row)
            Return rowDT詳細設定_有効ひずみ算定設定Row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DT詳細設定_有効ひずみ算定設定DataTable = CType(MyBase.Clone,DT詳細設定_有効ひずみ算定設定DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DT詳細設定_有効ひずみ算定設定DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnSHAKE_α = MyBase.Columns("SHAKE_α")
            Me.columnFDEL_α = MyBase.Columns("FDEL_α")
            Me.columnFDEL_バンド幅 = MyBase.Columns("FDEL_バンド幅")
            Me.columnFDEL_べき = MyBase.Columns("FDEL_べき")
            Me.columnDYNEQ_fe = MyBase.Columns("DYNEQ_fe")
            Me.columnDYNEQ_べき = MyBase.Columns("DYNEQ_べき")
            Me.columnDYNEQ_対数設定 = MyBase.Columns("DYNEQ_対数設定")
            Me.columnDYNEQ_γeo設定 = MyBase.Columns("DYNEQ_γeo設定")
            Me.columnDYNEQ_γeo直接指定 = MyBase.Columns("DYNEQ_γeo直接指定")
            Me.columnDYNEQ_γeo倍率指定 = MyBase.Columns("DYNEQ_γeo倍率指定")
            Me.columnDYNEQ_γeoべき = MyBase.Columns("DYNEQ_γeoべき")
            Me.column佐藤_hのf依存べき = MyBase.Columns("佐藤_hのf依存べき")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnSHAKE_α = New Global.System.Data.DataColumn("SHAKE_α", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSHAKE_α)
            Me.columnFDEL_α = New Global.System.Data.DataColumn("FDEL_α", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFDEL_α)
            Me.columnFDEL_バンド幅 = New Global.System.Data.DataColumn("FDEL_バンド幅", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFDEL_バンド幅)
            Me.columnFDEL_べき = New Global.System.Data.DataColumn("FDEL_べき", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFDEL_べき)
            Me.columnDYNEQ_fe = New Global.System.Data.DataColumn("DYNEQ_fe", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDYNEQ_fe)
            Me.columnDYNEQ_べき = New Global.System.Data.DataColumn("DYNEQ_べき", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDYNEQ_べき)
            Me.columnDYNEQ_対数設定 = New Global.System.Data.DataColumn("DYNEQ_対数設定", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDYNEQ_対数設定)
            Me.columnDYNEQ_γeo設定 = New Global.System.Data.DataColumn("DYNEQ_γeo設定", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDYNEQ_γeo設定)
            Me.columnDYNEQ_γeo直接指定 = New Global.System.Data.DataColumn("DYNEQ_γeo直接指定", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDYNEQ_γeo直接指定)
            Me.columnDYNEQ_γeo倍率指定 = New Global.System.Data.DataColumn("DYNEQ_γeo倍率指定", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDYNEQ_γeo倍率指定)
            Me.columnDYNEQ_γeoべき = New Global.System.Data.DataColumn("DYNEQ_γeoべき", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDYNEQ_γeoべき)
            Me.column佐藤_hのf依存べき = New Global.System.Data.DataColumn("佐藤_hのf依存べき", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column佐藤_hのf依存べき)
            Me.columnSHAKE_α.DefaultValue = CType(0.65,Double)
            Me.columnFDEL_α.DefaultValue = CType(0.65,Double)
            Me.columnFDEL_バンド幅.DefaultValue = CType(40,Integer)
            Me.columnDYNEQ_fe.DefaultValue = CType(6,Double)
            Me.columnDYNEQ_べき.DefaultValue = CType(2,Double)
            Me.columnDYNEQ_γeo直接指定.DefaultValue = CType(0.0,Double)
            Me.columnDYNEQ_γeo倍率指定.DefaultValue = CType(0.0,Double)
            Me.columnDYNEQ_γeoべき.DefaultValue = CType(0.0,Double)
            Me.column佐藤_hのf依存べき.DefaultValue = CType(-0.7,Double)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewDT詳細設定_有効ひずみ算定設定Row() As DT詳細設定_有効ひずみ算定設定Row
            Return CType(Me.NewRow,DT詳細設定_有効ひずみ算定設定Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DT詳細設定_有効ひずみ算定設定Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DT詳細設定_有効ひずみ算定設定Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DT詳細設定_有効ひずみ算定設定RowChanged(Me, New DT詳細設定_有効ひずみ算定設定RowChangeEvent(CType(e.Row,DT詳細設定_有効ひずみ算定設定Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DT詳細設定_有効ひずみ算定設定RowChanging(Me, New DT詳細設定_有効ひずみ算定設定RowChangeEvent(CType(e.Row,DT詳細設定_有効ひずみ算定設定Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DT詳細設定_有効ひずみ算定設定RowDeleted(Me, New DT詳細設定_有効ひずみ算定設定RowChangeEvent(CType(e.Row,DT詳細設定_有効ひずみ算定設定Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DT詳細設定_有効ひずみ算定設定RowDeleting(Me, New DT詳細設定_有効ひずみ算定設定RowChangeEvent(CType(e.Row,DT詳細設定_有効ひずみ算定設定Row), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveDT詳細設定_有効ひずみ算定設定Row(ByVal row As DT詳細設定_有効ひずみ算定設定Row)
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
            attribute2.FixedValue = "DT詳細設定_有効ひずみ算定設定DataTable"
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
    Partial Public Class DT詳細設定_解析出力設定DataTable
        Inherits Global.System.Data.TypedTableBase(Of DT詳細設定_解析出力設定Row)
        
        Private column速度相対絶対 As Global.System.Data.DataColumn
        
        Private columnせん断応力の算出方法 As Global.System.Data.DataColumn
        
        Private column応答スペクトル計算開始周期 As Global.System.Data.DataColumn
        
        Private column応答スペクトル計算終了周期 As Global.System.Data.DataColumn
        
        Private column応答スペクトル計算周期間隔 As Global.System.Data.DataColumn
        
        Private columnピーク出力個数 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DT詳細設定_解析出力設定"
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
        Public ReadOnly Property 速度相対絶対Column() As Global.System.Data.DataColumn
            Get
                Return Me.column速度相対絶対
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property せん断応力の算出方法Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnせん断応力の算出方法
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 応答スペクトル計算開始周期Column() As Global.System.Data.DataColumn
            Get
                Return Me.column応答スペクトル計算開始周期
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 応答スペクトル計算終了周期Column() As Global.System.Data.DataColumn
            Get
                Return Me.column応答スペクトル計算終了周期
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 応答スペクトル計算周期間隔Column() As Global.System.Data.DataColumn
            Get
                Return Me.column応答スペクトル計算周期間隔
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property ピーク出力個数Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnピーク出力個数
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DT詳細設定_解析出力設定Row
            Get
                Return CType(Me.Rows(index),DT詳細設定_解析出力設定Row)
            End Get
        End Property
        
    End Class
    
End Class
