Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT増幅比_結果Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケースX() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_結果.ケースXColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_結果' にある列 'ケースX' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_結果.ケースXColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsケースXNull() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_結果.ケースXColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetケースXNull()
            Me(Me.tableDT増幅比_結果.ケースXColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DT増幅比_ピーク値Row
        Inherits Global.System.Data.DataRow
        
        Private tableDT増幅比_ピーク値 As DT増幅比_ピーク値DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT増幅比_ピーク値 = CType(Me.Table,DT増幅比_ピーク値DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケースNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ピーク値.ケースNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ピーク値' にある列 'ケースNo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ピーク値.ケースNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ピークNo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ピーク値.ピークNoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ピーク値' にある列 'ピークNo' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ピーク値.ピークNoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ピーク値() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ピーク値.ピーク値Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ピーク値' にある列 'ピーク値' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ピーク値.ピーク値Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ピークTorf() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ピーク値.ピークTorfColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ピーク値' にある列 'ピークTorf' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ピーク値.ピークTorfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 最小値() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ピーク値.最小値Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ピーク値' にある列 '最小値' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ピーク値.最小値Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsケースNoNull() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ピーク値.ケースNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetケースNoNull()
            Me(Me.tableDT増幅比_ピーク値.ケースNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsピークNoNull() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ピーク値.ピークNoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetピークNoNull()
            Me(Me.tableDT増幅比_ピーク値.ピークNoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isピーク値Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ピーク値.ピーク値Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setピーク値Null()
            Me(Me.tableDT増幅比_ピーク値.ピーク値Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsピークTorfNull() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ピーク値.ピークTorfColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetピークTorfNull()
            Me(Me.tableDT増幅比_ピーク値.ピークTorfColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is最小値Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ピーク値.最小値Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set最小値Null()
            Me(Me.tableDT増幅比_ピーク値.最小値Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DT増幅比_ケース名Row
        Inherits Global.System.Data.DataRow
        
        Private tableDT増幅比_ケース名 As DT増幅比_ケース名DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT増幅比_ケース名 = CType(Me.Table,DT増幅比_ケース名DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ケース名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ケース名.ケース名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ケース名' にある列 'ケース名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ケース名.ケース名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 対象層() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ケース名.対象層Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ケース名' にある列 '対象層' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ケース名.対象層Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 対象EForE() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ケース名.対象EForEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ケース名' にある列 '対象EForE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ケース名.対象EForEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 基準層() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ケース名.基準層Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ケース名' にある列 '基準層' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ケース名.基準層Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 基準EForE() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ケース名.基準EForEColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ケース名' にある列 '基準EForE' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ケース名.基準EForEColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Isケース名Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ケース名.ケース名Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Setケース名Null()
            Me(Me.tableDT増幅比_ケース名.ケース名Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is対象層Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ケース名.対象層Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set対象層Null()
            Me(Me.tableDT増幅比_ケース名.対象層Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is対象EForENull() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ケース名.対象EForEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set対象EForENull()
            Me(Me.tableDT増幅比_ケース名.対象EForEColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is基準層Null() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ケース名.基準層Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set基準層Null()
            Me(Me.tableDT増幅比_ケース名.基準層Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is基準EForENull() As Boolean
            Return Me.IsNull(Me.tableDT増幅比_ケース名.基準EForEColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set基準EForENull()
            Me(Me.tableDT増幅比_ケース名.基準EForEColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DT増幅比_ChartSettingRow
        Inherits Global.System.Data.DataRow
        
        Private tableDT増幅比_ChartSetting As DT増幅比_ChartSettingDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT増幅比_ChartSetting = CType(Me.Table,DT増幅比_ChartSettingDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Chart名() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.Chart名Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 'Chart名' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.Chart名Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ymin線形軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.Ymin線形軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 'Ymin線形軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.Ymin線形軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ymax線形軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.Ymax線形軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 'Ymax線形軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.Ymax線形軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Xmin線形軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.Xmin線形軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 'Xmin線形軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.Xmin線形軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Xmax線形軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.Xmax線形軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 'Xmax線形軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.Xmax線形軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ymin対数軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.Ymin対数軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 'Ymin対数軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.Ymin対数軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Ymax対数軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.Ymax対数軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 'Ymax対数軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.Ymax対数軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Xmin対数軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.Xmin対数軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 'Xmin対数軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.Xmin対数軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Xmax対数軸用() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.Xmax対数軸用Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 'Xmax対数軸用' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.Xmax対数軸用Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property カラー1() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.カラー1Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 'カラー1' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.カラー1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property カラー2() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.カラー2Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 'カラー2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.カラー2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property カラー3() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.カラー3Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 'カラー3' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.カラー3Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property カラー透過率() As Byte
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.カラー透過率Column),Byte)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 'カラー透過率' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.カラー透過率Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Y軸対数表示() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDT増幅比_ChartSetting.Y軸対数表示Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT増幅比_ChartSetting' にある列 'Y軸対数表示' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT増幅比_ChartSetting.Y軸対数表示Column) = value
            End Set
        End Property
        
    End Class
    
End Class
