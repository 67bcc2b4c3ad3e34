Option Strict Off
Option Explicit On

Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTGrand設定DataTable
        Inherits Global.System.Data.TypedTableBase(Of DTGrand設定Row)
        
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
            attribute2.FixedValue = "DTGrand設定DataTable"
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
    Partial Public Class DTVariousDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTVariousRow)
        
        Private column解析手法 As Global.System.Data.DataColumn
        
        Private column層数 As Global.System.Data.DataColumn
        
        Private column水位層 As Global.System.Data.DataColumn
        
        Private column地震波入力層 As Global.System.Data.DataColumn
        
        Private column入力波ファイル名 As Global.System.Data.DataColumn
        
        Private column入力波登録名 As Global.System.Data.DataColumn
        
        Private column波の種類 As Global.System.Data.DataColumn
        
        Private columndT As Global.System.Data.DataColumn
        
        Private column入力波STEP数 As Global.System.Data.DataColumn
        
        Private column入力波STEP数_考慮範囲 As Global.System.Data.DataColumn
        
        Private column入力波考慮範囲_開始 As Global.System.Data.DataColumn
        
        Private column入力波考慮範囲_終了 As Global.System.Data.DataColumn
        
        Private column入力波変更 As Global.System.Data.DataColumn
        
        Private column入力波考慮範囲f_開始 As Global.System.Data.DataColumn
        
        Private column入力波考慮範囲f_終了 As Global.System.Data.DataColumn
        
        Private column入力波考慮範囲f_開始遷移帯幅 As Global.System.Data.DataColumn
        
        Private column入力波考慮範囲f_終了遷移帯幅 As Global.System.Data.DataColumn
        
        Private column最大加速度 As Global.System.Data.DataColumn
        
        Private column入力波ユーザーメモ As Global.System.Data.DataColumn
        
        Private columnNN As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DTVarious"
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
        Public ReadOnly Property 解析手法Column() As Global.System.Data.DataColumn
            Get
                Return Me.column解析手法
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 層数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column層数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 水位層Column() As Global.System.Data.DataColumn
            Get
                Return Me.column水位層
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 地震波入力層Column() As Global.System.Data.DataColumn
            Get
                Return Me.column地震波入力層
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 入力波ファイル名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入力波ファイル名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 入力波登録名Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入力波登録名
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 波の種類Column() As Global.System.Data.DataColumn
            Get
                Return Me.column波の種類
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property dTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 入力波STEP数Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入力波STEP数
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 入力波STEP数_考慮範囲Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入力波STEP数_考慮範囲
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 入力波考慮範囲_開始Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入力波考慮範囲_開始
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 入力波考慮範囲_終了Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入力波考慮範囲_終了
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 入力波変更Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入力波変更
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 入力波考慮範囲f_開始Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入力波考慮範囲f_開始
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 入力波考慮範囲f_終了Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入力波考慮範囲f_終了
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 入力波考慮範囲f_開始遷移帯幅Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入力波考慮範囲f_開始遷移帯幅
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 入力波考慮範囲f_終了遷移帯幅Column() As Global.System.Data.DataColumn
            Get
                Return Me.column入力波考慮範囲f_終了遷移帯幅
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 最大加速度Column() As Global.System.Data.DataColumn
            Get
                Return Me.column最大加速度
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 入力波ユーザーメモColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column入力波ユーザーメモ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property NNColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNN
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DTVariousRow
            Get
                Return CType(Me.Rows(index),DTVariousRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DTVariousRowChanging As DTVariousRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DTVariousRowChanged As DTVariousRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DTVariousRowDeleting As DTVariousRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DTVariousRowDeleted As DTVariousRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddDTVariousRow(ByVal row As DTVariousRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDTVariousRow(ByVal 解析手法 As String, ByVal 層数 As Integer, ByVal 水位層 As Integer, ByVal 地震波入力層 As Integer, ByVal 入力波ファイル名 As String, ByVal 入力波登録名 As String, ByVal 波の種類 As String, ByVal dT As Double, ByVal 入力波STEP数 As Integer, ByVal 入力波STEP数_考慮範囲 As Integer, ByVal 入力波考慮範囲_開始 As Double, ByVal 入力波考慮範囲_終了 As Double, ByVal 入力波変更 As Boolean, ByVal 入力波考慮範囲f_開始 As Double, ByVal 入力波考慮範囲f_終了 As Double, ByVal 入力波考慮範囲f_開始遷移帯幅 As Double, ByVal 入力波考慮範囲f_終了遷移帯幅 As Double, ByVal 最大加速度 As Double, ByVal 入力波ユーザーメモ As String, ByVal NN As Integer) As DTVariousRow
            Dim rowDTVariousRow As DTVariousRow = CType(Me.NewRow,DTVariousRow)
            Dim columnValuesArray() As Object = New Object() {解析手法, 層数, 水位層, 地震波入力層, 入力波ファイル名, 入力波登録名, 波の種類, dT, 入力波STEP数, 入力波STEP数_考慮範囲, 入力波考慮範囲_開始, 入力波考慮範囲_終了, 入力波変更, 入力波考慮範囲f_開始, 入力波考慮範囲f_終了, 入力波考慮範囲f_開始遷移帯幅, 入力波考慮範囲f_終了遷移帯幅, 最大加速度, 入力波ユーザーメモ, NN}
            rowDTVariousRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDTVariousRow)
            Return rowDTVariousRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DTVariousDataTable = CType(MyBase.Clone,DTVariousDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DTVariousDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.column解析手法 = MyBase.Columns("解析手法")
            Me.column層数 = MyBase.Columns("層数")
            Me.column水位層 = MyBase.Columns("水位層")
            Me.column地震波入力層 = MyBase.Columns("地震波入力層")
            Me.column入力波ファイル名 = MyBase.Columns("入力波ファイル名")
            Me.column入力波登録名 = MyBase.Columns("入力波登録名")
            Me.column波の種類 = MyBase.Columns("波の種類")
            Me.columndT = MyBase.Columns("dT")
            Me.column入力波STEP数 = MyBase.Columns("入力波STEP数")
            Me.column入力波STEP数_考慮範囲 = MyBase.Columns("入力波STEP数_考慮範囲")
            Me.column入力波考慮範囲_開始 = MyBase.Columns("入力波考慮範囲_開始")
            Me.column入力波考慮範囲_終了 = MyBase.Columns("入力波考慮範囲_終了")
            Me.column入力波変更 = MyBase.Columns("入力波変更")
            Me.column入力波考慮範囲f_開始 = MyBase.Columns("入力波考慮範囲f_開始")
            Me.column入力波考慮範囲f_終了 = MyBase.Columns("入力波考慮範囲f_終了")
            Me.column入力波考慮範囲f_開始遷移帯幅 = MyBase.Columns("入力波考慮範囲f_開始遷移帯幅")
            Me.column入力波考慮範囲f_終了遷移帯幅 = MyBase.Columns("入力波考慮範囲f_終了遷移帯幅")
            Me.column最大加速度 = MyBase.Columns("最大加速度")
            Me.column入力波ユーザーメモ = MyBase.Columns("入力波ユーザーメモ")
            Me.columnNN = MyBase.Columns("NN")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.column解析手法 = New Global.System.Data.DataColumn("解析手法", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column解析手法)
            Me.column層数 = New Global.System.Data.DataColumn("層数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column層数)
            Me.column水位層 = New Global.System.Data.DataColumn("水位層", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column水位層)
            Me.column地震波入力層 = New Global.System.Data.DataColumn("地震波入力層", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column地震波入力層)
            Me.column入力波ファイル名 = New Global.System.Data.DataColumn("入力波ファイル名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入力波ファイル名)
            Me.column入力波登録名 = New Global.System.Data.DataColumn("入力波登録名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入力波登録名)
            Me.column波の種類 = New Global.System.Data.DataColumn("波の種類", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column波の種類)
            Me.columndT = New Global.System.Data.DataColumn("dT", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndT)
            Me.column入力波STEP数 = New Global.System.Data.DataColumn("入力波STEP数", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入力波STEP数)
            Me.column入力波STEP数_考慮範囲 = New Global.System.Data.DataColumn("入力波STEP数_考慮範囲", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入力波STEP数_考慮範囲)
            Me.column入力波考慮範囲_開始 = New Global.System.Data.DataColumn("入力波考慮範囲_開始", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入力波考慮範囲_開始)
            Me.column入力波考慮範囲_終了 = New Global.System.Data.DataColumn("入力波考慮範囲_終了", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入力波考慮範囲_終了)
            Me.column入力波変更 = New Global.System.Data.DataColumn("入力波変更", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入力波変更)
            Me.column入力波考慮範囲f_開始 = New Global.System.Data.DataColumn("入力波考慮範囲f_開始", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入力波考慮範囲f_開始)
            Me.column入力波考慮範囲f_終了 = New Global.System.Data.DataColumn("入力波考慮範囲f_終了", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入力波考慮範囲f_終了)
            Me.column入力波考慮範囲f_開始遷移帯幅 = New Global.System.Data.DataColumn("入力波考慮範囲f_開始遷移帯幅", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入力波考慮範囲f_開始遷移帯幅)
            Me.column入力波考慮範囲f_終了遷移帯幅 = New Global.System.Data.DataColumn("入力波考慮範囲f_終了遷移帯幅", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入力波考慮範囲f_終了遷移帯幅)
            Me.column最大加速度 = New Global.System.Data.DataColumn("最大加速度", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column最大加速度)
            Me.column入力波ユーザーメモ = New Global.System.Data.DataColumn("入力波ユーザーメモ", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column入力波ユーザーメモ)
            Me.columnNN = New Global.System.Data.DataColumn("NN", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNN)
            Me.column入力波変更.DefaultValue = CType(true,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewDTVariousRow() As DTVariousRow
            Return CType(Me.NewRow,DTVariousRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DTVariousRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DTVariousRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DTVariousRowChangedEvent) Is Nothing) Then
                RaiseEvent DTVariousRowChanged(Me, New DTVariousRowChangeEvent(CType(e.Row,DTVariousRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DTVariousRowChangingEvent) Is Nothing) Then
                RaiseEvent DTVariousRowChanging(Me, New DTVariousRowChangeEvent(CType(e.Row,DTVariousRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DTVariousRowDeletedEvent) Is Nothing) Then
                RaiseEvent DTVariousRowDeleted(Me, New DTVariousRowChangeEvent(CType(e.Row,DTVariousRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
