Option Strict Off
Option Explicit On

Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTスペクトル_ChartSettingRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Xmin線形軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.Xmin線形軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 'Xmin線形軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.Xmin線形軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Xmax線形軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.Xmax線形軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 'Xmax線形軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.Xmax線形軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ymin対数軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.Ymin対数軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 'Ymin対数軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.Ymin対数軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ymax対数軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.Ymax対数軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 'Ymax対数軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.Ymax対数軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Xmin対数軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.Xmin対数軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 'Xmin対数軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.Xmin対数軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Xmax対数軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.Xmax対数軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 'Xmax対数軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.Xmax対数軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property カラー1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.カラー1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 'カラー1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.カラー1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property カラー2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.カラー2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 'カラー2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.カラー2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property カラー3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.カラー3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 'カラー3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.カラー3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property カラー透過率() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.カラー透過率Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 'カラー透過率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.カラー透過率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Y軸対数表示() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.Y軸対数表示Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 'Y軸対数表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.Y軸対数表示Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property X軸対数表示() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.X軸対数表示Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 'X軸対数表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.X軸対数表示Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property X軸TorF表示() As String
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.X軸TorF表示Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 'X軸TorF表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.X軸TorF表示Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 表示層1SelectedIndex() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.表示層1SelectedIndexColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 '表示層1SelectedIndex' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.表示層1SelectedIndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 表示層2SelectedIndex() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.表示層2SelectedIndexColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 '表示層2SelectedIndex' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.表示層2SelectedIndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 表示層3SelectedIndex() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_ChartSetting.表示層3SelectedIndexColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_ChartSetting' にある列 '表示層3SelectedIndex' の値は DBNull "& _ 
                            "です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_ChartSetting.表示層3SelectedIndexColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsChart名Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.Chart名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetChart名Null()
            Me(Me.tableDTスペクトル_ChartSetting.Chart名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsYmin線形軸用Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.Ymin線形軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetYmin線形軸用Null()
            Me(Me.tableDTスペクトル_ChartSetting.Ymin線形軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsYmax線形軸用Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.Ymax線形軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetYmax線形軸用Null()
            Me(Me.tableDTスペクトル_ChartSetting.Ymax線形軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsXmin線形軸用Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.Xmin線形軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetXmin線形軸用Null()
            Me(Me.tableDTスペクトル_ChartSetting.Xmin線形軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsXmax線形軸用Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.Xmax線形軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetXmax線形軸用Null()
            Me(Me.tableDTスペクトル_ChartSetting.Xmax線形軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsYmin対数軸用Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.Ymin対数軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetYmin対数軸用Null()
            Me(Me.tableDTスペクトル_ChartSetting.Ymin対数軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsYmax対数軸用Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.Ymax対数軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetYmax対数軸用Null()
            Me(Me.tableDTスペクトル_ChartSetting.Ymax対数軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsXmin対数軸用Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.Xmin対数軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetXmin対数軸用Null()
            Me(Me.tableDTスペクトル_ChartSetting.Xmin対数軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsXmax対数軸用Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.Xmax対数軸用Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetXmax対数軸用Null()
            Me(Me.tableDTスペクトル_ChartSetting.Xmax対数軸用Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isカラー1Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.カラー1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setカラー1Null()
            Me(Me.tableDTスペクトル_ChartSetting.カラー1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isカラー2Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.カラー2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setカラー2Null()
            Me(Me.tableDTスペクトル_ChartSetting.カラー2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isカラー3Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.カラー3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setカラー3Null()
            Me(Me.tableDTスペクトル_ChartSetting.カラー3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isカラー透過率Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.カラー透過率Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setカラー透過率Null()
            Me(Me.tableDTスペクトル_ChartSetting.カラー透過率Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsY軸対数表示Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.Y軸対数表示Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetY軸対数表示Null()
            Me(Me.tableDTスペクトル_ChartSetting.Y軸対数表示Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsX軸対数表示Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.X軸対数表示Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetX軸対数表示Null()
            Me(Me.tableDTスペクトル_ChartSetting.X軸対数表示Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsX軸TorF表示Null() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.X軸TorF表示Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetX軸TorF表示Null()
            Me(Me.tableDTスペクトル_ChartSetting.X軸TorF表示Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is表示層1SelectedIndexNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.表示層1SelectedIndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set表示層1SelectedIndexNull()
            Me(Me.tableDTスペクトル_ChartSetting.表示層1SelectedIndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is表示層2SelectedIndexNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.表示層2SelectedIndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set表示層2SelectedIndexNull()
            Me(Me.tableDTスペクトル_ChartSetting.表示層2SelectedIndexColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is表示層3SelectedIndexNull() As Boolean
            Return Me.IsNull(Me.tableDTスペクトル_ChartSetting.表示層3SelectedIndexColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set表示層3SelectedIndexNull()
            Me(Me.tableDTスペクトル_ChartSetting.表示層3SelectedIndexColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DTスペクトル_最大値UavdRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTスペクトル_最大値Uavd As DTスペクトル_最大値UavdDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTスペクトル_最大値Uavd = CType(Me.Table,DTスペクトル_最大値UavdDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ua_Min() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_最大値Uavd.Ua_MinColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_最大値Uavd' にある列 'Ua_Min' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_最大値Uavd.Ua_MinColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ua_Max() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTスペクトル_最大値Uavd.Ua_MaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTスペクトル_最大値Uavd' にある列 'Ua_Max' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTスペクトル_最大値Uavd.Ua_MaxColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
