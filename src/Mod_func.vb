' Shared numeric, text, DataTable and chart-axis helpers for a waveform and spectrum viewer, plus
' a cosine-taper bandpass filter that works on FFT bins. The DataTable builders turn parallel
' arrays (time, period T, frequency f and selected components) into typed Double tables and set a
' primary key only where the key column is known to be unique. The axis setters work as a chain:
' they derive linear and logarithmic min/max pairs, correct them through 補正MaxMin and
' グラフ対数MaxMin調整, store them in the settings row CHARTi, write them to ChartAreas(0), and then call
' グラフ軸最適化セット. That method in turn asks CalculateChartOptimalSettings, which uses
' CalculateBestInterval, for the interval, offset and label format. The filter routines take bin
' indices from バンドパスフィルターk設定 and weights from BandpassMaskValue_4f. The GetSafe family reads
' Object, DataRow and DataTable cells into typed values and returns a default where the other
' helpers would throw.
Imports System.IO
Imports System.Math
Imports System.Numerics
Imports System.Text.RegularExpressions
Imports System.Windows.Forms.DataVisualization.Charting

Module Mod_func

    ''' <summary>
    ''' Used as the angle factor of the half-cosine tapers in BandpassMaskValue_4f.
    ''' </summary>
    Public Const π As Double = Math.PI


    ''' <summary>FFT用NNの計算</summary>
    Function NN計算(ByVal WaveN As Integer) As Integer
        ' 256 is the smallest FFT length ever returned, so short records are still padded to 256
        ' points.
        If WaveN <= 256 Then Return 256
        ' The next power of two at or above WaveN. The tiny subtraction keeps an exact power from
        ' being pushed up a step by floating error. Example: 1000 gives log2 9.97, ceiling 10,
        ' result 1024; 1024 gives log2 10, which stays 10, result 1024 rather than 2048.
        Dim Log2 As Double = Math.Ceiling(Math.Log(WaveN) / Math.Log(2) - 0.000000001)
        Return CInt(Math.Pow(2, Log2))
    End Function


    ''' <summary>
    ''' Parses with the current culture and clamps to [valmin, valmax]; for example "12.5" with the
    ''' range 0..10 gives 10. Unparsable text returns Nothing, so callers tell bad input apart
    ''' through HasValue rather than through a sentinel number.
    ''' </summary>
    Function FormatterDouble(ByVal AAA As String, valmin As Double, valmax As Double) As Double?
        Dim val As Double
        If Double.TryParse(AAA, val) Then
            '範囲内に収める
            val = Math.Max(valmin, Math.Min(val, valmax))
            Return val
        Else
            Return Nothing
        End If
    End Function


    ''' <summary>
    ''' Every ".txt" in the string is removed, not only a trailing extension, and every remaining
    ''' dot becomes an underscore; "a.b.txt" becomes "a_b".
    ''' </summary>
    Function Filenamechange(ByVal AAA As String) As String
        Return AAA.Replace(".txt", "").Replace(".", "_")
    End Function

    ''' <summary>Maxと絶対値最大と最小値検索</summary>
    Sub MaxSearch(ByVal X() As Double, ByRef Xmaxx As Double, ByRef IDxmaxx As Integer, Optional ByRef Xmax As Double = Nothing, Optional ByRef IDxmax As Integer = Nothing, Optional ByRef Xmin As Double = Nothing, Optional ByRef IDxmin As Integer = Nothing)
        ' On Nothing or an empty array every output is 0 and every index is -1, so callers can
        ' test IDxmaxx < 0 for "no data".
        If X Is Nothing OrElse X.Length = 0 Then
            Xmaxx = 0
            IDxmaxx = -1
            Xmax = 0
            IDxmax = -1
            Xmin = 0
            IDxmin = -1
            Return
        End If

        ' 初期化
        Xmax = X(0)
        IDxmax = 0
        Xmin = X(0)
        IDxmin = 0


        ' 最大値と最小値を探す
        For i As Integer = 1 To X.Length - 1
            Dim value As Double = X(i)
            ' Strict > and < keep the first index on ties. ElseIf is enough because once Xmax and
            ' Xmin start at X(0), a value above Xmax can never also be below Xmin.
            If value > Xmax Then
                Xmax = value
                IDxmax = i
            ElseIf value < Xmin Then
                Xmin = value
                IDxmin = i
            End If
        Next

        ' 絶対値最大を記録
        If Math.Abs(Xmax) > Math.Abs(Xmin) Then
            Xmaxx = Xmax
            IDxmaxx = IDxmax
        Else
            Xmaxx = Xmin
            IDxmaxx = IDxmin
        End If
    End Sub

    ''' <summary>
    ''' Returns a 1-based position, or -1 when there is none. Any letter other than E/e matches. An
    ''' E/e matches only when no digit precedes it and no optional sign plus digit follows, so the E
    ''' of an exponent is passed over. Example: "1.5E+3 m" skips the E and finds m at zero-based 7,
    ''' returning 8; "Elev" returns 1. An E right after a digit is always skipped, even with no
    ''' exponent digits after it.
    ''' </summary>
    Public Function GetFirstAlphabetPosition(input As String) As Integer
        '最初のアルファベット文字の位置を返す（指数表記のEはスキップ、1から開始）
        Dim pattern As String = "(?<![0-9])[Ee](?![+-]?[0-9])|[a-df-zA-DF-Z]"
        Dim match As Match = Regex.Match(input, pattern)
        If match.Success Then
            Return match.Index + 1
        Else
            Return -1 ' アルファベット文字が見つからなかった場合は-1を返す
        End If
    End Function

    ''' <summary>
    ''' 文字列から実数を抽出（通常および指数表記）
    ''' </summary>
    ''' <param name="input">入力文字列</param>
    ''' <returns>実数文字列配列</returns>
    Public Function 数値抽出_通常および指数表記(input As String) As String()
        ' Returns every numeric token in order, with its sign and exponent. "x=1.5e3,-2" gives
        ' {"1.5e3", "-2"}, and "1-2" gives {"1", "-2"} because a minus sign is read as a sign, not
        ' as an operator. Digits inside words are extracted too, so "A1" yields "1".
        If String.IsNullOrEmpty(input) Then Return Array.Empty(Of String)()

        'Double.TryParse が受け入れる実数形式に合わせた正規表現
        Dim pattern As String = "[+-]?(?:\d+\.?\d*|\.\d+)(?:[Ee][+-]?\d+)?"

        Return Regex.Matches(input, pattern).
               Cast(Of Match).
               Select(Function(m) m.Value).
               ToArray()
    End Function


    ''' <summary>
    ''' 先頭から連続する実数部分だけを残し、それ以降の文字を削除 (正規表現版)
    ''' </summary>
    Public Function 文字以降削除(input As String) As String
        ' Empty or Nothing input gives String.Empty, so callers never get Nothing back.
        If String.IsNullOrEmpty(input) Then Return String.Empty

        ' 先頭からの連続した実数を取得するパターン（指数表記も含め、空白区切り）
        Dim pattern As String = "^\s*(?:[+-]?(?:\d+\.?\d*|\.\d+)(?:[Ee][+-]?\d+)?(?:\s+|(?=[+-])|$))+"
        ' Numbers must be separated by whitespace, by a following sign, or by the end of the
        ' string. "1.0 2.5e-3 -4 abc" keeps "1.0 2.5e-3 -4 " with the trailing space. A number
        ' glued to text or to a comma, as in "1.0abc" or "1,2", fails the separator test, so the
        ' result is empty.
        Dim m As Match = Regex.Match(input, pattern)
        Return If(m.Success, m.Value, String.Empty)
    End Function


    ''' <summary>2次元用DataTable作成（簡素構成）</summary>
    Function CDataTable2次元(ByVal DT名 As String, ByVal 列名1 As String, 列名2 As String, 入力配列1() As Double, 入力配列2() As Double) As DataTable
        ' The first column is made the primary key before any rows are added, so the values in
        ' 入力配列1 must be distinct. While BeginLoadData is in effect the constraint is checked when
        ' EndLoadData runs.
        CDataTable2次元 = New DataTable(DT名)
        'ID列, 時刻v-t列
        CDataTable2次元.Columns.Add(列名1, GetType(Double))
        CDataTable2次元.Columns.Add(列名2, GetType(Double))
        'プライマリキー設定
        CDataTable2次元.PrimaryKey = {CDataTable2次元.Columns(列名1)}
        '行データ追加
        Dim Nend As Integer = Math.Min(入力配列1.Length, 入力配列2.Length) - 1
        ' Bulk mode suspends notifications, index upkeep and constraint checks until EndLoadData.
        CDataTable2次元.BeginLoadData()
        For I As Integer = 0 To Nend
            CDataTable2次元.Rows.Add(入力配列1(I), 入力配列2(I))
        Next
        CDataTable2次元.EndLoadData()

    End Function

    ''' <summary>時刻歴波形用DataTable作成（簡素構成）：ListとForループ版</summary>
    Function CDataTable時刻歴用(DT名 As String, 列名0 As String, 列名() As String, 列考慮() As Boolean, 入力配列0 As Double(), 入力配列 As Double()()) As DataTable

        ' The row count comes from 入力配列0. Each selected component array must therefore hold at
        ' least that many values, and 列考慮 must be at least as long as 列名.
        CDataTable時刻歴用 = New DataTable(DT名)
        CDataTable時刻歴用.Columns.Add(列名0, GetType(Double))

        ' Listで考慮されるColumnIndexのリストを作成
        Dim ValidColumnIndices As New List(Of Integer)

        ' DataColumnの構成（追加）
        For i As Integer = 0 To 列名.Length - 1
            If 列考慮(i) Then
                CDataTable時刻歴用.Columns.Add(列名(i), GetType(Double))
                ValidColumnIndices.Add(i) '考慮される列のIndexをリストに記録
            End If
        Next

        Dim rowCount As Integer = 入力配列0.Length
        ' The object array below has colCount + 1 slots: slot 0 for the time value and slots
        ' 1..colCount for the selected components.
        Dim colCount As Integer = ValidColumnIndices.Count

        ' データ（行）の追加を一括で開始
        CDataTable時刻歴用.BeginLoadData()

        ' ★行の追加処理（Listを活用し、Forループで必要な列のみ処理）★
        Dim 行要素 = New Object(colCount) {}
        ' One object array is reused for every row. Rows.Add copies the values into a new DataRow,
        ' so overwriting the array for the next row does not change earlier rows.
        For i As Integer = 0 To rowCount - 1
            行要素(0) = 入力配列0(i) 'まず、つねに0列は必ず値がある

            For j As Integer = 0 To colCount - 1

                ' Maps table column j+1 back to its source array. Example: 列考慮 = {True, False,
                ' True} gives indices {0, 2}, so slot 1 comes from 入力配列(0) and slot 2 from
                ' 入力配列(2).
                Dim ArrayIndex As Integer = ValidColumnIndices(j) '入力配列の配列Index
                行要素(j + 1) = 入力配列(ArrayIndex)(i)
            Next

            CDataTable時刻歴用.Rows.Add(行要素)
        Next

        ' データ（行）の追加を完了
        CDataTable時刻歴用.EndLoadData()

        ' DataTable (CDataTable時刻歴用) が返される
    End Function

    ''' <summary>
    ''' フーリエスペクトル用DataTableを作成する。
    ''' </summary>
    ''' <param name="DT名">生成するDataTable Name</param>
    ''' <param name="列名">各成分に対応する列名</param>
    ''' <param name="列考慮">各成分を列として含めるかを示すフラグ</param>
    ''' <param name="入力配列T">横軸 T（周期）</param>
    ''' <param name="入力配列f">横軸 f（振動数 Hz）</param>
    ''' <returns>T, f, 各成分の列から構成されるDataTable</returns>
    Function CDataTableフーリエスペクトル用(
    DT名 As String,
    列名() As String,
    列考慮() As Boolean,
    入力配列T() As Double,
    入力配列f() As Double,
    入力配列 As Double()()
    ) As DataTable

        ' ★ 0. 入力検証 ★
        If String.IsNullOrWhiteSpace(DT名) Then DT名 = "DTtmp"
        ' Nothing arguments become empty arrays, so the loops below can read .Length without null
        ' checks.
        If 列名 Is Nothing Then 列名 = Array.Empty(Of String)()
        If 列考慮 Is Nothing Then 列考慮 = Array.Empty(Of Boolean)()

        ' ★ 1. 横軸配列 (T, f) の保護と有効な長さの決定 ★
        Dim len0 As Integer ' T軸とf軸とY軸の配列の最短長さ

        ' 列名と列考慮フラグの長さが不一致の場合のハンドリング（列名の長さに合わせる）
        If 列名.Length <> 列考慮.Length Then
            ' Flags are fitted to the length of 列名: extra flags are dropped and missing ones count
            ' as False. Example: 3 names with flags {True} become {True, False, False}.
            Dim adjusted(列名.Length - 1) As Boolean
            For i As Integer = 0 To 列名.Length - 1
                adjusted(i) = If(i < 列考慮.Length, 列考慮(i), False)
            Next
            列考慮 = adjusted
        End If

        'サポート：nullなら空配列として扱う
        If 入力配列T Is Nothing Then 入力配列T = Array.Empty(Of Double)()
        If 入力配列f Is Nothing Then 入力配列f = Array.Empty(Of Double)()
        ' Nothing for the component set acts as no components; only T and f columns are then
        ' produced.
        If 入力配列 Is Nothing Then 入力配列 = Array.Empty(Of Double())()

        '行数決定（全配列の最小長さ）
        len0 = Integer.MaxValue

        ' Empty T or f arrays are skipped, so they never limit the row count.
        If 入力配列T.Length > 0 Then len0 = Min(len0, 入力配列T.Length)
        If 入力配列f.Length > 0 Then len0 = Min(len0, 入力配列f.Length)

        ' Every non-null component array takes part, including components that are not selected
        ' for output. A zero-length one makes the table empty. Example: T 100, f 100, components
        ' 98 and 120 give 98 rows.
        For i As Integer = 0 To 入力配列.Length - 1
            If 入力配列(i) IsNot Nothing Then len0 = Min(len0, 入力配列(i).Length)
        Next
        ' When T, f and all components are empty, no row is produced.
        If len0 = Integer.MaxValue Then len0 = 0 '全部空だったときの保証。


        '1.     DataTable作成、列追加のループ
        '2.     行Arrayのloopとadd
        '3.     f列主キー化

        ' ★ 2. DataTableの作成 (TとfとY軸の配列) ★
        CDataTableフーリエスペクトル用 = New DataTable(DT名)
        ' T and f are always the first two columns, so component values start at slot 2 of the row
        ' array.
        CDataTableフーリエスペクトル用.Columns.Add("T", GetType(Double))
        CDataTableフーリエスペクトル用.Columns.Add("f", GetType(Double))

        ' Records the source index of each output component, because flagged entries with blank
        ' names are left out and table positions no longer match array indices.
        Dim 列orderのLIST As New List(Of Integer) '長さ０の可能性がある

        ' Listで考慮される列のIndexのリストを作成し、列を追加
        For i As Integer = 0 To 列名.Length - 1
            ' A blank name drops the component even when its flag is True, since a DataTable
            ' column needs a usable name.
            If 列考慮(i) AndAlso Not String.IsNullOrWhiteSpace(列名(i)) Then
                CDataTableフーリエスペクトル用.Columns.Add(列名(i), GetType(Double))
                列orderのLIST.Add(i) '考慮される列のLIST
            End If
        Next


        ' データ（行）の追加 ★
        CDataTableフーリエスペクトル用.BeginLoadData()

        '行要素配列（列数はリストの要素数 + 2 (Ｔ, f)）
        Dim 行要素格納をさせておくARRY = New Object(列orderのLIST.Count + 1) {}


        ' Because len0 never exceeds the length of a non-empty T or f, the DBNull branches below
        ' are taken only when that whole axis array was empty. An empty T then gives DBNull in
        ' every row of T.
        For i As Integer = 0 To len0 - 1

            'T軸
            If 入力配列T IsNot Nothing AndAlso i < 入力配列T.Length Then
                行要素格納をさせておくARRY(0) = 入力配列T(i)  'Add用に行要素を更新
            Else
                行要素格納をさせておくARRY(0) = DBNull.Value
            End If
            'f軸
            If 入力配列f IsNot Nothing AndAlso i < 入力配列f.Length Then
                行要素格納をさせておくARRY(1) = 入力配列f(i) 'Add用に行要素を更新
            Else
                行要素格納をさせておくARRY(1) = DBNull.Value
            End If

            'Y軸:List(0)を第３の値
            'Y軸:List(1)を第４の値
            For j As Integer = 0 To 列orderのLIST.Count - 1

                ' nn is the position in 入力配列 for output column j + 2.
                Dim nn As Integer = 列orderのLIST(j) 'Y軸Indexを取得

                ' A selected index past the end of 入力配列, a Nothing array, or an array shorter than
                ' the row gives DBNull instead of an exception.
                If nn >= 0 AndAlso nn < 入力配列.Length AndAlso 入力配列(nn) IsNot Nothing AndAlso i < 入力配列(nn).Length Then
                    行要素格納をさせておくARRY(j + 2) = 入力配列(nn)(i)  'Add用に行要素を更新
                Else
                    行要素格納をさせておくARRY(j + 2) = DBNull.Value
                End If


            Next

            ' The row array is reused on each pass; Rows.Add copies its contents into the new row.
            CDataTableフーリエスペクトル用.Rows.Add(行要素格納をさせておくARRY)

        Next

        CDataTableフーリエスペクトル用.EndLoadData() 'コミット

        '機能 f（Hz）を主キー化
        'f値の重複チェック：重複がない場合のみPrimaryKeyを設定
        If CDataTableフーリエスペクトル用.Columns.Contains("f") Then
            ' f becomes the primary key only if every f is non-null and distinct. HashSet.Add
            ' returns False on a repeat, so f = {0, 0.1, 0.1} leaves the table without a key. A
            ' table with no rows still gets the key.
            Dim 重複あり As Boolean = False
            Dim f_Set As New HashSet(Of Double)
            For Each row As DataRow In CDataTableフーリエスペクトル用.Rows
                Dim fVal As Object = row("f")
                If IsDBNull(fVal) OrElse Not f_Set.Add(Convert.ToDouble(fVal)) Then
                    重複あり = True
                    Exit For
                End If
            Next
            If Not 重複あり Then
                CDataTableフーリエスペクトル用.PrimaryKey = {CDataTableフーリエスペクトル用.Columns("f")}
            End If
        End If
    End Function

    ''' <summary>
    ''' 応答スペクトル用DataTableを作成する。
    ''' 多次元配列 (列名: String()(),入力配列: Double(,,)()) の入力形式に対応。
    ''' </summary>
    ''' <param name="DT名">生成するDataTable Name</param>
    ''' <param name="列名">各成分に対応する列名の配列（多次元配列の2次元目のIndexに対応する名前）</param>
    ''' <param name="入力配列T">横軸 T（周期）</param>
    ''' <param name="入力配列f">横軸 f（振動数 Hz）</param>
    ''' <param name="入力配列">応答スペクトル Array 3次元multiArray 応答スペクトル[成分Index, 地震動Index, Case Index]</param>
    ''' <param name="成分Index">使用する成分のIndex（例: 0=加速度）</param>
    ''' <returns>T, f, 各成分の列から構成されるDataTable</returns>
    Function CDataTable応答スペクトル用(
        DT名 As String,
        列名 As String()(), '要素の格納名配列
        入力配列T() As Double,
        入力配列f() As Double,
        入力配列(,,)() As Double,
        Optional 成分Index As Integer = 1 '加速度がデフォルト
    ) As DataTable

        ' ★ 0. 入力検証 Arrayがnothingの時の対処 ★
        If String.IsNullOrWhiteSpace(DT名) Then DT名 = "DTtmp"
        ' Nothing is treated as no names, so only T and f columns appear.
        If 列名 Is Nothing Then 列名 = Array.Empty(Of String())()

        If 入力配列T Is Nothing Then 入力配列T = Array.Empty(Of Double)()
        If 入力配列f Is Nothing Then 入力配列f = Array.Empty(Of Double)()

        '入力配列無し検査
        If 入力配列 Is Nothing Then
            ' With no spectrum set, the caller still gets the usual T and f schema, with no rows
            ' and no key.
            CDataTable応答スペクトル用 = New DataTable(DT名)
            CDataTable応答スペクトル用.Columns.Add("T", GetType(Double))
            CDataTable応答スペクトル用.Columns.Add("f", GetType(Double))
            Exit Function
        End If
        If 成分Index < 0 Then 成分Index = 0
        ' An index outside the first dimension falls back to 0, not to the default 1. Example: a
        ' first dimension of 3 and 成分Index 5 use component 0.
        If 成分Index >= 入力配列.GetLength(0) Then 成分Index = 0

        ' ★ 1. 配列長の決定 (T, f, 全応答スペクトルの最小長さ) ★
        Dim len0 As Integer = Integer.MaxValue
        ' As in the Fourier builder, an empty T or f does not limit the row count.
        If 入力配列T.Length > 0 Then len0 = Math.Min(len0, 入力配列T.Length)
        If 入力配列f.Length > 0 Then len0 = Math.Min(len0, 入力配列f.Length)

        ' 内部の配列の最小長さを考慮 (長さ0の場合も含む)
        If 入力配列.GetLength(1) > 0 AndAlso 入力配列.GetLength(2) > 0 Then
            ' Every earthquake × case cell of the chosen component counts toward the length,
            ' whether or not it has a column name. A zero-length cell empties the table.
            For i As Integer = 0 To 入力配列.GetUpperBound(1) '地震動のIndex
                For k As Integer = 0 To 入力配列.GetUpperBound(2) 'Case Index
                    Dim スペクトル配列 As Double() = 入力配列(成分Index, i, k)
                    If スペクトル配列 IsNot Nothing Then len0 = Math.Min(len0, スペクトル配列.Length)
                Next
            Next
        End If
        ' If every cell is Nothing and T and f are empty, the table gets its columns and no rows.
        If len0 = Integer.MaxValue Then len0 = 0 '全応答スペクトルが Nothing  の場合

        ' ★ 2. DataTableの作成と列追加 ★
        CDataTable応答スペクトル用 = New DataTable(DT名)
        CDataTable応答スペクトル用.Columns.Add("T", GetType(Double))
        CDataTable応答スペクトル用.Columns.Add("f", GetType(Double))

        ' Listで考慮される列のIndex (ColX, LimitX) を保持
        Dim ValidColumnIndices As New List(Of (ColX As Integer, LimitX As Integer)) '(Integer, Integer) タプル型
        ' Columns are added earthquake by earthquake, and case by case within each earthquake, so
        ' table order follows the jagged name array. Names must be unique across all of it,
        ' because Columns.Add rejects a duplicate.
        For Col_Index As Integer = 0 To 列名.Length - 1 'ColX: 地震動のIndex
            ' A Nothing entry skips that whole earthquake; a blank name skips only that case.
            If 列名(Col_Index) IsNot Nothing Then
                For Limit_Index As Integer = 0 To 列名(Col_Index).Length - 1 'LimitX: 地震動の中にあるCaseのIndex
                    If Not String.IsNullOrWhiteSpace(列名(Col_Index)(Limit_Index)) Then
                        CDataTable応答スペクトル用.Columns.Add(列名(Col_Index)(Limit_Index), GetType(Double))
                        ValidColumnIndices.Add((Col_Index, Limit_Index))
                    End If
                Next
            End If
        Next

        ' ★ 3. データ（行）の追加 ★
        CDataTable応答スペクトル用.BeginLoadData()

        ' 行要素配列 (列数はリストの要素数 + 2 (T, f))
        Dim 行要素 = New Object(ValidColumnIndices.Count + 1) {}

        ' As in the Fourier builder, T or f becomes DBNull only when that axis array was empty.
        For i As Integer = 0 To len0 - 1

            ' T/f値の設定
            If 入力配列T IsNot Nothing AndAlso i < 入力配列T.Length Then
                行要素(0) = 入力配列T(i)
            Else
                行要素(0) = DBNull.Value
            End If

            If 入力配列f IsNot Nothing AndAlso i < 入力配列f.Length Then
                行要素(1) = 入力配列f(i)
            Else
                行要素(1) = DBNull.Value
            End If

            ' 応答スペクトル値の設定（多次元ループ）
            For j As Integer = 0 To ValidColumnIndices.Count - 1
                ' The (earthquake, case) pair chosen for table column j + 2 when the columns were
                ' built.
                Dim item As (ColX As Integer, LimitX As Integer) = ValidColumnIndices(j)
                Dim スペクトル配列 As Double() = Nothing

                ' Guard: インデックス検証
                '(ColX: 地震動Index)
                '(LimitX: Case Index)
                If 入力配列 IsNot Nothing AndAlso
                   成分Index >= 0 AndAlso 成分Index < 入力配列.GetLength(0) AndAlso
                   item.ColX >= 0 AndAlso item.ColX < 入力配列.GetLength(1) AndAlso ' 地震動Index 範囲内
                   item.LimitX >= 0 AndAlso item.LimitX < 入力配列.GetLength(2) Then ' Case Index 範囲内

                    スペクトル配列 = 入力配列(成分Index, item.ColX, item.LimitX)

                    ' Guard:内容検証 長さ確認とDBNull挿入
                    If スペクトル配列 IsNot Nothing AndAlso i < スペクトル配列.Length Then
                        行要素(j + 2) = スペクトル配列(i)
                    Else
                        行要素(j + 2) = DBNull.Value
                    End If

                Else
                    行要素(j + 2) = DBNull.Value '無効配列と次元不整合
                End If
            Next
            ' The row array is reused on each pass; Rows.Add copies it.
            CDataTable応答スペクトル用.Rows.Add(行要素)
        Next

        CDataTable応答スペクトル用.EndLoadData()

        ' 主キーの設定を安全に行う (Guard: 行が存在すること)
        Try
            If CDataTable応答スペクトル用.Rows.Count > 0 Then
                'Hashsetで重複検査
                Dim t_Set As New HashSet(Of Double)
                Dim 重複なし As Boolean = True

                For Each row As DataRow In CDataTable応答スペクトル用.Rows
                    Dim tVal As Double = Convert.ToDouble(row("T"))

                    ' HashSet.Add() は、値が新規の場合 True を返す
                    If Not t_Set.Add(tVal) Then
                        ' Add() が False を返した場合、それは重複を意味
                        重複なし = False ' 重複があったため、PrimaryKey設定を中止
                        ' The first repeat is enough to rule out the key, so the scan stops.
                        Exit For
                    End If
                Next

                ' 重複がない場合のみ、主キーを設定
                If 重複なし = True Then
                    ' Set only after the data is loaded, so a failed uniqueness test can never
                    ' stop the rows from being added.
                    CDataTable応答スペクトル用.PrimaryKey = {CDataTable応答スペクトル用.Columns("T")}
                End If
            End If
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    '''【不要】応答倍率用DataTable作成（簡素構成）可変要素配列の長さで処理
    ''' </summary>
    ''' <param name="DT名">生成するDataTable Name</param>
    Function CDataTable増幅倍率用(DT名 As String, 列名() As String, 入力配列T() As Double, 入力配列f() As Double, 入力配列(,)() As Double, Optional 成分Index As Integer = 1) As DataTable
        '加速度がデフォルト
        CDataTable増幅倍率用 = New DataTable(DT名)

        'T列, f列
        CDataTable増幅倍率用.Columns.Add("T", GetType(Double))
        ' Every name becomes a column with no blank filter, so names must be non-blank and unique.
        ' Column j + 2 is filled from 入力配列(成分Index, j).
        CDataTable増幅倍率用.Columns.Add("f", GetType(Double))

        ' DataColumnの構成（追加）
        For i As Integer = 0 To 列名.Length - 1
            ' The key on f is set before the rows go in, so the f values must be distinct; under
            ' BeginLoadData that is checked at EndLoadData.
            CDataTable増幅倍率用.Columns.Add(列名(i), GetType(Double))
        Next

        'プライマリキー設定
        CDataTable増幅倍率用.PrimaryKey = {CDataTable増幅倍率用.Columns("f")}

        ' 行数はf配列の長さを基準とする
        Dim len0 As Integer = 入力配列f.Length
        ' The row count is the length of f. T and each 入力配列(成分Index, j) must hold at least that
        ' many values, and the second dimension must have at least as many entries as there are
        ' names.
        Dim colCount As Integer = 列名.Length

        ' データ（行）の追加を一括で開始
        CDataTable増幅倍率用.BeginLoadData()

        ' 行要素配列（列数 + 2 (T, f)）
        Dim 行要素 = New Object(colCount + 1) {}
        ' The row array is reused for each row; Rows.Add copies the values.
        For i As Integer = 0 To len0 - 1
            行要素(0) = 入力配列T(i) 'まず、つねに0列T値は必ずある
            行要素(1) = 入力配列f(i) 'まず、つねに1列F値は必ずある
            For j As Integer = 0 To colCount - 1
                行要素(j + 2) = 入力配列(成分Index, j)(i)
            Next

            ' Adds T, f and one value per named column, in the same order as the columns.
            CDataTable増幅倍率用.Rows.Add(行要素)

        Next

        ' データ（行）の追加を完了
        CDataTable増幅倍率用.EndLoadData()

        ' DataTable (CDataTable増幅倍率用) が返される
    End Function

    ''' <summary>
    '''Y軸の最大はオートスケールの軸最大値設定
    ''' </summary>
    ''' <param name="AxisMax">最大値計算</param>
    ''' <param name="AxisInterval">軸メジャー間隔</param>
    Sub ChartAxisMax_Y(ByVal Max As Double, ByRef AxisMax As Double, ByRef AxisInterval As Double)
        ' Only the magnitude matters, so a negative peak gets the same positive axis maximum.
        Max = Math.Abs(Max)
        ' A zero or near-zero peak gets a fixed 0..1 axis with steps of 0.2.
        If Max < 0.00000000000000000001 Then
            AxisMax = 1
            AxisInterval = 0.2
            Exit Sub
        End If
        ' LOG10 is the decade of Max and DumValue is its leading digit. Example: Max = 0.0734
        ' gives LOG10 -2 and DumValue 7, so AxisMax 8 and interval 2 are scaled by 0.01 to 0.08
        ' and 0.02.
        Dim LOG10 As Integer = CInt(Math.Floor(Math.Log10(Max))) '小数点の位置
        Dim DumValue As Integer = CInt(Math.Floor(Max / (10 ^ LOG10))) '先頭の数字
        ' Each leading digit maps to the next round ceiling with a matching step. The mantissa
        ' results are later scaled by 10^LOG10.
        Select Case DumValue
            Case 1
                AxisMax = 2
                AxisInterval = 0.5
            Case 2
                AxisMax = 3
                AxisInterval = 1
            Case 3
                AxisMax = 4
                AxisInterval = 1
            Case 4, 5
                AxisMax = 6
                AxisInterval = 2
            Case 6, 7
                AxisMax = 8
                AxisInterval = 2
            Case 8
                AxisMax = 10
                AxisInterval = 2
            Case 9
                AxisMax = 10
                AxisInterval = 2
            ' Covers any leading digit outside 1..9. Max itself and a quarter of it are returned,
            ' and Exit Sub skips the scaling step.
            Case Else
                AxisMax = Max
                AxisInterval = Max / 4
                Exit Sub
        End Select
        ' Brings the mantissa-level ceiling and step back to the real magnitude of Max.
        Dim TT As Double = 10 ^ LOG10
        AxisMax = AxisMax * TT
        AxisInterval = AxisInterval * TT

    End Sub

    ''' <summary>数値表記の最大を識別して、適切な精度の表記に変換</summary>
    Public Function 数値表記変換(ByVal DDD As Double) As String
        ' Zero is handled first because Log10(0) is negative infinity.
        If DDD = 0 Then Return "0"
        ' 数値のオーダー(桁数)を計算
        Dim order As Integer = CInt(Math.Floor(Math.Log10(Math.Abs(DDD))))

        ' The precision follows the decade of |DDD|. 0.0000123 gives "1.2E-5", 0.00345 gives
        ' "0.003", 0.5 gives "0.5", 999999 gives "999999", and 1234567 gives "1.2E+6". Negative
        ' values use the same rules.
        If order <= -4 Then
            Return DDD.ToString("0.0E+0")
        ElseIf order = -3 Then
            Return DDD.ToString("0.000")
        ElseIf order = -2 Then
            Return DDD.ToString("0.00")
        ElseIf order = -1 Then
            Return DDD.ToString("0.0")
        ElseIf order >= 0 AndAlso order <= 5 Then
            Return DDD.ToString("0")
        Else
            Return DDD.ToString("0.0E+0")
        End If
    End Function

    ''' <summary>GDIを使用し文字列の幅と高さ(cm)を取得</summary>
    Public Sub GetTextWH(
       ByVal 値 As String, '測定する文字列
       ByVal フォント As String, 'フォント名
       ByVal 文字サイズ As Single,
       ByRef TextW As Double,
       ByRef TextH As Double)

        ' Blank or whitespace text measures as 0 × 0 without creating any GDI objects.
        If String.IsNullOrWhiteSpace(値) Then
            TextW = 0
            TextH = 0
            Exit Sub
        End If

        ' 仮の Graphics と Bitmapで計算
        Using bmp As New Bitmap(1, 1)
            Using g As Graphics = Graphics.FromImage(bmp)

                Using f As New Font(フォント, 文字サイズ)

                    '領域大幅拡張
                    Dim layoutBox As New RectangleF(0, 0, 5000, 1000)

                    '文字間を含めない寸法（MeasureCharacterRangesを使用）
                    Using strFormat As StringFormat = DirectCast(StringFormat.GenericTypographic.Clone(), StringFormat)
                        ' One range covering the whole string, so MeasureCharacterRanges returns a
                        ' single region whose bounds are the ink extent of all the text.
                        Dim ranges() As CharacterRange = {New CharacterRange(0, 値.Length)}
                        ' The typographic format is cloned so that the measurable ranges are set
                        ' on a private copy. The 5000 × 1000 layout box is large enough for
                        ' ordinary single-line labels.
                        strFormat.SetMeasurableCharacterRanges(ranges)
                        Dim regions() As Region = Nothing
                        Try
                            'レイアウトボックスを対象にRegion生成
                            regions = g.MeasureCharacterRanges(値, f, layoutBox, strFormat)

                            If regions IsNot Nothing AndAlso regions.Length > 0 Then
                                Dim bounds = regions(0).GetBounds(g)
                                ' 単位: インチ → センチ
                                TextW = bounds.Width / g.DpiX * 2.54
                                TextH = bounds.Height / g.DpiY * 2.54
                            Else
                                TextW = 0
                                TextH = 0
                            End If

                        Finally
                            'Region生成物の解放
                            If regions IsNot Nothing Then
                                ' The regions are GDI objects, so they are disposed in Finally
                                ' even if measuring throws.
                                For Each reg As Region In regions
                                    reg.Dispose()
                                Next
                            End If
                        End Try

                    End Using
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>クリップボードの文字列を改行コードで分割（空行を除く）</summary>
    Public Function GetLine(ByVal pasteText As String) As String()
        ' Empty input gives an empty array, never Nothing.
        If String.IsNullOrEmpty(pasteText) Then Return Array.Empty(Of String)()
        ' vbCrLf is listed first so a Windows line break is matched as one separator rather than
        ' as CR followed by LF.
        Dim changed As String() = {Microsoft.VisualBasic.vbCrLf, Microsoft.VisualBasic.vbLf, Microsoft.VisualBasic.vbCr}
        ' Only zero-length lines are removed; lines holding just spaces are kept.
        Return pasteText.Split(changed, StringSplitOptions.RemoveEmptyEntries)

    End Function

    ''' <summary>クリップボードの文字列を改行コードで分割2（空行を残す）</summary>
    Public Function GetLine2(ByVal pasteText As String) As String()
        ' Empty input gives an empty array, never Nothing.
        If String.IsNullOrEmpty(pasteText) Then Return Array.Empty(Of String)()
        Dim changed As String() = {Microsoft.VisualBasic.vbCrLf, Microsoft.VisualBasic.vbLf, Microsoft.VisualBasic.vbCr}
        ' Blank lines are kept, so line positions line up with the pasted text. Putting vbCrLf
        ' first still keeps "a" CR LF "b" at two entries instead of three.
        Return pasteText.Split(changed, StringSplitOptions.None)

    End Function

    ''' <summary>基準の整数倍に切上</summary>
    Public Function CeilingMath(ByVal 数値 As Double, 基準値 As Double) As Double
        ' A zero step would divide by zero, so the value comes back unchanged.
        If 基準値 = 0 Then Return 数値
        ' The small subtraction keeps division noise from adding an extra step. 1.1 / 0.1
        ' evaluates to just above 11, which would become 12 × 0.1; with the offset it stays at 11,
        ' giving 1.1. Rounding is toward positive infinity, including for negative values.
        Return Math.Ceiling((数値 / 基準値) - 0.000000000001) * 基準値
    End Function

    ''' <summary>基準の整数倍に切上 (数値のオーダーを考慮)</summary>
    Public Function CeilingMath5(ByVal 数値 As Double, 基準値 As Double) As Double
        ' Zero value or zero step gives 0, which also avoids Log10(0).
        If 数値 = 0 OrElse 基準値 = 0 Then Return 0
        ' 符号を保持して正の値で計算する
        Dim sign As Double = Math.Sign(数値)
        ' The rounding is done on the magnitude and the sign is put back at the end, so negative
        ' values move away from zero: -734 becomes -750.
        Dim absNum As Double = Math.Abs(数値)

        ' 数値のオーダーを計算
        Dim LOG10 As Double = Math.Floor(Math.Log10(absNum))
        ' a is the decade of the value; the mantissa absNum / a lies in [1, 10).
        Dim a As Double = 10 ^ LOG10

        ' 仮数部を基準値で切り上げてから、オーダーを戻す
        Return Math.Ceiling((absNum / a / 基準値) - 0.000000000001) * 基準値 * a * sign
    End Function

    ''' <summary>軸メジャー間隔</summary>
    Public Function ChartInterval(ByVal MaxVal As Double, ByVal 分割数 As Integer) As Double
        ' A zero maximum or a non-positive division count falls back to an interval of 1.
        If MaxVal = 0 OrElse 分割数 <= 0 Then Return 1
        ' 分割幅を計算
        Dim rawInterval As Double = MaxVal / 分割数

        ' 幅のオーダーを求める
        Dim exponentID隔 As Double = Math.Floor(Math.Log10(Math.Abs(rawInterval)))
        ' Brings the raw interval to a mantissa in [1, 10) so it can be rounded to one digit.
        Dim baseID隔 As Double = 10 ^ exponentID隔

        ' 仮数を四捨五入してオーダーを掛ける
        Return Math.Round(rawInterval / baseID隔) * baseID隔
    End Function

    ''' <summary>軸メジャー間隔 v234（2,2.5,3 or...0.2,0.25,0.3...など）</summary>
    Public Function ChartInterval234(ByVal MaxVal As Double) As Double
        'ゼロの場合は、デフォルト値を返す（エラー回避のため）
        If MaxVal = 0 Then Return 1

        ' オーダーで正規化
        Dim exponentID隔 As Double = Math.Floor(Math.Log10(Math.Abs(MaxVal)))
        ' Decade of MaxVal, used to express the step as a mantissa multiple.
        Dim baseID隔 As Double = 10 ^ exponentID隔

        '仮数部を確定
        Dim roundednum3 As Double = MaxVal / baseID隔

        ' The mantissa is rounded up to a whole number. Example: 0.73 gives 7.3 → 8, so the 2.0
        ' branch returns 0.2; 6.2 → 7 gives 3.5. A negative MaxVal rounds to 0 or less and takes
        ' the first branch.
        Dim roundednum1 As Integer = CInt(Math.Ceiling(roundednum3)) '繰り上げ

        ' An exact mantissa of 1, as for MaxVal = 10, lands here and gives a quarter of a decade
        ' (2.5).
        If roundednum1 <= 1 Then '周期用
            Return 0.25 * baseID隔
        ElseIf roundednum1 = 2 Then
            Return 0.5 * baseID隔
        ElseIf roundednum1 = 3 OrElse roundednum1 = 4 Then
            Return 1.0 * baseID隔
        ElseIf roundednum1 = 5 Then
            Return 2.5 * baseID隔
        ElseIf roundednum1 = 6 OrElse roundednum1 = 8 Then
            Return 2.0 * baseID隔
        ElseIf roundednum1 = 7 Then
            Return 3.5 * baseID隔
        ElseIf roundednum1 = 9 Then
            Return 3.0 * baseID隔
        Else
            ' Reached when the mantissa rounds up to 10 (anything above 9); a step of 2.5 per
            ' decade splits that range into four.
            Return 2.5 * baseID隔
        End If
    End Function

    ''' <summary>Ｙ軸メジャー間隔と副間隔（1,2,3,5...0.2,0.5...など）</summary>
    Public Sub ChartInterval23(ByVal MaxVal As Double, ByRef AxisInterval As Double, ByRef AxisMinorInterval As Double)
        ' ゼロの場合は、デフォルト値を返す（エラー回避のため）
        If MaxVal = 0 Then
            ' A zero maximum has no decade to work from, so fixed values of 1 and 0.2 are used.
            AxisInterval = 1
            AxisMinorInterval = 0.2
            Exit Sub
        End If

        ' 1. 基準単位(baseInterval)の決定
        ' まず、MaxVal の主要な桁(オーダー)を特定し、それを「基準単位」とします。
        ' 例：MaxVal = 6.34の場合 → orderOfMagnitude = 0 → base = 1.0
        '      MaxVal = 0.1739の場合 → orderOfMagnitude = -1 → base = 0.1
        Dim orderOfMagnitude As Double = Math.Floor(Math.Log10(Math.Abs(MaxVal)))
        ' The decade of MaxVal; the worked values in the comments below are quoted as mantissas of
        ' this base.
        Dim baseInterval As Double = 10 ^ orderOfMagnitude

        ' 2. 仮数を 0.1単位で切り上げ(Ceiling)
        ' 例：6.34   / 1.0   = 6.34 → 6.4
        ' 例：0.1739 / 0.1   = 1.739 → 1.8
        Dim mantissa As Double = MaxVal / baseInterval
        ' The mantissa is rounded up to one decimal before the bands below are checked. Example:
        ' 950 gives base 100 and mantissa 9.5, which falls in the ≤ 9.5 band, so the intervals are
        ' 300 and 50. A negative MaxVal gives a negative mantissa and takes the first band.
        Dim roundedMantissa As Double = Math.Ceiling(mantissa * 10) / 10
        '
        '3. 丸めた値から目盛り間隔を決定する
        If roundedMantissa <= 1.5 Then     ' (範囲: 1.1 ～ 1.5)
            AxisInterval = 0.5 * baseInterval
            AxisMinorInterval = 0.1 * baseInterval
        ElseIf roundedMantissa <= 3.5 Then ' (範囲: 1.6 ～ 3.5)
            AxisInterval = 1.0 * baseInterval
            AxisMinorInterval = 0.2 * baseInterval
        ElseIf roundedMantissa <= 7.5 Then ' (範囲: 3.6 ～ 7.5)
            AxisInterval = 2.0 * baseInterval '0-2-4-6-8-10
            AxisMinorInterval = 0.5 * baseInterval
        ElseIf roundedMantissa <= 9.5 Then ' (範囲: 7.6 ～ 9.5)
            AxisInterval = 3.0 * baseInterval
            AxisMinorInterval = 0.5 * baseInterval
        Else                              ' (範囲: 9.6 ～ 10)
            AxisInterval = 5.0 * baseInterval
            AxisMinorInterval = 1.0 * baseInterval
        End If

    End Sub


    ''' <summary>
    ''' Used by CalculateChartOptimalSettings for linear axes. It aims for about four major steps
    ''' across Range, each split into five minor steps.
    ''' </summary>
    Private Sub CalculateBestInterval(Range As Double, ByRef AxisInterval As Double, ByRef AxisMinorInterval As Double)
        ' Rangeがゼロの場合のハンドリング
        If Range = 0 Then
            ' A zero range would have no decade to work from; the same fixed defaults as
            ' ChartInterval23 are used.
            AxisInterval = 1
            AxisMinorInterval = 0.2
            Exit Sub
        End If

        ' 1. 基準単位(BaseUnit)の決定 (主要な桁(オーダー)を特定)
        Dim TargetStep As Double = Range / 4 ' 目安としてRangeを4分割
        Dim exponent As Double = Math.Floor(Math.Log10(Math.Abs(TargetStep)))
        ' baseUnit is the decade of the target step; mantissa = TargetStep / baseUnit lies in [1,
        ' 10).
        Dim baseUnit As Double = 10 ^ exponent

        ' 2. 仮数の丸めと目盛り間隔の決定
        Dim roundingFactor As Double
        ' Example: Range 37 gives a target of 9.25 and a mantissa of 9.25, so the factor is 10,
        ' major 10 and minor 2. Range 0.6 gives 0.15 with a mantissa of 1.5, which is not below
        ' 1.5, so major 0.2 and minor 0.04.
        Dim mantissa As Double = TargetStep / baseUnit

        ' 切りの良い間隔（仮数）を選択
        If mantissa < 1.5 Then
            roundingFactor = 1.0
        ElseIf mantissa < 3.5 Then
            roundingFactor = 2.0
        ElseIf mantissa < 7.5 Then
            roundingFactor = 5.0
        Else
            roundingFactor = 10.0
        End If

        ' 3. 目盛り間隔の算出 (主間隔と副間隔)
        AxisInterval = roundingFactor * baseUnit
        ' 副間隔 (5分割)
        AxisMinorInterval = AxisInterval / 5.0
    End Sub


    ''' <summary> 指定された範囲 (Min/Max) に最適な軸間隔とラベルフォーマットを計算
    ''' Returns: (MajorInterval, MajorIntervalOffset, MinorInterval, LabelFormat)  </summary>
    Public Function CalculateChartOptimalSettings(min As Double, max As Double, isLogarithmic As Boolean) As ChartIntervalResult
        ' Results are collected in these locals and copied into the structure at the end.
        Dim majorInterval As Double
        Dim majorOffset As Double
        Dim minorInterval As Double
        ' Starting format; each axis branch below replaces it.
        Dim labelFormat As String = "0" ' デフォルトは整数

        ' --- 値の調整（対数軸などでの破綻を防ぐため） ---
        If isLogarithmic Then
            ' 対数軸の場合、Minは0より大きい必要があります
            If min <= 0 Then min = 1 * 10 ^ -20
            ' The range is repaired before the logarithm is taken. A log axis needs min > 0, so
            ' min falls back to 1e-20 and max to ten times min; a linear axis only needs max >
            ' min, so max = min + 1.
            If max <= min Then max = min * 10
        Else
            ' 線形軸の場合
            If max <= min Then max = min + 1 ' 最小の範囲を確保
        End If


        If isLogarithmic Then
            ' ----------------------------------------------------
            ' 1. 【対数軸の処理】：常に1単位ごとの主目盛 (LOG10の単位)
            ' ----------------------------------------------------
            Dim logMin As Double = Math.Log10(min)

            ' On a log axis the Chart control counts the interval in powers of ten, so 1 puts a
            ' major tick on every decade.
            majorInterval = 1.0 ' 主目盛は常に1単位（LOG10の単位）

            ' 目盛りを min に最も近い LOG10の値に合わせるためのオフセット
            '  オフセットは [0, 1)の範囲に正規化する
            Dim dist As Double = Math.Ceiling(logMin) - logMin
            ' もし計算誤差などで1に近い値になった場合、ゼロとして扱う（念のための調整）
            If dist >= 1.0 OrElse Math.Abs(dist - 1.0) < 1e-10 Then
                dist = 0.0
            End If

            ' Distance in log10 units from min up to the next whole decade, so ticks fall on 1,
            ' 10, 100 and so on. Example: min 0.3 gives log -0.523 and dist 0.523, so the first
            ' tick is at 1; min 10 gives 0.
            majorOffset = dist

            ' 副目盛り
            minorInterval = 1.0

            ' ラベルフォーマット
            If min < 0.001 Then
                ' Very small minimums switch to exponent labels so decades such as 0.0001 stay
                ' readable.
                labelFormat = "0.00E+0"
            Else
                labelFormat = "#,##0.######" ' 対数軸は実数表記
            End If

        Else
            ' ----------------------------------------------------
            ' 2. 【線形軸の処理】：切りのいい数字による間隔
            ' ----------------------------------------------------
            Dim range As Double = max - min

            ' Major and minor steps come from CalculateBestInterval, which targets about four
            ' major steps.
            CalculateBestInterval(range, majorInterval, minorInterval)

            ' オフセットの調整
            ' minを超える最初の主間隔の倍数までの距離をオフセットとする
            Dim pointA As Double = Math.Floor(min / majorInterval) * majorInterval
            ' Offset from min to the first multiple of the interval at or above min. Example: min
            ' -3.3, max 12, range 15.3 gives an interval of 5; pointA = floor(-0.66) × 5 = -5, so
            ' the offset is (-5 + 5 + 3.3) Mod 5 = 3.3 and the first tick is at 0. With min 0 the
            ' offset is 0.
            majorOffset = (pointA + majorInterval - min) Mod majorInterval
            If majorOffset < 0 Then majorOffset = 0.0

            ' もし計算誤差などでintervalに近い値になった場合、ゼロとして扱う（念のための調整）
            If majorOffset >= majorInterval Then majorOffset = 0.0

            ' Rounds away floating residue left by Mod, so an offset that should be 0 does not
            ' come out as a tiny value.
            majorOffset = Math.Round(majorOffset, 10) ' 丸め込み

            ' ラベルフォーマット: 線形軸の場合は一般書式
            labelFormat = "G"
        End If

        ' 結果の格納と返却
        Dim result As ChartIntervalResult
        ' The four values applied by グラフ軸最適化セット and read by 軸間隔設定.
        result.MajorInterval = majorInterval
        result.MajorIntervalOffset = majorOffset
        result.MinorInterval = minorInterval
        result.LabelFormat = labelFormat

        Return result
    End Function
    ''' <summary>
    ''' Value type holding one set of axis settings. MajorIntervalOffset is the distance from the
    ''' axis minimum to the first major tick, in axis units, which are log10 units on a log axis.
    ''' </summary>
    Public Structure ChartIntervalResult
        Public MajorInterval As Double
        Public MajorIntervalOffset As Double
        Public MinorInterval As Double
        Public LabelFormat As String
    End Structure


    ''' <summary>
    ''' 軸の間隔(主/副)、オフセット、有効性を計算する
    ''' </summary>
    Public Sub 軸間隔設定(
    min As Double,
    max As Double,
    isLog As Boolean,
    主間隔指定 As Double,
    副間隔指定 As Double,
    オフセット指定 As Double,
    ByRef 主間隔 As Double,
    ByRef 主オフセット As Double,
    ByRef 副間隔 As Double,
    ByRef 副オフセット As Double,
    ByRef 副有効 As Boolean ' 副目盛の有効性
)
        ' ★ 最適値の計算 (min, max, isLog)
        Dim optimal = CalculateChartOptimalSettings(min, max, isLog)

        ' --- 主間隔の設定 ---
        ' 主間隔指定 > 0 ならそれを使用、なければ計算値を使用
        主間隔 = If(主間隔指定 > 0, 主間隔指定, optimal.MajorInterval)
        ' オフセットは主間隔が指定値の場合のみオフセット指定を適用
        主オフセット = If(主間隔指定 > 0, オフセット指定, optimal.MajorIntervalOffset)
        '副間隔が 0 以下、または主間隔以上の場合、副間隔を主間隔の 4 分割にする

        ' --- 副間隔の設定 ---
        If isLog Then
            ' 対数軸の副間隔は常に 1
            副間隔 = 1.0
            ' 対数軸の副オフセットは主オフセットと同じ
            副オフセット = 主オフセット

            ' 対数軸の副目盛の有効性：Min/Maxが0より大きく、範囲が1桁以上の場合は有効
            Dim range As Double = Math.Log10(Math.Max(max, 1.0E-20)) - Math.Log10(Math.Max(min, 1.0E-20))
            副有効 = (min > 0 AndAlso max > 0) AndAlso (range >= 1.0)
        Else
            ' 線形軸の副間隔の設定
            副間隔 = If(副間隔指定 > 0, 副間隔指定, optimal.MinorInterval)
            ' 副間隔が無効かの判定
            If 副間隔 <= 0 OrElse 副間隔 >= 主間隔 Then
                副間隔 = 主間隔 / 4
            End If

            '線形軸の副目盛は常に有効
            副有効 = True
            ' 副オフセットは主オフセットを副間隔で割った余り
            副オフセット = 主オフセット Mod 副間隔
        End If

    End Sub

    ''' <summary>
    '''  軸のMaxMin調整後に呼び出す、軸間隔とラベルフォーマットの最適化
    ''' </summary>
    Public Sub グラフ軸最適化セット(CHARTx As Chart, 方向 As String)
        ' Needs a chart with at least one ChartArea; only ChartAreas(0) is handled.
        If CHARTx Is Nothing OrElse CHARTx.ChartAreas.Count = 0 Then Exit Sub

        ' Any value of 方向 other than "Y" selects the X axis.
        Dim Axis As Axis = If(方向 = "Y", CHARTx.ChartAreas(0).AxisY, CHARTx.ChartAreas(0).AxisX)

        ' データがない場合に min/max が NaN になっている（未初期化の）ケースを排除
        If Double.IsNaN(Axis.Minimum) OrElse Double.IsNaN(Axis.Maximum) Then
            ' NaN limits mean the axis has no explicit range, so nothing is changed.
            Exit Sub
        End If

        ' ★★最適化間隔とラベルフォーマットの決定★★
        Dim minVal As Double = Axis.Minimum
        Dim maxVal As Double = Axis.Maximum
        ' Callers set Maximum and Minimum before calling here, so the range used for spacing is
        ' the one just written.
        Dim isLog As Boolean = Axis.IsLogarithmic

        If isLog Then
            ' 対数間隔は最大と最小が0より大きい時のみ有効
            If minVal <= 0 OrElse maxVal <= 0 Then
                Axis.MinorGrid.Enabled = False '副グリッド無効化
                ' A log axis with a non-positive limit only loses its minor grid; the major
                ' interval and format are left as they were.
                Exit Sub '早期終了
            End If
        End If

        ' Range, log flag and results are passed by value; the axis object is changed only in the
        ' With block below.
        Dim optimalSettings = CalculateChartOptimalSettings(minVal, maxVal, isLog)

        ' Chartに設定を適用
        With Axis

            ' 主目盛の設定
            .Interval = optimalSettings.MajorInterval
            ' The offset lines ticks up with round values instead of with the axis minimum.
            .IntervalOffset = optimalSettings.MajorIntervalOffset
            .LabelStyle.Format = optimalSettings.LabelFormat

            ' 主グリッド線の設定（軸と一致させる）
            .MajorGrid.Interval = optimalSettings.MajorInterval
            .MajorGrid.IntervalOffset = optimalSettings.MajorIntervalOffset
            ' The major grid gets the same interval and offset as the labels, so grid lines fall
            ' on labelled ticks.
            .MajorGrid.Enabled = True

            ' 副グリッド線の設定
            If .IsLogarithmic Then
                ' 対数軸の場合  LOG10の単位のため (Max-Min)
                Dim logRange As Double = Math.Log10(.Maximum) - Math.Log10(.Minimum)
                ' Same decade interval and offset as the major grid, so minor lines fall on the
                ' decade positions and are shown only when the axis spans at least one decade.
                .MinorGrid.Interval = optimalSettings.MinorInterval ' 1.0 [LOG10単位]
                .MinorGrid.IntervalOffset = optimalSettings.MajorIntervalOffset ' 主目盛位置に合わせる
                .MinorGrid.Enabled = (logRange >= 1.0) ' 範囲が1桁未満なら副グリッド無効
            Else
                ' 線形軸の場合
                ' 副目盛りの間隔を MinorInterval に設定
                .MinorGrid.Interval = optimalSettings.MinorInterval
                ' オフセットを主目盛りと同期
                If optimalSettings.MinorInterval > 0 Then
                    ' Reduces the major offset into one minor step. Example: offset 3.3 with minor
                    ' step 1 gives 0.3, so minor lines also pass through the major ticks.
                    .MinorGrid.IntervalOffset = optimalSettings.MajorIntervalOffset Mod optimalSettings.MinorInterval
                    .MinorGrid.Enabled = True
                Else
                    .MinorGrid.Enabled = False
                End If
            End If

        End With
    End Sub

    ''' <summary>オブジェクトから数値を倍精度浮動小数点数に変換// 例: bn.Text を double に変換</summary>
    Public Function Dbl0(ByVal X As Object) As Double
        ' Nothing and unparsable text both give 0; the parse follows the current culture.
        If X Is Nothing Then Return 0
        Dim o As Double
        If Double.TryParse(X.ToString(), o) Then Return o
        Return 0
    End Function
    ''' <summary>逆数計算単位調節　用</summary>
    Public Function 逆数(ByVal X As Double) As Double
        ' Zero gives 0 instead of infinity, so period/frequency conversions never leave an
        ' infinite value.
        If X = 0 Then Return 0
        Return 1 / X
    End Function

    ''' <summary>App Versionメニュー用</summary>
    Function AppVer() As String
        ' Reads the assembly version through the My.Application object.
        Return My.Application.Info.Version.ToString
    End Function


    ''' <summary>x番目の","区切り要素の位置と長さを返す</summary>
    Sub IndexOfTimes(ByVal str As String, ByVal times As Integer, ByRef ID As Integer, ByRef Length As Integer)
        ' times is 1-based; ID is the 0-based start and Length the length of that comma field.
        ' Blank input or times ≤ 0 leaves both at 0.
        ID = 0
        Length = 0
        If String.IsNullOrEmpty(str) OrElse times <= 0 Then Exit Sub

        Dim parts As String() = str.Split(","c)
        ' A times beyond the field count returns the last field. Example: "ab,cde,f" with times 2
        ' gives ID 3 and Length 3; with times 5 it gives ID 7 and Length 1.
        Dim LastN As Integer = Math.Min(times, parts.Length)

        '配列内の位置を取得
        Dim currentStart As Integer = 0
        For i As Integer = 0 To LastN - 1
            ID = currentStart
            Length = parts(i).Length
            ' Each field begins one character past the end of the previous one, to step over its
            ' comma.
            currentStart = ID + Length + 1 '最後にコンマ分加算
        Next
    End Sub

    ''' <summary>数を指定桁で切り上げる（負の値は切り下げ）</summary>
    Function RoundUp(ByVal dValue As Double, ByVal iDigits As Integer) As Double

        ' Decimal arithmetic keeps values such as 1.23 × 100 from landing just above a whole
        ' number and rounding up a step.
        Dim dCoef As Decimal = CDec(dValue)
        Dim Cn As Decimal = CDec(Math.Pow(10, iDigits))

        ' Positive values round toward +∞ and zero or negative values toward -∞, so both move away
        ' from zero. 1.231 at 2 digits gives 1.24, -1.231 gives -1.24, and 1234 at -1 digits gives
        ' 1240.
        If dCoef > 0 Then
            Return CDbl(Math.Ceiling(dCoef * Cn) / Cn)
        Else
            Return CDbl(Math.Floor(dCoef * Cn) / Cn)
        End If
    End Function

    ''' <summary>
    ''' チャートの対数軸の MIN/MAX を安全な値に調整するための汎用関数
    ''' </summary>
    ''' <param name="Zmin">入力 最小値</param>
    ''' <param name="Zmax">入力 最大値</param>
    ''' <param name="Zmin0以下時">入力 最小値が0以下の時</param>
    ''' <param name="Zmax0以下時倍率">入力 最大値がMin以下ならばMinのこの倍率</param>
    ''' <param name="調整Zmin">出力 最小値</param>
    ''' <param name="調整Zmax">出力 最大値</param>
    Public Sub グラフ対数MaxMin調整(Zmin As Double, Zmax As Double, Zmin0以下時 As Double, Zmax0以下時倍率 As Double, ByRef 調整Zmin As Double, ByRef 調整Zmax As Double, Optional ラウンドSW As Boolean = True)

        ' A non-positive minimum has no logarithm, so the caller's fallback value is used.
        If Zmin <= 0 Then
            '１．Zmin が範囲外（0 以下）の場合の処理
            調整Zmin = Zmin0以下時
        Else
            ' 10のべき乗に切り下げる
            '例 1234 → 1000, 9.87 → 1
            If ラウンドSW Then
                ' Rounds down to the decade below: 0.37 becomes 0.1 and 1234 becomes 1000.
                Dim exponent As Double = Math.Floor(Math.Log10(Zmin)) '丸め込む (マイナス方向)
                調整Zmin = 10 ^ exponent
            Else
                調整Zmin = Zmin
            End If

        End If

        ' The test uses the raw Zmin, not the adjusted one. An invalid maximum becomes the
        ' adjusted minimum times the given ratio.
        If Zmax <= 0 OrElse Zmax <= Zmin Then
            '２．Zmax が範囲外（0 以下）または 最小値以下の場合の処理
            調整Zmax = 調整Zmin * Zmax0以下時倍率
        Else
            '10のべき乗に切り上げる
            If ラウンドSW Then
                ' The small subtraction keeps an exact power such as 100 at 100 instead of lifting
                ' it to 1000. Example: Zmin 0.37 and Zmax 42 become 0.1 and 100.
                Dim exponent As Double = Math.Ceiling(Math.Log10(Zmax) - 0.000000000001) ' 丸め込む (プラス方向)
                調整Zmax = 10 ^ exponent
            Else
                調整Zmax = Zmax
            End If
        End If

        ' 最終チェック
        If 調整Zmin >= 調整Zmax Then 調整Zmax = 調整Zmin * Zmax0以下時倍率

    End Sub


    ''' <summary>NaN/Infinityと、対数軸時の0以下の値を除外した配列を返す</summary>
    Public Sub 配列0以下削除_条件付き(rawX As Double(), rawY As Double(),
                          logX As Boolean, logY As Boolean,
                          ByRef filteredX As Double(), ByRef filteredY As Double())

        ' Either array being Nothing gives two empty arrays, so the ByRef outputs are never
        ' Nothing.
        If rawX Is Nothing OrElse rawY Is Nothing Then
            filteredX = Array.Empty(Of Double)()
            filteredY = Array.Empty(Of Double)()
            Exit Sub
        End If

        ' Pairs are matched by index, up to the shorter array.
        Dim size As Integer = Math.Min(rawX.Length, rawY.Length)
        If size = 0 Then
            filteredX = Array.Empty(Of Double)()
            filteredY = Array.Empty(Of Double)()
            Exit Sub
        End If

        Dim tempX(size - 1) As Double
        Dim tempY(size - 1) As Double
        Dim count As Integer = 0

        ' One pass keeps pairs in their original order and never splits a pair: if either value is
        ' dropped, both are.
        For i As Integer = 0 To size - 1
            Dim xVal As Double = rawX(i)
            Dim yVal As Double = rawY(i)

            ' 無効な値 (NaN, PositiveInfinity, NegativeInfinity) を除外
            If Double.IsNaN(xVal) OrElse Double.IsNaN(yVal) OrElse
               Double.IsInfinity(xVal) OrElse Double.IsInfinity(yVal) Then
                ' NaN or infinite values cannot be plotted, so the pair is skipped even on linear
                ' axes.
                Continue For
            End If

            ' 対数軸上で0以下の値を除外（Xが対数の場合）
            If logX AndAlso xVal <= 0 Then Continue For

            ' 対数軸上で0以下の値を除外（Yが対数の場合）
            If logY AndAlso yVal <= 0 Then Continue For

            ' count is both the next free slot and the number of kept pairs. Example: X {1, 0,
            ' NaN, 3}, Y {2, 5, 1, 4} with logX keeps (1, 2) and (3, 4).
            tempX(count) = xVal
            tempY(count) = yVal
            count += 1
        Next

        ' カウントが0の場合、空配列を返す
        If count = 0 Then
            filteredX = Array.Empty(Of Double)()
            filteredY = Array.Empty(Of Double)()
            Exit Sub
        End If

        ' count が size と異なる場合は配列をリサイズ
        If count = size Then
            ' When nothing was dropped, the work arrays are handed out directly with no extra
            ' copy.
            filteredX = tempX
            filteredY = tempY
        Else
            ' Otherwise arrays of exactly count elements are made and the kept prefix is copied
            ' in.
            ReDim filteredX(count - 1)
            ReDim filteredY(count - 1)
            Array.Copy(tempX, filteredX, count)
            Array.Copy(tempY, filteredY, count)
        End If
    End Sub


    ''' <summary>DataTable (DT) を指定された列名でソートするための汎用ヘルパー関数</summary>
    Public Function DTソート(DT As DataTable, 列名 As String) As DataTable
        ' DT自体が Nothing の場合の処理
        If DT Is Nothing Then Return Nothing

        ' Rowが0個の場合の処理
        If DT.Rows.Count = 0 Then Return DT.Clone()

        ' Every row must hold a non-null Double in 列名. A missing column, a DBNull or another type
        ' makes Field throw, and the Catch returns Nothing. The result is a new table; DT is not
        ' reordered.
        Try
            ' LINQ to DataSet を使用してソート（AsEnumerableが必要）
            DTソート = (From row In DT.AsEnumerable()
                        Order By row.Field(Of Double)(列名)
                        Select row).CopyToDataTable()
        Catch ex As Exception
            ' 列が存在しない場合やソート中にエラーが発生した場合の安全な返し
            Return Nothing
        End Try

    End Function

    ''' <summary>任意の型に安全に変換するメソッド</summary>
    Public Function TryConvert(Of T)(input As Object, defaultValue As T) As T

        ' 入力が Nothing または DBNull の場合は default を返す
        If input Is Nothing OrElse IsDBNull(input) Then
            ' Nothing and DBNull both give the default, since Convert.ChangeType cannot make a
            ' value type from them.
            Return defaultValue
        End If

        Dim targetType As Type = GetType(T)

        '  Nullable<T> の場合は基底型を取り出す
        If targetType.IsGenericType AndAlso targetType.GetGenericTypeDefinition() Is GetType(Nullable(Of )) Then
            ' Nullable(Of X) converts to X; CType then wraps the result back into the Nullable.
            targetType = Nullable.GetUnderlyingType(targetType)
        End If

        Try
            ' Enum.Parse accepts member names or numeric text. Any failed parse or conversion is
            ' caught and gives the default.
            If targetType.IsEnum Then
                '  Enum の場合
                Return CType(System.Enum.Parse(targetType, input.ToString()), T)
            Else
                ' 通常の型に変換
                Return CType(Convert.ChangeType(input, targetType), T)
            End If
        Catch
            Return defaultValue
        End Try
    End Function


    ''' <summary>特定列MAX （列名:文字列型）</summary>
    Public Function DT特定列MAX(DT As DataTable, 列名 As String) As Double?
        '早期Return（データが存在しない場合）
        If DT Is Nothing OrElse DT.Rows.Count = 0 Then Return Nothing

        ' The column must exist and hold Double values, otherwise Field throws. Max of Double?
        ' skips null cells and gives Nothing when every cell is null.
        Return (From row In DT.AsEnumerable()
                Select row.Field(Of Double?)(列名)
               ).Max()
    End Function

    ''' <summary>特定列MIN（列名:文字列型）</summary>
    Public Function DT特定列MIN(DT As DataTable, 列名 As String) As Double?
        '早期Return（データが存在しない場合）
        If DT Is Nothing OrElse DT.Rows.Count = 0 Then Return Nothing

        ' Same rules as DT特定列MAX: null cells are skipped and an all-null column gives Nothing.
        Return (From row In DT.AsEnumerable()
                Select row.Field(Of Double?)(列名)
               ).Min()

    End Function

    ''' <summary>特定列MIN（列名:文字列型）対数軸用：0以下の値はカウントしない</summary>
    Public Function DT特定列MIN_0ノーカウント(DT As DataTable, 列名 As String) As Double?
        '早期Return（データが存在しない場合）
        If DT Is Nothing OrElse DT.Rows.Count = 0 Then Return Nothing

        ' Only strictly positive values count, so the result can serve as a log-axis minimum. With
        ' no positive value the result is Nothing.
        Return (From row As DataRow In DT.AsEnumerable()
                Let val = row.Field(Of Double?)(列名)
                Where val.HasValue AndAlso val.Value > 0
                Select val
               ).Min()

    End Function

    ''' <summary>列変化コピーでDTコピー</summary>
    Public Sub DTコピー_列変化(DTコピー元 As DataTable, DTコピー先 As DataTable, 開始列 As Integer)

        ' Nothing for either table makes the call do nothing.
        If DTコピー元 IsNot Nothing AndAlso DTコピー先 IsNot Nothing Then
            ' Commits pending edits in the source, so rows arrive in the target as Unchanged. This
            ' also changes the state of the source table.
            DTコピー元.AcceptChanges()

            'コピー先の行を全てクリア
            DTコピー先.Rows.Clear()
            '有ったり無かったりするので全削除と全列追加に
            For i As Integer = DTコピー先.Columns.Count - 1 To 開始列 Step -1
                ' Removed from the last column backwards so the remaining indices stay valid;
                ' columns before 開始列 are kept.
                DTコピー先.Columns.RemoveAt(i)
            Next
            For i As Integer = 開始列 To DTコピー元.Columns.Count - 1
                ' Columns from 開始列 onward are rebuilt with the source names, but always as Double,
                ' whatever the source type.
                DTコピー先.Columns.Add(DTコピー元.Columns(i).ColumnName, GetType(Double))
            Next
            'コピー先へ全行と全列を更新
            DTコピー先.Merge(DTコピー元, False, MissingSchemaAction.Ignore)
        End If

    End Sub

    ''' <summary>列無変化コピーでDTコピー</summary>
    Public Sub DTコピー_列固定(DTコピー元 As DataTable, DTコピー先 As DataTable)

        ' Same null rule as DTコピー_列変化; the target's columns are not rebuilt here.
        If DTコピー元 IsNot Nothing AndAlso DTコピー先 IsNot Nothing Then
            ' Commits pending edits in the source so the merged rows arrive as Unchanged.
            DTコピー元.AcceptChanges()

            'コピー先の行を全てクリア
            DTコピー先.Rows.Clear()

            'コピー先へ全行を更新
            DTコピー先.Merge(DTコピー元)
        End If

    End Sub


    ''' <summary>Xmax/min用　補正</summary>
    Private Sub 補正MaxMin(ByRef max As Double, ByRef min As Double, Optional IsLogarithmic As Boolean = False)
        ' 1. 対数軸の場合の基本値チェック
        If IsLogarithmic Then
            ' 対数軸の場合、max/min は正の値である必要がある。
            ' max が 0 以下の場合、10 を設定
            If max <= 0 Then max = 10
            ' min が 0 以下の場合、 min を max の 1/100 か 0.01 の小さい方に設定
            If min <= 0 Then min = Math.Min(max * 0.01, 0.01)
        End If

        ' 2. max と min が等しい場合の処理
        If max = min Then
            ' Equal limits are widened; in log mode, limits at or below 0 were already replaced
            ' with 10 and min(max × 0.01, 0.01). Linear 5/5 becomes 4.5..5.5, linear 0/0 becomes
            ' -1..1, and log 10/10 becomes about 6.67..15.
            If max = 0 Then
                ' ゼロの場合、幅をゼロでなくする
                max = 1.0
                min = If(IsLogarithmic, 0.1, -1.0)
            ElseIf IsLogarithmic Then
                ' 対数軸の場合、加減算ではなく乗除算を適用する
                max = max * 1.5
                min = min / 1.5
            Else
                ' 線形軸の場合 (Maxは加算、Minは減算)
                Dim MM As Double = Math.Max(Math.Abs(max) * 0.1, 0.1)
                max = max + MM
                min = min - MM
            End If
        End If

        ' 3. 最終バリデーションと保証
        '  常に max > min を保証する
        If max <= min Then
            ' Any range still inverted is forced to max > min: linear max 2 and min 5 give max 6,
            ' while a log axis gets min × 10.
            max = If(IsLogarithmic, min * 10, min + 1.0)
        End If
    End Sub


#Region "チャート軸MAXMIN調整汎用"

    ''' <summary>Y軸の範囲を新規に計算してセット
    ''' </summary>
    ''' <param name="CHARTx">全グラフCHART名</param>
    ''' <param name="CHARTi">グラフNo</param>
    ''' <param name="DT_ChartSetting">設定保存sheet</param>
    ''' <param name="DT_最大値">最大値保存sheet</param>
    ''' <param name="MAX列名">最大値MAX列名</param>
    ''' <param name="MIN列名">最大値MIN列名</param>
    Public Sub Y軸範囲セット_新規maxmin(
                                CHARTx As Chart,
                                CHARTi As Integer,
                                ByRef DT_ChartSetting As DataTable,
                                DT_最大値 As DataTable,
                                MAX列名 As String,
                                MIN列名 As String)

        ' Only runs when the settings table has rows. Row CHARTi receives both the linear and the
        ' log pair, so a later switch of axis mode can read the stored values.
        If Not DT_ChartSetting.Rows.Count = 0 Then

            'Y軸MAXを計算
            Dim Zmax As Double? = DT特定列MAX(DT_最大値, MAX列名)
            ' Nothing comes back for an empty table or an all-null column; the defaults below then
            ' supply 10 and 0.
            Dim Zmin As Double? = DT特定列MIN(DT_最大値, MIN列名)

            ' 初期値
            Dim Ymax As Double = Zmax.GetValueOrDefault(10)
            Dim Ymin As Double = Zmin.GetValueOrDefault(0)


            '最大値が最小値以下の場合
            If Ymax <= Ymin Then Ymax = Ymin + 1

            ' 1. 線形軸のMaxを常に新規に計算
            DT_ChartSetting(CHARTi)("Ymax線形軸用") = CeilingMath5(Ymax, 0.5)
            ' The linear axis always starts at 0. The maximum is rounded up to a half step of its
            ' mantissa, so 734 becomes 750.
            DT_ChartSetting(CHARTi)("Ymin線形軸用") = 0


            ' 2. 対数軸のMin/Maxを計算（0以下を避けるための特別な処理が必要）
            Dim YminForLog As Double = DT特定列MIN_0ノーカウント(DT_最大値, MIN列名).GetValueOrDefault(0.1)
            ' The log minimum uses only positive values, defaulting to 0.1; both limits are then
            ' rounded out to whole decades. Example: a positive minimum 0.37 and maximum 734 give
            ' 0.1 and 1000.
            Dim YmaxForLog As Double = Ymax
            '補正後⇒グラフ対数MaxMin調整へ
            補正MaxMin(YmaxForLog, YminForLog, True)

            グラフ対数MaxMin調整(YminForLog, YmaxForLog, 0.1, 10, YminForLog, YmaxForLog, True)


            ' Both pairs are stored even when the chart itself is not updated below.
            DT_ChartSetting(CHARTi)("Ymax対数軸用") = YmaxForLog
            DT_ChartSetting(CHARTi)("Ymin対数軸用") = YminForLog

            'データがある場合のみ軸を設定
            If Not CHARTx.Series.All(Function(s) s.Points.Count = 0) Then
                '4. 描画モードの取得（軸設定の前に行う）
                Dim IsLogarithmic As Boolean = CHARTx.ChartAreas(0).AxisY.IsLogarithmic

                'Y軸初期目盛の範囲を設定
                CHARTx.ChartAreas(0).AxisY.Maximum = CDbl(DT_ChartSetting(CHARTi).Item(If(IsLogarithmic, "Ymax対数軸用", "Ymax線形軸用")))
                ' The pair matching the current axis mode is applied before グラフ軸最適化セット, which
                ' reads Minimum and Maximum back from the axis.
                CHARTx.ChartAreas(0).AxisY.Minimum = CDbl(DT_ChartSetting(CHARTi).Item(If(IsLogarithmic, "Ymin対数軸用", "Ymin線形軸用")))
                グラフ軸最適化セット(CHARTx, "Y")
            End If
        End If


    End Sub

    ''' <summary>Y軸の範囲を保存済みの値でセット</summary>
    ''' <param name="CHARTx">全グラフCHART名</param>
    ''' <param name="CHARTi">グラフNo</param>
    ''' <param name="DT_ChartSetting">設定保存sheet</param>
    Public Sub Y軸範囲セット_既存maxmin(CHARTx As Chart, CHARTi As Integer,
                                 DT_ChartSetting As DataTable)

        ' The mode decides which stored pair is read: the 線形軸用 columns or the 対数軸用 columns.
        Dim IsLogarithmic As Boolean = CHARTx.ChartAreas(0).AxisY.IsLogarithmic
        ' Sheet読・軸設定
        Dim MMX As String = If(IsLogarithmic, "対数軸用", "線形軸用")
        ' Stored values are read as saved; a DBNull there makes CDbl throw.
        Dim YmaxX As Double = CDbl(DT_ChartSetting(CHARTi).Item("Ymax" & MMX))
        Dim YminX As Double = CDbl(DT_ChartSetting(CHARTi).Item("Ymin" & MMX))

        '4. 対数軸の場合
        If IsLogarithmic Then
            ' 0以下を回避し、対数軸用の範囲に調整
            補正MaxMin(YmaxX, YminX, True)
            ' 既存のMin, Maxをもとに2次調整する（丸めなし）
            グラフ対数MaxMin調整(YminX, YmaxX, 0.1, 10, YminX, YmaxX, False)
        End If

        ' Maximum is written before Minimum, then グラフ軸最適化セット uses the new range.
        CHARTx.ChartAreas(0).AxisY.Maximum = YmaxX
        CHARTx.ChartAreas(0).AxisY.Minimum = YminX
        ' 軸設定と最適化セット
        グラフ軸最適化セット(CHARTx, "Y")

    End Sub

    ''' <summary>X軸の範囲を指定値でセット</summary>
    ''' <param name="CHARTx">全グラフCHART名</param>
    ''' <param name="CHARTi">グラフNo</param>
    ''' <param name="Xmax">指定Max</param>
    ''' <param name="Xmin">指定Min</param>
    ''' <param name="DT_ChartSetting">設定記録保存シート</param>
    ''' <param name="Xmax対数軸用">指定Max</param>
    ''' <param name="Xmin対数軸用">指定Min</param>
    Public Sub X軸範囲セット_指定maxmin(CHARTx As Chart, CHARTi As Integer, ByRef DT_ChartSetting As DataTable,
                                 Xmax As Double, Xmin As Double,
                                 Optional Xmax対数軸用 As Double? = Nothing, Optional Xmin対数軸用 As Double? = Nothing)

        ' 1. 線形軸のMaxMinを設定データテーブルに保存
        DT_ChartSetting(CHARTi)("Xmax線形軸用") = Xmax
        ' The linear pair is stored exactly as given, without correction.
        DT_ChartSetting(CHARTi)("Xmin線形軸用") = Xmin

        '2. 対数軸のMin/Maxを計算（0以下を避けるための特別な処理が必要）
        Dim XmaxForLog As Double = If(Xmax対数軸用, Xmax)
        ' A log limit that is not given falls back to the linear value. It is then made positive
        ' and ordered without decade rounding. Example: Xmax 50 and Xmin 0 become 50 and 0.01.
        Dim XminForLog As Double = If(Xmin対数軸用, Xmin)

        'Xmin/max補正
        補正MaxMin(XmaxForLog, XminForLog, True)
        グラフ対数MaxMin調整(XminForLog, XmaxForLog, 0.1, 10, XminForLog, XmaxForLog, False)

        ' 計算した値をデータテーブルに保存
        DT_ChartSetting(CHARTi)("Xmax対数軸用") = XmaxForLog
        ' Both pairs are stored even if the chart is left untouched because no series has points.
        DT_ChartSetting(CHARTi)("Xmin対数軸用") = XminForLog

        'データがある場合のみ軸を設定
        If Not CHARTx.Series.All(Function(s) s.Points.Count = 0) Then
            '4. 描画モードの取得（軸設定の前に行う）
            Dim IsLogarithmic As Boolean = CHARTx.ChartAreas(0).AxisX.IsLogarithmic

            'X軸初期目盛の範囲を設定
            CHARTx.ChartAreas(0).AxisX.Maximum = CDbl(DT_ChartSetting(CHARTi).Item(If(IsLogarithmic, "Xmax対数軸用", "Xmax線形軸用")))
            ' The pair for the current mode is applied, then the interval and format are
            ' recomputed.
            CHARTx.ChartAreas(0).AxisX.Minimum = CDbl(DT_ChartSetting(CHARTi).Item(If(IsLogarithmic, "Xmin対数軸用", "Xmin線形軸用")))
            グラフ軸最適化セット(CHARTx, "X")
        End If

    End Sub

    ''' <summary>X軸の範囲を保存済みの値でセット</summary>
    ''' <param name="CHARTx">全グラフCHART名</param>
    ''' <param name="CHARTi">グラフNo</param>
    ''' <param name="DT_ChartSetting">設定保存sheet</param>
    Public Sub X軸範囲セット_既存maxmin(CHARTx As Chart, CHARTi As Integer,
                                 DT_ChartSetting As DataTable)
        ' Sheet読・軸設定
        Dim IsLogarithmic As Boolean = CHARTx.ChartAreas(0).AxisX.IsLogarithmic
        ' Picks the 対数軸用 or 線形軸用 suffix to match the current X mode.
        Dim MMX As String = If(IsLogarithmic, "対数軸用", "線形軸用")
        ' Values are read as saved; a DBNull there makes CDbl throw.
        Dim XmaxX As Double = CDbl(DT_ChartSetting(CHARTi).Item("Xmax" & MMX))
        Dim XminX As Double = CDbl(DT_ChartSetting(CHARTi).Item("Xmin" & MMX))

        '4. 対数軸の場合
        If IsLogarithmic Then
            ' 0以下を回避し、対数軸用の範囲に調整
            補正MaxMin(XmaxX, XminX, True)
            グラフ対数MaxMin調整(XminX, XmaxX, 0.1, 10, XminX, XmaxX, False)
        End If

        ' Log values have already gone through the same correction as in X軸範囲セット_指定maxmin; linear
        ' values are used as stored.
        CHARTx.ChartAreas(0).AxisX.Maximum = XmaxX
        CHARTx.ChartAreas(0).AxisX.Minimum = XminX
        ' 軸設定と最適化セット
        グラフ軸最適化セット(CHARTx, "X")

    End Sub

    ''' <summary>時刻歴のY軸の範囲を新規に計算してセット</summary>
    ''' <param name="DT_ChartSetting">設定保存sheet</param>
    ''' <param name="DT_最大値">最大値保存sheet</param>
    ''' <param name="MAX列名">max</param>
    ''' <param name="MIN列名">min</param>
    Public Sub Y軸範囲セット_時刻歴_新規maxmin(
                                CHARTx As Chart,
                                CHARTi As Integer,
                                ByRef DT_ChartSetting As DataTable,
                                DT_最大値 As DataTable,
                                MAX列名 As String,
                                MIN列名 As String)

        'Y軸MAXを計算
        Dim Zmax As Double? = DT特定列MAX(DT_最大値, MAX列名)
        ' Nothing for an empty or all-null column falls back to the ±10 defaults below.
        Dim Zmin As Double? = DT特定列MIN(DT_最大値, MIN列名)

        ' 初期値
        Dim Ymax As Double = Zmax.GetValueOrDefault(10)
        Dim Ymin As Double = Zmin.GetValueOrDefault(-10)
        ' Time histories are always drawn on a linear axis here, so the log correction is never
        ' used.
        Dim LINR As Boolean = False '対数軸フラグ（時刻歴は線形）

        ' 1. Min/Max の順序調整とゼロ幅の補正
        補正MaxMin(Ymax, Ymin, LINR)

        '時刻歴の縦軸は0を中心に上下対称
        Ymax = CeilingMath5(Math.Max(Math.Abs(Ymax), Math.Abs(Ymin)), 0.5)
        ' The axis is made symmetric about 0 using the larger magnitude. Example: max 3.2 and min
        ' -7.4 give 7.4; CeilingMath5 rounds that to 7.5, so the axis runs from -7.5 to 7.5.
        Ymin = -Ymax

        ' Only the linear pair is stored for time histories.
        DT_ChartSetting(CHARTi)("Ymax線形軸用") = Ymax
        DT_ChartSetting(CHARTi)("Ymin線形軸用") = Ymin

        'Y軸初期目盛の範囲を設定
        CHARTx.ChartAreas(0).AxisY.Maximum = Ymax
        ' The axis is written whether or not any series has points.
        CHARTx.ChartAreas(0).AxisY.Minimum = Ymin
        ' 軸設定と最適化セット
        グラフ軸最適化セット(CHARTx, "Y")

    End Sub

    ''' <summary>時刻歴のY軸の範囲を保存済みの値でセット</summary>
    ''' <param name="CHARTx">全グラフCHART名</param>
    ''' <param name="CHARTi">グラフNo</param>
    ''' <param name="DT_ChartSetting">設定保存sheet</param>
    Public Sub Y軸範囲セット_時刻歴_既存maxmin(CHARTx As Chart, CHARTi As Integer,
                                 DT_ChartSetting As DataTable)

        ' Only the linear pair is read, since time-history axes are stored as linear.
        Dim YmaxX As Double = CDbl(DT_ChartSetting(CHARTi).Item("Ymax線形軸用"))
        Dim YminX As Double = CDbl(DT_ChartSetting(CHARTi).Item("Ymin線形軸用"))

        '１. Min/Max の順序調整とゼロ幅の補正
        補正MaxMin(YmaxX, YminX, False)
        ' The correction fixes equal or inverted stored limits before they reach the axis.
        CHARTx.ChartAreas(0).AxisY.Maximum = YmaxX
        CHARTx.ChartAreas(0).AxisY.Minimum = YminX
        ' 軸設定と最適化セット
        グラフ軸最適化セット(CHARTx, "Y")

    End Sub

    '''<summary>時刻歴のX軸の範囲を指定値でセット</summary>
    ''' <param name="CHARTx">全グラフCHART名</param>
    ''' <param name="CHARTi">グラフNo</param>
    ''' <param name="DT_ChartSetting">設定保存sheet</param>
    ''' <param name="Xmax">指定Max</param>
    ''' <param name="Xmin">指定Min</param>
    Public Sub X軸範囲セット_時刻歴_指定maxmin(CHARTx As Chart, CHARTi As Integer, ByRef DT_ChartSetting As DataTable,
                                 Xmax As Double, Xmin As Double)
        補正MaxMin(Xmax, Xmin, False)
        ' Unlike X軸範囲セット_指定maxmin, the values are corrected first, so the stored pair is already
        ' ordered.
        DT_ChartSetting(CHARTi)("Xmax線形軸用") = Xmax
        DT_ChartSetting(CHARTi)("Xmin線形軸用") = Xmin
        ' Applied directly; no log branch is needed for time histories.
        CHARTx.ChartAreas(0).AxisX.Maximum = Xmax
        CHARTx.ChartAreas(0).AxisX.Minimum = Xmin
        ' 軸設定と最適化セット
        グラフ軸最適化セット(CHARTx, "X")

    End Sub

    ''' <summary>時刻歴のX軸の範囲を保存済みの値でセット</summary>
    ''' <param name="CHARTx">全グラフCHART名</param>
    ''' <param name="DT_ChartSetting">設定保存sheet</param>
    Public Sub X軸範囲セット_時刻歴_既存maxmin(CHARTx As Chart, CHARTi As Integer,
                                 DT_ChartSetting As DataTable)
        ' Reads the stored linear pair for this chart row.
        Dim XmaxX As Double = CDbl(DT_ChartSetting(CHARTi).Item("Xmax線形軸用"))
        Dim XminX As Double = CDbl(DT_ChartSetting(CHARTi).Item("Xmin線形軸用"))

        '1. Min/Max の順序調整とゼロ幅の補正
        補正MaxMin(XmaxX, XminX, False)
        ' The corrected pair goes to the axis, then intervals are recomputed.
        CHARTx.ChartAreas(0).AxisX.Maximum = XmaxX
        CHARTx.ChartAreas(0).AxisX.Minimum = XminX
        ' 軸設定と最適化セット
        グラフ軸最適化セット(CHARTx, "X")

    End Sub

#End Region

    ''' <summary> XElementを文字列化し、開始タグと終了タグの行を削除</summary>
    Public Function 最初と最後を削除してSTR化(element As XElement, Optional 挟込みワード As String = "", Optional 挟込み値 As String = "") As String
        ' Nothing gives "" rather than throwing.
        If element Is Nothing Then Return ""

        ' XElement の内容を文字列として取得し、行ごとに分割
        Dim lines() As String = element.ToString().Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)

        '2行以下なら除外
        If lines.Length <= 2 Then Return ""

        '最初の行と最後の行を除外し、残りの行を結合
        If String.IsNullOrEmpty(挟込みワード) Then
            ' With child elements on their own lines, the first line is the opening tag and the
            ' last the closing tag. The inner lines keep their indentation and are joined with
            ' Environment.NewLine.
            Return String.Join(Environment.NewLine, lines.Skip(1).Take(lines.Length - 2))
        Else
            ' 挟込みワードがある場合、それが含まれる最初の行を挟込み値に書き換え
            Dim targetLineIndex As Integer = -1
            ' Only the inner lines are searched, and only the first line containing the word is
            ' replaced. The whole line is replaced, not just the word.
            For i As Integer = 1 To lines.Length - 2
                If lines(i).Contains(挟込みワード) Then
                    targetLineIndex = i
                    Exit For
                End If
            Next
            ' ターゲット行が見つからない場合は、元の動作と同じ
            If targetLineIndex = -1 Then
                ' Without a match the output matches the no-word case.
                Return String.Join(Environment.NewLine, lines.Skip(1).Take(lines.Length - 2))
            End If
            ' ターゲット行の前後を結合して返す
            Dim newLines As New List(Of String)
            ' ターゲット行より前
            For i As Integer = 1 To targetLineIndex - 1
                newLines.Add(lines(i))
            Next
            ' 挟込み値を追加
            newLines.Add(挟込み値)
            ' ターゲット行より後
            For i As Integer = targetLineIndex + 1 To lines.Length - 2
                newLines.Add(lines(i))
            Next
            ' Example: lines {"<A>", "  <B>1</B>", "  <C>x</C>", "</A>"} with the word "<C>" and
            ' value "Z" give "  <B>1</B>", a new line, then "Z".
            Return String.Join(Environment.NewLine, newLines)
        End If

    End Function

    ''' <summary>
    ''' チャートのプロット領域のRectangleFを取得する
    ''' </summary>
    ''' <param name="chart">対象のチャート</param>
    ''' <returns>プロット領域のRectangleF</returns>
    Public Function GetChartPlotRectangle(chart As Chart) As RectangleF
        ' Without a ChartArea there is no plot area to locate.
        If chart Is Nothing OrElse chart.ChartAreas.Count = 0 Then
            Return RectangleF.Empty
        End If

        ' A client area of 10 px or less on either side is treated as not laid out and gives
        ' Empty.
        If chart.ClientRectangle.Width <= 10 OrElse chart.ClientRectangle.Height <= 10 Then
            ' 小さすぎるサイズの場合は空のRectangleを返す
            Return RectangleF.Empty
        End If

        ' Only the first ChartArea is measured.
        Dim area As ChartArea = chart.ChartAreas(0)

        ' InnerPlotPositionが自動計算されている場合、先にUpdateが必要
        If area.InnerPlotPosition.Auto Then
            Try
                ' Graphicsオブジェクトを取得し、チャートを更新
                Using g As Graphics = chart.CreateGraphics()
                    ' Any failure while forcing the layout gives Empty rather than a rectangle
                    ' from stale positions.
                    chart.Update() ' チャートを更新してInnerPlotPositionを計算
                End Using
            Catch ex As Exception
                ' 更新に失敗した場合は空のRectangleを返す
                Return RectangleF.Empty
            End Try
        End If

        ' ChartAreaのPosition（ChartAreaのサイズと位置) /ChartArea内のInner（X,Y,W,H)
        Dim positionARE As ElementPosition = area.InnerPlotPosition '内部Area
        ' Position is in percent of the chart; InnerPlotPosition is in percent of the ChartArea.
        ' The two are combined below.
        Dim positionAll As ElementPosition = area.Position 'ChartArea外枠

        'Chart外枠　X、Y座標、幅と高さを計算
        Dim ChartWidth As Single = chart.ClientRectangle.Width 'Left隅0点
        Dim ChartHeight As Single = chart.ClientRectangle.Height
        ' Example: an 800 × 600 chart with an area at X 5 %, W 90 % gives area x 40 and width 720.
        ' An inner X of 10 % and W of 80 % then give plotX 112 and width 576.
        Dim ChartAreaX As Single = ChartWidth * (positionAll.X / 100)
        Dim ChartAreaY As Single = ChartHeight * (positionAll.Y / 100)
        Dim ChartAreaWidth As Single = ChartWidth * (positionAll.Width / 100)
        Dim ChartAreaHeight As Single = ChartHeight * (positionAll.Height / 100)

        '内部Area　X、Y座標、幅と高さを計算(ChartArea外枠座標と長さを元に)
        Dim plotX As Single = ChartAreaX + ChartAreaWidth * (positionARE.X / 100)
        Dim plotY As Single = ChartAreaY + ChartAreaHeight * (positionARE.Y / 100)
        Dim plotWidth As Single = ChartAreaWidth * (positionARE.Width / 100)
        Dim plotHeight As Single = ChartAreaHeight * (positionARE.Height / 100)

        ' The rectangle is in the chart's client pixels.
        Return New RectangleF(plotX, plotY, plotWidth, plotHeight)
    End Function

    ''' <summary>
    ''' 対数軸上の比率(0～1)を軸の値に変換する
    ''' </summary>
    ''' <param name="RATIO">比率（Min=0, Max=1）</param>
    ''' <param name="chartMax">チャートの最大値</param>
    ''' <param name="chartMin">チャートの最小値</param>
    ''' <returns>軸の値</returns>
    Public Function LOGfromRATIO(RATIO As Double, chartMax As Double, chartMin As Double) As Double
        ' 対数軸の最小値が0以下の場合の対応(対数計算不可)
        If chartMin <= 0 Then Return 0.1

        ' MaxがMin以下の場合の対応
        If chartMax <= chartMin Then Return chartMin

        ' Min * (Max/Min)^RATIO
        Dim baseRATIO As Double = chartMax / chartMin
        ' Geometric interpolation between the limits. Example: min 0.1, max 100, ratio 0.5 gives
        ' 0.1 × 1000^0.5 ≈ 3.16. Ratios outside 0..1 extrapolate beyond the limits.
        Return chartMin * baseRATIO ^ RATIO

    End Function
    ''' <summary>
    ''' 対数軸の値を軸上の比率(0～1)に変換する
    ''' </summary>
    ''' <param name="LogVal">対数軸上の値</param>
    ''' <param name="chartMax">チャートの最大値</param>
    ''' <param name="chartMin">チャートの最小値</param>
    ''' <returns>比率（Min=0, Max=1）</returns>
    Public Function RATIOfromLOG(LogVal As Double, chartMax As Double, chartMin As Double) As Double
        ' 対数軸の最小値が0以下の場合の対応(対数計算不可)
        If chartMin <= 0 Then Return 0

        ' MaxがMin以下の場合の対応
        If chartMax <= chartMin Then Return 0

        '値が0以下ならば計算不可
        If LogVal <= 0 Then Return -1

        '  X = Log(B/m) / Log(M/m)
        Dim baseRATIO As Double = chartMax / chartMin '2点間の比＝基準
        ' Inverse of LOGfromRATIO: 3.16 on 0.1..100 gives 0.5. The base of the logarithm cancels
        ' in the quotient. A non-positive value gives -1, and an invalid range gives 0.
        Return (Math.Log(LogVal / chartMin) / Math.Log(baseRATIO)) '必要なRATIO

    End Function

    ''' <summary>
    ''' (X)^-1を計算する。Xが0以下の時はX0で代用する。
    ''' </summary>
    ''' <param name="X">変換数</param>
    ''' <param name="X0">0以下の時の代用数</param>
    ''' <returns></returns>
    Public Function Tf_変換(X As Double, X0 As Double) As Double

        ' Non-positive X takes the caller's substitute, so there is no division by zero and no
        ' negative period.
        If X <= 0 Then
            Return X0
        Else
            Return 1 / X
        End If

    End Function

    ''' <summary>f(Hz)で指定された通過域と遷移帯幅をT(秒)に一括変換する</summary>
    Public Sub Tf_変換一括(
                       inPassMin As Double, inPassMax As Double, inWidthMinSide As Double, inWidthMaxSide As Double,
                       ByRef outPassMin As Double, ByRef outPassMax As Double, ByRef outWidthMinSide As Double, ByRef outWidthMaxSide As Double)

        ' 1. 入力の正規化（負の値は0とする）
        Dim P1 As Double = Math.Max(0, inPassMin)
        ' Negative inputs count as 0. P1 and P2 are fL and fH; alpha1 and ξ2 are the low-side and
        ' high-side band widths.
        Dim P2 As Double = Math.Max(0, inPassMax)
        Dim alpha1 As Double = Math.Max(0, inWidthMinSide)
        Dim ξ2 As Double = Math.Max(0, inWidthMaxSide)

        ' fH < fL なら fH = fL、fL - ΔfL < 0 なら ΔfL = fL
        If P2 < P1 Then P2 = P1
        ' fH is raised to fL if it is below it, and the low-side width is capped at fL so that fL
        ' - ΔfL never goes below 0 Hz.
        If P1 - alpha1 < 0 Then alpha1 = P1

        ' 全て0の場合は全て0を返す
        If P1 = 0 AndAlso P2 = 0 AndAlso alpha1 = 0 AndAlso ξ2 = 0 Then
            outPassMin = 0
            outPassMax = 0
            outWidthMinSide = 0
            outWidthMaxSide = 0
            Exit Sub
        End If

        ' 2. 通過域の変換（0は無限大にしない）
        If P2 > 0 Then
            ' The high frequency edge becomes the short period edge. fH = 0 gives 0 rather than
            ' infinity.
            outPassMin = 1 / P2
        Else
            outPassMin = 0
        End If

        ' fL=0の場合は20秒とする
        If P1 = 0 Then
            ' fL = 0 would be an infinite period; 20 s is used as the long period limit.
            outPassMax = 20
        Else
            outPassMax = 1 / P1
        End If


        ' 3. 遷移帯幅の変換
        '  1/fH - 1/(fH + ΔfH) = ΔfH / (fH (fH + ΔfH))
        Dim BaseICorn As Double

        If P2 = 0 OrElse ξ2 = 0 Then
            outWidthMinSide = 0
        Else
            BaseICorn = P2 * (P2 + ξ2)
            ' Period width of the high-frequency side. Example: fH 10 Hz and ΔfH 5 Hz give 5 / (10
            ' × 15) ≈ 0.0333 s, which equals 0.1 - 0.0667.
            outWidthMinSide = ξ2 / BaseICorn
        End If

        '  1/(fL - ΔfL) - 1/fL = ΔfL / (fL (fL - ΔfL))
        BaseICorn = P1 * (P1 - alpha1)

        If P1 = 0 Then
            outWidthMaxSide = 0
        ElseIf (P1 - alpha1) = 0 Then
            ' When the low side reaches 0 Hz, the width runs to the 20 s limit: fL 0.1 with ΔfL
            ' capped to 0.1 gives 20 - 10 = 10 s.
            If outPassMax >= 20 Then
                outWidthMaxSide = 0
            Else
                outWidthMaxSide = 20 - outPassMax
            End If
        Else
            ' Example: fL 0.1 and ΔfL 0.05 give 0.05 / (0.1 × 0.05) = 10 s, that is, 1/0.05 -
            ' 1/0.1.
            outWidthMaxSide = alpha1 / BaseICorn
        End If

    End Sub

    ''' <summary> Sinc関数 //x0時 1 </summary>
    Public Function Sinc(ByVal x As Double) As Double
        ' The limit at 0 is 1; the check avoids 0/0.
        If Math.Abs(x) < 0.00000000000000000001 Then Return 1
        Return Math.Sin(x) / x
    End Function

    ''' <summary>
    ''' BPF関係インデックス計算Sub
    ''' </summary>
    Public Sub バンドパスフィルターk設定(
            NN As Integer,
            fs As Double,
            f低周波 As Double,
            f高周波 As Double,
            f低周波遷移帯幅 As Double,
            f高周波遷移帯幅 As Double,
            ByRef k低周波遷移帯 As Integer,
            ByRef k低周波 As Integer,
            ByRef k高周波 As Integer,
            ByRef k高周波遷移帯 As Integer)

        ' KmaxB is the number of one-sided bins, 0 through Nyquist. df is the bin spacing.
        Dim KmaxB As Integer = NN \ 2 + 1
        Dim df As Double = fs / NN

        ' 遷移帯の端の振動数
        Dim f低周波遷移帯 As Double = f低周波 - f低周波遷移帯幅
        ' The outer edges of the pass band, including the taper widths.
        Dim f高周波遷移帯 As Double = f高周波 + f高周波遷移帯幅

        ' インデックスに Max,Min制約を掛ける
        k低周波遷移帯 = Math.Min(KmaxB - 1, Math.Max(0, CInt(Math.Floor(f低周波遷移帯 / df)))) '下
        k低周波 = Math.Min(KmaxB - 1, Math.Max(0, CInt(Math.Ceiling(f低周波 / df)))) '下
        k高周波 = Math.Min(KmaxB - 1, Math.Max(0, CInt(Math.Floor(f高周波 / df)))) '上
        k高周波遷移帯 = Math.Min(KmaxB - 1, Math.Max(0, CInt(Math.Ceiling(f高周波遷移帯 / df)))) '上

    End Sub

    ''' <summary>
    ''' 【関数版】Complex BPF関数（周波数領域）
    ''' 新しい配列を作成して返す
    ''' </summary>
    Public Function バンドパスフィルターComplex(
            ByVal X() As Complex,
            ByVal df As Double,
            fLowTrans As Double,
            ByVal fLow As Double,
            ByVal fHigh As Double,
            ByVal fHighTrans As Double,
            ByVal k低周波遷移帯 As Integer,
            ByVal k低周波 As Integer,
            ByVal k高周波 As Integer,
            ByVal k高周波遷移帯 As Integer
) As Complex()

        ' X の上限Indexを取得
        Dim NNz As Integer = UBound(X)

        ' 結果を格納する新しい配列を作成
        Dim X2(NNz) As Complex
        ' The input array is left unchanged; all masking is done on the copy X2.
        Array.Copy(X, X2, X.Length)

        '--0から低周波遷移帯まで
        If k低周波遷移帯 > 0 Then
            ' Clears bins 0 to k低周波遷移帯 - 1; bin k低周波遷移帯 itself is weighted in the loop below.
            Array.Clear(X2, 0, k低周波遷移帯)
        End If

        ' Inclusive at both ends, so both edge bins get a mask value. Below fLowTrans the mask
        ' gives 0.
        For k As Integer = k低周波遷移帯 To k低周波
            ' BPFカットオフ値の算出 (Cosine-Taper)
            Dim BPFKatは As Double = BandpassMaskValue_4f(
        k * df,
        fLowTrans,
        fLow,
        fHigh,
        fHighTrans)
            ' Multiplying by a real weight scales the magnitude and keeps the phase.
            X2(k) *= BPFKatは
        Next

        '--高周波遷移帯まで
        For k As Integer = Math.Max(k低周波 + 1, k高周波) To k高周波遷移帯
            ' The loop starts at Max(k低周波 + 1, k高周波). Bins between k低周波 and k高周波 keep weight 1,
            ' and k低周波 is not weighted twice. Example: 6 and 204 give 204..256.
            Dim BPFKatは As Double = BandpassMaskValue_4f(
                        k * df,
                        fLowTrans,
                        fLow,
                        fHigh,
                        fHighTrans)

            X2(k) *= BPFKatは
        Next

        '高周波遷移帯から最後
        If k高周波遷移帯 < X2.Length - 1 Then
            ' Every bin after k高周波遷移帯, up to the end of the array, is zeroed.
            Array.Clear(X2, k高周波遷移帯 + 1, X2.Length - (k高周波遷移帯 + 1))
        End If
        バンドパスフィルターComplex = X2

    End Function

    ''' <summary>
    ''' 【関数版】Double BPF関数 (振幅スペクトル用)
    ''' </summary>
    Public Function バンドパスフィルターDouble(
                ByVal X() As Double,
                ByVal NNfold As Integer,
                ByVal df As Double,
        fLowTrans As Double,
                ByVal fLow As Double,
                ByVal fHigh As Double,
                ByVal fHighTrans As Double,
                ByVal k低周波遷移帯 As Integer,
                ByVal k低周波 As Integer,
                ByVal k高周波 As Integer,
                ByVal k高周波遷移帯 As Integer
        ) As Double()

        ' 結果を格納する新しい配列を作成
        Dim X2(NNfold - 1) As Double
        ' X must hold at least NNfold values; the result is a new array of exactly NNfold.
        Array.Copy(X, X2, NNfold)

        '--最初から
        Array.Clear(X2, 0, k低周波遷移帯)
        ' Same low-side taper as the Complex version, applied to real amplitudes. The Array.Clear
        ' just above removes every bin below k低周波遷移帯.
        For k As Integer = k低周波遷移帯 To k低周波
            ' BPFカットオフ値の算出 (Cosine-Taper)
            Dim BPFKatは As Double = BandpassMaskValue_4f(
                k * df,
                fLowTrans,
                fLow,
                fHigh,
                fHighTrans)
            ' The weight scales the amplitude directly.
            X2(k) *= BPFKatは
        Next

        '--高周波遷移帯まで
        For k As Integer = Math.Max(k低周波 + 1, k高周波) To k高周波遷移帯
            ' Starts past k低周波 and at k高周波 at the earliest, so pass-band bins keep their values.
            Dim BPFKatは As Double = BandpassMaskValue_4f(
                k * df,
                fLowTrans,
                fLow,
                fHigh,
                fHighTrans)
            X2(k) *= BPFKatは
        Next

        '-- 高周波遷移帯インデックス以降をゼロクリア
        If k高周波遷移帯 < NNfold - 1 Then
            ' Bins past the upper taper are zeroed up to NNfold.
            Array.Clear(X2, k高周波遷移帯 + 1, NNfold - (k高周波遷移帯 + 1))
        End If

        Return X2

    End Function

    ''' <summary>BPF　変更された境界付近だけマスクを再計算する差分版</summary>
    Public Function バンドパスフィルターDouble差分(X_CUT() As Double, X_ORG() As Double,
                                        ByVal NNfold As Integer, ByVal fs As Double,
                                        fLowTrans0 As Double, ByVal fLow0 As Double, ByVal fHigh0 As Double, ByVal fHighTrans0 As Double,
                                        fLowTrans As Double, ByVal fLow As Double, ByVal fHigh As Double, ByVal fHighTrans As Double
                                        ) As Double()

        ' With NNfold one-sided bins from an N-point FFT, N = 2(NNfold - 1). Example: NNfold 513
        ' gives N 1024 and dF = fs / 1024.
        Dim dF As Double = fs / ((NNfold - 1) * 2)
        ' Five extra bins on each side catch bins whose weight changes because of rounding at the
        ' old or new edges.
        Dim kMargin As Integer = 5 '再計算範囲の余裕

        '➊ 下限側マスク再計算 (fLowTrans0, fLow0 の反映)
        If fLowTrans0 <> fLowTrans OrElse fLow0 <> fLow Then

            ' 新旧の境界を含む範囲を定義
            Dim minF_low As Double = Math.Min(Math.Min(fLowTrans0, fLowTrans), Math.Min(fLow0, fLow))
            ' The recomputed span covers both the old and the new low-side edges, so bins that
            ' leave or join the taper are refreshed.
            Dim maxF_low As Double = Math.Max(Math.Max(fLowTrans0, fLowTrans), Math.Max(fLow0, fLow))

            ' Example: dF 0.1 with old edges (0.3, 0.5) and new (0.2, 0.5) gives bins 0..10, since
            ' the start clamps at 0.
            Dim k_start_l As Integer = Math.Max(0, CInt(Math.Floor(minF_low / dF)) - kMargin)
            Dim k_end_l As Integer = Math.Min(NNfold - 1, CInt(Math.Ceiling(maxF_low / dF)) + kMargin)

            For k As Integer = k_start_l To k_end_l
                ' Values are rebuilt from X_ORG with all four new edges. X_CUT must already be
                ' filtered with the old edges, because bins outside the spans are not touched.
                X_CUT(k) = X_ORG(k) * BandpassMaskValue_4f(k * dF, fLowTrans, fLow, fHigh, fHighTrans)
            Next
        End If

        '➋ 上側マスク再計算 (fHighTrans0, fHigh0 の反映)
        If fHighTrans0 <> fHighTrans OrElse fHigh0 <> fHigh Then

            Dim minF_high As Double = Math.Min(Math.Min(fHighTrans0, fHighTrans), Math.Min(fHigh0, fHigh))
            ' Same union-of-edges span for the high side.
            Dim maxF_high As Double = Math.Max(Math.Max(fHighTrans0, fHighTrans), Math.Max(fHigh0, fHigh))

            ' 必要な範囲だけループする
            Dim k_start_h As Integer = Math.Max(0, CInt(Math.Floor(minF_high / dF)) - kMargin)
            Dim k_end_h As Integer = Math.Min(NNfold - 1, CInt(Math.Ceiling(maxF_high / dF)) + kMargin)

            For k As Integer = k_start_h To k_end_h
                ' As on the low side, values outside the span keep their earlier filtered values.
                X_CUT(k) = X_ORG(k) * BandpassMaskValue_4f(k * dF, fLowTrans, fLow, fHigh, fHighTrans)
            Next
        End If

        ' X_CUT is changed in place; the same array is returned.
        Return X_CUT

    End Function

    ''' <summary>
    ''' バンドパスフィルターのカットオフ値計算 (Cosine-Taper)
    ''' </summary>
    Private Function BandpassMaskValue_4f(ByVal f As Double, fLowTrans As Double, ByVal fLow As Double, ByVal fHigh As Double, ByVal fHighTrans As Double) As Double

        ' If either taper width is zero or negative, both edges become hard cut-offs at fLow and
        ' fHigh.
        If fLow <= fLowTrans OrElse fHighTrans <= fHigh Then
            '遷移帯が無効な場合は矩形
            If f < fLow OrElse f > fHigh Then
                Return 0
            Else
                Return 1
            End If
        Else
            '通常

            Dim f0 As Double = f

            ' Half-cosine rise from 0 at fLowTrans to 1 at fLow. Example: fLowTrans 0.3, fLow 0.5,
            ' f 0.4 gives 0.5 × (1 - cos(π/2)) = 0.5.
            If f0 < fLowTrans Then
                Return 0
            ElseIf f0 < fLow Then
                Return 0.5 * (1.0 - Math.Cos(π * (f - fLowTrans) / (fLow - fLowTrans)))
            ElseIf f0 <= fHigh Then
                Return 1.0
            ElseIf f0 <= fHighTrans Then
                ' Mirror image of the low-side taper: 1 at fHigh, 0 at fHighTrans, 0.5 at the
                ' midpoint.
                Return 0.5 * (1.0 + Math.Cos(π * (f - fHigh) / (fHighTrans - fHigh)))
            Else
                Return 0
            End If
        End If

    End Function

    ''' <summary>
    ''' 【汎用メソッド】2次元ジャグ配列を安全にコピーする (Null参照を防止)
    ''' </summary>
    ''' <typeparam name="T">値型</typeparam>
    Public Function DeepCopy2DArray(Of T As Structure)(src As T()()) As T()()
        ' Nothing in gives Nothing out; otherwise both levels are new arrays.
        If src Is Nothing Then Return Nothing

        Dim dest(src.Length - 1)() As T

        For i As Integer = 0 To src.Length - 1
            ' A Nothing row stays Nothing in the copy.
            If src(i) Is Nothing Then
                dest(i) = Nothing
            Else
                Dim u_内側ARRAYメンバー As Integer = src(i).Length
                ' Each row gets its own array; since T is a value type, Array.Copy copies the
                ' values and the copy does not share storage with src.
                ReDim dest(i)(u_内側ARRAYメンバー - 1)
                Array.Copy(src(i), dest(i), u_内側ARRAYメンバー)
            End If
        Next

        Return dest
    End Function

    ''' <summary>
    ''' Complex型 3D Array専用の安全なDeepCopy
    ''' </summary>
    Public Function DeepCopy3DComplexArray(src As Complex()()()) As Complex()()()
        ' Nothing in gives Nothing out.
        If src Is Nothing Then Return Nothing

        '3d
        Dim dest(src.Length - 1)()() As Complex

        For i As Integer = 0 To src.Length - 1
            ' A Nothing entry at either outer level is left as Nothing in dest, which is the
            ' default of a new array.
            If src(i) IsNot Nothing Then
                '2d
                ReDim dest(i)(src(i).Length - 1)

                For j As Integer = 0 To src(i).Length - 1
                    ' Each innermost array is newly allocated and copied, so the complex values do
                    ' not share storage with src.
                    If src(i)(j) IsNot Nothing Then
                        ' 1D
                        Dim uInnerLength As Integer = src(i)(j).Length
                        Dim innerCopy(uInnerLength - 1) As Complex
                        Array.Copy(src(i)(j), innerCopy, uInnerLength)
                        dest(i)(j) = innerCopy
                    End If
                Next
            End If
        Next

        Return dest
    End Function
    ''' <summary>
    ''' DataTableから指定周期に対応するY軸の値を線形補間で取得する。
    ''' </summary>
    ''' <param name="DT">データソースとなる DataTable</param>
    ''' <param name="targetPeriod">取得したい X 軸の値</param>
    ''' <param name="xColName">X軸に対応する列名（例: "T"）</param>
    ''' <param name="yColName">Y軸に対応する列名（例: "Y1"）</param>
    ''' <returns>取得されたY軸の値。範囲外または失敗した場合は Double.NaN を返す。</returns>
    Public Function マーカーY値取得(DT As DataTable, targetPeriod As Double, _
                                 xColName As String, yColName As String, _
                                 Optional isXLog As Boolean = False, Optional isYLog As Boolean = False) As Double

        ' 1. データソースの検証
        If DT Is Nothing OrElse DT.Rows.Count < 2 Then
            ' Interpolation needs at least two rows.
            Return Double.NaN
        End If

        '先頭行と最終行のX値
        Dim minPeriod As Double = Convert.ToDouble(DT.Rows(0)(xColName))
        ' The first and last rows bound the valid range, so rows must be sorted ascending by X. An
        ' out-of-range target gives NaN.
        Dim maxPeriod As Double = Convert.ToDouble(DT.Rows(DT.Rows.Count - 1)(xColName))

        ' 範囲チェック
        If targetPeriod < minPeriod OrElse targetPeriod > maxPeriod Then
            Return Double.NaN
        End If

        ' 2. 補間に使用する行インデックスを特定
        Dim dx As Double = Convert.ToDouble(DT.Rows(1)(xColName)) - Convert.ToDouble(DT.Rows(0)(xColName))

        ' The spacing comes from the first two rows and is assumed to hold for the whole table;
        ' zero or descending spacing gives NaN.
        If dx <= 0.0 Then
            ' X軸の刻み幅が無効
            Return Double.NaN
        End If

        ' Fractional row index. Example: X = 0, 0.02, 0.04 … and target 0.05 give 2.5, so rows 2
        ' and 3 are used.
        Dim preciseIndex As Double = (targetPeriod - minPeriod) / dx

        Dim index1 As Integer = CInt(Math.Floor(preciseIndex))
        Dim index2 As Integer = CInt(Math.Ceiling(preciseIndex))

        ' Clamped so a target at the maximum never indexes past the last row.
        If index2 >= DT.Rows.Count Then
            index2 = DT.Rows.Count - 1
        End If
        If index1 >= DT.Rows.Count Then
            index1 = DT.Rows.Count - 1
        End If

        ' 3. 座標点の取得と補間
        If index1 = index2 Then
            ' Target on a grid point: that row's Y is returned without interpolation.
            Return Convert.ToDouble(DT.Rows(index1)(yColName))

        Else
            Dim x1 As Double = Convert.ToDouble(DT.Rows(index1)(xColName))
            Dim x2 As Double = Convert.ToDouble(DT.Rows(index2)(xColName))
            Dim y1 As Double = Convert.ToDouble(DT.Rows(index1)(yColName))
            Dim y2 As Double = Convert.ToDouble(DT.Rows(index2)(yColName))

            ' X軸の対数スケールチェック
            If isXLog Then
                ' A log scale needs positive values; otherwise the axis drops back to linear
                ' interpolation for this point.
                If x1 <= 0.0 OrElse x2 <= 0.0 OrElse targetPeriod <= 0.0 Then
                    isXLog = False
                End If
            End If
            ' Y軸の対数スケールチェック
            If isYLog Then
                If y1 <= 0.0 OrElse y2 <= 0.0 Then
                    isYLog = False
                End If
            End If

            ' 補間
            Dim interpolatedY As Double

            If Not isXLog AndAlso Not isYLog Then
                ' Straight-line interpolation using the actual X values of the two rows.
                interpolatedY = y1 + (y2 - y1) * (targetPeriod - x1) / (x2 - x1)
            Else
                Dim log_x1 As Double = If(isXLog, Math.Log10(x1), x1)
                Dim log_x2 As Double = If(isXLog, Math.Log10(x2), x2)
                Dim log_x_target As Double = If(isXLog, Math.Log10(targetPeriod), targetPeriod)

                Dim log_y1 As Double = If(isYLog, Math.Log10(y1), y1)
                Dim log_y2 As Double = If(isYLog, Math.Log10(y2), y2)

                ' Linear in the transformed coordinates. Example: x 1..10, y 1..100, target 3.162
                ' on log-log axes gives log x 0.5, log y 1, so y = 10.
                Dim log_interpolatedY As Double = log_y1 + (log_y2 - log_y1) * (log_x_target - log_x1) / (log_x2 - log_x1)

                ' Converts back from log10 only when Y was interpolated in log space.
                interpolatedY = If(isYLog, 10.0 ^ log_interpolatedY, log_interpolatedY)
            End If

            Return interpolatedY
        End If
    End Function

    ''' <summary>
    ''' 【多用】既存のDataTableをキーを使わずに検索し、指定された文字列と一致する最初の行のIndexを返す
    ''' </summary>
    ''' <param name="dt">検索対象のDataTable</param>
    ''' <param name="columnName">検索対象の列名</param>
    ''' <param name="searchText">検索する文字列</param>
    ''' <returns>最初に一致した行のIndex 無いときは-1</returns>
    Public Function DT検索(dt As DataTable, columnName As String, searchText As String) As Integer
        ' A missing table or column gives -1, the same as "not found".
        If dt Is Nothing OrElse Not dt.Columns.Contains(columnName) Then
            Return -1
        End If

        For i As Integer = 0 To dt.Rows.Count - 1
            ' 対象列の値を文字列に変換して比較
            If dt.Rows(i)(columnName).ToString() = searchText Then
                Return i ' 最初に見つかった行のIndexを返す
            End If
        Next

        Return -1 ' 見つからなかった場合
    End Function

    ''' <summary>
    ''' 任意のColumn範囲を2次元配列に書き出す
    ''' </summary>
    ''' <param name="DT">データTable</param>
    ''' <param name="StartCol">対象Tableの開始列</param>
    ''' <param name="EndCol">対象Tableの終端列 Optional すべて</param>
    ''' <returns>行数×列数の二次元配列</returns>
    Public Function DTtoARRAY(DT As DataTable, StartCol As Integer, Optional EndCol As Integer? = Nothing) As Object(,)

        ' 1. 入力検証
        If DT Is Nothing OrElse DT.Rows.Count = 0 Then
            ' Empty input gives Nothing, not an empty array.
            Return Nothing
        End If

        ' A start column outside the table gives Nothing.
        If StartCol < 0 OrElse StartCol >= DT.Columns.Count Then
            Return Nothing
        End If

        ' 2. 範囲の設定と境界チェック
        Dim RowCount As Integer = DT.Rows.Count
        Dim FinalEndCol As Integer

        If Not EndCol.HasValue Then
            FinalEndCol = DT.Columns.Count - 1
        Else
            ' EndCol is clamped only at the top. An EndCol below StartCol gives a column count ≤
            ' 0, and Nothing is returned below.
            FinalEndCol = Math.Min(EndCol.Value, DT.Columns.Count - 1)
        End If

        ' 書き出す列数を計算
        Dim ColCount As Integer = FinalEndCol - StartCol + 1

        If ColCount <= 0 Then
            Return Nothing
        End If

        ' 出力配列の生成 (0ベースのArray)
        Dim resultArray(RowCount - 1, ColCount - 1) As Object

        ' 3. 値コピー処理
        For r As Integer = 0 To RowCount - 1
            Dim dr As DataRow = DT.Rows(r)
            Dim arrayColIndex As Integer = 0 ' Arrayの列Indexをリセット

            ' 指定された列範囲をループ
            For c As Integer = StartCol To FinalEndCol

                ' DBNull.Valueからは""
                If Convert.IsDBNull(dr(c)) Then
                    ' DBNull becomes "", so a consumer of the array never sees DBNull.
                    resultArray(r, arrayColIndex) = ""
                Else
                    ' Other values are stored as they are, keeping their original types.
                    resultArray(r, arrayColIndex) = dr(c)
                End If

                arrayColIndex += 1
            Next
        Next

        Return resultArray
    End Function

    ''' <summary>ファイルパスのフォルダが存在するか判定</summary>
    Public Function FolderPath判定(filePath As String) As Boolean
        ' Blank paths are rejected before any path parsing.
        If String.IsNullOrWhiteSpace(filePath) Then Return False

        Try
            ' ファイル名を除いたフォルダ部分
            Dim folder As String = Path.GetDirectoryName(filePath)

            ' 判定結果返却
            If String.IsNullOrEmpty(folder) Then
                ' GetDirectoryName gives Nothing for a root such as "C:\" and "" for a bare file
                ' name, so both count as "no folder".
                Return False
            End If
            Return Directory.Exists(folder)
        Catch ex As Exception
            ' Malformed paths that make the Path methods throw count as "no folder".
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Object型の値が null、DBNull または空白文字列かどうかを判定する
    ''' </summary>
    ''' <param name="value">判定対象のオブジェクト</param>
    ''' <returns>null、DBNull または空白文字列なら True、それ以外なら False</returns>
    Function データ無(value As Object) As Boolean
        ' Nothing and DBNull count as no data, and so does a whitespace-only string. Any other
        ' value, including 0, counts as data.
        If value Is Nothing OrElse IsDBNull(value) Then
            データ無 = True
        ElseIf TypeOf value Is String Then
            Return String.IsNullOrWhiteSpace(CStr(value))
        Else
            データ無 = False
        End If
    End Function

    ''' <summary> フォルダパスの存在確認とフォールバック処理 </summary>
    Public Function FolderPathチェック付生成(FilePath As String) As String
        ' 1. 空文字列チェック
        If String.IsNullOrWhiteSpace(FilePath) Then
            ' The Personal special folder is the fallback whenever no usable folder is found.
            Return Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        End If

        Try
            ' 2. パスがフォルダとして存在するか確認
            If Directory.Exists(FilePath) Then
                ' An existing folder path is returned unchanged.
                Return FilePath
            End If

            ' 3. ファイルが存在する場合、そのフォルダパスを取得
            If File.Exists(FilePath) Then
                ' For an existing file, the folder that contains it is returned.
                Dim parentDir As String = Path.GetDirectoryName(FilePath)
                If Not String.IsNullOrEmpty(parentDir) Then
                    Return parentDir
                End If
            End If

            ' 4. 上位ディレクトリを抽出し存在チェック
            Dim fallbackDir As String = Path.GetDirectoryName(FilePath)
            ' A file that does not exist but sits in an existing folder returns that folder:
            ' "D:\data\new.csv" gives "D:\data" when that folder exists.
            If Not String.IsNullOrEmpty(fallbackDir) AndAlso Directory.Exists(fallbackDir) Then
                Return fallbackDir
            End If
        Catch ex As Exception
        End Try

        ' 5. すべて失敗した場合、マイドキュメントを返す
        Return Environment.GetFolderPath(Environment.SpecialFolder.Personal)
    End Function

    ''' <summary>2つのDataTableの内容をRowごとに必要最小限に比較（型やDBNull対応）</summary>
    Public Function CompareDataTable(dt1 As DataTable, dt2 As DataTable) As Boolean
        ' Two Nothing tables compare equal; exactly one Nothing compares unequal.
        If dt1 Is Nothing AndAlso dt2 Is Nothing Then Return True
        If dt1 Is Nothing OrElse dt2 Is Nothing Then Return False
        If dt1.Rows.Count <> dt2.Rows.Count Then Return False
        If dt1.Columns.Count <> dt2.Columns.Count Then Return False

        '列名で存在確認。列Orderが異なっていても比較。
        For Each col As DataColumn In dt1.Columns
            ' Columns are matched by name, so their order may differ. Rows are compared by
            ' position.
            If Not dt2.Columns.Contains(col.ColumnName) Then Return False
        Next

        For i As Integer = 0 To dt1.Rows.Count - 1
            Dim row1 = dt1.Rows(i)
            Dim row2 = dt2.Rows(i)

            For Each col As DataColumn In dt1.Columns
                Dim colName = col.ColumnName
                Dim val1 As Object = row1(colName)
                Dim val2 As Object = row2(colName)

                ' DBNull対応
                Dim isNull1 As Boolean = val1 Is Nothing OrElse IsDBNull(val1)
                Dim isNull2 As Boolean = val2 Is Nothing OrElse IsDBNull(val2)
                ' Two nulls in the same cell count as equal.
                If isNull1 AndAlso isNull2 Then Continue For
                If isNull1 OrElse isNull2 Then Return False

                ' Object同士の比較、文字列としても比較
                If Not val1.Equals(val2) AndAlso val1.ToString.Trim <> val2.ToString.Trim Then
                    ' Cells are equal if Equals holds or if their trimmed text is equal. Integer 1
                    ' and Double 1 match because both print "1"; "a " and "a" also match.
                    Return False  ' 等しくないならFalse
                End If
            Next
        Next

        Return True

    End Function

    ''' <summary>Null対応かつStringに変換可能か判定して安全に値を取得</summary>
    Public Function GetSafeDouble(value As Object) As Double
        ' Nothing and DBNull give 0.0.
        If value Is Nothing OrElse IsDBNull(value) Then
            Return 0.0
        End If

        Dim result As Double = 0.0
        ' The text form is parsed with the current culture. Text that is not a number, including
        ' Boolean text, gives 0.0.
        If Double.TryParse(value.ToString(), result) Then
            Return result
        End If

        Return 0.0
    End Function

    ''' <summary>Null・DBNull対応の安全なIntegerへの型変換</summary>
    Public Function GetSafeInteger(value As Object) As Integer
        If value Is Nothing OrElse IsDBNull(value) Then
            Return 0
        End If

        Dim result As Integer = 0
        ' Only whole-number text parses; "3.5" gives 0 rather than a rounded value.
        If Integer.TryParse(value.ToString(), result) Then
            Return result
        End If

        Return 0
    End Function

    ''' <summary>NULLなら "" に強制変換、文字列化して返す</summary>
    Public Function GetSafeString(obj As Object, Optional トリムSW As Boolean = True) As String
        ' Nothing and DBNull both give "", never Nothing.
        If obj Is Nothing OrElse IsDBNull(obj) Then
            Return ""
        End If
        ' Trimming is on by default; pass False to keep leading and trailing spaces.
        If トリムSW Then
            Return obj.ToString.Trim
        Else
            Return obj.ToString
        End If

    End Function

    ''' <summary>Null対応の安全なDecimal取得関数</summary>
    Public Function GetSafeDecimal(obj As Object) As Decimal
        If obj Is Nothing OrElse IsDBNull(obj) Then
            Return 0D
        End If

        Dim result As Decimal = 0D
        ' Parsed from the text form with the current culture; failure gives 0.
        If Decimal.TryParse(obj.ToString(), result) Then
            Return result
        End If

        Return 0D
    End Function

    ''' <summary>Null安全なBoolean取得関数</summary>
    ''' <param name="value">対象の値（Object型）</param>
    ''' <param name="defaultValue">デフォルト値（省略可）</param>
    ''' <returns>BooleanとしてのValue</returns>
    Public Function GetSafeBoolean(value As Object, Optional defaultValue As Boolean = False) As Boolean
        ' Nothing and DBNull give the caller's default.
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue

        If TypeOf value Is Boolean Then
            ' Booleans are returned directly, with no text round trip.
            Return CBool(value)
        End If

        Dim strValue As String = value.ToString().Trim()

        If String.IsNullOrEmpty(strValue) Then Return defaultValue

        Dim result As Boolean
        ' "True" and "False" are accepted in any letter case.
        If Boolean.TryParse(strValue, result) Then
            Return result
        End If

        ' "1" または "0" を数値として解釈してBoolean化
        Dim numberValue As Double
        If Double.TryParse(strValue, numberValue) Then
            ' Any number is accepted, not only "1" and "0": "0.0" gives False and "-2" gives True.
            ' Other text, such as "yes", gives the default.
            Return (numberValue <> 0)
        End If

        Return defaultValue
    End Function

    ''' <summary>DataTableから指定された値を安全に変換し Decimal型で返す</summary>
    Public Function GetSafeDTtoDecimal(dt As DataTable, columnName As String, Optional rowIndex As Integer = 0, Optional defaultValue As Decimal = 0) As Decimal
        '　指定された行の指定された列名の値を取得したい時に使います。
        If dt Is Nothing OrElse rowIndex < 0 OrElse dt.Rows.Count <= rowIndex Then Return defaultValue
        ' A missing table, row or column gives the default instead of throwing.
        If Not dt.Columns.Contains(columnName) Then Return defaultValue

        Dim value = dt.Rows(rowIndex)(columnName)

        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue

        Try
            ' Strings are converted with the current culture. Conversion errors are caught and
            ' give the default.
            Return Convert.ToDecimal(value)
        Catch
            Return defaultValue
        End Try
    End Function

    ''' <summary> DataTableから指定された値を安全に変換し Integer型で返す</summary>
    Public Function GetSafeDTtoInt(dt As DataTable, columnName As String,
                                       Optional rowIndex As Integer = 0,
                                       Optional defaultValue As Integer = 0) As Integer

        If dt Is Nothing OrElse rowIndex < 0 OrElse dt.Rows.Count <= rowIndex Then
            Return defaultValue
        End If

        If Not dt.Columns.Contains(columnName) Then
            Return defaultValue
        End If

        Dim value As Object = dt.Rows(rowIndex)(columnName)

        If value Is Nothing OrElse IsDBNull(value) Then
            Return defaultValue
        End If

        Try
            ' Convert.ToInt32 rounds a Double half to even (2.5 gives 2, 3.5 gives 4). A string
            ' "3.5" throws and gives the default.
            Return Convert.ToInt32(value)
        Catch
            Return defaultValue
        End Try
    End Function

    ''' <summary>Double変換（columnKey: Int/Stringどちらも可）</summary>
    ''' <param name="columnKey"> GetSafeDTtoDouble(dt, columnName（列名のString), rowIndex)
    ''' GetSafeDTtoDouble(dt, intColumnIndex（列番号）)　２つの記載方法が自由</param>
    Public Function GetSafeDTtoDouble(dt As DataTable, columnKey As Object, Optional rowIndex As Integer = 0, Optional defaultValue As Double = 0.0) As Double

        '無効行Index等の検査
        If dt Is Nothing OrElse rowIndex < 0 OrElse dt.Rows.Count <= rowIndex OrElse columnKey Is Nothing Then
            Return defaultValue
        End If

        Dim value As Object
        ' Only a boxed Integer is treated as an index. A Long, a Short or another type of key
        ' gives the default.
        If TypeOf columnKey Is Integer Then
            Dim i = Convert.ToInt32(columnKey)
            If i < 0 OrElse i >= dt.Columns.Count Then Return defaultValue
            value = dt.Rows(rowIndex)(i)
        ElseIf TypeOf columnKey Is String Then
            Dim name = columnKey.ToString()
            If Not dt.Columns.Contains(name) Then Return defaultValue
            value = dt.Rows(rowIndex)(name)
        Else
            Return defaultValue
        End If

        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue

        Try
            ' Strings are converted with the current culture. Conversion errors give the default.
            Return Convert.ToDouble(value)
        Catch
            Return defaultValue
        End Try
    End Function

    ''' <summary>DataTableから値を安全に変換し Single型で返す </summary> 
    Public Function GetSafeDTToSingle(dt As DataTable, columnName As String,
                                        Optional rowIndex As Integer = 0,
                                        Optional defaultValue As Single = 0.0F) As Single

        '　指定された行の列名の値を取得したい時に使います。

        If dt Is Nothing OrElse rowIndex < 0 OrElse dt.Rows.Count <= rowIndex Then
            Return defaultValue
        End If

        If Not dt.Columns.Contains(columnName) Then
            Return defaultValue
        End If

        Dim value As Object = dt.Rows(rowIndex)(columnName)

        '  Null/DBNull対応
        If value Is Nothing OrElse IsDBNull(value) Then
            Return defaultValue
        End If

        Try
            ' Same rules as GetSafeDTtoDouble, narrowed to Single.
            Return Convert.ToSingle(value)
        Catch
            Return defaultValue
        End Try
    End Function

    ''' <summary>DataTableから文字列を安全に取得（Null・型変換対応）</summary>
    Public Function GetSafeDTtoString(dt As DataTable, columnKey As Object,
                                      Optional rowIndex As Integer = 0,
                                      Optional defaultValue As String = "") As String
        '  dt Is Nothing -dt Object生存確認  rowIndex < 0 -無効行Index検査
        ' dt.Rows.Count <= rowIndex - 行無し検査 columnKey Is Nothing-nothing検出
        If dt Is Nothing OrElse rowIndex < 0 OrElse dt.Rows.Count <= rowIndex OrElse columnKey Is Nothing Then
            Return defaultValue
        End If

        Dim value As Object

        '列名もしくはインデックス両対応の値検索
        If TypeOf columnKey Is Integer Then
            ' Index keys are bounds-checked before the row is read.
            Dim i As Integer = Convert.ToInt32(columnKey)
            If i < 0 OrElse i >= dt.Columns.Count Then
                Return defaultValue
            End If
            value = dt.Rows(rowIndex)(i)
        ElseIf TypeOf columnKey Is String Then
            ' Name keys must name an existing column; otherwise the default is returned.
            Dim name As String = columnKey.ToString()
            If Not dt.Columns.Contains(name) Then
                Return defaultValue
            End If
            value = dt.Rows(rowIndex)(name)
        Else
            '型不整合
            Return defaultValue
        End If

        ' Object Null/DBNull対応
        If value Is Nothing OrElse IsDBNull(value) Then
            Return defaultValue
        End If

        '文字列として返す
        Return value.ToString()
    End Function

    ''' <summary>DataTableからBooleanを安全に取得（Null・型変換対応）</summary>
    Public Function GetSafeDTtoBoolean(dt As DataTable, columnKey As Object,
                                           Optional rowIndex As Integer = 0,
                                           Optional defaultValue As Boolean = False) As Boolean
        '  dt Is Nothing -dt Object生存確認  rowIndex < 0 -無効行Index検査
        ' dt.Rows.Count <= rowIndex - 行無し検査 columnKey Is Nothing-nothing検出
        If dt Is Nothing OrElse rowIndex < 0 OrElse dt.Rows.Count <= rowIndex OrElse columnKey Is Nothing Then
            Return defaultValue
        End If

        Dim value As Object

        '列名もしくはインデックス両対応の値検索
        If TypeOf columnKey Is Integer Then
            Dim i As Integer = Convert.ToInt32(columnKey)
            If i < 0 OrElse i >= dt.Columns.Count Then
                Return defaultValue
            End If
            value = dt.Rows(rowIndex)(i)
        ElseIf TypeOf columnKey Is String Then
            Dim name As String = columnKey.ToString()
            If Not dt.Columns.Contains(name) Then
                Return defaultValue
            End If
            value = dt.Rows(rowIndex)(name)
        Else
            '型不整合
            Return defaultValue
        End If

        ' Object Null/DBNull対応
        If value Is Nothing OrElse IsDBNull(value) Then
            Return defaultValue
        End If

        'Booleanとして返す
        Try
            ' A string converts only if it is "True" or "False"; "1" as text throws and gives the
            ' default, while a numeric 1 gives True. GetSafeBoolean accepts more forms.
            Return Convert.ToBoolean(value)
        Catch
            Return defaultValue
        End Try

    End Function

    ' =========================================================================
    ' ■ DataRow (DR) 型からの値取得 Double
    ' =========================================================================
    Public Function GetSafeDRtoDouble(row As DataRow, columnName As String, Optional defaultValue As Double = 0.0) As Double
        '  Nullチェック: Row、Table、または列の存在
        If row Is Nothing OrElse row.Table Is Nothing OrElse Not row.Table.Columns.Contains(columnName) Then
            ' A detached row has no Table, so it is treated like a missing column and gives the
            ' default.
            Return defaultValue
        End If

        Dim value As Object = row(columnName)

        If value Is Nothing OrElse IsDBNull(value) Then
            Return defaultValue
        End If

        '型変換
        Try
            ' Conversion errors give the default.
            Return Convert.ToDouble(value)
        Catch
            Return defaultValue
        End Try
    End Function

    ' =========================================================================
    ' ■ DataRow (DR) 型からの値取得 Integer
    ' =========================================================================
    Public Function GetSafeDRtoInt(row As DataRow, columnKey As Object, Optional defaultValue As Integer = 0) As Integer
        '  列名（String）と列インデックス（Integer）の両方に対応
        If row Is Nothing OrElse row.Table Is Nothing OrElse columnKey Is Nothing Then
            Return defaultValue
        End If

        Dim value As Object

        ' 列キーの型に応じて列の存在を確認し、値を取得
        If TypeOf columnKey Is Integer Then
            ' As in the DataTable readers, only a boxed Integer is used as an index.
            Dim i As Integer = Convert.ToInt32(columnKey)
            If i < 0 OrElse i >= row.Table.Columns.Count Then Return defaultValue
            value = row(i)
        ElseIf TypeOf columnKey Is String Then
            Dim name As String = columnKey.ToString()
            If Not row.Table.Columns.Contains(name) Then Return defaultValue
            value = row(name)
        Else
            Return defaultValue
        End If

        ' Nullチェック
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue

        '型変換
        Try
            ' Doubles are rounded half to even; text that is not an integer gives the default.
            Return Convert.ToInt32(value)
        Catch
            Return defaultValue
        End Try
    End Function

    ' =========================================================================
    ' ■ DataRow (DR) 型からの値取得 String
    ' =========================================================================
    Public Function GetSafeDRtoString(row As DataRow, columnKey As Object, Optional defaultValue As String = "") As String
        '  列名（String）と列インデックス（Integer）の両方に対応
        If row Is Nothing OrElse row.Table Is Nothing OrElse columnKey Is Nothing Then
            Return defaultValue
        End If

        Dim value As Object

        ' 列キーの型に応じて列の存在を確認し、値を取得
        If TypeOf columnKey Is Integer Then
            ' Integer keys are bounds-checked and String keys are checked by name; any other key
            ' type gives the default.
            Dim i As Integer = Convert.ToInt32(columnKey)
            If i < 0 OrElse i >= row.Table.Columns.Count Then Return defaultValue
            value = row(i)
        ElseIf TypeOf columnKey Is String Then
            Dim name As String = columnKey.ToString()
            If Not row.Table.Columns.Contains(name) Then Return defaultValue
            value = row(name)
        Else
            Return defaultValue
        End If

        ' Nullチェック
        If value Is Nothing OrElse IsDBNull(value) Then Return defaultValue

        '文字列として返す
        Return value.ToString()
    End Function

    ''' <summary>Complex配列を実数成分だけの配列に変換</summary>
    Public Function GetComplexRealParts(complexArray() As Complex) As Double()
        ' Nothing or an empty array gives an empty array.
        If complexArray Is Nothing OrElse complexArray.Length = 0 Then
            Return Array.Empty(Of Double)()
        End If

        Dim len As Integer = complexArray.Length

        Dim result As Double() = New Double(len - 1) {}
        ' The result is assigned before the loop; the function returns that same array, filled in
        ' by the loop.
        GetComplexRealParts = result

        For i As Integer = 0 To len - 1
            result(i) = complexArray(i).Real
        Next
    End Function

    ''' <summary> 2つの値を入れ替える </summary>
    Public Sub Swap(Of T)(ByRef a As T, ByRef b As T)
        ' The values of the two ByRef variables are exchanged.
        Dim temp As T = a
        a = b
        b = temp
    End Sub


    ''' <summary>
    ''' 指定されたチャートのデータポイントの最小値・最大値をもとにX軸のMax/Minを決定して返す。
    ''' 有効データが無い場合はデフォルト値を返す。
    ''' </summary>
    Public Function X軸範囲設定_fromPoint範囲(targetChart As Chart) As (Xmax As Double, Xmin As Double)
        ' Without a chart or ChartArea, the range 0..10 is returned.
        If targetChart Is Nothing OrElse targetChart.ChartAreas.Count = 0 Then
            Return (10.0, 0.0) '初期値
        End If

        Dim area As ChartArea = targetChart.ChartAreas(0)

        ' 有効なデータポイントから軸の範囲を特定
        Dim データ最大X As Double = 10
        Dim データ最小X As Double = 0
        Dim 有効データあり As Boolean = False

        ' Start from the far ends so the first valid point sets both extremes.
        Dim 実測最大X As Double = Double.MinValue
        Dim 実測最小X As Double = Double.MaxValue

        For Each s As Series In targetChart.Series '全部のseries
            If s.Points.Count = 0 Then Continue For

            For Each p As DataPoint In s.Points
                Dim xVal As Double = p.XValue

                ' NaN・Infinityは除外
                If Double.IsNaN(xVal) OrElse Double.IsInfinity(xVal) Then
                    ' NaN and infinite X values are ignored when finding the range.
                    Continue For
                End If

                有効データあり = True

                If xVal > 実測最大X Then
                    実測最大X = xVal
                End If
                If xVal < 実測最小X Then
                    実測最小X = xVal
                End If
            Next
        Next

        ' 有効データが存在した場合、範囲を決定
        If 有効データあり Then
            データ最大X = 実測最大X
            データ最小X = 実測最小X
        End If

        ' --- 2. 描画モードに応じた範囲決定と補正 ---
        If Not area.AxisX.IsLogarithmic Then
            ' 線形軸: Max - Min幅の検査
            If データ最大X <= データ最小X Then
                データ最大X = If(データ最小X = 0, 10.0, データ最小X * 10)
            Else
                ' 線形軸: 切り上げ、Minは0
                データ最大X = CeilingMath5(データ最大X, 0.5)
                データ最小X = 0
            End If
        Else
            ' 対数軸: Max > Min の保証とMin > 0の保証
            If データ最大X <= データ最小X Then
                データ最大X = If(データ最小X > 0, データ最小X * 10, 10.0)
            End If
            ' Ranges are repaired by mode. Linear: a real span has its maximum rounded up (37.3
            ' becomes 40) and its minimum set to 0, while a single X of 5 becomes 5..50. Log: max
            ' is made greater than min, and a non-positive min becomes 0.1.
            If データ最小X <= 0 Then
                データ最小X = 0.1
            End If
        End If

        ' The tuple is returned as (max, min), in that order.
        Return (データ最大X, データ最小X)
    End Function


    ''' <summary>
    ''' ComboBoxの選択ItemからDT_ケース名の「ケース名」列を参照し、ケース名を取得する。
    ''' </summary>
    Public Function 選択ケース名取得(CBx As ComboBox, DTケース名 As DataTable) As String
        'ItemIndexがケース名Index+1に対応
        If CBx Is Nothing OrElse DTケース名 Is Nothing Then
            ' A missing combo or table gives "".
            Return ""
        End If

        ' Item=1以上でケース名有り。
        If CBx.SelectedIndex <= 0 Then
            ' Item 0 gives "", meaning no case is chosen. Items from 1 onward map to table rows
            ' from 0.
            Return ""
        End If

        '項目1～ → DT_ケース名0～
        Dim caseIndex As Integer = CBx.SelectedIndex - 1


        ' Index範囲 ケース名列存在確認
        If caseIndex < 0 OrElse caseIndex >= DTケース名.Rows.Count Then
            ' Example: SelectedIndex 3 reads row 2; an index past the last row gives "".
            Return ""
        End If

        If Not DTケース名.Columns.Contains("ケース名") Then
            Return ""
        End If

        ' The value of the ケース名 column in that row; a null cell gives "".
        Return GetSafeDRtoString(DTケース名.Rows(caseIndex), "ケース名")

    End Function


    ''' <summary>
    ''' ItemList(選択)からのCase列名取得
    ''' </summary>
    Public Function 既選択ケース名取得(DTx As DataTable,
                            combo As ComboBox,
                            Optional firstDataColumnIndex As Integer = 2,
                            Optional ignoreColumnNames() As String = Nothing) As String

        If DTx Is Nothing OrElse combo Is Nothing Then
            Return ""
        End If

        ' As in 選択ケース名取得, item 0 means "nothing chosen".
        If combo.SelectedIndex <= 0 Then
            Return ""
        End If

        If ignoreColumnNames Is Nothing Then ignoreColumnNames = Array.Empty(Of String)()

        ' 2. comboIndexからDatatable列Indexへの変換
        Dim columnIndex As Integer = combo.SelectedIndex + firstDataColumnIndex - 1

        '3. Index範囲チェックと無視リストチェック
        If columnIndex >= 0 AndAlso columnIndex < DTx.Columns.Count Then
            ' Item 1 maps to firstDataColumnIndex. With the default of 2, SelectedIndex 1 gives
            ' column 2.
            Dim columnName As String = DTx.Columns(columnIndex).ColumnName
            ' 無視リストに含まれていなければ返す
            If Array.IndexOf(ignoreColumnNames, columnName) < 0 Then
                ' A name found in ignoreColumnNames is not returned here; the combo-text check
                ' below is tried instead.
                Return columnName
            End If
        End If

        ' 4. combo.Text名の列が存在する場合、返す（フォールバック）
        Dim comboText As String = combo.Text.Trim()
        If Not String.IsNullOrWhiteSpace(comboText) AndAlso DTx.Columns.Contains(comboText) Then

            ' Fallback when the index route fails: the trimmed combo text is returned if a column
            ' has that name.
            Return comboText
        End If

        Return ""
    End Function


    ''' <summary>
    ''' 各複素数の絶対値を取得します
    ''' </summary>
    Public Function ComplexToAmplitudeArray(src As Complex()()) As Double()()
        If src Is Nothing Then
            ' Nothing in gives Nothing out.
            Return Nothing
        End If

        Dim result(src.Length - 1)() As Double

        For i As Integer = 0 To src.Length - 1
            If src(i) Is Nothing Then
                ' A Nothing row becomes an empty array, so the result has no Nothing rows.
                result(i) = Array.Empty(Of Double)()
            Else
                ReDim result(i)(src(i).Length - 1)

                For j As Integer = 0 To src(i).Length - 1
                    ' Comparing a Complex with Nothing compares it with the default value, 0 + 0i.
                    ' That gives 0, the same value Abs would return.
                    If src(i)(j) = Nothing Then ' ゼロの場合は0
                        result(i)(j) = 0.0
                    Else
                        ' Complex.Abs is the magnitude, sqrt(re² + im²).
                        result(i)(j) = Complex.Abs(src(i)(j))
                    End If
                Next
            End If
        Next

        Return result
    End Function

    ''' <summary>列IndexからY列_列名を取得</summary>
    Public Function GetYColumnNames(dt As DataTable, startIndex As Integer) As String()
        'dtのstartIndex列以降の全ての列名を取得します。
        If dt Is Nothing OrElse startIndex < 0 OrElse dt.Columns.Count <= startIndex Then
            ' A missing table or an out-of-range start gives an empty array.
            Return Array.Empty(Of String)()
        End If

        Dim yColumnNames As New List(Of String)
        ' Names from startIndex to the last column, in table order.
        For i As Integer = startIndex To dt.Columns.Count - 1
            yColumnNames.Add(dt.Columns(i).ColumnName)
        Next

        Return yColumnNames.ToArray()
    End Function

    ''' <summary>Y_Series設定用ケース名取得 行(n～m)で取得</summary>
    ''' <returns>n～m行目の指定列の値で構成された文字列配列</returns>
    Public Function ケース表示名fromDT(DT As DataTable, 列名 As String, n As Integer, Optional m As Integer = -1) As String()
        ' 入力検証: DTがNothing、列が存在しない、またはRowsが空。
        If DT Is Nothing Then Return Array.Empty(Of String)()
        ' A missing column or table, or a table with no rows, gives an empty array.
        If Not DT.Columns.Contains(列名) Then Return Array.Empty(Of String)()
        If DT.Rows.Count = 0 Then Return Array.Empty(Of String)()

        ' 取得開始行のIndex。0未満の値は0にする
        Dim startIndex As Integer = Math.Max(n, 0)

        ' 取得終了行のIndex。
        Dim endIndex As Integer
        ' A negative m means "to the last row". Example: 10 rows with n 2 and m -1 return rows
        ' 2..9, that is 8 names.
        If m < 0 Then
            '負の引数:全部
            endIndex = DT.Rows.Count - 1
        Else
            'Rows範囲内に収める
            endIndex = Math.Min(m, DT.Rows.Count - 1)
        End If

        '実行不可:引数範囲が無効
        If startIndex > endIndex Then Return Array.Empty(Of String)()

        ' 結果を格納する配列
        Dim resultCount As Integer = endIndex - startIndex + 1
        ' Element 0 of the result is row startIndex.
        Dim resultArray(resultCount - 1) As String

        For rowIndex As Integer = startIndex To endIndex
            Dim val As Object = DT.Rows(rowIndex)(列名)

            If val Is Nothing OrElse Convert.IsDBNull(val) Then
                ' DBNull and Nothing become "" so a missing value does not show up as text.
                resultArray(rowIndex - startIndex) = String.Empty '文字列として"null"扱いを禁止
            Else
                resultArray(rowIndex - startIndex) = Convert.ToString(val) '型変換
            End If
        Next

        Return resultArray
    End Function

    ''' <summary>描画可能な有効データが存在するかcheck</summary>
    Public Function 有効データ有り(dt As DataTable,
                           xName As String,
                           yName As String,
                           xLog As Boolean,
                           yLog As Boolean) As Boolean

        ' Any missing table or column gives False.
        If dt Is Nothing Then Return False
        If Not dt.Columns.Contains(xName) OrElse Not dt.Columns.Contains(yName) Then Return False

        ' 有効データは1つでも存在すればOK
        For Each row As DataRow In dt.Rows

            Dim xVal As Double
            Dim yVal As Double

            ' null チェック
            If row.IsNull(xName) OrElse row.IsNull(yName) Then
                ' Rows with a null X or Y cannot be drawn, so they are skipped.
                Continue For
            End If

            ' 数値変換チェック
            If Not Double.TryParse(Convert.ToString(row(xName), Globalization.CultureInfo.InvariantCulture),
                            Globalization.NumberStyles.Float,
                            Globalization.CultureInfo.InvariantCulture,
                            xVal) Then
                Continue For
            End If

            If Not Double.TryParse(Convert.ToString(row(yName), Globalization.CultureInfo.InvariantCulture),
                            Globalization.NumberStyles.Float,
                            Globalization.CultureInfo.InvariantCulture,
                            yVal) Then
                Continue For
            End If

            'Nan・Infinityのdataを除外
            If Double.IsNaN(xVal) OrElse Double.IsInfinity(xVal) OrElse
               Double.IsNaN(yVal) OrElse Double.IsInfinity(yVal) Then Continue For

            ' 対数軸チェック
            If xLog AndAlso xVal <= 0 Then
                ' On a log axis only positive values can be drawn.
                Continue For
            End If

            If yLog AndAlso yVal <= 0 Then
                Continue For
            End If

            ' 有効データ発見
            Return True

        Next

        ' Reached only when no row passed every check.
        Return False

    End Function

#Region "AA"
    ''' <summary>
    ''' 制約情報を取得して範囲補正を行う関数
    ''' </summary>
    Function 範囲補正(列名 As String, 値 As Double, _
                 設定取得 As Func(Of String, Mod_ツール制御.ColumnConfig?)) As Object
        ' With no configuration for the column, the value is returned unchanged, with no clamping
        ' and no rounding.
        Dim 設定 = 設定取得(列名)
        If Not 設定.HasValue Then Return 値

        値 = Math.Max(設定.Value.MinValue, Math.Min(設定.Value.MaxValue, 値))
        ' The value is clamped to [MinValue, MaxValue] and rounded half away from zero. Example:
        ' the range 0..10 with 1 decimal turns 12.345 into 10 and 3.25 into 3.3. The result is
        ' returned boxed as Object.
        Return Math.Round(値, 設定.Value.DecimalPlaces, MidpointRounding.AwayFromZero)
    End Function
#End Region
End Module
