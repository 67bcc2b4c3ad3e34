Option Strict Off
Option Explicit On

Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT時刻歴_最大値UavdDataTable
        Inherits Global.System.Data.TypedTableBase(Of DT時刻歴_最大値UavdRow)
        
        Private columnUa_Min As Global.System.Data.DataColumn
        
        Private columnUa_Max As Global.System.Data.DataColumn
        
        Private columnUa_Max_Time As Global.System.Data.DataColumn
        
        Private columnUv_Min As Global.System.Data.DataColumn
        
        Private columnUv_Max As Global.System.Data.DataColumn
        
        Private columnUv_Max_Time As Global.System.Data.DataColumn
        
        Private columnUd_Min As Global.System.Data.DataColumn
        
        Private columnUd_Max As Global.System.Data.DataColumn
        
        Private columnUd_Max_Time As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT時刻歴_最大値UavdRowDeleting As DT時刻歴_最大値UavdRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT時刻歴_最大値UavdRowDeleted As DT時刻歴_最大値UavdRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddDT時刻歴_最大値UavdRow(ByVal row As DT時刻歴_最大値UavdRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDT時刻歴_最大値UavdRow(ByVal Ua_Min As Double, ByVal Ua_Max As Double, ByVal Ua_Max_Time As Double, ByVal Uv_Min As Double, ByVal Uv_Max As Double, ByVal Uv_Max_Time As Double, ByVal Ud_Min As Double, ByVal Ud_Max As Double, ByVal Ud_Max_Time As Double) As DT時刻歴_最大値UavdRow
            Dim rowDT時刻歴_最大値UavdRow As DT時刻歴_最大値UavdRow = CType(Me.NewRow,DT時刻歴_最大値UavdRow)
            Dim columnValuesArray() As Object = New Object() {Ua_Min, Ua_Max, Ua_Max_Time, Uv_Min, Uv_Max, Uv_Max_Time, Ud_Min, Ud_Max, Ud_Max_Time}
            rowDT時刻歴_最大値UavdRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDT時刻歴_最大値UavdRow)
            Return rowDT時刻歴_最大値UavdRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DT時刻歴_最大値UavdDataTable = CType(MyBase.Clone,DT時刻歴_最大値UavdDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DT時刻歴_最大値UavdDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnUa_Min = MyBase.Columns("Ua_Min")
            Me.columnUa_Max = MyBase.Columns("Ua_Max")
            Me.columnUa_Max_Time = MyBase.Columns("Ua_Max_Time")
            Me.columnUv_Min = MyBase.Columns("Uv_Min")
            Me.columnUv_Max = MyBase.Columns("Uv_Max")
            Me.columnUv_Max_Time = MyBase.Columns("Uv_Max_Time")
            Me.columnUd_Min = MyBase.Columns("Ud_Min")
            Me.columnUd_Max = MyBase.Columns("Ud_Max")
            Me.columnUd_Max_Time = MyBase.Columns("Ud_Max_Time")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnUa_Min = New Global.System.Data.DataColumn("Ua_Min", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUa_Min)
            Me.columnUa_Max = New Global.System.Data.DataColumn("Ua_Max", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUa_Max)
            Me.columnUa_Max_Time = New Global.System.Data.DataColumn("Ua_Max_Time", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUa_Max_Time)
            Me.columnUv_Min = New Global.System.Data.DataColumn("Uv_Min", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUv_Min)
            Me.columnUv_Max = New Global.System.Data.DataColumn("Uv_Max", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUv_Max)
            Me.columnUv_Max_Time = New Global.System.Data.DataColumn("Uv_Max_Time", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUv_Max_Time)
            Me.columnUd_Min = New Global.System.Data.DataColumn("Ud_Min", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUd_Min)
            Me.columnUd_Max = New Global.System.Data.DataColumn("Ud_Max", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUd_Max)
            Me.columnUd_Max_Time = New Global.System.Data.DataColumn("Ud_Max_Time", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUd_Max_Time)
            Me.columnUa_Max_Time.Caption = "Ua_Max_f"
            Me.columnUv_Max_Time.Caption = "Uv_Max_f"
            Me.columnUd_Max_Time.Caption = "Ud_Max_f"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewDT時刻歴_最大値UavdRow() As DT時刻歴_最大値UavdRow
            Return CType(Me.NewRow,DT時刻歴_最大値UavdRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DT時刻歴_最大値UavdRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DT時刻歴_最大値UavdRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DT時刻歴_最大値UavdRowChangedEvent) Is Nothing) Then
                RaiseEvent DT時刻歴_最大値UavdRowChanged(Me, New DT時刻歴_最大値UavdRowChangeEvent(CType(e.Row,DT時刻歴_最大値UavdRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DT時刻歴_最大値UavdRowChangingEvent) Is Nothing) Then
                RaiseEvent DT時刻歴_最大値UavdRowChanging(Me, New DT時刻歴_最大値UavdRowChangeEvent(CType(e.Row,DT時刻歴_最大値UavdRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DT時刻歴_最大値UavdRowDeletedEvent) Is Nothing) Then
                RaiseEvent DT時刻歴_最大値UavdRowDeleted(Me, New DT時刻歴_最大値UavdRowChangeEvent(CType(e.Row,DT時刻歴_最大値UavdRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DT時刻歴_最大値UavdRowDeletingEvent) Is Nothing) Then
                RaiseEvent DT時刻歴_最大値UavdRowDeleting(Me, New DT時刻歴_最大値UavdRowChangeEvent(CType(e.Row,DT時刻歴_最大値UavdRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveDT時刻歴_最大値UavdRow(ByVal row As DT時刻歴_最大値UavdRow)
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
            attribute2.FixedValue = "DT時刻歴_最大値UavdDataTable"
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
    Partial Public Class DT時刻歴_ChartSettingDataTable
        Inherits Global.System.Data.TypedTableBase(Of DT時刻歴_ChartSettingRow)
        
        Private columnChart名 As Global.System.Data.DataColumn
        
        Private columnYmin線形軸用 As Global.System.Data.DataColumn
        
        Private columnYmax線形軸用 As Global.System.Data.DataColumn
        
        Private columnXmin線形軸用 As Global.System.Data.DataColumn
        
        Private columnXmax線形軸用 As Global.System.Data.DataColumn
        
        Private columnカラー1 As Global.System.Data.DataColumn
        
        Private columnカラー2 As Global.System.Data.DataColumn
        
        Private columnカラー3 As Global.System.Data.DataColumn
        
        Private columnカラー透過率 As Global.System.Data.DataColumn
        
        Private column表示層1Selectedindex As Global.System.Data.DataColumn
        
        Private column表示層2SelectedIndex As Global.System.Data.DataColumn
        
        Private column表示層3SelectedIndex As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DT時刻歴_ChartSetting"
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
        Public ReadOnly Property 表示層1SelectedindexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.column表示層1Selectedindex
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DT時刻歴_ChartSettingRow
            Get
                Return CType(Me.Rows(index),DT時刻歴_ChartSettingRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT時刻歴_ChartSettingRowChanging As DT時刻歴_ChartSettingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT時刻歴_ChartSettingRowChanged As DT時刻歴_ChartSettingRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT時刻歴_ChartSettingRowDeleting As DT時刻歴_ChartSettingRowChangeEventHandler
        
    End Class
    
End Class
