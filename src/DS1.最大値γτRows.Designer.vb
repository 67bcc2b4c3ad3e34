Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTωRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTω = CType(Me.Table,DTωDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property w() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTω.wColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTω' にある列 'w' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTω.wColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IswNull() As Boolean
            Return Me.IsNull(Me.tableDTω.wColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetwNull()
            Me(Me.tableDTω.wColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DT時刻歴_最大値γτRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT時刻歴_最大値γτ As DT時刻歴_最大値γτDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT時刻歴_最大値γτ = CType(Me.Table,DT時刻歴_最大値γτDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property γ_Min() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_最大値γτ.γ_MinColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_最大値γτ' にある列 'γ_Min' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_最大値γτ.γ_MinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property γ_Max() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_最大値γτ.γ_MaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_最大値γτ' にある列 'γ_Max' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_最大値γτ.γ_MaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property γ_Max_Time() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_最大値γτ.γ_Max_TimeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_最大値γτ' にある列 'γ_Max_Time' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_最大値γτ.γ_Max_TimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property τ_Min() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_最大値γτ.τ_MinColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_最大値γτ' にある列 'τ_Min' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_最大値γτ.τ_MinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property τ_Max() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_最大値γτ.τ_MaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_最大値γτ' にある列 'τ_Max' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_最大値γτ.τ_MaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property τ_Max_Time() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT時刻歴_最大値γτ.τ_Max_TimeColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT時刻歴_最大値γτ' にある列 'τ_Max_Time' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT時刻歴_最大値γτ.τ_Max_TimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isγ_MinNull() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_最大値γτ.γ_MinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setγ_MinNull()
            Me(Me.tableDT時刻歴_最大値γτ.γ_MinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isγ_MaxNull() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_最大値γτ.γ_MaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setγ_MaxNull()
            Me(Me.tableDT時刻歴_最大値γτ.γ_MaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isγ_Max_TimeNull() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_最大値γτ.γ_Max_TimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setγ_Max_TimeNull()
            Me(Me.tableDT時刻歴_最大値γτ.γ_Max_TimeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isτ_MinNull() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_最大値γτ.τ_MinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setτ_MinNull()
            Me(Me.tableDT時刻歴_最大値γτ.τ_MinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isτ_MaxNull() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_最大値γτ.τ_MaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setτ_MaxNull()
            Me(Me.tableDT時刻歴_最大値γτ.τ_MaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isτ_Max_TimeNull() As Boolean
            Return Me.IsNull(Me.tableDT時刻歴_最大値γτ.τ_Max_TimeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setτ_Max_TimeNull()
            Me(Me.tableDT時刻歴_最大値γτ.τ_Max_TimeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DTスペクトル_最大値γτRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTスペクトル_最大値γτ As DTスペクトル_最大値γτDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTスペクトル_最大値γτ = CType(Me.Table,DTスペクトル_最大値γτDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property γ_Min() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_最大値γτ.γ_MinColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_最大値γτ' にある列 'γ_Min' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_最大値γτ.γ_MinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property γ_Max() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_最大値γτ.γ_MaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_最大値γτ' にある列 'γ_Max' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_最大値γτ.γ_MaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property γ_Max_f() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_最大値γτ.γ_Max_fColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_最大値γτ' にある列 'γ_Max_f' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_最大値γτ.γ_Max_fColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property τ_Min() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_最大値γτ.τ_MinColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_最大値γτ' にある列 'τ_Min' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_最大値γτ.τ_MinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property τ_Max() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_最大値γτ.τ_MaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_最大値γτ' にある列 'τ_Max' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_最大値γτ.τ_MaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property τ_Max_f() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_最大値γτ.τ_Max_fColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_最大値γτ' にある列 'τ_Max_f' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_最大値γτ.τ_Max_fColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isγ_MinNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_最大値γτ.γ_MinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setγ_MinNull()
            Me(Me.tableDTスペクトル_最大値γτ.γ_MinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isγ_MaxNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_最大値γτ.γ_MaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setγ_MaxNull()
            Me(Me.tableDTスペクトル_最大値γτ.γ_MaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isγ_Max_fNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_最大値γτ.γ_Max_fColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setγ_Max_fNull()
            Me(Me.tableDTスペクトル_最大値γτ.γ_Max_fColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isτ_MinNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_最大値γτ.τ_MinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setτ_MinNull()
            Me(Me.tableDTスペクトル_最大値γτ.τ_MinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isτ_MaxNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_最大値γτ.τ_MaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setτ_MaxNull()
            Me(Me.tableDTスペクトル_最大値γτ.τ_MaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isτ_Max_fNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_最大値γτ.τ_Max_fColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setτ_Max_fNull()
            Me(Me.tableDTスペクトル_最大値γτ.τ_Max_fColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DT考慮範囲_ChartSettingRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT考慮範囲_ChartSetting As DT考慮範囲_ChartSettingDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT考慮範囲_ChartSetting = CType(Me.Table,DT考慮範囲_ChartSettingDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Chart名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT考慮範囲_ChartSetting.Chart名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT考慮範囲_ChartSetting' にある列 'Chart名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT考慮範囲_ChartSetting.Chart名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ymin線形軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT考慮範囲_ChartSetting.Ymin線形軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT考慮範囲_ChartSetting' にある列 'Ymin線形軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT考慮範囲_ChartSetting.Ymin線形軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ymax線形軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT考慮範囲_ChartSetting.Ymax線形軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT考慮範囲_ChartSetting' にある列 'Ymax線形軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT考慮範囲_ChartSetting.Ymax線形軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Xmin線形軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT考慮範囲_ChartSetting.Xmin線形軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT考慮範囲_ChartSetting' にある列 'Xmin線形軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT考慮範囲_ChartSetting.Xmin線形軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Xmax線形軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT考慮範囲_ChartSetting.Xmax線形軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT考慮範囲_ChartSetting' にある列 'Xmax線形軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT考慮範囲_ChartSetting.Xmax線形軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ymin対数軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT考慮範囲_ChartSetting.Ymin対数軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT考慮範囲_ChartSetting' にある列 'Ymin対数軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT考慮範囲_ChartSetting.Ymin対数軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ymax対数軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT考慮範囲_ChartSetting.Ymax対数軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT考慮範囲_ChartSetting' にある列 'Ymax対数軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT考慮範囲_ChartSetting.Ymax対数軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Xmin対数軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT考慮範囲_ChartSetting.Xmin対数軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT考慮範囲_ChartSetting' にある列 'Xmin対数軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT考慮範囲_ChartSetting.Xmin対数軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Xmax対数軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT考慮範囲_ChartSetting.Xmax対数軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT考慮範囲_ChartSetting' にある列 'Xmax対数軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT考慮範囲_ChartSetting.Xmax対数軸用Column) = value
            End Set
        End Property
        
    End Class
    
End Class
