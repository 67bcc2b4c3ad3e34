Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT時刻歴_ケースRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property γτ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_ケース.γτColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_ケース' にある列 'γτ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_ケース.γτColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUavdEFNull() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_ケース.UavdEFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUavdEFNull()
            Me(Me.tableDT時刻歴_ケース.UavdEFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUavdEENull() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_ケース.UavdEEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUavdEENull()
            Me(Me.tableDT時刻歴_ケース.UavdEEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsγτNull() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_ケース.γτColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetγτNull()
            Me(Me.tableDT時刻歴_ケース.γτColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DT時刻歴_結果UvRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT時刻歴_結果Uv As DT時刻歴_結果UvDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT時刻歴_結果Uv = CType(Me.Table,DT時刻歴_結果UvDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Time() As Double
            Get
                Return CType(Me(Me.tableDT時刻歴_結果Uv.TimeColumn),Double)
            End Get
            Set
                Me(Me.tableDT時刻歴_結果Uv.TimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケースX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_結果Uv.ケースXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_結果Uv' にある列 'ケースX' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_結果Uv.ケースXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsケースXNull() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_結果Uv.ケースXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetケースXNull()
            Me(Me.tableDT時刻歴_結果Uv.ケースXColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DT時刻歴_結果UdRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT時刻歴_結果Ud As DT時刻歴_結果UdDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT時刻歴_結果Ud = CType(Me.Table,DT時刻歴_結果UdDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Time() As Double
            Get
                Return CType(Me(Me.tableDT時刻歴_結果Ud.TimeColumn),Double)
            End Get
            Set
                Me(Me.tableDT時刻歴_結果Ud.TimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケースX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_結果Ud.ケースXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_結果Ud' にある列 'ケースX' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_結果Ud.ケースXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsケースXNull() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_結果Ud.ケースXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetケースXNull()
            Me(Me.tableDT時刻歴_結果Ud.ケースXColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DT時刻歴_結果γRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT時刻歴_結果γ As DT時刻歴_結果γDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT時刻歴_結果γ = CType(Me.Table,DT時刻歴_結果γDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Time() As Double
            Get
                Return CType(Me(Me.tableDT時刻歴_結果γ.TimeColumn),Double)
            End Get
            Set
                Me(Me.tableDT時刻歴_結果γ.TimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケースX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_結果γ.ケースXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_結果γ' にある列 'ケースX' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_結果γ.ケースXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsケースXNull() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_結果γ.ケースXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetケースXNull()
            Me(Me.tableDT時刻歴_結果γ.ケースXColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DT時刻歴_結果τRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT時刻歴_結果τ As DT時刻歴_結果τDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT時刻歴_結果τ = CType(Me.Table,DT時刻歴_結果τDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Time() As Double
            Get
                Return CType(Me(Me.tableDT時刻歴_結果τ.TimeColumn),Double)
            End Get
            Set
                Me(Me.tableDT時刻歴_結果τ.TimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケースX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_結果τ.ケースXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_結果τ' にある列 'ケースX' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_結果τ.ケースXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsケースXNull() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_結果τ.ケースXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetケースXNull()
            Me(Me.tableDT時刻歴_結果τ.ケースXColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DT時刻歴_結果UaRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT時刻歴_結果Ua As DT時刻歴_結果UaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT時刻歴_結果Ua = CType(Me.Table,DT時刻歴_結果UaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Time() As Double
            Get
                Return CType(Me(Me.tableDT時刻歴_結果Ua.TimeColumn),Double)
            End Get
            Set
                Me(Me.tableDT時刻歴_結果Ua.TimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケースX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_結果Ua.ケースXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_結果Ua' にある列 'ケースX' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_結果Ua.ケースXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsケースXNull() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_結果Ua.ケースXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetケースXNull()
            Me(Me.tableDT時刻歴_結果Ua.ケースXColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DT時刻歴_ケース名UavdRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT時刻歴_ケース名Uavd As DT時刻歴_ケース名UavdDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT時刻歴_ケース名Uavd = CType(Me.Table,DT時刻歴_ケース名UavdDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケース名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_ケース名Uavd.ケース名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_ケース名Uavd' にある列 'ケース名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_ケース名Uavd.ケース名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 層() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_ケース名Uavd.層Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_ケース名Uavd' にある列 '層' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_ケース名Uavd.層Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EForE() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_ケース名Uavd.EForEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_ケース名Uavd' にある列 'EForE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_ケース名Uavd.EForEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isケース名Null() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_ケース名Uavd.ケース名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setケース名Null()
            Me(Me.tableDT時刻歴_ケース名Uavd.ケース名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is層Null() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_ケース名Uavd.層Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set層Null()
            Me(Me.tableDT時刻歴_ケース名Uavd.層Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsEForENull() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_ケース名Uavd.EForEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetEForENull()
            Me(Me.tableDT時刻歴_ケース名Uavd.EForEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DT時刻歴_ケース名γτRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT時刻歴_ケース名γτ As DT時刻歴_ケース名γτDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT時刻歴_ケース名γτ = CType(Me.Table,DT時刻歴_ケース名γτDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケース名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_ケース名γτ.ケース名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_ケース名γτ' にある列 'ケース名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_ケース名γτ.ケース名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 層() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_ケース名γτ.層Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_ケース名γτ' にある列 '層' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_ケース名γτ.層Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isケース名Null() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_ケース名γτ.ケース名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setケース名Null()
            Me(Me.tableDT時刻歴_ケース名γτ.ケース名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is層Null() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_ケース名γτ.層Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set層Null()
            Me(Me.tableDT時刻歴_ケース名γτ.層Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DT時刻歴_最大値UavdRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT時刻歴_最大値Uavd As DT時刻歴_最大値UavdDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT時刻歴_最大値Uavd = CType(Me.Table,DT時刻歴_最大値UavdDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ua_Min() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_最大値Uavd.Ua_MinColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_最大値Uavd' にある列 'Ua_Min' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_最大値Uavd.Ua_MinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ua_Max() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_最大値Uavd.Ua_MaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_最大値Uavd' にある列 'Ua_Max' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_最大値Uavd.Ua_MaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ua_Max_Time() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_最大値Uavd.Ua_Max_TimeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_最大値Uavd' にある列 'Ua_Max_Time' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_最大値Uavd.Ua_Max_TimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Uv_Min() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_最大値Uavd.Uv_MinColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_最大値Uavd' にある列 'Uv_Min' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_最大値Uavd.Uv_MinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Uv_Max() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_最大値Uavd.Uv_MaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_最大値Uavd' にある列 'Uv_Max' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_最大値Uavd.Uv_MaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Uv_Max_Time() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_最大値Uavd.Uv_Max_TimeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_最大値Uavd' にある列 'Uv_Max_Time' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_最大値Uavd.Uv_Max_TimeColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
