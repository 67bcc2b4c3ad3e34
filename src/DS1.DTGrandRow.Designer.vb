Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT増幅比_グラフマーカーDataTable
        Inherits Global.System.Data.TypedTableBase(Of DT増幅比_グラフマーカーRow)
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Event DT増幅比_グラフマーカーRowDeleted As DT増幅比_グラフマーカーRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Sub AddDT増幅比_グラフマーカーRow(ByVal row As DT増幅比_グラフマーカーRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overloads Function AddDT増幅比_グラフマーカーRow(ByVal ケース名 As String, ByVal T As Double, ByVal f As Double) As DT増幅比_グラフマーカーRow
            Dim rowDT増幅比_グラフマーカーRow As DT増幅比_グラフマーカーRow = CType(Me.NewRow,DT増幅比_グラフマーカーRow)
            Dim columnValuesArray() As Object = New Object() {ケース名, T, f}
            rowDT増幅比_グラフマーカーRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDT増幅比_グラフマーカーRow)
            Return rowDT増幅比_グラフマーカーRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DT増幅比_グラフマーカーDataTable = CType(MyBase.Clone,DT増幅比_グラフマーカーDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DT増幅比_グラフマーカーDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnケース名 = MyBase.Columns("ケース名")
            Me.columnT = MyBase.Columns("T")
            Me.columnf = MyBase.Columns("f")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Private Sub InitClass()
            Me.columnケース名 = New Global.System.Data.DataColumn("ケース名", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnケース名)
            Me.columnT = New Global.System.Data.DataColumn("T", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnT)
            Me.columnf = New Global.System.Data.DataColumn("f", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnf)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function NewDT増幅比_グラフマーカーRow() As DT増幅比_グラフマーカーRow
            Return CType(Me.NewRow,DT増幅比_グラフマーカーRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DT増幅比_グラフマーカーRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DT増幅比_グラフマーカーRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DT増幅比_グラフマーカーRowChangedEvent) Is Nothing) Then
                RaiseEvent DT増幅比_グラフマーカーRowChanged(Me, New DT増幅比_グラフマーカーRowChangeEvent(CType(e.Row,DT増幅比_グラフマーカーRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DT増幅比_グラフマーカーRowChangingEvent) Is Nothing) Then
                RaiseEvent DT増幅比_グラフマーカーRowChanging(Me, New DT増幅比_グラフマーカーRowChangeEvent(CType(e.Row,DT増幅比_グラフマーカーRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DT増幅比_グラフマーカーRowDeletedEvent) Is Nothing) Then
                RaiseEvent DT増幅比_グラフマーカーRowDeleted(Me, New DT増幅比_グラフマーカーRowChangeEvent(CType(e.Row,DT増幅比_グラフマーカーRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DT増幅比_グラフマーカーRowDeletingEvent) Is Nothing) Then
                RaiseEvent DT増幅比_グラフマーカーRowDeleting(Me, New DT増幅比_グラフマーカーRowChangeEvent(CType(e.Row,DT増幅比_グラフマーカーRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub RemoveDT増幅比_グラフマーカーRow(ByVal row As DT増幅比_グラフマーカーRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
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
            attribute2.FixedValue = "DT増幅比_グラフマーカーDataTable"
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
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DTGrandRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTGrand As DTGrandDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTGrand = CType(Me.Table,DTGrandDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 層No() As Integer
            Get
                Return CType(Me(Me.tableDTGrand.層NoColumn),Integer)
            End Get
            Set
                Me(Me.tableDTGrand.層NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 深度() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.深度Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 '深度' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.深度Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 層厚() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.層厚Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 '層厚' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.層厚Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 水位層() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.水位層Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 '水位層' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.水位層Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 単重() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.単重Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 '単重' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.単重Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property N値() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.N値Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 'N値' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.N値Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property c() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.cColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 'c' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.cColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property φ() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.φColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 'φ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.φColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 土質() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.土質Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 '土質' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.土質Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Vs() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.VsColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 'Vs' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.VsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gmax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.GmaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 'Gmax' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.GmaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gmax拘束圧考慮() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.Gmax拘束圧考慮Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 'Gmax拘束圧考慮' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.Gmax拘束圧考慮Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property モデル() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.モデルColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 'モデル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.モデルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property モデルID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.モデルIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 'モデルID' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.モデルIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property hmin() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.hminColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 'hmin' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.hminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 地震波入力層() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.地震波入力層Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 '地震波入力層' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.地震波入力層Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property σv() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.σvColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 'σv' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.σvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property α() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.αColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 'α' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.αColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property hxω() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.hxωColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 'hxω' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.hxωColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property h_ω() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.h_ωColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 'h_ω' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.h_ωColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 拘束圧() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.拘束圧Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 '拘束圧' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.拘束圧Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 拘束圧べき() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.拘束圧べきColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 '拘束圧べき' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.拘束圧べきColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 表指定リニア数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTGrand.表指定リニア数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTGrand' にある列 '表指定リニア数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTGrand.表指定リニア数Column) = value
            End Set
        End Property
        
    End Class
    
End Class
