Option Strict Off
Option Explicit On

Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTカスタムカラーDataTable
        Inherits Global.System.Data.TypedTableBase(Of DTカスタムカラーRow)
        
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
            attribute2.FixedValue = "DTカスタムカラーDataTable"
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
    Partial Public Class DT解析結果_ピーク値DataTable
        Inherits Global.System.Data.TypedTableBase(Of DT解析結果_ピーク値Row)
        
        Private columnG_γmax時 As Global.System.Data.DataColumn
        
        Private columnh_γmax時 As Global.System.Data.DataColumn
        
        Private columnγmax As Global.System.Data.DataColumn
        
        Private columnγmax時刻 As Global.System.Data.DataColumn
        
        Private columnτ As Global.System.Data.DataColumn
        
        Private columnτ時刻 As Global.System.Data.DataColumn
        
        Private columnγmax時刻2 As Global.System.Data.DataColumn
        
        Private columnτ2 As Global.System.Data.DataColumn
        
        Private columnτ時刻2 As Global.System.Data.DataColumn
        
        Private column加速度 As Global.System.Data.DataColumn
        
        Private column加速度時刻 As Global.System.Data.DataColumn
        
        Private column速度 As Global.System.Data.DataColumn
        
        Private column速度時刻 As Global.System.Data.DataColumn
        
        Private column変位 As Global.System.Data.DataColumn
        
        Private column変位時刻 As Global.System.Data.DataColumn
        
        Private column加速度2 As Global.System.Data.DataColumn
        
        Private column加速度時刻2 As Global.System.Data.DataColumn
        
        Private column速度2 As Global.System.Data.DataColumn
        
        Private column速度時刻2 As Global.System.Data.DataColumn
        
        Private column変位2 As Global.System.Data.DataColumn
        
        Private column変位時刻2 As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DT解析結果_ピーク値"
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
        Public ReadOnly Property G_γmax時Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnG_γmax時
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property h_γmax時Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnh_γmax時
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property γmaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnγmax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property γmax時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnγmax時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property τColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnτ
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property τ時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnτ時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property γmax時刻2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnγmax時刻2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property τ2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnτ2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property τ時刻2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnτ時刻2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 加速度Column() As Global.System.Data.DataColumn
            Get
                Return Me.column加速度
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 加速度時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column加速度時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 速度Column() As Global.System.Data.DataColumn
            Get
                Return Me.column速度
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 速度時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column速度時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 変位Column() As Global.System.Data.DataColumn
            Get
                Return Me.column変位
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 変位時刻Column() As Global.System.Data.DataColumn
            Get
                Return Me.column変位時刻
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 加速度2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column加速度2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 加速度時刻2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column加速度時刻2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 速度2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column速度2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 速度時刻2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column速度時刻2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 変位2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column変位2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public ReadOnly Property 変位時刻2Column() As Global.System.Data.DataColumn
            Get
                Return Me.column変位時刻2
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DT解析結果_ピーク値Row
            Get
                Return CType(Me.Rows(index),DT解析結果_ピーク値Row)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT解析結果_ピーク値RowChanging As DT解析結果_ピーク値RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT解析結果_ピーク値RowChanged As DT解析結果_ピーク値RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT解析結果_ピーク値RowDeleting As DT解析結果_ピーク値RowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT解析結果_ピーク値RowDeleted As DT解析結果_ピーク値RowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddDT解析結果_ピーク値Row(ByVal row As DT解析結果_ピーク値Row)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDT解析結果_ピーク値Row( _
                    ByVal G_γmax時 As Double,  _
                    ByVal h_γmax時 As Double,  _
                    ByVal γmax As Double,  _
                    ByVal γmax時刻 As Double,  _
                    ByVal τ As Double,  _
                    ByVal τ時刻 As Double,  _
                    ByVal γmax時刻2 As Double,  _
                    ByVal τ2 As Double,  _
                    ByVal τ時刻2 As Double,  _
                    ByVal 加速度 As Double,  _
                    ByVal 加速度時刻 As Double,  _
                    ByVal 速度 As Double,  _
                    ByVal 速度時刻 As Double,  _
                    ByVal 変位 As Double,  _
                    ByVal 変位時刻 As Double,  _
                    ByVal 加速度2 As Double,  _
                    ByVal 加速度時刻2 As Double,  _
                    ByVal 速度2 As Double,  _
                    ByVal 速度時刻2 As Double,  _
                    ByVal 変位2 As Double,  _
                    ByVal 変位時刻2 As Double) As DT解析結果_ピーク値Row
            Dim row As DT解析結果_ピーク値Row = CType(Me.NewRow,DT解析結果_ピーク値Row)
            Dim columnValuesArray() As Object = New Object() {G_γmax時, h_γmax時, γmax, γmax時刻, τ, τ時刻, γmax時刻2, τ2, τ時刻2, 加速度, 加速度時刻, 速度, 速度時刻, 変位, 変位時刻, 加速度2, 加速度時刻2, 速度2, 速度時刻2, 変位2, 変位時刻2}
            row.ItemArray = columnValuesArray
            Me.Rows.Add(row)
            Return row
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DT解析結果_ピーク値DataTable = CType(MyBase.Clone,DT解析結果_ピーク値DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DT解析結果_ピーク値DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnG_γmax時 = MyBase.Columns("G_γmax時")
            Me.columnh_γmax時 = MyBase.Columns("h_γmax時")
            Me.columnγmax = MyBase.Columns("γmax")
            Me.columnγmax時刻 = MyBase.Columns("γmax時刻")
            Me.columnτ = MyBase.Columns("τ")
            Me.columnτ時刻 = MyBase.Columns("τ時刻")
            Me.columnγmax時刻2 = MyBase.Columns("γmax時刻2")
            Me.columnτ2 = MyBase.Columns("τ2")
            Me.columnτ時刻2 = MyBase.Columns("τ時刻2")
            Me.column加速度 = MyBase.Columns("加速度")
            Me.column加速度時刻 = MyBase.Columns("加速度時刻")
            Me.column速度 = MyBase.Columns("速度")
            Me.column速度時刻 = MyBase.Columns("速度時刻")
            Me.column変位 = MyBase.Columns("変位")
            Me.column変位時刻 = MyBase.Columns("変位時刻")
            Me.column加速度2 = MyBase.Columns("加速度2")
            Me.column加速度時刻2 = MyBase.Columns("加速度時刻2")
            Me.column速度2 = MyBase.Columns("速度2")
            Me.column速度時刻2 = MyBase.Columns("速度時刻2")
            Me.column変位2 = MyBase.Columns("変位2")
            Me.column変位時刻2 = MyBase.Columns("変位時刻2")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnG_γmax時 = New Global.System.Data.DataColumn("G_γmax時", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnG_γmax時)
            Me.columnh_γmax時 = New Global.System.Data.DataColumn("h_γmax時", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnh_γmax時)
            Me.columnγmax = New Global.System.Data.DataColumn("γmax", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnγmax)
            Me.columnγmax時刻 = New Global.System.Data.DataColumn("γmax時刻", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnγmax時刻)
            Me.columnτ = New Global.System.Data.DataColumn("τ", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnτ)
            Me.columnτ時刻 = New Global.System.Data.DataColumn("τ時刻", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnτ時刻)
            Me.columnγmax時刻2 = New Global.System.Data.DataColumn("γmax時刻2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnγmax時刻2)
            Me.columnτ2 = New Global.System.Data.DataColumn("τ2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnτ2)
            Me.columnτ時刻2 = New Global.System.Data.DataColumn("τ時刻2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnτ時刻2)
            Me.column加速度 = New Global.System.Data.DataColumn("加速度", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column加速度)
            Me.column加速度時刻 = New Global.System.Data.DataColumn("加速度時刻", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column加速度時刻)
            Me.column速度 = New Global.System.Data.DataColumn("速度", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column速度)
            Me.column速度時刻 = New Global.System.Data.DataColumn("速度時刻", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column速度時刻)
            Me.column変位 = New Global.System.Data.DataColumn("変位", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column変位)
            Me.column変位時刻 = New Global.System.Data.DataColumn("変位時刻", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column変位時刻)
            Me.column加速度2 = New Global.System.Data.DataColumn("加速度2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column加速度2)
            Me.column加速度時刻2 = New Global.System.Data.DataColumn("加速度時刻2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column加速度時刻2)
            Me.column速度2 = New Global.System.Data.DataColumn("速度2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column速度2)
            Me.column速度時刻2 = New Global.System.Data.DataColumn("速度時刻2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column速度時刻2)
            Me.column変位2 = New Global.System.Data.DataColumn("変位2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column変位2)
            Me.column変位時刻2 = New Global.System.Data.DataColumn("変位時刻2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.column変位時刻2)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewDT解析結果_ピーク値Row() As DT解析結果_ピーク値Row
            Return CType(Me.NewRow,DT解析結果_ピーク値Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DT解析結果_ピーク値Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DT解析結果_ピーク値Row)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DT解析結果_ピーク値RowChangedEvent) Is Nothing) Then
                RaiseEvent DT解析結果_ピーク値RowChanged(Me, New DT解析結果_ピーク値RowChangeEvent(CType(e.Row,DT解析結果_ピーク値Row), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DT解析結果_ピーク値RowChangingEvent) Is Nothing) Then
                RaiseEvent DT解析結果_ピーク値RowChanging(Me, New DT解析結果_ピーク値RowChangeEvent(CType(e.Row,DT解析結果_ピーク値Row), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
