''' <summary>
''' 共有メモリ：最近使ったファイル、アプリのバージョン、選択の行列、表示範囲内の布袋
''' </summary>
Public Class 共有メモリTests

    ''' <summary>
    ''' 追加は先頭へ、同じパスは重ならずに先頭へ移り、30件を超えた古いものは落ちる。保存したリストは読み直しても同じ
    ''' </summary>
    <Fact>
    Public Sub 最近使ったファイル_先頭へ_重複なし_上限_読み直しても残る()
        標準.FSOフォルダ作成_例外処理後(宣言.パス_フォルダ_マイドキュ内TEMP())
        ' The real file is backed up as bytes and restored in Finally, or deleted if it did not
        ' exist before.
        Dim パス As String = 宣言.パス_ファイル_最近使ったファイル()
        Dim 元の中身 As Byte() = If(IO.File.Exists(パス), IO.File.ReadAllBytes(パス), Nothing)
        Dim 元のリスト = 共有メモリ.最近使ったファイルリスト
        Try
            共有メモリ.最近使ったファイルリスト = New List(Of String)
            共有メモリ.最近使ったファイルパス追加("C:\工程\A.HTA")
            共有メモリ.最近使ったファイルパス追加("C:\工程\B.HTA")
            共有メモリ.最近使ったファイルパス追加("C:\工程\A.HTA")
            ' Adding A again moves it to the front without making a second entry, so the list
            ' stays A, B.
            Assert.Equal({"C:\工程\A.HTA", "C:\工程\B.HTA"}, 共有メモリ.最近使ったファイルリスト)

            共有メモリ.最近使ったファイルリスト = New List(Of String)
            共有メモリ.最近使ったファイル取得()
            Assert.Equal({"C:\工程\A.HTA", "C:\工程\B.HTA"}, 共有メモリ.最近使ったファイルリスト)

            ' Thirty more adds give 32 distinct paths, which are capped at 30. The newest stays at
            ' the front, and A and B, the oldest, fall off.
            For i = 1 To 30
                共有メモリ.最近使ったファイルパス追加("C:\工程\" & i & ".HTA")
            Next
            共有メモリ.最近使ったファイル取得()
            Assert.Equal(30, 共有メモリ.最近使ったファイルリスト.Count)
            Assert.Equal("C:\工程\30.HTA", 共有メモリ.最近使ったファイルリスト(0))
            Assert.DoesNotContain("C:\工程\B.HTA", 共有メモリ.最近使ったファイルリスト)
        Finally
            共有メモリ.最近使ったファイルリスト = 元のリスト
            If 元の中身 Is Nothing Then IO.File.Delete(パス) Else IO.File.WriteAllBytes(パス, 元の中身)
        End Try
    End Sub

    ''' <summary>
    ''' ファイルに押すアプリのバージョンは メジャー×10000＋マイナー。押したファイルは同じ版と判定され、文字も親父の書式と同じ
    ''' </summary>
    <Fact>
    Public Sub バージョン_数値と文字は親父の記録と同じ書式()
        Dim 版 As Version = GetType(親父クラス).Assembly.GetName().Version
        ' For example, version 2.5 gives 20005 and "Ver2.5".
        Assert.Equal(版.Major * 10000 + 版.Minor, 共有メモリ.取得_アプリのバージョン数値())
        Assert.Equal("Ver" & 版.Major & "." & 版.Minor, 共有メモリ.取得_アプリのバージョン文字列())

        Dim 親父 As New 親父クラス()
        親父.セットバージョン(共有メモリ.取得_アプリのバージョン数値())
        ' Zero means the version stamped into 親父 counts as the same version, neither older nor
        ' newer.
        Assert.Equal(0, 親父.判定読込ファイルバージョン古いは正新しいは負())
        Assert.Equal(親父.バージョン文字列(), 共有メモリ.取得_アプリのバージョン文字列())
    End Sub

    ''' <summary>
    ''' 角を逆順に指定した選択でも、左上は最小列・最小行。並びに関係なく最小・最大を返す
    ''' </summary>
    <Fact>
    Public Sub 行列リスト_選択の左上と最小最大()
        Dim 列s As List(Of Integer) = Nothing, 行s As List(Of Integer) = Nothing
        Dim 左 As List(Of 行列番号クラス) = Nothing, 中 As List(Of 行列番号クラス) = Nothing, 右 As List(Of 行列番号クラス) = Nothing
        ' The corners are given as column 5, row 3 and column 2, row 7, the reverse of top-left to
        ' bottom-right. The reversed list then checks that the order of items does not matter.
        Assert.True(行列セット.セット_セル選択リスト(New 行列番号クラス(5, 3), New 行列番号クラス(2, 7), 種どのDGV.中下, 列s, 行s, 左, 中, 右))
        中.Reverse()

        Dim 左上 As 行列番号クラス = 共有メモリ.行列リストto左上行列(中)
        Assert.Equal(2, 左上.列)
        Assert.Equal(3, 左上.行)
        Assert.Equal(3, 共有メモリ.行列リストto最小行(中))
        Assert.Equal(7, 共有メモリ.行列リストto最大行(中))
        Assert.Equal(2, 共有メモリ.行列リストto最小列(中))
        Assert.Equal(5, 共有メモリ.行列リストto最大列(中))

        ' This selection is a single row 0 spanning columns 6 to 1 in the 中上 grid, and the column
        ' list is reversed before the minimum and maximum are taken.
        Assert.True(行列セット.セット_セル選択リスト(New 行列番号クラス(6, 0), New 行列番号クラス(1, 0), 種どのDGV.中上, 列s, 行s, 左, 中, 右))
        列s.Reverse()
        Assert.Equal(1, 共有メモリ.intリストto最小値(列s))
        Assert.Equal(6, 共有メモリ.intリストto最大値(列s))
    End Sub

    ''' <summary>
    ''' 表示期間に掛かる布袋だけが布袋リストの順のまま残る。期間の前後だけのものは外れ、両端の日は含む
    ''' </summary>
    <Fact>
    Public Sub 範囲内布袋_表示期間に掛かるものだけ順番どおり()
        Dim 親父 As New 親父クラス()
        Dim 開始 As Date = 親父.アプリ設定.表示開始日.デートタイム
        Dim 終了 As Date = 親父.アプリ設定.表示終了日.デートタイム
        ' 跨ぐ ends exactly on the start day and 終了日の点 sits on the end day, so both stay. 前 ends the
        ' day before the start and 後 begins the day after the end, so both are dropped.
        Dim 中 = 布袋作成(親父, 開始.AddDays(1), 開始.AddDays(2))
        Dim 前 = 布袋作成(親父, 開始.AddDays(-10), 開始.AddDays(-1))
        Dim 跨ぐ = 布袋作成(親父, 開始.AddDays(-3), 開始)
        Dim 後 = 布袋作成(親父, 終了.AddDays(1), 終了.AddDays(4))
        Dim 終了日の点 = 布袋作成(親父, 終了, Nothing)
        親父.工程要素くん.布袋リスト.Clear()
        親父.工程要素くん.布袋リスト.AddRange({中, 前, 跨ぐ, 後, 終了日の点})

        共有メモリ.ノンシリ範囲内布袋リスト更新(親父)

        ' The survivors keep their list order, with 跨ぐ after 中, rather than being sorted by date.
        Assert.Equal({中, 跨ぐ, 終了日の点}, 共有メモリ.ノンシリ範囲内布袋リスト)
    End Sub

    Private Function 布袋作成(親父 As 親父クラス, 起点 As Date, 終点 As Date?) As 布袋クラス
        Dim 袋 As New 布袋クラス(親父, 布種.図3直線)
        Dim 左 As New 日時行列座標クラス(New 日時クラス(起点), 0)
        ' Without an end date, the single-point constructor makes a figure with only a start.
        If 終点.HasValue Then
            袋.日時行列範囲くん = New 日時行列範囲クラス(左, New 日時行列座標クラス(New 日時クラス(終点.Value), 0), 左, 親父, 布種.図3直線)
        Else
            袋.日時行列範囲くん = New 日時行列範囲クラス(左, 親父, 布種.図3直線)
        End If
        Return 袋
    End Function

End Class
