Option Strict Off
Option Explicit On

Partial Public Class DS1
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DTMatHDモデルRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetτmaxNull()
            Me(Me.tableDTMatHDモデル.τmaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGmaxNull() As Boolean
            Return Me.IsNull(Me.tableDTMatHDモデル.GmaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGmaxNull()
            Me(Me.tableDTMatHDモデル.GmaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsRB_γr直接Null() As Boolean
            Return Me.IsNull(Me.tableDTMatHDモデル.RB_γr直接Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetRB_γr直接Null()
            Me(Me.tableDTMatHDモデル.RB_γr直接Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCB_γr推定Null() As Boolean
            Return Me.IsNull(Me.tableDTMatHDモデル.CB_γr推定Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCB_γr推定Null()
            Me(Me.tableDTMatHDモデル.CB_γr推定Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCB_c推定Null() As Boolean
            Return Me.IsNull(Me.tableDTMatHDモデル.CB_c推定Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCB_c推定Null()
            Me(Me.tableDTMatHDモデル.CB_c推定Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCB_φ推定Null() As Boolean
            Return Me.IsNull(Me.tableDTMatHDモデル.CB_φ推定Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCB_φ推定Null()
            Me(Me.tableDTMatHDモデル.CB_φ推定Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class DTMat双曲線モデルRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTMat双曲線モデル As DTMat双曲線モデルDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTMat双曲線モデル = CType(Me.Table,DTMat双曲線モデルDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 材No() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTMat双曲線モデル.材NoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMat双曲線モデル' にある列 '材No' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMat双曲線モデル.材NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 基準ひずみ() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTMat双曲線モデル.基準ひずみColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMat双曲線モデル' にある列 '基準ひずみ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMat双曲線モデル.基準ひずみColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property hmin() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTMat双曲線モデル.hminColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMat双曲線モデル' にある列 'hmin' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMat双曲線モデル.hminColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property N値() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTMat双曲線モデル.N値Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMat双曲線モデル' にある列 'N値' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMat双曲線モデル.N値Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property c() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTMat双曲線モデル.cColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMat双曲線モデル' にある列 'c' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMat双曲線モデル.cColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property φ() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTMat双曲線モデル.φColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMat双曲線モデル' にある列 'φ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMat双曲線モデル.φColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property σv() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTMat双曲線モデル.σvColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMat双曲線モデル' にある列 'σv' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMat双曲線モデル.σvColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property τmax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTMat双曲線モデル.τmaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMat双曲線モデル' にある列 'τmax' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMat双曲線モデル.τmaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gmax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTMat双曲線モデル.GmaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMat双曲線モデル' にある列 'Gmax' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMat双曲線モデル.GmaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property RB_γr直接() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTMat双曲線モデル.RB_γr直接Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMat双曲線モデル' にある列 'RB_γr直接' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMat双曲線モデル.RB_γr直接Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CB_γr推定() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDTMat双曲線モデル.CB_γr推定Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMat双曲線モデル' にある列 'CB_γr推定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMat双曲線モデル.CB_γr推定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CB_c推定() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDTMat双曲線モデル.CB_c推定Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMat双曲線モデル' にある列 'CB_c推定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMat双曲線モデル.CB_c推定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property CB_φ推定() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableDTMat双曲線モデル.CB_φ推定Column),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMat双曲線モデル' にある列 'CB_φ推定' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMat双曲線モデル.CB_φ推定Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is材NoNull() As Boolean
            Return Me.IsNull(Me.tableDTMat双曲線モデル.材NoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set材NoNull()
            Me(Me.tableDTMat双曲線モデル.材NoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function Is基準ひずみNull() As Boolean
            Return Me.IsNull(Me.tableDTMat双曲線モデル.基準ひずみColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub Set基準ひずみNull()
            Me(Me.tableDTMat双曲線モデル.基準ひずみColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IshminNull() As Boolean
            Return Me.IsNull(Me.tableDTMat双曲線モデル.hminColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SethminNull()
            Me(Me.tableDTMat双曲線モデル.hminColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsN値Null() As Boolean
            Return Me.IsNull(Me.tableDTMat双曲線モデル.N値Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetN値Null()
            Me(Me.tableDTMat双曲線モデル.N値Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IscNull() As Boolean
            Return Me.IsNull(Me.tableDTMat双曲線モデル.cColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetcNull()
            Me(Me.tableDTMat双曲線モデル.cColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsφNull() As Boolean
            Return Me.IsNull(Me.tableDTMat双曲線モデル.φColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetφNull()
            Me(Me.tableDTMat双曲線モデル.φColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsσvNull() As Boolean
            Return Me.IsNull(Me.tableDTMat双曲線モデル.σvColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetσvNull()
            Me(Me.tableDTMat双曲線モデル.σvColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsτmaxNull() As Boolean
            Return Me.IsNull(Me.tableDTMat双曲線モデル.τmaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetτmaxNull()
            Me(Me.tableDTMat双曲線モデル.τmaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsGmaxNull() As Boolean
            Return Me.IsNull(Me.tableDTMat双曲線モデル.GmaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetGmaxNull()
            Me(Me.tableDTMat双曲線モデル.GmaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsRB_γr直接Null() As Boolean
            Return Me.IsNull(Me.tableDTMat双曲線モデル.RB_γr直接Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetRB_γr直接Null()
            Me(Me.tableDTMat双曲線モデル.RB_γr直接Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCB_γr推定Null() As Boolean
            Return Me.IsNull(Me.tableDTMat双曲線モデル.CB_γr推定Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCB_γr推定Null()
            Me(Me.tableDTMat双曲線モデル.CB_γr推定Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCB_c推定Null() As Boolean
            Return Me.IsNull(Me.tableDTMat双曲線モデル.CB_c推定Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCB_c推定Null()
            Me(Me.tableDTMat双曲線モデル.CB_c推定Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Function IsCB_φ推定Null() As Boolean
            Return Me.IsNull(Me.tableDTMat双曲線モデル.CB_φ推定Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Sub SetCB_φ推定Null()
            Me(Me.tableDTMat双曲線モデル.CB_φ推定Column) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DTMatROモデルRow
        Inherits Global.System.Data.DataRow
        
        Private tableDTMatROモデル As DTMatROモデルDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDTMatROモデル = CType(Me.Table,DTMatROモデルDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 材No() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDTMatROモデル.材NoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMatROモデル' にある列 '材No' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMatROモデル.材NoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property 基準ひずみ() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTMatROモデル.基準ひずみColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMatROモデル' にある列 '基準ひずみ' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMatROモデル.基準ひずみColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property τf() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTMatROモデル.τfColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMatROモデル' にある列 'τf' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMatROモデル.τfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property Gmax() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTMatROモデル.GmaxColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMatROモデル' にある列 'Gmax' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMatROモデル.GmaxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property α() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTMatROモデル.αColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMatROモデル' にある列 'α' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMatROモデル.αColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property β() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTMatROモデル.βColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMatROモデル' にある列 'β' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMatROモデル.βColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "17.0.0.0")>  _
        Public Property hmin() As Double
            Get
                Try 
                    Return CType(Me(Me.tableDTMatROモデル.hminColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'DTMatROモデル' にある列 'hmin' の値は DBNull です。", e)
                End Try
            End Get
            Set
                Me(Me.tableDTMatROモデル.hminColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
