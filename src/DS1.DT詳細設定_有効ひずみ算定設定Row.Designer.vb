Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DT詳細設定_基本設定Row
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set入力地震波調整値Null()
            Me(Me.tableDT詳細設定_基本設定.入力地震波調整値Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is解析方向数Null() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_基本設定.解析方向数Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set解析方向数Null()
            Me(Me.tableDT詳細設定_基本設定.解析方向数Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is二方向平均方法Null() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_基本設定.二方向平均方法Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set二方向平均方法Null()
            Me(Me.tableDT詳細設定_基本設定.二方向平均方法Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is表_対数設定Null() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_基本設定.表_対数設定Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set表_対数設定Null()
            Me(Me.tableDT詳細設定_基本設定.表_対数設定Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is表_超過時Null() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_基本設定.表_超過時Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set表_超過時Null()
            Me(Me.tableDT詳細設定_基本設定.表_超過時Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DT詳細設定_有効ひずみ算定設定Row
        Inherits Global.System.Data.DataRow
        
        Private tableDT詳細設定_有効ひずみ算定設定 As DT詳細設定_有効ひずみ算定設定DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT詳細設定_有効ひずみ算定設定 = CType(Me.Table,DT詳細設定_有効ひずみ算定設定DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property SHAKE_α() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_有効ひずみ算定設定.SHAKE_αColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_有効ひずみ算定設定' にある列 'SHAKE_α' の値は DBNull です。"& _ 
                            "",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_有効ひずみ算定設定.SHAKE_αColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FDEL_α() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_有効ひずみ算定設定.FDEL_αColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_有効ひずみ算定設定' にある列 'FDEL_α' の値は DBNull です。"& _ 
                            "",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_有効ひずみ算定設定.FDEL_αColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FDEL_バンド幅() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_有効ひずみ算定設定.FDEL_バンド幅Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_有効ひずみ算定設定' にある列 'FDEL_バンド幅' の値は DBNul"& _ 
                            "l です。",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_有効ひずみ算定設定.FDEL_バンド幅Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property FDEL_べき() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_有効ひずみ算定設定.FDEL_べきColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_有効ひずみ算定設定' にある列 'FDEL_べき' の値は DBNull で"& _ 
                            "す。",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_有効ひずみ算定設定.FDEL_べきColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DYNEQ_fe() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_feColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_有効ひずみ算定設定' にある列 'DYNEQ_fe' の値は DBNull で"& _ 
                            "す。",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_feColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DYNEQ_べき() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_べきColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_有効ひずみ算定設定' にある列 'DYNEQ_べき' の値は DBNull"& _ 
                            " です。",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_べきColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DYNEQ_対数設定() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_対数設定Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_有効ひずみ算定設定' にある列 'DYNEQ_対数設定' の値は DBNu"& _ 
                            "ll です。",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_対数設定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DYNEQ_γeo設定() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_γeo設定Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_有効ひずみ算定設定' にある列 'DYNEQ_γeo設定' の値は DBN"& _ 
                            "ull です。",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_γeo設定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DYNEQ_γeo直接指定() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_γeo直接指定Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_有効ひずみ算定設定' にある列 'DYNEQ_γeo直接指定' の値は D"& _ 
                            "BNull です。",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_γeo直接指定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DYNEQ_γeo倍率指定() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_γeo倍率指定Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_有効ひずみ算定設定' にある列 'DYNEQ_γeo倍率指定' の値は "& _ 
                            "DBNull です。",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_γeo倍率指定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property DYNEQ_γeoべき() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_γeoべきColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_有効ひずみ算定設定' にある列 'DYNEQ_γeoべき' の値は DBN"& _ 
                            "ull です。",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_γeoべきColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 佐藤_hのf依存べき() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_有効ひずみ算定設定.佐藤_hのf依存べきColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_有効ひずみ算定設定' にある列 '佐藤_hのf依存べき' の値は D"& _ 
                            "BNull です。",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_有効ひずみ算定設定.佐藤_hのf依存べきColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsSHAKE_αNull() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_有効ひずみ算定設定.SHAKE_αColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetSHAKE_αNull()
            Me(Me.tableDT詳細設定_有効ひずみ算定設定.SHAKE_αColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFDEL_αNull() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_有効ひずみ算定設定.FDEL_αColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFDEL_αNull()
            Me(Me.tableDT詳細設定_有効ひずみ算定設定.FDEL_αColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFDEL_バンド幅Null() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_有効ひずみ算定設定.FDEL_バンド幅Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFDEL_バンド幅Null()
            Me(Me.tableDT詳細設定_有効ひずみ算定設定.FDEL_バンド幅Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsFDEL_べきNull() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_有効ひずみ算定設定.FDEL_べきColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetFDEL_べきNull()
            Me(Me.tableDT詳細設定_有効ひずみ算定設定.FDEL_べきColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDYNEQ_feNull() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_feColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDYNEQ_feNull()
            Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_feColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDYNEQ_べきNull() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_べきColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDYNEQ_べきNull()
            Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_べきColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDYNEQ_対数設定Null() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_対数設定Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDYNEQ_対数設定Null()
            Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_対数設定Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDYNEQ_γeo設定Null() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_γeo設定Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDYNEQ_γeo設定Null()
            Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_γeo設定Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDYNEQ_γeo直接指定Null() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_γeo直接指定Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDYNEQ_γeo直接指定Null()
            Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_γeo直接指定Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDYNEQ_γeo倍率指定Null() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_γeo倍率指定Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDYNEQ_γeo倍率指定Null()
            Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_γeo倍率指定Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsDYNEQ_γeoべきNull() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_γeoべきColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetDYNEQ_γeoべきNull()
            Me(Me.tableDT詳細設定_有効ひずみ算定設定.DYNEQ_γeoべきColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is佐藤_hのf依存べきNull() As Boolean
            Return Me.IsNull(Me.tableDT詳細設定_有効ひずみ算定設定.佐藤_hのf依存べきColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set佐藤_hのf依存べきNull()
            Me(Me.tableDT詳細設定_有効ひずみ算定設定.佐藤_hのf依存べきColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DT詳細設定_解析出力設定Row
        Inherits Global.System.Data.DataRow
        
        Private tableDT詳細設定_解析出力設定 As DT詳細設定_解析出力設定DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT詳細設定_解析出力設定 = CType(Me.Table,DT詳細設定_解析出力設定DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 速度相対絶対() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_解析出力設定.速度相対絶対Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_解析出力設定' にある列 '速度相対絶対' の値は DBNull です。"& _ 
                            "",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_解析出力設定.速度相対絶対Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property せん断応力の算出方法() As String
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_解析出力設定.せん断応力の算出方法Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_解析出力設定' にある列 'せん断応力の算出方法' の値は DBN"& _ 
                            "ull です。",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_解析出力設定.せん断応力の算出方法Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 応答スペクトル計算開始周期() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_解析出力設定.応答スペクトル計算開始周期Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_解析出力設定' にある列 '応答スペクトル計算開始周期' の値は"& _ 
                            " DBNull です。",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_解析出力設定.応答スペクトル計算開始周期Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 応答スペクトル計算終了周期() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_解析出力設定.応答スペクトル計算終了周期Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_解析出力設定' にある列 '応答スペクトル計算終了周期' の値は"& _ 
                            " DBNull です。",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_解析出力設定.応答スペクトル計算終了周期Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 応答スペクトル計算周期間隔() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_解析出力設定.応答スペクトル計算周期間隔Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_解析出力設定' にある列 '応答スペクトル計算周期間隔' の値は"& _ 
                            " DBNull です。",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_解析出力設定.応答スペクトル計算周期間隔Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property ピーク出力個数() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDT詳細設定_解析出力設定.ピーク出力個数Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT詳細設定_解析出力設定' にある列 'ピーク出力個数' の値は DBNull で"& _ 
                            "す。",e)
                End Try
            End Get
            Set
                Me(Me.tableDT詳細設定_解析出力設定.ピーク出力個数Column) = value
            End Set
        End Property
    End Class
    
End Class
