Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT応答スペクトル_最大値Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Uv_Max_T() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_最大値.Uv_Max_TColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_最大値' にある列 'Uv_Max_T' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_最大値.Uv_Max_TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ud_Min() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_最大値.Ud_MinColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_最大値' にある列 'Ud_Min' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_最大値.Ud_MinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ud_Max() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_最大値.Ud_MaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_最大値' にある列 'Ud_Max' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_最大値.Ud_MaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ud_Max_T() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_最大値.Ud_Max_TColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_最大値' にある列 'Ud_Max_T' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_最大値.Ud_Max_TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUa_MinNull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_最大値.Ua_MinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUa_MinNull()
            Me(Me.tableDT応答スペクトル_最大値.Ua_MinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUa_MaxNull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_最大値.Ua_MaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUa_MaxNull()
            Me(Me.tableDT応答スペクトル_最大値.Ua_MaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUa_Max_TNull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_最大値.Ua_Max_TColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUa_Max_TNull()
            Me(Me.tableDT応答スペクトル_最大値.Ua_Max_TColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUv_MinNull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_最大値.Uv_MinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUv_MinNull()
            Me(Me.tableDT応答スペクトル_最大値.Uv_MinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUv_MaxNull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_最大値.Uv_MaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUv_MaxNull()
            Me(Me.tableDT応答スペクトル_最大値.Uv_MaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUv_Max_TNull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_最大値.Uv_Max_TColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUv_Max_TNull()
            Me(Me.tableDT応答スペクトル_最大値.Uv_Max_TColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUd_MinNull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_最大値.Ud_MinColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUd_MinNull()
            Me(Me.tableDT応答スペクトル_最大値.Ud_MinColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUd_MaxNull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_最大値.Ud_MaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUd_MaxNull()
            Me(Me.tableDT応答スペクトル_最大値.Ud_MaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUd_Max_TNull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_最大値.Ud_Max_TColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUd_Max_TNull()
            Me(Me.tableDT応答スペクトル_最大値.Ud_Max_TColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DT応答スペクトル_減衰ケースRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT応答スペクトル_減衰ケース As DT応答スペクトル_減衰ケースDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT応答スペクトル_減衰ケース = CType(Me.Table,DT応答スペクトル_減衰ケースDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UavdEF() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_減衰ケース.UavdEFColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_減衰ケース' にある列 'UavdEF' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_減衰ケース.UavdEFColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property UavdEE() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_減衰ケース.UavdEEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_減衰ケース' にある列 'UavdEE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_減衰ケース.UavdEEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUavdEFNull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_減衰ケース.UavdEFColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUavdEFNull()
            Me(Me.tableDT応答スペクトル_減衰ケース.UavdEFColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsUavdEENull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_減衰ケース.UavdEEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetUavdEENull()
            Me(Me.tableDT応答スペクトル_減衰ケース.UavdEEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DT応答スペクトル_ケース名Row
        Inherits Global.System.Data.DataRow
        
        Private tableDT応答スペクトル_ケース名 As DT応答スペクトル_ケース名DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT応答スペクトル_ケース名 = CType(Me.Table,DT応答スペクトル_ケース名DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケース名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ケース名.ケース名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ケース名' にある列 'ケース名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ケース名.ケース名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 層() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ケース名.層Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ケース名' にある列 '層' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ケース名.層Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 減衰() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ケース名.減衰Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ケース名' にある列 '減衰' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ケース名.減衰Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property EForE() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ケース名.EForEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ケース名' にある列 'EForE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ケース名.EForEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isケース名Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ケース名.ケース名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setケース名Null()
            Me(Me.tableDT応答スペクトル_ケース名.ケース名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is層Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ケース名.層Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set層Null()
            Me(Me.tableDT応答スペクトル_ケース名.層Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is減衰Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ケース名.減衰Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set減衰Null()
            Me(Me.tableDT応答スペクトル_ケース名.減衰Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsEForENull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ケース名.EForEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetEForENull()
            Me(Me.tableDT応答スペクトル_ケース名.EForEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DT応答スペクトル_ChartSettingRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT応答スペクトル_ChartSetting As DT応答スペクトル_ChartSettingDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT応答スペクトル_ChartSetting = CType(Me.Table,DT応答スペクトル_ChartSettingDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Chart名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.Chart名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 'Chart名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.Chart名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ymin線形軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.Ymin線形軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 'Ymin線形軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.Ymin線形軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ymax線形軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.Ymax線形軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 'Ymax線形軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.Ymax線形軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Xmin線形軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.Xmin線形軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 'Xmin線形軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.Xmin線形軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Xmax線形軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.Xmax線形軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 'Xmax線形軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.Xmax線形軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ymin対数軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.Ymin対数軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 'Ymin対数軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.Ymin対数軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ymax対数軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.Ymax対数軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 'Ymax対数軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.Ymax対数軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Xmin対数軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.Xmin対数軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 'Xmin対数軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.Xmin対数軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Xmax対数軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.Xmax対数軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 'Xmax対数軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.Xmax対数軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property カラー1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.カラー1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 'カラー1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.カラー1Column) = value
            End Set
        End Property
        
    End Class
    
End Class
