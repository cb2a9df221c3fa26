''' <summary>
''' 主画面が作って結果を読む五つのダイアログ：ボタンを押して、呼出側が読む値を確かめる
''' </summary>
Public Class ダイアログTests

    ''' <summary>
    ''' 線を選ぶと結果と変更あり。今と同じ線は変更なしで閉じ、太さボタンは呼出フラグだけ立てる
    ''' </summary>
    <Fact>
    Public Sub 既定線_選んだ線が結果_同じ線と太さボタンは変更なし()
        ' Each dialog in this test takes this object as its parent, and the image dialog registers
        ' new images on it.
        Dim 親父 As New 親父クラス()
        ' 主画面が起動時にするのと同じく、画面ペンを先に作る
        オーナー描画.初期画面線セット(親父)

        ' The second argument is the current line, and clicking the button for that same line is
        ' what counts as no change.
        Dim ダイ As New ダイアログ選択_既定線(親父, 種線アプリ選択.D中線)
        ダイ.Show()
        ダイ.線J破線.PerformClick()
        ' Picking a line that differs from the current one sets the changed flag and returns that
        ' line as the result.
        Assert.True(ダイ.変更しました)
        Assert.Equal(種線アプリ選択.J破線, ダイ.結果)

        ダイ = New ダイアログ選択_既定線(親父, 種線アプリ選択.D中線)
        ダイ.Show()
        ダイ.線D中線.PerformClick()
        Assert.False(ダイ.変更しました)
        ' Clicking the current line closes the dialog, so Visible becomes False, without raising
        ' the changed flag.
        Assert.False(ダイ.Visible)

        ダイ = New ダイアログ選択_既定線(親父, 種線アプリ選択.D中線)
        ダイ.Show()
        ダイ.Button2.PerformClick()
        ' Button2 only raises the flag that asks the caller to open the line-width settings; it
        ' neither changes nor returns a line.
        Assert.True(ダイ.線太さ設定を呼び出す)
        Assert.False(ダイ.変更しました)
    End Sub

    ''' <summary>
    ''' 表のセル：新しい画像は親父に登録され、その ID と行数が返る。削除ボタンは削除だけ。
    ''' タイトル枠で画像なしの決定は、メッセージを出して変更なし
    ''' </summary>
    <Fact>
    Public Sub 写真_新画像を登録してIDと行数_削除_画像なしは変更なし()
        Dim 親父 As New 親父クラス()
        Dim セル As New セル要素クラス左右(種フォント分類用.Dセル左)

        ' The constructor is given 2, but the returned row count is 3, so the result comes from
        ' the N行数 control at the moment Button2 is pressed.
        Dim ダイ As New ダイアログ写真(親父, セル, 2)
        ダイ.Show()
        ダイ.新規画像 = New Bitmap(40, 20)
        ダイ.N行数.Value = 3
        ダイ.Button2.PerformClick()
        Assert.True(ダイ.変更しました)
        Assert.Equal(3, ダイ.決定画像行数)
        ' Assert.Same checks that the parent, looked up by the returned ID, holds the very Bitmap
        ' object set on the dialog.
        Assert.Same(ダイ.新規画像, 親父.指定フル画像(ダイ.決定画像ID))

        ダイ = New ダイアログ写真(親父, セル, 2)
        ダイ.Show()
        ダイ.B削除.PerformClick()
        ' Delete sets only its own flag and leaves 変更しました False, so a caller has to check 削除します
        ' separately.
        Assert.True(ダイ.削除します)
        Assert.False(ダイ.変更しました)

        ' A single title frame uses the two-argument constructor; Button2 with no image shows
        ' exactly one message box, which the helper's timer answers.
        Dim 単枠 As New タイトル枠クラス_単枠()
        ダイ = New ダイアログ写真(親父, 単枠)
        ダイ.Show()
        Dim 文 As List(Of String) = メッセージに答えて実行(Sub() ダイ.Button2.PerformClick())
        Assert.Single(文)
        Assert.False(ダイ.変更しました)
    End Sub

    ''' <summary>
    ''' 二つのハブ：どのボタンも自分の番号を返して閉じ、閉じるだけなら 0
    ''' </summary>
    <Fact>
    Public Sub ハブ_各ボタンが番号を返し_閉じるだけなら0()
        Dim 親父 As New 親父クラス()
        ' Numbers 17 to 20 are not in the list, so this form is checked for buttons 1–16 and
        ' 21–24, each found by the name "Button" plus its number.
        For Each 番号 As Integer In {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 21, 22, 23, 24}
            Dim 工程枠 As New フォーム_工程枠(親父)
            工程枠.Show()
            ' Passing True makes Find search nested containers as well; indexing with (0) throws
            ' if no control has that name.
            CType(工程枠.Controls.Find("Button" & 番号, True)(0), Button).PerformClick()
            Assert.Equal(番号, 工程枠.ボタン番号)
            Assert.False(工程枠.Visible)
        Next
        ' The colour and line form takes no parent and is checked for seven buttons, 1 to 7.
        For 番号 As Integer = 1 To 7
            Dim 色線 As New フォーム_色線文字の設定()
            色線.Show()
            CType(色線.Controls.Find("Button" & 番号, True)(0), Button).PerformClick()
            Assert.Equal(番号, 色線.ボタン番号)
        Next

        ' Closing without choosing leaves the number at 0, which no real button returns.
        Dim 閉じる工程枠 As New フォーム_工程枠(親父)
        閉じる工程枠.Show()
        閉じる工程枠.閉じるボタン.PerformClick()
        Assert.Equal(0, 閉じる工程枠.ボタン番号)
        Dim 閉じる色線 As New フォーム_色線文字の設定()
        閉じる色線.Show()
        閉じる色線.閉じるボタン.PerformClick()
        Assert.Equal(0, 閉じる色線.ボタン番号)
    End Sub

    ''' <summary>
    ''' 新規ウィザード一歩目：選んだ用紙・開始日・日数・種類が、呼出コマンド帳票選択の読み方で
    ''' 工程表の用紙と期間になる。無料版で24日を超える期間は断られ、ダイアログは開いたまま
    ''' </summary>
    <Fact>
    Public Sub 帳票選択_用紙と期間が工程表に入る_無料版の長期間は断る()
        Dim 親父 As New 親父クラス()
        Dim ダイ As New フォーム_帳票選択(親父)
        ダイ.Show()
        ダイ.RA2ヨコ.Checked = True
        ダイ.D開始日.Value = New Date(2026, 4, 1)
        ダイ.N日数.Value = 20
        ダイ.Rマスター.Checked = True
        ダイ.Button1.PerformClick()
        ' The Rマスター radio button gives マスターです True and ゼロ工程です False.
        Assert.True(ダイ.変更しました)
        Assert.True(ダイ.マスターです)
        Assert.False(ダイ.ゼロ工程です)

        ' 呼出コマンド帳票選択 (_MForm.ツールボタンと設定ダイアログ.vb) と同じ読み方
        親父.アプリ設定.帳票設定_用紙サイズ = ダイ.用紙サイズ
        ' The end date is the start date moved by ダイ.日数 days through 取得日時_小数日増減, so 20 days puts
        ' it 20 days after the chosen start.
        Dim 開始日 As New 日時クラス(ダイ.開始日時)
        親父.アプリ設定.印刷範囲セット(開始日, 開始日.取得日時_小数日増減(ダイ.日数), 親父)
        Assert.Equal(種用紙サイズ.A2ヨコ, 親父.アプリ設定.帳票設定_用紙サイズ)
        Assert.Equal(New Date(2026, 4, 1), 親父.アプリ設定.印刷開始日.デートタイム.Date)
        Assert.Equal(New Date(2026, 4, 21), 親父.アプリ設定.印刷終了日.デートタイム.Date)

        ' The startup state is shared static state, so it is saved here and restored in Finally to
        ' keep the free-edition flag from reaching other tests.
        Dim 元の状態 = 共有メモリ.起動状態くん
        Try
            共有メモリ.起動状態くん = 共有メモリ.起動状態フラグ.無料
            Dim 長い As New フォーム_帳票選択(親父)
            長い.Show()
            長い.N日数.Value = 60
            ' In the free edition, 60 days goes past the 24-day limit; at least one message is
            ' shown and the dialog stays open with no change.
            Dim 文 As List(Of String) = メッセージに答えて実行(Sub() 長い.Button1.PerformClick())
            Assert.NotEmpty(文)
            Assert.False(長い.変更しました)
            Assert.True(長い.Visible)
            長い.Close()
        Finally
            共有メモリ.起動状態くん = 元の状態
        End Try
    End Sub

End Class
