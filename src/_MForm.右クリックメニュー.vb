' Right-click and toolbar handlers of the main form that open context menus at the mouse pointer,
' run settings dialogs, set the zoom, and insert or delete rows. Most dialog commands follow one
' order: build the dialog from プラ親父, refresh the selected cells, show it modally, and only when
' its change flag is set copy its results back into プラ親父 and redraw. Row and column commands first
' turn a cell selection into 選択行リスト or 選択列リスト with セル選択を行選択にする or セル選択を列選択にする, then show the
' matching menu. Zoom values move through ズームイチ, which コマンドズーム sets and the enlarge and shrink
' buttons read back.
Imports System.Drawing.Drawing2D

Partial Public Class _MForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passes each ID that PB中下 raises to the handle set, together with プラ親父; the method name says
    ''' it checks for duplicates first.
    ''' </summary>
    Private Sub PB中下_イベント指定ハンドル追加(ID As Integer) Handles PB中下.イベント指定ハンドル追加
        ハンドルセット.ハンドル追加_重複チェック有り(ID, プラ親父)
    End Sub
    ''' <summary>
    ''' Resets the handle set and the decorations of the three picture boxes before the label reset
    ''' and redraw, so no handle or highlight survives the reset.
    ''' </summary>
    Private Sub PB中下_イベントハンドル初期化() Handles PB中下.イベントハンドル初期化
        ハンドルセット.クリア全部()
        PB中上.装飾クリア()
        PB中下.装飾クリア()
        PB左下.装飾クリア()

        '必ずトリガーを引く
        TSプロパティラベル初期化()
        '描画更新
        画面更新_ボタン更新()
    End Sub
    Private Sub PB中下_イベント編集モード切替() Handles PB中下.イベント編集モード切替
        コマンド編集モード順番切替()
    End Sub

    ''' <summary>
    ''' Seeds the dialog with the current title image, stretch flag, frameless flag and title size,
    ''' and registers the dialog's stretched image only when it reports a change.
    ''' </summary>
    Public Sub コマンドタイトル画像更新()

        'タイトル画像登録ダイアログの定義
        Dim ダイアログA = プラ親父.取得タイトル画像()
        Dim ダイアログB = プラ親父.表紙くん.タイトル画像ストレッチする
        Dim ダイアログC = プラ親父.表紙くん.タイトル画像枠なしにする
        Dim ダイアログD = プラ親父.取得タイトルサイズ()
        'タイトル画像登録ダイアログを定義
        Dim ダイアログX As New タイトル画像登録ダイアログ(ダイアログA, ダイアログB, ダイアログC, ダイアログD)

        'タイトル画像登録ダイアログを表示
        ダイアログX.ShowDialog()

        '分岐
        If ダイアログX.変更しました Then
            Dim A As Image = ダイアログX.ストレッチ画像
            プラ親父.タイトル画像登録(A, ダイアログX.ストレッチする, ダイアログX.枠なしにする)
        Else
            'しません
        End If

        ダイアログX.Dispose()

        '全描画更新
        画面更新_ボタン更新()

    End Sub
    ''' <summary>
    ''' Clicking the title box opens the image dialog only while the cover is set to show a title
    ''' image; otherwise the click does nothing extra.
    ''' </summary>
    Private Sub TBタイトル名_MouseDown(sender As Object, e As MouseEventArgs) Handles TBタイトル名.MouseDown

        'タイトル画像帳も表示中か
        If プラ親父.表紙くん.判定指定タイトル画像を表示します() Then

            コマンドタイトル画像更新()

        End If
    End Sub

    ''' <summary>
    ''' Copies the toolbar text into the centre text of the cover frame, and only when the two
    ''' differ.
    ''' </summary>
    Public Sub ツールバーのタイトル名書き戻し()
        If TBタイトル名.Text <> プラ親父.表紙くん.親メイン枠.中央.文字書式.文字列 Then
            '更新
            プラ親父.表紙くん.親メイン枠.中央.文字書式.文字列 = TBタイトル名.Text
        Else
            'すでに変わっていた場合
        End If
    End Sub

    ''' <summary>
    ''' The toolbar text is written back first so it reaches the title whether the panel opens or
    ''' closes; the flag flips each call, and closing also runs コマンドタイトル画面閉じる.
    ''' </summary>
    Public Sub 呼出コマンドタイトル画面()

        ツールバーのタイトル名書き戻し()

        If プラ親父.ポプリ設定.画面表示タイトル枠表示する = False Then
            プラ親父.ポプリ設定.画面表示タイトル枠表示する = True
        Else
            プラ親父.ポプリ設定.画面表示タイトル枠表示する = False
            コマンドタイトル画面閉じる()
        End If

        画面更新_ボタン更新()
    End Sub

    Private Sub BTNタイトル開閉_MouseDown(sender As Object, e As MouseEventArgs) Handles BTNタイトル開閉.MouseDown
        呼出コマンドタイトル画面()
    End Sub

    ''' <summary>
    ''' Flips the show flag for the lower-right frame, redraws everything because the layout
    ''' changes, and passes a label to 安藤ログ追加.
    ''' </summary>
    Private Sub BTN備考開閉_MouseDown(sender As Object, e As MouseEventArgs) Handles BTN備考開閉.MouseDown

        If プラ親父.アプリ設定.右下枠_表示する = False Then
            プラ親父.アプリ設定.右下枠_表示する = True
        Else
            プラ親父.アプリ設定.右下枠_表示する = False
        End If

        画面更新_全て()
        安藤ログ追加("「備考欄のオンオフ」")

    End Sub

    ''' <summary>
    ''' Cursor.Position is in screen coordinates, which is what ContextMenuStrip.Show(Point)
    ''' expects, so the menu opens at the pointer; the selected cells are redrawn after it is shown.
    ''' </summary>
    Public Sub 呼出コマンド列右クリック()
        Dim X As Integer
        Dim Y As Integer
        Dim ポジション = System.Windows.Forms.Cursor.Position
        X = ポジション.X
        Y = ポジション.Y

        CMSセル列.Show(New Drawing.Point(X, Y))
        画面更新_選択セルを描画()

    End Sub

    Public Sub 呼出コマンドCMS図形挿入()
        Dim X As Integer
        Dim Y As Integer
        Dim ポジション = System.Windows.Forms.Cursor.Position
        X = ポジション.X
        Y = ポジション.Y

        CMS図形挿入.Show(New Drawing.Point(X, Y))

    End Sub
    ''' <summary>
    ''' The 出来高 item is enabled only in master mode, which 画面更新_表示期間変更_本当の全部 sets when the date-line
    ''' day count is not 1.
    ''' </summary>
    Public Sub 呼出コマンドCMS挿入()
        Dim X As Integer
        Dim Y As Integer
        Dim ポジション = System.Windows.Forms.Cursor.Position
        X = ポジション.X
        Y = ポジション.Y

        If マスターモードです Then
            出来高CMSボタン.Enabled = True
        Else
            出来高CMSボタン.Enabled = False

        End If

        CMS挿入.Show(New Drawing.Point(X, Y))

    End Sub


    Public Sub 呼出コマンドCMS数値()
        Dim X As Integer
        Dim Y As Integer
        Dim ポジション = System.Windows.Forms.Cursor.Position
        X = ポジション.X
        Y = ポジション.Y

        CMS数字.Show(New Drawing.Point(X, Y))

    End Sub

    ''' <summary>
    ''' Every attribute item is cleared first, so with zero or several selected rows the menu opens
    ''' with nothing checked.
    ''' </summary>
    Public Sub 呼出コマンドCMS行属性()
        Dim X As Integer
        Dim Y As Integer
        Dim ポジション = System.Windows.Forms.Cursor.Position
        X = ポジション.X
        Y = ポジション.Y

        行属性a通常行.Checked = False
        行属性B暦年.Checked = False
        行属性C暦月.Checked = False
        行属性D暦日.Checked = False
        行属性E曜日.Checked = False
        行属性F述べ日数.Checked = False '実働にする
        行属性G実働日数.Checked = False '日別実働も消す
        行属性Jたて文字行.Checked = False
        行属性k週間文字.Checked = False
        行属性L月間文字.Checked = False
        行属性M年間文字.Checked = False
        行属性Nタテ線なし.Checked = False
        行属性O背景なし.Checked = False
        行属性P文字リストボタン.Checked = False
        行属性R数値行ボタン.Checked = False


        If 選択行リスト.Count = 1 Then
            For Each 行ID In 選択行リスト
                Dim 自行 As 行要素クラス = プラ親父.工程要素くん.下行リスト(行ID)
                Select Case 自行.パブ行属性
                    Case 宣言.行属性.A通常行
                        行属性a通常行.Checked = True
                    Case 宣言.行属性.B暦年
                        行属性B暦年.Checked = True
                    Case 宣言.行属性.C暦月
                        行属性C暦月.Checked = True
                    Case 宣言.行属性.D暦日
                        行属性D暦日.Checked = True
                    Case 宣言.行属性.E曜日
                        行属性E曜日.Checked = True
                    Case 宣言.行属性.F述べ日数
                        行属性F述べ日数.Checked = True
                    Case 宣言.行属性.G実働日数
                        行属性G実働日数.Checked = True
                    Case 宣言.行属性.H月間安全衛生目標リスト
                        行属性a通常行.Checked = True
                    Case 宣言.行属性.I週間安全衛生目標リスト
                        行属性a通常行.Checked = True
                    Case 宣言.行属性.J文字タテ
                        行属性Jたて文字行.Checked = True
                    Case 宣言.行属性.K文字週間
                        行属性k週間文字.Checked = True
                    Case 宣言.行属性.L文字月間
                        行属性L月間文字.Checked = True
                    Case 宣言.行属性.M文字年間
                        行属性M年間文字.Checked = True
                    Case 宣言.行属性.Nタテ線なし
                        行属性Nタテ線なし.Checked = True
                    Case 宣言.行属性.O背景なし
                        行属性O背景なし.Checked = True
                    Case 宣言.行属性.P文字リスト
                        行属性P文字リストボタン.Checked = True
                    Case 宣言.行属性.Qまるもじ
                        行属性a通常行.Checked = True
                    Case 宣言.行属性.R数値行
                        行属性R数値行ボタン.Checked = True
                End Select

            Next

        End If

        CMS行属性.Show(New Drawing.Point(X, Y))

    End Sub
    Public Sub 呼出コマンドCMS行右クリック()
        Dim X As Integer
        Dim Y As Integer
        Dim ポジション = System.Windows.Forms.Cursor.Position
        X = ポジション.X
        Y = ポジション.Y

        CMSセル行.Show(New Drawing.Point(X, Y))
        画面更新_選択セルを描画()
    End Sub
    Public Sub 呼出コマンドCMS中上右クリック()
        Dim X As Integer
        Dim Y As Integer
        Dim ポジション = System.Windows.Forms.Cursor.Position
        X = ポジション.X
        Y = ポジション.Y

        CMSセル中上.Show(New Drawing.Point(X, Y))
        画面更新_選択セルを描画()
    End Sub
    Public Sub 呼出コマンドCMS中下右クリック()
        Dim X As Integer
        Dim Y As Integer
        Dim ポジション = System.Windows.Forms.Cursor.Position
        X = ポジション.X
        Y = ポジション.Y

        CMSセル中下.Show(New Drawing.Point(X, Y))
        画面更新_選択セルを描画()

    End Sub

    Public Sub 呼出コマンド左上ダイアログ()
        Dim ダイアログX As New ダイアログ_左上枠設定(プラ親父)

        画面更新_選択セルを描画()

        ダイアログX.ShowDialog()

        If ダイアログX.変更しました Then
            プラ親父.アプリ設定 = ダイアログX.仮アプリ
            プラ親父.工程要素くん = ダイアログX.仮工程
            画面更新_全て()
        Else
            'しません
        End If
    End Sub

    Public Sub 呼出コマンド右上ダイアログ()
        Dim ダイアログX As New ダイアログ_右上枠設定(プラ親父)


        画面更新_選択セルを描画()

        ダイアログX.ShowDialog()

        If ダイアログX.変更しました Then
            プラ親父.アプリ設定 = ダイアログX.仮アプリ
            プラ親父.工程要素くん = ダイアログX.仮工程
            画面更新_全て()
        Else
            'しません
        End If

    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        コマンド画面更新()
    End Sub

    Private Sub ズーム150_Click(sender As Object, e As EventArgs) Handles ズーム150.Click
        コマンドズーム(150)
    End Sub
    Private Sub ズーム125_Click(sender As Object, e As EventArgs) Handles ズーム125.Click
        コマンドズーム(125)
    End Sub
    Private Sub ズーム100_Click(sender As Object, e As EventArgs) Handles ズーム100.Click
        コマンドズーム(100)
    End Sub
    Private Sub ズーム80_Click(sender As Object, e As EventArgs) Handles ズーム80.Click
        コマンドズーム(80)
    End Sub
    Private Sub ズーム65_Click(sender As Object, e As EventArgs) Handles ズーム65.Click
        コマンドズーム(65)
    End Sub
    Private Sub ズーム50_Click(sender As Object, e As EventArgs) Handles ズーム50.Click
        コマンドズーム(50)
    End Sub
    Private Sub ズーム35_Click(sender As Object, e As EventArgs) Handles ズーム35.Click
        コマンドズーム(35)
    End Sub

    ''' <summary>
    ''' Stores the ratio as a fraction (125 gives 1.25), rebuilds the drawing resources at that
    ''' scale, and redraws before updating the menu.
    ''' </summary>
    Private Sub コマンドズーム(比率 As Integer)

        ズームイチ = 比率 / 100
        プラ親父.色線文字くん.ノンシリ更新(ズームイチ)

        画面更新_全て()

        ' The fraction times 100 picks the menu item to check and the button caption; a value
        ' matching no case leaves the items as they are and shows the generic caption.
        Select Case ズームイチ * 100
            Case 400
                ズーム400.Checked = True
                ズームボタン.Text = "400"
            Case 200
                ズーム200.Checked = True
                ズームボタン.Text = "200"
            Case 150
                ズーム150.Checked = True
                ズームボタン.Text = "150"
            Case 125
                ズーム125.Checked = True
                ズームボタン.Text = "125"
            Case 110
                ズーム110.Checked = True
                ズームボタン.Text = "110"
            Case 100
                ズーム100.Checked = True
                ズームボタン.Text = "100"
            Case 90
                ズーム90.Checked = True
                ズームボタン.Text = "90"
            Case 80
                ズーム80.Checked = True
                ズームボタン.Text = "80"
            Case 65
                ズーム65.Checked = True
                ズームボタン.Text = "65"
            Case 50
                ズーム50.Checked = True
                ズームボタン.Text = "50"
            Case 35
                ズーム35.Checked = True
                ズームボタン.Text = "35"
            Case Else
                ズームボタン.Text = "ｽﾞｰﾑ"
        End Select
    End Sub

    ''' <summary>
    ''' Clicking the split button's main part always returns to 100%.
    ''' </summary>
    Private Sub ToolStripSplitButton2_ButtonClick(sender As Object, e As EventArgs) Handles ズームボタン.ButtonClick
        コマンドズーム(100)
    End Sub

    Private Sub CMS左右_コピー_Click(sender As Object, e As EventArgs) Handles CMS左右_コピー.Click
        コマンドコピー_セルと布袋両方()
    End Sub

    Private Sub CMS左右_貼付_Click(sender As Object, e As EventArgs) Handles CMS左右_貼付.Click
        コマンドセル貼付()
    End Sub

    ''' <summary>
    ''' The same item opens a different dialog depending on which grid opened the menu: the
    ''' lower-left grid opens the upper-left dialog and the lower-right grid the upper-right one.
    ''' </summary>
    Private Sub CMS左右_左右設定_Click(sender As Object, e As EventArgs) Handles CMS左右_左右設定.Click
        Select Case 右クリックCMSどこから呼出
            Case 宣言.種どのDGV.左下
                呼出コマンド左上ダイアログ()
            Case 宣言.種どのDGV.右下
                呼出コマンド右上ダイアログ()
            Case Else
                '発生しえない
        End Select
    End Sub

    Public Sub コマンド選択アイテムにテキスト情報セット(引テキスト情報 As テキスト情報クラス)
        MsgBox("実装中")
        安藤ログ追加("「文字の書式を編集」" & 引テキスト情報.文字列)
    End Sub
    ''' <summary>
    ''' The first non-empty selection wins, in the order middle cells, left cells, right cells; one
    ''' cell returns that cell's own format, several return the shared setting that 色線文字くん holds for
    ''' that cell group.
    ''' </summary>
    Public Function 選択中のテキスト情報取得() As テキスト情報クラス

        If 選択セルリスト中.Count = 1 Then
            Dim 自先頭 As 行列番号クラス = 選択セルリスト中(0)
            Dim 自行 As 行要素クラス = プラ親父.工程要素くん.下行リスト(自先頭.行)
            Dim 自セル As セル文字クラス = 自行.指定中セル要素(自先頭.列, プラ親父)
            Return 自セル.文字書式

        ElseIf 選択セルリスト中.Count > 1 Then
            '選択セルが複数

            Return プラ親父.色線文字くん.プロパティ文字設定(宣言.種フォント分類用.Iセル中, プラ親父)


        ElseIf 選択セルリスト左.Count = 1 Then
            Dim 自先頭 As 行列番号クラス = 選択セルリスト左(0)
            Dim 自行 As 行要素クラス = プラ親父.工程要素くん.下行リスト(自先頭.行)
            Dim 自セル As セル要素クラス左右 = 自行.指定左セル要素(自先頭.列)

            Return 自セル.文字書式

        ElseIf 選択セルリスト左.Count > 1 Then
            '選択セルが複数

            Return プラ親父.色線文字くん.プロパティ文字設定(宣言.種フォント分類用.Dセル左, プラ親父)

        ElseIf 選択セルリスト右.Count = 1 Then
            Dim 自先頭 As 行列番号クラス = 選択セルリスト右(0)
            Dim 自行 As 行要素クラス = プラ親父.工程要素くん.下行リスト(自先頭.行)
            Dim 自セル As セル要素クラス左右 = 自行.指定右セル要素(自先頭.列)

            Return 自セル.文字書式

        ElseIf 選択セルリスト右.Count > 1 Then
            '選択セルが複数

            Return プラ親父.色線文字くん.プロパティ文字設定(宣言.種フォント分類用.Eセル右, プラ親父)

        ElseIf 選択列リスト.Count >= 0 Then
            '列情報は無し
            Return Nothing
        ElseIf 選択行リスト.Count >= 0 Then
            '行情報は無し
            Return Nothing
        Else

            ' With one selected shape its upper text format is returned, with several the shared
            ' upper-main setting, and with none Nothing.
            If PB中下.選択布袋idリスト.Count = 1 Then
                Dim 自布id = PB中下.選択布袋idリスト(0)
                Dim 自布袋 As 布袋クラス = プラ親父.工程要素くん.布袋リスト(自布id)

                Return 自布袋.図形情報くん.文字情報上

            ElseIf PB中下.選択布袋idリスト.Count > 1 Then
                Return プラ親父.色線文字くん.プロパティ文字設定(宣言.種フォント分類用.F上メイン, プラ親父)

            Else
                Return Nothing
            End If

        End If


    End Function

    ''' <summary>
    ''' Steps up one level on 35, 50, 65, 80, 100, 125 and 150; at 80% it goes to 100%, at 150% or
    ''' any value off this chain it beeps and keeps the zoom.
    ''' </summary>
    Private Sub T表示拡大ボタン_Click(sender As Object, e As EventArgs)
        Select Case CInt(共有メモリ.ズームイチ * 100)
            Case 35
                コマンドズーム(50)
            Case 50
                コマンドズーム(65)
            Case 65
                コマンドズーム(80)
            Case 80
                コマンドズーム(100)
            Case 100
                コマンドズーム(125)
            Case 125
                コマンドズーム(150)
            Case Else
                Beep()
        End Select
    End Sub
    ''' <summary>
    ''' The mirror of the enlarge chain: at 80% it goes to 65%, and at 35% or any value off the
    ''' chain it beeps.
    ''' </summary>
    Private Sub T表示縮小ボタン_Click(sender As Object, e As EventArgs)

        Select Case CInt(共有メモリ.ズームイチ * 100)
            Case 50
                コマンドズーム(35)
            Case 65
                コマンドズーム(50)
            Case 80
                コマンドズーム(65)
            Case 100
                コマンドズーム(80)
            Case 125
                コマンドズーム(100)
            Case 150
                コマンドズーム(125)
            Case Else
                Beep()
        End Select

    End Sub

    ''' <summary>
    ''' The default-setting request is checked apart from OK, so the default hatch dialog opens even
    ''' when the choice is cancelled.
    ''' </summary>
    Private Sub 基本背景色の設定ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Dim ダイアログ = New ダイアログ選択_既定のハッチ(プラ親父.色線文字くん.カラーリスト)
        ダイアログ.ShowDialog()

        If ダイアログ.OKです Then
            MsgBox(ダイアログ.選択idx & "を選びました")
        Else

        End If

        If ダイアログ.標準設定変更する Then
            呼出コマンド_ハッチの規定値登録()
        End If

    End Sub

    Private Sub 線の印刷太さ設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 線の印刷太さ設定ToolStripMenuItem.Click
        呼出コマンド_既定線の印刷太さ()
    End Sub

    ''' <summary>
    ''' After a change the drawing resources and the owner-drawn line widths are both rebuilt from
    ''' the new settings before the redraw, so screen and print use the same widths.
    ''' </summary>
    Public Sub 呼出コマンド_既定線の印刷太さ()
        Dim ダイアログ = New ダイアログ_既定線の印刷太さ(プラ親父)
        ダイアログ.ShowDialog()
        画面更新_選択セルを描画()

        If ダイアログ.変更しました Then
            プラ親父.色線文字くん.ノンシリ更新(ズームイチ)
            オーナー描画.ノンシリ更新ぼ線(プラ親父.アプリ設定)
            画面更新_全て()
            MsgBox("線の太さを変更しました")
        Else

        End If

    End Sub

    ''' <summary>
    ''' A change rebuilds the drawing resources at the current zoom before redrawing, so the new
    ''' widths show at once.
    ''' </summary>
    Public Sub 呼出コマンド罫線の太さ()
        Dim ダイアログ = New ダイアログ_規定値設定_罫線(プラ親父)
        画面更新_選択セルを描画()

        ダイアログ.ShowDialog()

        If ダイアログ.変更されました Then
            プラ親父.色線文字くん.ノンシリ更新(ズームイチ)
            画面更新_全て()
            安藤ログ追加("「罫線の太さ変更」")
        Else
            'だめです
        End If

    End Sub
    Private Sub 工程表用紙の罫線設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 工程表用紙の罫線設定ToolStripMenuItem.Click
        呼出コマンド罫線の太さ()

    End Sub

    ''' <summary>
    ''' A changed default font is applied by rebuilding the drawing resources at the current zoom
    ''' before the full redraw.
    ''' </summary>
    Public Sub 呼出コマンド_全体フォント()
        Dim ダイアログ = New ダイアログ_規定値設定_フォント(プラ親父)
        ダイアログ.ShowDialog()
        画面更新_選択セルを描画()


        If ダイアログ.変更しました Then
            プラ親父.色線文字くん.ノンシリ更新(ズームイチ)
            画面更新_全て()
            安藤ログ追加("「規定のフォントを変更」")
        Else
            'だめです
        End If
    End Sub

    Private Sub 文字の基本設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 文字の基本設定ToolStripMenuItem.Click
        呼出コマンド_全体フォント()
    End Sub

    Private Sub 工程線の線種設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 工程線の線種設定ToolStripMenuItem.Click
        呼出コマンドデフォルト工程線()

    End Sub

    ''' <summary>
    ''' After a change, resources are rebuilt and コマンドキャンセル is called twice, once per kind of
    ''' pending drawing state noted on each line, before the redraw.
    ''' </summary>
    Public Sub 呼出コマンドデフォルト工程線()
        Dim ダイアログ = New ダイアログ_既定値工程線(プラ親父)
        画面更新_選択セルを描画()
        ダイアログ.ShowDialog()

        If ダイアログ.変更しました Then
            プラ親父.色線文字くん.ノンシリ更新(ズームイチ)
            コマンドキャンセル() '描画関連の初期化
            コマンドキャンセル() '示唆線初期化
            画面更新_全て()

        Else
            'しません
        End If

    End Sub

    Private Sub ハッチの規定値を設定するToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ハッチの規定値を設定するToolStripMenuItem.Click
        呼出コマンド_ハッチの規定値登録()
    End Sub
    ''' <summary>
    ''' Only the lower-middle picture box is redrawn after a change, with the action label passed
    ''' along.
    ''' </summary>
    Public Sub 呼出コマンド_ハッチの規定値登録()
        Dim ダイアログ = New ダイアログ_規定値設定_ハッチ(プラ親父)

        画面更新_選択セルを描画()


        ダイアログ.ShowDialog()

        If ダイアログ.変更しました Then
            プラ親父.色線文字くん.ノンシリ更新(ズームイチ)
            画面更新_中下のみ安藤セット("「規定のハッチを変更」")

        Else

        End If

    End Sub

    ''' <summary>
    ''' Two paths chosen by 共有メモリ.新背景です: the newer one edits hatch number, hatch colour and
    ''' background colour; the older one picks a hatch type from 0 to 9.
    ''' </summary>
    Public Sub 呼出コマンド背景色変更()

        '選択図形をとっておく
        If 共有メモリ.新背景です Then
            Dim 選択図形リスト = PB中下.選択布袋リスト

            ' The newer path needs at least one selected shape; with none it shows a message and
            ' returns before any dialog is made.
            If 選択図形リスト.Count = 0 Then
                MsgBox("図形が選択されていません")
                Exit Sub
            End If

            Dim DIA = New ダイアログプロパティ_ハッチ
            ' One selected shape seeds the dialog with its own hatch values; several seed it with
            ' the current defaults, as no single shape's values apply.
            If 選択図形リスト.Count = 1 Then
                For Each B In 選択図形リスト
                    DIA.仮ハッチ.ハッチ番号 = B.図形情報くん.ハッチ番号
                    DIA.仮ハッチ.ハッチ色 = B.図形情報くん.ハッチ色
                    DIA.仮ハッチ.背景色 = B.図形情報くん.背景色
                    DIA.画面更新()
                Next
            Else
                DIA.仮ハッチ.ハッチ番号 = プラ親父.ポプリ設定.現在図形ハッチ番号
                DIA.仮ハッチ.ハッチ色 = プラ親父.ポプリ設定.現在図形ハッチ色
                DIA.仮ハッチ.背景色 = プラ親父.ポプリ設定.現在図形背景色
                DIA.画面更新()
            End If

            DIA.ShowDialog()

            ' On OK the values become the new defaults and are written into every selected shape.
            If DIA.OKです Then
                プラ親父.ポプリ設定.現在図形ハッチ番号 = DIA.仮ハッチ.ハッチ番号
                プラ親父.ポプリ設定.現在図形ハッチ色 = DIA.仮ハッチ.ハッチ色
                プラ親父.ポプリ設定.現在図形背景色 = DIA.仮ハッチ.背景色
                For Each 自布袋 In 選択図形リスト
                    自布袋.図形情報くん.ハッチ番号 = DIA.仮ハッチ.ハッチ番号
                    自布袋.図形情報くん.ハッチ色 = DIA.仮ハッチ.ハッチ色
                    自布袋.図形情報くん.背景色 = DIA.仮ハッチ.背景色
                    ' For symbol shapes of kind 15 the upper text colour follows the background
                    ' colour as well.
                    If 自布袋.布種類 = 宣言.布種.図15記号 Then
                        自布袋.図形情報くん.文字情報上.文字色 = DIA.仮ハッチ.背景色
                    End If
                Next

                画面更新_中下のみ安藤セット("「図形の背景変更」")
            End If
        Else
            ' The older path opens with the current default hatch type preselected, and on OK
            ' stores the choice as default and applies it to any selected shapes.
            Dim ダイアログ = New ダイアログ選択_既定のハッチ(プラ親父.色線文字くん.カラーリスト, プラ親父.ポプリ設定.現在図形ハッチ種0から9)
            ダイアログ.ShowDialog()

            If ダイアログ.OKです Then
                プラ親父.ポプリ設定.現在図形ハッチ種0から9 = ダイアログ.選択idx

                '選択図形リスト にする
                Dim 選択図形リスト = PB中下.選択布袋リスト

                If 選択図形リスト.Count > 0 Then
                    For Each 自布袋 In 選択図形リスト
                        自布袋.図形情報くん.ハッチ種0から9 = ダイアログ.選択idx
                    Next

                End If
                画面更新_中下のみ安藤セット("「図形の書式変更」")
            End If

            ' Checked apart from OK, so the default hatch dialog can open even after a cancel.
            If ダイアログ.標準設定変更する Then
                呼出コマンド_ハッチの規定値登録()
            End If
        End If


    End Sub

    ''' <summary>
    ''' A change replaces the whole app settings with the dialog's copy but copies only the dotted
    ''' or wavy warning option out of its temporary settings.
    ''' </summary>
    Public Sub 呼出コマンド作図設定()
        Dim 仮ダイアログ As New ダイアログ_作図設定(プラ親父)

        '仮ダイアログを表示
        仮ダイアログ.ShowDialog()

        If 仮ダイアログ.変更しました Then
            プラ親父.アプリ設定 = 仮ダイアログ.仮アプリ
            プラ親父.ポプリ設定.オプ要注意_点線波線にする = 仮ダイアログ.仮ポプリ.オプ要注意_点線波線にする
            画面更新_全て()
            安藤ログ追加("「作図設定変更」")
        Else
            'しないです
        End If

        '分岐
        If 仮ダイアログ.線太さ設定を呼び出す Then
            呼出コマンド_既定線の印刷太さ()
        Else

        End If

    End Sub

    Private Sub 作図設定ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 作図設定ToolStripMenuItem.Click
        呼出コマンド作図設定()
    End Sub

    Private Sub PB中下_イベント選択図形初期化() Handles PB中下.イベントハンドルクリア呼出
        ハンドルセット.クリア全部()
    End Sub

    ''' <summary>
    ''' Both upper picture boxes raise the same event; the flag picks the right or left dialog.
    ''' </summary>
    Private Sub PB右上_イベント工程名備考ダイアログ呼出(右です As Boolean) Handles PB左上.イベント工程名備考ダイアログ呼出,
                                                                    PB右上.イベント工程名備考ダイアログ呼出
        If 右です Then
            呼出コマンド右上ダイアログ()
        Else
            呼出コマンド左上ダイアログ()
        End If

    End Sub

    Private Sub 行メニュー_Click(sender As Object, e As EventArgs) Handles 行を選択ToolStripMenuItem.Click
        呼出コマンドCMSから行メニュー呼出()
    End Sub

    ''' <summary>
    ''' A column selection blocks the conversion (False), an existing row selection is kept as is
    ''' (True), and otherwise the first non-empty cell list is turned into distinct rows.
    ''' </summary>
    Public Function セル選択を行選択にする() As Boolean

        If 選択列リスト.Count > 0 Then
            Return False

        End If

        If 選択行リスト.Count > 0 Then

        ElseIf 選択セルリスト左.Count > 0 Then


            選択行リスト = New List(Of Integer)
            ' Each row is added once, in first-seen order; cells at rows 3, 3 and 5 give 選択行リスト =
            ' {3, 5}.
            For Each 自セルid In 選択セルリスト左
                '自行は含まれているか？
                If 選択行リスト.Contains(自セルid.行) Then
                Else
                    'ないから追加
                    選択行リスト.Add(自セルid.行)
                End If
            Next

        ElseIf 選択セルリスト中.Count > 0 Then


            選択行リスト = New List(Of Integer)
            For Each 自セルid In 選択セルリスト中
                '自行は含まれているか？
                If 選択行リスト.Contains(自セルid.行) Then
                Else
                    'ないから追加
                    選択行リスト.Add(自セルid.行)
                End If
            Next

        ElseIf 選択セルリスト右.Count > 0 Then
            選択行リスト = New List(Of Integer)
            For Each 自セルid In 選択セルリスト右
                '自行は含まれているか？
                If 選択行リスト.Contains(自セルid.行) Then
                Else
                    'ないから追加
                    選択行リスト.Add(自セルid.行)
                End If
            Next


        Else
            ' With nothing selected there is no row to convert, so the caller leaves without
            ' showing the menu.
            Return False
        End If

        '全部ＯＫなので
        Return True


    End Function
    ''' <summary>
    ''' The picture boxes are refreshed and the selection redrawn before the menu opens, so the new
    ''' row highlight is visible while it is shown.
    ''' </summary>
    Public Sub 呼出コマンドCMSから行メニュー呼出()

        If セル選択を行選択にする() = True Then
            全PBリフレッシュ()
            画面更新_選択セルを描画()
            呼出コマンドCMS行右クリック()
        Else
            Exit Sub
        End If

    End Sub

    Private Sub CMS中下図形挿入_Click(sender As Object, e As EventArgs)
        呼出コマンド図形挿入()
    End Sub
    ''' <summary>
    ''' Shows the shape-insert menu at the pointer, as 呼出コマンドCMS図形挿入 does.
    ''' </summary>
    Public Sub 呼出コマンド図形挿入()
        'メニューを呼び出す
        Dim X As Integer
        Dim Y As Integer
        Dim ポジション = System.Windows.Forms.Cursor.Position
        X = ポジション.X
        Y = ポジション.Y

        CMS図形挿入.Show(New Drawing.Point(X, Y))

    End Sub

    Private Sub 中下セルメニュー連続文字入力_Click(sender As Object, e As EventArgs) Handles 連続文字入力ToolStripMenuItem.Click
        コマンド連続数値挿入()
    End Sub

    Private Sub ToolStripMenuItem23_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem23.Click
        呼出コマンドCMSから行メニュー呼出()
    End Sub

    Private Sub ToolStripMenuItem24_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem24.Click
        呼出コマンドCMSから列メニュー呼出()

    End Sub

    ''' <summary>
    ''' Works like the row version: the selection becomes columns first, and the menu opens only
    ''' when that succeeds.
    ''' </summary>
    Public Sub 呼出コマンドCMSから列メニュー呼出()

        'セルを変えてからにする
        If セル選択を列選択にする() = True Then
            全PBリフレッシュ()
            画面更新_選択セルを描画()
            呼出コマンド列右クリック()

        Else
            Exit Sub
        End If


    End Sub
    ''' <summary>
    ''' Only a middle-cell selection can become columns; an existing column selection is kept, and
    ''' rows, left cells, right cells or nothing give False.
    ''' </summary>
    Public Function セル選択を列選択にする() As Boolean

        If 選択列リスト.Count > 0 Then


        ElseIf 選択行リスト.Count > 0 Then


            Return False

        ElseIf 選択セルリスト左.Count > 0 Then


            Return False

        ElseIf 選択セルリスト中.Count > 0 Then

            選択列リスト = New List(Of Integer)
            ' Each column is added once; middle cells in columns 10, 12 and 10 give 選択列リスト = {10,
            ' 12}.
            For Each 自セルid In 選択セルリスト中
                If 選択列リスト.Contains(自セルid.列) Then
                Else
                    選択列リスト.Add(自セルid.列)
                End If
            Next

        ElseIf 選択セルリスト右.Count > 0 Then
            Return False
        Else
            Return False
        End If

        Return True


    End Function

    Private Sub CMS中下コピー_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click
        コマンドコピー_セルと布袋両方()
    End Sub
    Private Sub CMS中下貼り付け_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        コマンドセル貼付()
    End Sub

    Private Sub CMS中下クリア_Click(sender As Object, e As EventArgs) Handles クリアDeleteToolStripMenuItem.Click
        コマンドセル文字削除()
    End Sub

    Private Sub 印刷範囲の設定ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 印刷範囲の設定ToolStripMenuItem1.Click
        呼出コマンド印刷範囲設定()

    End Sub

    Public Sub コマンド列幅自動調整()
        MsgBox("実装中")
    End Sub

    ''' <summary>
    ''' A date-line day count of 1 turns master mode off; any other count, say 7, turns it on and
    ''' refreshes the master holidays first.
    ''' </summary>
    Public Sub 画面更新_表示期間変更_本当の全部()


        If プラ親父.アプリ設定.帳票設定_日付線日数 = 1 Then
            マスターモードです = False
        Else
            マスターモードです = True

            プラ親父.工程要素くん.マスター休日更新(プラ親父)
        End If
        プラ親父.工程要素くん.中列リスト生成(プラ親父)

        プラ親父.ノンシリ印刷列更新()

        画面更新_ノンシリ設定更新()
        画面更新_全て()

    End Sub


    Private Sub 印刷範囲期間ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles 印刷範囲期間ToolStripMenuItem1.Click
        呼出コマンド印刷範囲設定()
    End Sub

    Private Sub ToolStripMenuItem22_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem22.Click
        呼出コマンド日付欄の表示内容()
    End Sub
    ''' <summary>
    ''' The weekday and day-division dialogs follow in turn, each run when this dialog asks for it,
    ''' independent of whether it changed anything.
    ''' </summary>
    Public Sub 呼出コマンド日付欄の表示内容()
        Dim ダイアログ = New ダイアログ_日付欄設定(プラ親父)
        ダイアログ.ShowDialog()

        画面更新_選択セルを描画()
        If ダイアログ.変更しました Then
            画面更新_全て()
            安藤ログ追加("「日付け欄の表示変更」")
        Else
            'しません
        End If

        If ダイアログ.曜日起動する Then
            呼出コマンド曜日の背景設定()
        Else

        End If


        If ダイアログ.日区切り変更する Then
            呼出コマンド日区割()
        Else

        End If

    End Sub

    Public Sub 呼出コマンド曜日の背景設定()
        Dim ダイアログ = New ダイアログ_曜日の背景色(プラ親父)
        画面更新_選択セルを描画()

        ダイアログ.ShowDialog()

        ' The lower-middle redraw with its label runs first, then a full redraw so the other panes
        ' pick up the new weekday colours.
        If ダイアログ.変更しました Then
            '更新する
            画面更新_中下のみ安藤セット("「曜日の背景変更」")
            画面更新_全て()
        Else
            'しません
        End If


    End Sub
    Private Sub 休日のセルの色設定ToolStripMenuItem_Click(sender As Object, e As EventArgs)
        呼出コマンド曜日の背景設定()
    End Sub

    ''' <summary>
    ''' Inserts as many rows as are selected, starting at the first entry of 選択行リスト; {4, 5, 6}
    ''' inserts 3 rows at row 4. With no row selected it only beeps.
    ''' </summary>
    Public Sub コマンド行挿入()
        If 選択行リスト.Count > 0 Then
            '布座に全部入れておく必要あり
            プラ親父.工程要素くん.布袋リストの行ID更新()

            Dim 選択行 As Integer = 選択行リスト(0)
            Dim 挿入行数 As Integer = 選択行リスト.Count

            プラ親父.工程要素くん.行挿入(選択行, 挿入行数)

            プラ親父.工程要素くん.布袋リストの行インデックス更新()

            画面更新_全て()
            安藤ログ追加("「行を挿入」")

        Else
            Beep()
        End If
    End Sub
    Private Sub ToolStripMenuItem15_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem15.Click
        コマンド行挿入()
    End Sub

    Private Sub ToolStripMenuItem18_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem18.Click
        コマンド行削除(False)
    End Sub

    ''' <summary>
    ''' Same start and count rule as insert: {4, 5, 6} removes 3 rows from row 4; the flag decides
    ''' whether shapes go with them, and the menu item passes False.
    ''' </summary>
    Private Sub コマンド行削除(図形も削除する As Boolean)
        If 選択行リスト.Count > 0 Then

            '布座に全部入れておく必要あり
            プラ親父.工程要素くん.布袋リストの行ID更新()

            Dim 選択行 As Integer = 選択行リスト(0)
            Dim 挿入行数 As Integer = 選択行リスト.Count
            プラ親父.工程要素くん.行削除(選択行, 挿入行数, 図形も削除する, プラ親父)

            プラ親父.工程要素くん.布袋リストの行インデックス更新()

            '正解セルが暗正化してしれない
            行削除用データ修復処理()


            画面更新_全て()
            安藤ログ追加("「行を削除」")

        Else
            Beep()
        End If
    End Sub


End Class
