Option Strict Off
Option Explicit On

Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTスペクトル_結果UaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケースX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_結果Ua.ケースXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_結果Ua' にある列 'ケースX' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_結果Ua.ケースXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsケースXNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_結果Ua.ケースXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetケースXNull()
            Me(Me.tableDTスペクトル_結果Ua.ケースXColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DTスペクトル_結果UvRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTスペクトル_結果Uv As DTスペクトル_結果UvDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTスペクトル_結果Uv = CType(Me.Table,DTスペクトル_結果UvDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property T() As Double
            Get
                Return CType(Me(Me.tableDTスペクトル_結果Uv.TColumn),Double)
            End Get
            Set
                Me(Me.tableDTスペクトル_結果Uv.TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property f() As Double
            Get
                Return CType(Me(Me.tableDTスペクトル_結果Uv.fColumn),Double)
            End Get
            Set
                Me(Me.tableDTスペクトル_結果Uv.fColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケースX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_結果Uv.ケースXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_結果Uv' にある列 'ケースX' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_結果Uv.ケースXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsケースXNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_結果Uv.ケースXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetケースXNull()
            Me(Me.tableDTスペクトル_結果Uv.ケースXColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DTスペクトル_結果UdRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTスペクトル_結果Ud As DTスペクトル_結果UdDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTスペクトル_結果Ud = CType(Me.Table,DTスペクトル_結果UdDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property T() As Double
            Get
                Return CType(Me(Me.tableDTスペクトル_結果Ud.TColumn),Double)
            End Get
            Set
                Me(Me.tableDTスペクトル_結果Ud.TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property f() As Double
            Get
                Return CType(Me(Me.tableDTスペクトル_結果Ud.fColumn),Double)
            End Get
            Set
                Me(Me.tableDTスペクトル_結果Ud.fColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケースX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_結果Ud.ケースXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_結果Ud' にある列 'ケースX' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_結果Ud.ケースXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsケースXNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_結果Ud.ケースXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetケースXNull()
            Me(Me.tableDTスペクトル_結果Ud.ケースXColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DTスペクトル_ケースRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTスペクトル_ケース As DTスペクトル_ケースDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTスペクトル_ケース = CType(Me.Table,DTスペクトル_ケースDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UavdEF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ケース.UavdEFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ケース' にある列 'UavdEF' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ケース.UavdEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UavdEE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ケース.UavdEEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ケース' にある列 'UavdEE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ケース.UavdEEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property γτ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ケース.γτColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ケース' にある列 'γτ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ケース.γτColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUavdEFNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ケース.UavdEFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUavdEFNull()
            Me(Me.tableDTスペクトル_ケース.UavdEFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUavdEENull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ケース.UavdEEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUavdEENull()
            Me(Me.tableDTスペクトル_ケース.UavdEEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsγτNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ケース.γτColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetγτNull()
            Me(Me.tableDTスペクトル_ケース.γτColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DTスペクトル_結果γRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTスペクトル_結果γ As DTスペクトル_結果γDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTスペクトル_結果γ = CType(Me.Table,DTスペクトル_結果γDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property T() As Double
            Get
                Return CType(Me(Me.tableDTスペクトル_結果γ.TColumn),Double)
            End Get
            Set
                Me(Me.tableDTスペクトル_結果γ.TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property f() As Double
            Get
                Return CType(Me(Me.tableDTスペクトル_結果γ.fColumn),Double)
            End Get
            Set
                Me(Me.tableDTスペクトル_結果γ.fColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケースX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_結果γ.ケースXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_結果γ' にある列 'ケースX' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_結果γ.ケースXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsケースXNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_結果γ.ケースXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetケースXNull()
            Me(Me.tableDTスペクトル_結果γ.ケースXColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DTスペクトル_結果τRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTスペクトル_結果τ As DTスペクトル_結果τDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTスペクトル_結果τ = CType(Me.Table,DTスペクトル_結果τDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property T() As Double
            Get
                Return CType(Me(Me.tableDTスペクトル_結果τ.TColumn),Double)
            End Get
            Set
                Me(Me.tableDTスペクトル_結果τ.TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property f() As Double
            Get
                Return CType(Me(Me.tableDTスペクトル_結果τ.fColumn),Double)
            End Get
            Set
                Me(Me.tableDTスペクトル_結果τ.fColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケースX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_結果τ.ケースXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_結果τ' にある列 'ケースX' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_結果τ.ケースXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsケースXNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_結果τ.ケースXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetケースXNull()
            Me(Me.tableDTスペクトル_結果τ.ケースXColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DTスペクトル_ケース名UavdRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTスペクトル_ケース名Uavd As DTスペクトル_ケース名UavdDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTスペクトル_ケース名Uavd = CType(Me.Table,DTスペクトル_ケース名UavdDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケース名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ケース名Uavd.ケース名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ケース名Uavd' にある列 'ケース名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ケース名Uavd.ケース名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 層() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ケース名Uavd.層Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ケース名Uavd' にある列 '層' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ケース名Uavd.層Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EForE() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ケース名Uavd.EForEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ケース名Uavd' にある列 'EForE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ケース名Uavd.EForEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isケース名Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ケース名Uavd.ケース名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setケース名Null()
            Me(Me.tableDTスペクトル_ケース名Uavd.ケース名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is層Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ケース名Uavd.層Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set層Null()
            Me(Me.tableDTスペクトル_ケース名Uavd.層Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsEForENull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ケース名Uavd.EForEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetEForENull()
            Me(Me.tableDTスペクトル_ケース名Uavd.EForEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DTスペクトル_ケース名γτRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTスペクトル_ケース名γτ As DTスペクトル_ケース名γτDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTスペクトル_ケース名γτ = CType(Me.Table,DTスペクトル_ケース名γτDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケース名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ケース名γτ.ケース名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ケース名γτ' にある列 'ケース名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ケース名γτ.ケース名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 層() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ケース名γτ.層Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ケース名γτ' にある列 '層' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ケース名γτ.層Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isケース名Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ケース名γτ.ケース名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setケース名Null()
            Me(Me.tableDTスペクトル_ケース名γτ.ケース名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is層Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ケース名γτ.層Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set層Null()
            Me(Me.tableDTスペクトル_ケース名γτ.層Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DTスペクトル_ChartSettingRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTスペクトル_ChartSetting As DTスペクトル_ChartSettingDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTスペクトル_ChartSetting = CType(Me.Table,DTスペクトル_ChartSettingDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Chart名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.Chart名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 'Chart名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.Chart名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ymin線形軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.Ymin線形軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 'Ymin線形軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.Ymin線形軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ymax線形軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.Ymax線形軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 'Ymax線形軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.Ymax線形軸用Column) = value
            End Set
        End Property
        
    End Class
    
End Class
