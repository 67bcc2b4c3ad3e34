Option Strict Off
Option Explicit On

Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT応答スペクトル_ChartSettingRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property カラー2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.カラー2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 'カラー2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.カラー2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property カラー3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.カラー3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 'カラー3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.カラー3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property カラー透過率() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.カラー透過率Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 'カラー透過率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.カラー透過率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Y軸対数表示() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.Y軸対数表示Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 'Y軸対数表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.Y軸対数表示Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property X軸対数表示() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.X軸対数表示Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 'X軸対数表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.X軸対数表示Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property X軸TorF表示() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.X軸TorF表示Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 'X軸TorF表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.X軸TorF表示Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 表示層1SelectedIndex() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.表示層1SelectedIndexColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 '表示層1SelectedIndex' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.表示層1SelectedIndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 表示層2SelectedIndex() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.表示層2SelectedIndexColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 '表示層2SelectedIndex' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.表示層2SelectedIndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 表示層3SelectedIndex() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT応答スペクトル_ChartSetting.表示層3SelectedIndexColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT応答スペクトル_ChartSetting' にある列 '表示層3SelectedIndex' の値は DBN"& _ 
                            "ull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT応答スペクトル_ChartSetting.表示層3SelectedIndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsChart名Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.Chart名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetChart名Null()
            Me(Me.tableDT応答スペクトル_ChartSetting.Chart名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsYmin線形軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.Ymin線形軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetYmin線形軸用Null()
            Me(Me.tableDT応答スペクトル_ChartSetting.Ymin線形軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsYmax線形軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.Ymax線形軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetYmax線形軸用Null()
            Me(Me.tableDT応答スペクトル_ChartSetting.Ymax線形軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsXmin線形軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.Xmin線形軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetXmin線形軸用Null()
            Me(Me.tableDT応答スペクトル_ChartSetting.Xmin線形軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsXmax線形軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.Xmax線形軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetXmax線形軸用Null()
            Me(Me.tableDT応答スペクトル_ChartSetting.Xmax線形軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsYmin対数軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.Ymin対数軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetYmin対数軸用Null()
            Me(Me.tableDT応答スペクトル_ChartSetting.Ymin対数軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsYmax対数軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.Ymax対数軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetYmax対数軸用Null()
            Me(Me.tableDT応答スペクトル_ChartSetting.Ymax対数軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsXmin対数軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.Xmin対数軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetXmin対数軸用Null()
            Me(Me.tableDT応答スペクトル_ChartSetting.Xmin対数軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsXmax対数軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.Xmax対数軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetXmax対数軸用Null()
            Me(Me.tableDT応答スペクトル_ChartSetting.Xmax対数軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isカラー1Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.カラー1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setカラー1Null()
            Me(Me.tableDT応答スペクトル_ChartSetting.カラー1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isカラー2Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.カラー2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setカラー2Null()
            Me(Me.tableDT応答スペクトル_ChartSetting.カラー2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isカラー3Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.カラー3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setカラー3Null()
            Me(Me.tableDT応答スペクトル_ChartSetting.カラー3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isカラー透過率Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.カラー透過率Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setカラー透過率Null()
            Me(Me.tableDT応答スペクトル_ChartSetting.カラー透過率Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsY軸対数表示Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.Y軸対数表示Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetY軸対数表示Null()
            Me(Me.tableDT応答スペクトル_ChartSetting.Y軸対数表示Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsX軸対数表示Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.X軸対数表示Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetX軸対数表示Null()
            Me(Me.tableDT応答スペクトル_ChartSetting.X軸対数表示Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsX軸TorF表示Null() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.X軸TorF表示Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetX軸TorF表示Null()
            Me(Me.tableDT応答スペクトル_ChartSetting.X軸TorF表示Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is表示層1SelectedIndexNull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.表示層1SelectedIndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set表示層1SelectedIndexNull()
            Me(Me.tableDT応答スペクトル_ChartSetting.表示層1SelectedIndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is表示層2SelectedIndexNull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.表示層2SelectedIndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set表示層2SelectedIndexNull()
            Me(Me.tableDT応答スペクトル_ChartSetting.表示層2SelectedIndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is表示層3SelectedIndexNull() As Boolean
            Return Me.IsNull(Me.tableDT応答スペクトル_ChartSetting.表示層3SelectedIndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set表示層3SelectedIndexNull()
            Me(Me.tableDT応答スペクトル_ChartSetting.表示層3SelectedIndexColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DT増幅比_ケースRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT増幅比_ケース As DT増幅比_ケースDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT増幅比_ケース = CType(Me.Table,DT増幅比_ケースDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 対象層No() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ケース.対象層NoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ケース' にある列 '対象層No' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ケース.対象層NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 対象波Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ケース.対象波TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ケース' にある列 '対象波Type' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ケース.対象波TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 基準層No() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ケース.基準層NoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ケース' にある列 '基準層No' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ケース.基準層NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 基準波Type() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ケース.基準波TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ケース' にある列 '基準波Type' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ケース.基準波TypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is対象層NoNull() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ケース.対象層NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set対象層NoNull()
            Me(Me.tableDT増幅比_ケース.対象層NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is対象波TypeNull() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ケース.対象波TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set対象波TypeNull()
            Me(Me.tableDT増幅比_ケース.対象波TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is基準層NoNull() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ケース.基準層NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set基準層NoNull()
            Me(Me.tableDT増幅比_ケース.基準層NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is基準波TypeNull() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ケース.基準波TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set基準波TypeNull()
            Me(Me.tableDT増幅比_ケース.基準波TypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DT増幅比_結果Row
        Inherits Global.System.Data.DataRow
        
        Private tableDT増幅比_結果 As DT増幅比_結果DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT増幅比_結果 = CType(Me.Table,DT増幅比_結果DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property T() As Double
            Get
                Return CType(Me(Me.tableDT増幅比_結果.TColumn),Double)
            End Get
            Set
                Me(Me.tableDT増幅比_結果.TColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property f() As Double
            Get
                Return CType(Me(Me.tableDT増幅比_結果.fColumn),Double)
            End Get
            Set
                Me(Me.tableDT増幅比_結果.fColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
