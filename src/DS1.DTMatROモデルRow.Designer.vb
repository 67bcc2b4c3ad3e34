Option Strict Off
Option Explicit On

Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTMatROモデルRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property RB_基準ひずみ() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTMatROモデル.RB_基準ひずみColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMatROモデル' にある列 'RB_基準ひずみ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMatROモデル.RB_基準ひずみColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is材NoNull() As Boolean
            Return Me.IsNull(Me.tableDTMatROモデル.材NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set材NoNull()
            Me(Me.tableDTMatROモデル.材NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is基準ひずみNull() As Boolean
            Return Me.IsNull(Me.tableDTMatROモデル.基準ひずみColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set基準ひずみNull()
            Me(Me.tableDTMatROモデル.基準ひずみColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsτfNull() As Boolean
            Return Me.IsNull(Me.tableDTMatROモデル.τfColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetτfNull()
            Me(Me.tableDTMatROモデル.τfColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGmaxNull() As Boolean
            Return Me.IsNull(Me.tableDTMatROモデル.GmaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGmaxNull()
            Me(Me.tableDTMatROモデル.GmaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsαNull() As Boolean
            Return Me.IsNull(Me.tableDTMatROモデル.αColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetαNull()
            Me(Me.tableDTMatROモデル.αColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsβNull() As Boolean
            Return Me.IsNull(Me.tableDTMatROモデル.βColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetβNull()
            Me(Me.tableDTMatROモデル.βColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IshminNull() As Boolean
            Return Me.IsNull(Me.tableDTMatROモデル.hminColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SethminNull()
            Me(Me.tableDTMatROモデル.hminColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsRB_基準ひずみNull() As Boolean
            Return Me.IsNull(Me.tableDTMatROモデル.RB_基準ひずみColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetRB_基準ひずみNull()
            Me(Me.tableDTMatROモデル.RB_基準ひずみColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DTMat建築砂Row
        Inherits Global.System.Data.DataRow
        
        Private tableDTMat建築砂 As DTMat建築砂DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTMat建築砂 = CType(Me.Table,DTMat建築砂DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 材No() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTMat建築砂.材NoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMat建築砂' にある列 '材No' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMat建築砂.材NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property hmin() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTMat建築砂.hminColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMat建築砂' にある列 'hmin' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMat建築砂.hminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is材NoNull() As Boolean
            Return Me.IsNull(Me.tableDTMat建築砂.材NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set材NoNull()
            Me(Me.tableDTMat建築砂.材NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IshminNull() As Boolean
            Return Me.IsNull(Me.tableDTMat建築砂.hminColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SethminNull()
            Me(Me.tableDTMat建築砂.hminColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DTMat建築粘土Row
        Inherits Global.System.Data.DataRow
        
        Private tableDTMat建築粘土 As DTMat建築粘土DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTMat建築粘土 = CType(Me.Table,DTMat建築粘土DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 材No() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTMat建築粘土.材NoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMat建築粘土' にある列 '材No' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMat建築粘土.材NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property hmin() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTMat建築粘土.hminColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMat建築粘土' にある列 'hmin' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMat建築粘土.hminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is材NoNull() As Boolean
            Return Me.IsNull(Me.tableDTMat建築粘土.材NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set材NoNull()
            Me(Me.tableDTMat建築粘土.材NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IshminNull() As Boolean
            Return Me.IsNull(Me.tableDTMat建築粘土.hminColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SethminNull()
            Me(Me.tableDTMat建築粘土.hminColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DTカスタムカラーRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTカスタムカラー As DTカスタムカラーDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTカスタムカラー = CType(Me.Table,DTカスタムカラーDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property カスタムカラー() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTカスタムカラー.カスタムカラーColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTカスタムカラー' にある列 'カスタムカラー' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTカスタムカラー.カスタムカラーColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsカスタムカラーNull() As Boolean
            Return Me.IsNull(Me.tableDTカスタムカラー.カスタムカラーColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetカスタムカラーNull()
            Me(Me.tableDTカスタムカラー.カスタムカラーColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DT解析結果_ピーク値Row
        Inherits Global.System.Data.DataRow
        
        Private tableDT解析結果_ピーク値 As DT解析結果_ピーク値DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDT解析結果_ピーク値 = CType(Me.Table,DT解析結果_ピーク値DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property G_γmax時() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.G_γmax時Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 'G_γmax時' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.G_γmax時Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property h_γmax時() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.h_γmax時Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 'h_γmax時' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.h_γmax時Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property γmax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.γmaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 'γmax' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.γmaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property γmax時刻() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.γmax時刻Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 'γmax時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.γmax時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property τ() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.τColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 'τ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.τColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property τ時刻() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.τ時刻Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 'τ時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.τ時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property γmax時刻2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.γmax時刻2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 'γmax時刻2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.γmax時刻2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property τ2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.τ2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 'τ2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.τ2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property τ時刻2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.τ時刻2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 'τ時刻2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.τ時刻2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 加速度() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.加速度Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 '加速度' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.加速度Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 加速度時刻() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.加速度時刻Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 '加速度時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.加速度時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 速度() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.速度Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 '速度' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.速度Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 速度時刻() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.速度時刻Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 '速度時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.速度時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 変位() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.変位Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 '変位' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.変位Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 変位時刻() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.変位時刻Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 '変位時刻' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.変位時刻Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 加速度2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.加速度2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 '加速度2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.加速度2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 加速度時刻2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.加速度時刻2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 '加速度時刻2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.加速度時刻2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 速度2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDT解析結果_ピーク値.速度2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DT解析結果_ピーク値' にある列 '速度2' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDT解析結果_ピーク値.速度2Column) = value
            End Set
        End Property
        
    End Class
    
    
End Class
