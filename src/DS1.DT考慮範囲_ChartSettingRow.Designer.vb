Option Strict Off
Option Explicit On

Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT考慮範囲_ChartSettingRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property カラー1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT考慮範囲_ChartSetting.カラー1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT考慮範囲_ChartSetting' にある列 'カラー1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT考慮範囲_ChartSetting.カラー1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property カラー2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT考慮範囲_ChartSetting.カラー2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT考慮範囲_ChartSetting' にある列 'カラー2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT考慮範囲_ChartSetting.カラー2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property カラー透過率() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableDT考慮範囲_ChartSetting.カラー透過率Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT考慮範囲_ChartSetting' にある列 'カラー透過率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT考慮範囲_ChartSetting.カラー透過率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Y軸対数表示() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDT考慮範囲_ChartSetting.Y軸対数表示Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT考慮範囲_ChartSetting' にある列 'Y軸対数表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT考慮範囲_ChartSetting.Y軸対数表示Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property X軸対数表示() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDT考慮範囲_ChartSetting.X軸対数表示Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT考慮範囲_ChartSetting' にある列 'X軸対数表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT考慮範囲_ChartSetting.X軸対数表示Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property X軸TorF表示() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT考慮範囲_ChartSetting.X軸TorF表示Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT考慮範囲_ChartSetting' にある列 'X軸TorF表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT考慮範囲_ChartSetting.X軸TorF表示Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsChart名Null() As Boolean
            Return Me.IsNull(Me.tableDT考慮範囲_ChartSetting.Chart名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetChart名Null()
            Me(Me.tableDT考慮範囲_ChartSetting.Chart名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsYmin線形軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT考慮範囲_ChartSetting.Ymin線形軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetYmin線形軸用Null()
            Me(Me.tableDT考慮範囲_ChartSetting.Ymin線形軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsYmax線形軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT考慮範囲_ChartSetting.Ymax線形軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetYmax線形軸用Null()
            Me(Me.tableDT考慮範囲_ChartSetting.Ymax線形軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsXmin線形軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT考慮範囲_ChartSetting.Xmin線形軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetXmin線形軸用Null()
            Me(Me.tableDT考慮範囲_ChartSetting.Xmin線形軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsXmax線形軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT考慮範囲_ChartSetting.Xmax線形軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetXmax線形軸用Null()
            Me(Me.tableDT考慮範囲_ChartSetting.Xmax線形軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsYmin対数軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT考慮範囲_ChartSetting.Ymin対数軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetYmin対数軸用Null()
            Me(Me.tableDT考慮範囲_ChartSetting.Ymin対数軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsYmax対数軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT考慮範囲_ChartSetting.Ymax対数軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetYmax対数軸用Null()
            Me(Me.tableDT考慮範囲_ChartSetting.Ymax対数軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsXmin対数軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT考慮範囲_ChartSetting.Xmin対数軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetXmin対数軸用Null()
            Me(Me.tableDT考慮範囲_ChartSetting.Xmin対数軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsXmax対数軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT考慮範囲_ChartSetting.Xmax対数軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetXmax対数軸用Null()
            Me(Me.tableDT考慮範囲_ChartSetting.Xmax対数軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isカラー1Null() As Boolean
            Return Me.IsNull(Me.tableDT考慮範囲_ChartSetting.カラー1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setカラー1Null()
            Me(Me.tableDT考慮範囲_ChartSetting.カラー1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isカラー2Null() As Boolean
            Return Me.IsNull(Me.tableDT考慮範囲_ChartSetting.カラー2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setカラー2Null()
            Me(Me.tableDT考慮範囲_ChartSetting.カラー2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isカラー透過率Null() As Boolean
            Return Me.IsNull(Me.tableDT考慮範囲_ChartSetting.カラー透過率Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setカラー透過率Null()
            Me(Me.tableDT考慮範囲_ChartSetting.カラー透過率Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsY軸対数表示Null() As Boolean
            Return Me.IsNull(Me.tableDT考慮範囲_ChartSetting.Y軸対数表示Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetY軸対数表示Null()
            Me(Me.tableDT考慮範囲_ChartSetting.Y軸対数表示Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsX軸対数表示Null() As Boolean
            Return Me.IsNull(Me.tableDT考慮範囲_ChartSetting.X軸対数表示Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetX軸対数表示Null()
            Me(Me.tableDT考慮範囲_ChartSetting.X軸対数表示Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsX軸TorF表示Null() As Boolean
            Return Me.IsNull(Me.tableDT考慮範囲_ChartSetting.X軸TorF表示Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetX軸TorF表示Null()
            Me(Me.tableDT考慮範囲_ChartSetting.X軸TorF表示Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DT詳細設定_基本設定Row
        Inherits Global.System.Data.DataRow
        
        Private tableDT詳細設定_基本設定 As DT詳細設定_基本設定DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT詳細設定_基本設定 = CType(Me.Table,DT詳細設定_基本設定DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 複素剛性計算方法() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_基本設定.複素剛性計算方法Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_基本設定' にある列 '複素剛性計算方法' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_基本設定.複素剛性計算方法Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 収束最大回数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_基本設定.収束最大回数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_基本設定' にある列 '収束最大回数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_基本設定.収束最大回数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 収束誤差() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_基本設定.収束誤差Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_基本設定' にある列 '収束誤差' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_基本設定.収束誤差Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 重力加速度() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_基本設定.重力加速度Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_基本設定' にある列 '重力加速度' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_基本設定.重力加速度Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 水単重() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_基本設定.水単重Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_基本設定' にある列 '水単重' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_基本設定.水単重Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 入力地震波調整SW() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_基本設定.入力地震波調整SWColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_基本設定' にある列 '入力地震波調整SW' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_基本設定.入力地震波調整SWColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 入力地震波調整値() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_基本設定.入力地震波調整値Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_基本設定' にある列 '入力地震波調整値' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_基本設定.入力地震波調整値Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 解析方向数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_基本設定.解析方向数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_基本設定' にある列 '解析方向数' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_基本設定.解析方向数Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 二方向平均方法() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_基本設定.二方向平均方法Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_基本設定' にある列 '二方向平均方法' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_基本設定.二方向平均方法Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 表_対数設定() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_基本設定.表_対数設定Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_基本設定' にある列 '表_対数設定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_基本設定.表_対数設定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 表_超過時() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_基本設定.表_超過時Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_基本設定' にある列 '表_超過時' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_基本設定.表_超過時Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is複素剛性計算方法Null() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_基本設定.複素剛性計算方法Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set複素剛性計算方法Null()
            Me(Me.tableDT詳細設定_基本設定.複素剛性計算方法Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is収束最大回数Null() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_基本設定.収束最大回数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set収束最大回数Null()
            Me(Me.tableDT詳細設定_基本設定.収束最大回数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is収束誤差Null() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_基本設定.収束誤差Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set収束誤差Null()
            Me(Me.tableDT詳細設定_基本設定.収束誤差Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is重力加速度Null() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_基本設定.重力加速度Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set重力加速度Null()
            Me(Me.tableDT詳細設定_基本設定.重力加速度Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is水単重Null() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_基本設定.水単重Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set水単重Null()
            Me(Me.tableDT詳細設定_基本設定.水単重Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is入力地震波調整SWNull() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_基本設定.入力地震波調整SWColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set入力地震波調整SWNull()
            Me(Me.tableDT詳細設定_基本設定.入力地震波調整SWColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is入力地震波調整値Null() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_基本設定.入力地震波調整値Column)
        End Function
        
    End Class
    
End Class
