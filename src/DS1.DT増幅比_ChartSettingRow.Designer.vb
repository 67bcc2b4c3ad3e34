Option Strict Off
Option Explicit On

Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT増幅比_ChartSettingRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property X軸対数表示() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.X軸対数表示Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 'X軸対数表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.X軸対数表示Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property X軸TorF表示() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.X軸TorF表示Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 'X軸TorF表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.X軸TorF表示Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 表示層1SelectedIndex() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.表示層1SelectedIndexColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 '表示層1SelectedIndex' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.表示層1SelectedIndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 表示層2SelectedIndex() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.表示層2SelectedIndexColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 '表示層2SelectedIndex' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.表示層2SelectedIndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 表示層3SelectedIndex() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.表示層3SelectedIndexColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 '表示層3SelectedIndex' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.表示層3SelectedIndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsChart名Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.Chart名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetChart名Null()
            Me(Me.tableDT増幅比_ChartSetting.Chart名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsYmin線形軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.Ymin線形軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetYmin線形軸用Null()
            Me(Me.tableDT増幅比_ChartSetting.Ymin線形軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsYmax線形軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.Ymax線形軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetYmax線形軸用Null()
            Me(Me.tableDT増幅比_ChartSetting.Ymax線形軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsXmin線形軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.Xmin線形軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetXmin線形軸用Null()
            Me(Me.tableDT増幅比_ChartSetting.Xmin線形軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsXmax線形軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.Xmax線形軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetXmax線形軸用Null()
            Me(Me.tableDT増幅比_ChartSetting.Xmax線形軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsYmin対数軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.Ymin対数軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetYmin対数軸用Null()
            Me(Me.tableDT増幅比_ChartSetting.Ymin対数軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsYmax対数軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.Ymax対数軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetYmax対数軸用Null()
            Me(Me.tableDT増幅比_ChartSetting.Ymax対数軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsXmin対数軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.Xmin対数軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetXmin対数軸用Null()
            Me(Me.tableDT増幅比_ChartSetting.Xmin対数軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsXmax対数軸用Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.Xmax対数軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetXmax対数軸用Null()
            Me(Me.tableDT増幅比_ChartSetting.Xmax対数軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isカラー1Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.カラー1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setカラー1Null()
            Me(Me.tableDT増幅比_ChartSetting.カラー1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isカラー2Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.カラー2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setカラー2Null()
            Me(Me.tableDT増幅比_ChartSetting.カラー2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isカラー3Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.カラー3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setカラー3Null()
            Me(Me.tableDT増幅比_ChartSetting.カラー3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isカラー透過率Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.カラー透過率Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setカラー透過率Null()
            Me(Me.tableDT増幅比_ChartSetting.カラー透過率Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsY軸対数表示Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.Y軸対数表示Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetY軸対数表示Null()
            Me(Me.tableDT増幅比_ChartSetting.Y軸対数表示Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsX軸対数表示Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.X軸対数表示Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetX軸対数表示Null()
            Me(Me.tableDT増幅比_ChartSetting.X軸対数表示Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsX軸TorF表示Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.X軸TorF表示Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetX軸TorF表示Null()
            Me(Me.tableDT増幅比_ChartSetting.X軸TorF表示Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is表示層1SelectedIndexNull() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.表示層1SelectedIndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set表示層1SelectedIndexNull()
            Me(Me.tableDT増幅比_ChartSetting.表示層1SelectedIndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is表示層2SelectedIndexNull() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.表示層2SelectedIndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set表示層2SelectedIndexNull()
            Me(Me.tableDT増幅比_ChartSetting.表示層2SelectedIndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is表示層3SelectedIndexNull() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ChartSetting.表示層3SelectedIndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set表示層3SelectedIndexNull()
            Me(Me.tableDT増幅比_ChartSetting.表示層3SelectedIndexColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DT報告書設定Row
        Inherits Global.System.Data.DataRow
        
        Private tableDT報告書設定 As DT報告書設定DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT報告書設定 = CType(Me.Table,DT報告書設定DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 入力波() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDT報告書設定.入力波Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT報告書設定' にある列 '入力波' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT報告書設定.入力波Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 地盤条件() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDT報告書設定.地盤条件Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT報告書設定' にある列 '地盤条件' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT報告書設定.地盤条件Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 解析方法() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDT報告書設定.解析方法Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT報告書設定' にある列 '解析方法' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT報告書設定.解析方法Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 一次元地盤応答解析() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDT報告書設定.一次元地盤応答解析Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT報告書設定' にある列 '一次元地盤応答解析' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT報告書設定.一次元地盤応答解析Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 応答スペクトル() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDT報告書設定.応答スペクトルColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT報告書設定' にある列 '応答スペクトル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT報告書設定.応答スペクトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 時刻歴() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDT報告書設定.時刻歴Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT報告書設定' にある列 '時刻歴' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT報告書設定.時刻歴Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property フーリエスペクトル() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDT報告書設定.フーリエスペクトルColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT報告書設定' にある列 'フーリエスペクトル' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT報告書設定.フーリエスペクトルColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 増幅比() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDT報告書設定.増幅比Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT報告書設定' にある列 '増幅比' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT報告書設定.増幅比Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is入力波Null() As Boolean
            Return Me.IsNull(Me.tableDT報告書設定.入力波Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set入力波Null()
            Me(Me.tableDT報告書設定.入力波Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is地盤条件Null() As Boolean
            Return Me.IsNull(Me.tableDT報告書設定.地盤条件Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set地盤条件Null()
            Me(Me.tableDT報告書設定.地盤条件Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is解析方法Null() As Boolean
            Return Me.IsNull(Me.tableDT報告書設定.解析方法Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set解析方法Null()
            Me(Me.tableDT報告書設定.解析方法Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is一次元地盤応答解析Null() As Boolean
            Return Me.IsNull(Me.tableDT報告書設定.一次元地盤応答解析Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set一次元地盤応答解析Null()
            Me(Me.tableDT報告書設定.一次元地盤応答解析Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is応答スペクトルNull() As Boolean
            Return Me.IsNull(Me.tableDT報告書設定.応答スペクトルColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set応答スペクトルNull()
            Me(Me.tableDT報告書設定.応答スペクトルColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is時刻歴Null() As Boolean
            Return Me.IsNull(Me.tableDT報告書設定.時刻歴Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set時刻歴Null()
            Me(Me.tableDT報告書設定.時刻歴Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsフーリエスペクトルNull() As Boolean
            Return Me.IsNull(Me.tableDT報告書設定.フーリエスペクトルColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetフーリエスペクトルNull()
            Me(Me.tableDT報告書設定.フーリエスペクトルColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is増幅比Null() As Boolean
            Return Me.IsNull(Me.tableDT報告書設定.増幅比Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set増幅比Null()
            Me(Me.tableDT報告書設定.増幅比Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
End Class
