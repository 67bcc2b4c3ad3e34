Option Strict Off
Option Explicit On

Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTスペクトル_最大値UavdRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ua_Max_f() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_最大値Uavd.Ua_Max_fColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_最大値Uavd' にある列 'Ua_Max_f' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_最大値Uavd.Ua_Max_fColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Uv_Min() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_最大値Uavd.Uv_MinColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_最大値Uavd' にある列 'Uv_Min' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_最大値Uavd.Uv_MinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Uv_Max() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_最大値Uavd.Uv_MaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_最大値Uavd' にある列 'Uv_Max' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_最大値Uavd.Uv_MaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Uv_Max_f() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_最大値Uavd.Uv_Max_fColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_最大値Uavd' にある列 'Uv_Max_f' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_最大値Uavd.Uv_Max_fColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ud_Min() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_最大値Uavd.Ud_MinColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_最大値Uavd' にある列 'Ud_Min' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_最大値Uavd.Ud_MinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ud_Max() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_最大値Uavd.Ud_MaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_最大値Uavd' にある列 'Ud_Max' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_最大値Uavd.Ud_MaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ud_Max_f() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_最大値Uavd.Ud_Max_fColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_最大値Uavd' にある列 'Ud_Max_f' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_最大値Uavd.Ud_Max_fColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUa_MinNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_最大値Uavd.Ua_MinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUa_MinNull()
            Me(Me.tableDTスペクトル_最大値Uavd.Ua_MinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUa_MaxNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_最大値Uavd.Ua_MaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUa_MaxNull()
            Me(Me.tableDTスペクトル_最大値Uavd.Ua_MaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUa_Max_fNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_最大値Uavd.Ua_Max_fColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUa_Max_fNull()
            Me(Me.tableDTスペクトル_最大値Uavd.Ua_Max_fColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUv_MinNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_最大値Uavd.Uv_MinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUv_MinNull()
            Me(Me.tableDTスペクトル_最大値Uavd.Uv_MinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUv_MaxNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_最大値Uavd.Uv_MaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUv_MaxNull()
            Me(Me.tableDTスペクトル_最大値Uavd.Uv_MaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUv_Max_fNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_最大値Uavd.Uv_Max_fColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUv_Max_fNull()
            Me(Me.tableDTスペクトル_最大値Uavd.Uv_Max_fColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUd_MinNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_最大値Uavd.Ud_MinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUd_MinNull()
            Me(Me.tableDTスペクトル_最大値Uavd.Ud_MinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUd_MaxNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_最大値Uavd.Ud_MaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUd_MaxNull()
            Me(Me.tableDTスペクトル_最大値Uavd.Ud_MaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUd_Max_fNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_最大値Uavd.Ud_Max_fColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUd_Max_fNull()
            Me(Me.tableDTスペクトル_最大値Uavd.Ud_Max_fColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DT応答スペクトル_ケースRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT応答スペクトル_ケース As DT応答スペクトル_ケースDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT応答スペクトル_ケース = CType(Me.Table,DT応答スペクトル_ケースDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UavdEF() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ケース.UavdEFColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ケース' にある列 'UavdEF' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ケース.UavdEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UavdEE() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ケース.UavdEEColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ケース' にある列 'UavdEE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ケース.UavdEEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUavdEFNull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ケース.UavdEFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUavdEFNull()
            Me(Me.tableDT応答スペクトル_ケース.UavdEFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUavdEENull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ケース.UavdEEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUavdEENull()
            Me(Me.tableDT応答スペクトル_ケース.UavdEEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DT応答スペクトル_結果UaRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT応答スペクトル_結果Ua As DT応答スペクトル_結果UaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT応答スペクトル_結果Ua = CType(Me.Table,DT応答スペクトル_結果UaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property T() As Double
            Get
                Return CType(Me(Me.tableDT応答スペクトル_結果Ua.TColumn),Double)
            End Get
            Set
                Me(Me.tableDT応答スペクトル_結果Ua.TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property f() As Double
            Get
                Return CType(Me(Me.tableDT応答スペクトル_結果Ua.fColumn),Double)
            End Get
            Set
                Me(Me.tableDT応答スペクトル_結果Ua.fColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケースX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_結果Ua.ケースXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_結果Ua' にある列 'ケースX' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_結果Ua.ケースXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsケースXNull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_結果Ua.ケースXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetケースXNull()
            Me(Me.tableDT応答スペクトル_結果Ua.ケースXColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DT応答スペクトル_結果UvRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT応答スペクトル_結果Uv As DT応答スペクトル_結果UvDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT応答スペクトル_結果Uv = CType(Me.Table,DT応答スペクトル_結果UvDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property T() As Double
            Get
                Return CType(Me(Me.tableDT応答スペクトル_結果Uv.TColumn),Double)
            End Get
            Set
                Me(Me.tableDT応答スペクトル_結果Uv.TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property f() As Double
            Get
                Return CType(Me(Me.tableDT応答スペクトル_結果Uv.fColumn),Double)
            End Get
            Set
                Me(Me.tableDT応答スペクトル_結果Uv.fColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケースX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_結果Uv.ケースXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_結果Uv' にある列 'ケースX' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_結果Uv.ケースXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsケースXNull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_結果Uv.ケースXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetケースXNull()
            Me(Me.tableDT応答スペクトル_結果Uv.ケースXColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DT応答スペクトル_結果UdRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT応答スペクトル_結果Ud As DT応答スペクトル_結果UdDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT応答スペクトル_結果Ud = CType(Me.Table,DT応答スペクトル_結果UdDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property T() As Double
            Get
                Return CType(Me(Me.tableDT応答スペクトル_結果Ud.TColumn),Double)
            End Get
            Set
                Me(Me.tableDT応答スペクトル_結果Ud.TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property f() As Double
            Get
                Return CType(Me(Me.tableDT応答スペクトル_結果Ud.fColumn),Double)
            End Get
            Set
                Me(Me.tableDT応答スペクトル_結果Ud.fColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケースX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_結果Ud.ケースXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_結果Ud' にある列 'ケースX' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_結果Ud.ケースXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsケースXNull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_結果Ud.ケースXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetケースXNull()
            Me(Me.tableDT応答スペクトル_結果Ud.ケースXColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DT応答スペクトル_最大値Row
        Inherits Global.System.Data.DataRow
        
        Private tableDT応答スペクトル_最大値 As DT応答スペクトル_最大値DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT応答スペクトル_最大値 = CType(Me.Table,DT応答スペクトル_最大値DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ua_Min() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_最大値.Ua_MinColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_最大値' にある列 'Ua_Min' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_最大値.Ua_MinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ua_Max() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_最大値.Ua_MaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_最大値' にある列 'Ua_Max' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_最大値.Ua_MaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ua_Max_T() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_最大値.Ua_Max_TColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_最大値' にある列 'Ua_Max_T' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_最大値.Ua_Max_TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Uv_Min() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_最大値.Uv_MinColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_最大値' にある列 'Uv_Min' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_最大値.Uv_MinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Uv_Max() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_最大値.Uv_MaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_最大値' にある列 'Uv_Max' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_最大値.Uv_MaxColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
