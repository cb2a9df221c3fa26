' Prints the schedule sheet through one reused PrintDocument, either to a printer after print and
' page-setup dialogs or straight to a PDF file in the day's save folder. ノーマル印刷 must run first: it
' stores the parent object, resolves paper, orientation, printer and column range, then calls
' Print, which raises PrintPage into ノーマル印刷処理単数. That handler measures the page, writes its scale
' factors back to 印刷設定くん and 共有メモリ, splits the page into title, frame and middle rectangles, and
' draws each one through the 描画 methods. After a completed dialog print, the printer, orientation
' and paper are kept in モジュ記憶用_PD and applied again on the next call.
Imports System.Drawing.Printing
Imports VELLEVIK.オーナー描画
Imports VELLEVIK.宣言

Public Class 印刷クラス

    ''' <summary>
    ''' Column range read by the page handler, either copied from 印刷設定くん or set to every column when
    ''' either stored bound is -1.
    ''' </summary>
    Dim プラ_開始列 As Integer
    Dim プラ_終了列 As Integer
    ''' <summary>
    ''' Set only by 禁止も印刷セット; while True, 布袋 items flagged not to print are drawn anyway.
    ''' </summary>
    Private 印刷禁止も印刷する As Boolean = False
    Private 参親父 As 親父クラス
    Private ぷら_PD As PrintDocument
    Private プラPDFパス As String = ""
    Private プラPDF印刷です As Boolean = False

    Sub New()

        ぷら_PD = New PrintDocument
        ' The handler is attached once here, so every Print on this document ends in ノーマル印刷処理単数
        ' for this instance.
        AddHandler ぷら_PD.PrintPage,
                AddressOf ノーマル印刷処理単数

    End Sub


    ''' <summary>
    ''' With PDFです True, no dialog is shown and the job goes straight to a file; otherwise the user
    ''' confirms two dialogs before anything prints.
    ''' </summary>
    Public Sub ノーマル印刷(ByVal 引親父 As 親父クラス, Optional ByVal PDFです As Boolean = False)

        参親父 = 引親父

        ' Kept when the paper setting matches none of the cases below; the loop then changes the
        ' paper only if a driver paper is named exactly this text.
        Dim 参PCが記憶していた用紙サイズテキスト As String = "指定サイズはありませんでした"

        Select Case 参親父.アプリ設定.帳票設定_用紙サイズ
            Case 種用紙サイズ.A4ヨコ, 種用紙サイズ.A4タテ
                参PCが記憶していた用紙サイズテキスト = "A4"
            Case 種用紙サイズ.A3ヨコ, 種用紙サイズ.A3タテ
                参PCが記憶していた用紙サイズテキスト = "A3"
            Case 種用紙サイズ.A2ヨコ, 種用紙サイズ.A2タテ
                参PCが記憶していた用紙サイズテキスト = "A2"
            Case 種用紙サイズ.A1ヨコ, 種用紙サイズ.A1タテ
                参PCが記憶していた用紙サイズテキスト = "A1"
        End Select

        ' Late-bound match on the driver's PaperName; an A3タテ setting becomes "A3" and selects the
        ' driver paper of that name, and orientation is applied later.
        For Each 用紙サイズ As Object In ぷら_PD.PrinterSettings.PaperSizes

            If 用紙サイズ.PaperName = 参PCが記憶していた用紙サイズテキスト Then
                '指定サイズに
                ぷら_PD.DefaultPageSettings.PaperSize = 用紙サイズ
            End If

        Next

        ' Settings remembered from an earlier completed dialog print replace the printer and the
        ' paper chosen just above.
        If IsNothing(モジュ記憶用_PD) Then
        Else
            ぷら_PD.PrinterSettings.PrinterName = モジュ記憶用_PD.PrinterSettings.PrinterName
            ぷら_PD.DefaultPageSettings.Landscape = モジュ記憶用_PD.DefaultPageSettings.Landscape
            ぷら_PD.DefaultPageSettings.PaperSize = モジュ記憶用_PD.DefaultPageSettings.PaperSize
        End If

        '-1?
        If 参親父.印刷設定くん.開始列 = -1 Or 参親父.印刷設定くん.終了列 = -1 Then
            参親父.印刷設定くん.開始列 = -1
            参親父.印刷設定くん.終了列 = -1
            プラ_開始列 = 0
            プラ_終了列 = 参親父.工程要素くん.中列リスト.Count - 1
        Else
            プラ_開始列 = 参親父.印刷設定くん.開始列
            プラ_終了列 = 参親父.印刷設定くん.終了列
        End If


        ' A stored -1 in either bound means print every column, e.g. 0 to 29 for 30 columns. Any
        ' bound outside 0..Count-1 resets both stored bounds to -1 and ends without printing, so
        ' the next call prints the full range; an empty column list also ends here because its
        ' last index is -1.
        If プラ_開始列 < 0 Or プラ_終了列 > 参親父.工程要素くん.中列リスト.Count - 1 _
            Or プラ_終了列 < 0 Or プラ_開始列 > 参親父.工程要素くん.中列リスト.Count - 1 Then
            MsgBox("指定の印刷範囲（開始日）が不正です")
            MsgBox("印刷範囲を初期化して終了します")
            参親父.印刷設定くん.開始列 = -1
            参親父.印刷設定くん.終了列 = -1
            Exit Sub
        End If

        Dim 保存先フォルダ As String = ""

        ' The configured folder is used only if it exists; otherwise today's folder is computed
        ' and created.
        If 判定_フォルダは存在します(参親父.ポプリ設定.オプ要注意_今日の保存先指定場所) Then
            保存先フォルダ = 参親父.ポプリ設定.オプ要注意_今日の保存先指定場所
        Else
            保存先フォルダ = パス取得今日の保存先フォルダ()
            IO.Directory.CreateDirectory(保存先フォルダ)
        End If

        ' The flag and path set here decide the branch taken after the dialogs are built.
        If PDFです Then
            プラPDF印刷です = True
            プラPDFパス = パス取得保存ファイルパス(保存先フォルダ)
        Else
            プラPDF印刷です = False
        End If

        ' The print dialog is built for both routes but shown only on the printer route.
        Dim 印刷ダイア As New PrintDialog
        印刷ダイア.Document = ぷら_PD

        印刷ダイア.UseEXDialog = True

        ' The PDF route prints to a file through the printer named in the setting PDF出力プリンタ名
        ' (Microsoft Print to PDF) and uses A3 whenever the driver lists it, whatever the paper setting says.
        If プラPDF印刷です Then
            ぷら_PD.PrinterSettings.PrinterName = My.Settings.PDF出力プリンタ名
            ぷら_PD.PrinterSettings.PrintFileName = プラPDFパス
            ぷら_PD.PrinterSettings.PrintToFile = True

            '↓ぷらPD_PrintPageから移動
            '-------------------------PDF印刷の用紙設定をしておき

            '-------------------------
            For Each 用紙サイズ As Object In ぷら_PD.PrinterSettings.PaperSizes
                ' Whatever the paper setting says, the PDF route uses the driver paper named
                ' exactly "A3" whenever one is listed.
                If 用紙サイズ.PaperName = "A3" Then

                    ぷら_PD.DefaultPageSettings.PaperSize = 用紙サイズ

                End If
            Next
            '↑ぷらPD_PrintPageから移動

        End If

        'ファイル名
        ぷら_PD.DocumentName = "工程さん。" & 参親父.ファイル名拡張子付

        ' Runs after the remembered settings and the PDF paper, so for any of these eight settings
        ' the orientation always comes from 帳票設定, not from the last print.
        Select Case 参親父.アプリ設定.帳票設定_用紙サイズ
            Case 種用紙サイズ.A4タテ, 種用紙サイズ.A3タテ, 種用紙サイズ.A2タテ, 種用紙サイズ.A1タテ
                ぷら_PD.DefaultPageSettings.Landscape = False
            Case 種用紙サイズ.A4ヨコ, 種用紙サイズ.A3ヨコ, 種用紙サイズ.A2ヨコ, 種用紙サイズ.A1ヨコ
                ぷら_PD.DefaultPageSettings.Landscape = True
        End Select

        ' PDF route: print at once, make sure the folder still exists, block this thread for 4000
        ' ms, then pass the folder to Process.Start to open it.
        If プラPDF印刷です Then
            ぷら_PD.Print()

            Dim いったんアンパサンド保存用１ As String = 保存先フォルダ
            If IO.Directory.Exists(いったんアンパサンド保存用１) Then
            Else
                IO.Directory.CreateDirectory(いったんアンパサンド保存用１)
            End If
            Threading.Thread.Sleep(4000)
            Process.Start(いったんアンパサンド保存用１)
        Else

            ' Cancelling either dialog returns at once, skipping the reset of Copies at the end.
            If 印刷ダイア.ShowDialog = DialogResult.OK Then

                ' Copies chosen in the print dialog is kept and written back just before Print, so
                ' the count picked first is the one used after page setup.
                Dim 部数保存 As Integer = 印刷ダイア.PrinterSettings.Copies

                ' Margins and orientation are locked here because margins come from 印刷設定くん in
                ' 用紙の余白内レクト and orientation has already been set from 帳票設定.
                Dim いったんアンパサンド保存用１ As New PageSetupDialog
                いったんアンパサンド保存用１.Document = ぷら_PD
                いったんアンパサンド保存用１.AllowMargins = False
                いったんアンパサンド保存用１.AllowOrientation = False

                If いったんアンパサンド保存用１.ShowDialog() = DialogResult.OK Then


                    ぷら_PD.PrinterSettings.Copies = 部数保存
                    ぷら_PD.Print()

                    ' Only a completed dialog print is remembered; the PDF route never updates
                    ' モジュ記憶用_PD.
                    If IsNothing(モジュ記憶用_PD) Then
                        モジュ記憶用_PD = New PrintDocument
                    End If
                    モジュ記憶用_PD.PrinterSettings.PrinterName = ぷら_PD.PrinterSettings.PrinterName
                    モジュ記憶用_PD.DefaultPageSettings.Landscape = ぷら_PD.DefaultPageSettings.Landscape
                    モジュ記憶用_PD.DefaultPageSettings.PaperSize = ぷら_PD.DefaultPageSettings.PaperSize

                Else
                    Exit Sub
                End If

            Else
                Exit Sub
            End If

        End If

        ぷら_PD.PrinterSettings.Copies = 1

    End Sub

    ''' <summary>
    ''' Derives every print scale from the page actually given, stores them on 印刷設定くん and 共有メモリ,
    ''' updates coordinates, then draws the regions in an order where later drawing covers earlier.
    ''' </summary>
    Private Sub ノーマル印刷処理単数(sender As Object, e As PrintPageEventArgs)


        参親父.色線文字くん.曜日ブラシ更新()

        'プリントさオブジェクト
        ' Mono's printer Graphics gives an empty VisibleClipBounds (here and in 用紙の余白内レクト), and its PageBounds
        ' stays upright on a landscape page: the page bounds, turned for landscape, stand in.
        Dim 描画範囲レクト As RectangleF = If(Not e.Graphics.VisibleClipBounds.IsEmpty, e.Graphics.VisibleClipBounds, If(e.PageSettings.Landscape, New RectangleF(0, 0, e.PageBounds.Height, e.PageBounds.Width), e.PageBounds))

        Dim 印刷範囲高ピューリッツァー As Single = 描画範囲レクト.Height

        Dim 現在用紙サイズM As SizeF = 参親父.アプリ設定.取得現在用紙サイズM()

        ' Below, 印刷比率M2P is drawable height over this mm height, i.e. printer units per
        ' millimetre; 1169 units over 297 mm gives about 3.94, and 用紙拡大率 divides that by the
        ' screen's 比率m2p.
        Dim 印刷範囲高ミリー As Single = 現在用紙サイズM.Height

        ' Width and height are taken crosswise here, but only the larger side of each pair is
        ' used, so the swap does not change 未使用比率.
        Dim 描画範囲幅MM As Single = 描画範囲レクト.Height * 比率p2m
        Dim 描画範囲高MM As Single = 描画範囲レクト.Width * 比率p2m
        Dim 印刷範囲高MM As Single = 現在用紙サイズM.Height
        Dim 印刷範囲幅MM As Single = 現在用紙サイズM.Width

        Dim 印刷比率分子 As Single
        If 描画範囲幅MM > 描画範囲高MM Then
            印刷比率分子 = 描画範囲幅MM
        Else
            印刷比率分子 = 描画範囲高MM
        End If
        Dim 印刷比率分母 As Single
        If 印刷範囲高MM > 印刷範囲幅MM Then
            印刷比率分母 = 印刷範囲高MM
        Else
            印刷比率分母 = 印刷範囲幅MM
        End If

        '-------ほぼ必要ない↓
        参親父.印刷設定くん.未使用比率 = 印刷比率分子 / 印刷比率分母
        '-------ほぼ必要ない↑

        参親父.印刷設定くん.印刷比率M2P = 印刷範囲高ピューリッツァー / 印刷範囲高ミリー

        '　＊＊＊＊＊　ここが大本元の激重ねん押し比率であり、現在の用紙比である　＊＊＊＊＊
        参親父.印刷設定くん.用紙拡大率 = 参親父.印刷設定くん.印刷比率M2P / 比率m2p


        Dim ぱ_アプリ帳票設定くん As アプリ帳票設定クラス = 参親父.アプリ設定
        Dim ぱ_表紙 As 表紙クラス = 参親父.表紙くん
        Dim ぱ_工程要素くん As 工程要素クラス = 参親父.工程要素くん

        ' Area inside the configured margins; the values named ミリ below are in the Graphics'
        ' units, not millimetres.
        Dim AnotherSide枠レクト As RectangleF = 用紙の余白内レクト(e)

        Dim 全幅ミリ As Single = AnotherSide枠レクト.Width
        Dim 全高ミリ As Single = AnotherSide枠レクト.Height
        Dim 印刷用紙の外枠上 As Single = AnotherSide枠レクト.Top
        Dim 全左 As Single = AnotherSide枠レクト.Left


        ' Title band height: the cover's height in mm times units per millimetre.
        Dim Hai_タイトル上高ピューリッツァー As Single = 参親父.印刷設定くん.印刷比率M2P _
            * ぱ_表紙.高M

        ' Offset 0 only measures the frame sizes; the same three calls are repeated below with the
        ' real left, right and top points, their return values discarded.
        Dim Hai_印刷用紙の外枠左幅 As Single = ぱ_工程要素くん.ノンシリ更新_取得印刷左枠幅P(参親父.印刷設定くん.印刷比率M2P, 参親父, 0)
        Dim Hai_印刷用紙の外枠右幅 As Single = ぱ_工程要素くん.ノンシリ更新_取得印刷右枠幅P(参親父.印刷設定くん.印刷比率M2P, 参親父, 0)
        Dim Hai_印刷用紙の中上高ピューリッツァー As Single = ぱ_工程要素くん.ノンシリ更新_取得印刷中上高P(参親父.印刷設定くん.印刷比率M2P, 参親父, 0)

        Dim Hai_印刷用紙の中下幅 As Single = 全幅ミリ - Hai_印刷用紙の外枠左幅 - Hai_印刷用紙の外枠右幅

        ' With 全左 50, width 1000, left frame 200 and right frame 150: middle starts at 250, right
        ' frame at 900, and the middle width is 650.
        Dim ハイ印刷用紙左幅点 As Single = 全左
        Dim ハイ印刷用紙中幅点 As Single = 全左 + Hai_印刷用紙の外枠左幅
        Dim ハイ印刷用紙右幅点 As Single = 全左 + 全幅ミリ - Hai_印刷用紙の外枠右幅

        Dim ハイ印刷用紙上点 As Single = 印刷用紙の外枠上
        Dim ハイ印刷用紙中上点 As Single = 印刷用紙の外枠上 + Hai_タイトル上高ピューリッツァー
        Dim ハイ印刷用紙中下点 As Single = 印刷用紙の外枠上 + Hai_タイトル上高ピューリッツァー + Hai_印刷用紙の中上高ピューリッツァー

        ' Whatever height is left after the title band and the upper middle band goes to the lower
        ' band.
        Dim ハイ印刷用紙の中下高 As Single = 全高ミリ - Hai_タイトル上高ピューリッツァー _
                    - Hai_印刷用紙の中上高ピューリッツァー

        '印刷用紙丸めた展開座標
        ぱ_工程要素くん.ノンシリ更新_取得印刷左枠幅P(参親父.印刷設定くん.印刷比率M2P, 参親父, ハイ印刷用紙左幅点)
        ぱ_工程要素くん.ノンシリ更新_取得印刷右枠幅P(参親父.印刷設定くん.印刷比率M2P, 参親父, ハイ印刷用紙右幅点)
        ぱ_工程要素くん.ノンシリ更新_取得印刷中上高P(参親父.印刷設定くん.印刷比率M2P, 参親父, ハイ印刷用紙中上点)

        Dim ぷ_開始列 As Integer = プラ_開始列
        Dim ぷ_終了列 As Integer = プラ_終了列
        Dim 印刷の中下幅P As Single = 0 'パレス
        Dim 印刷の中下高P As Single = 0 'スラム
        印刷の中下高P = ぱ_工程要素くん.ノンシリ更新_取得印刷中下高P(参親父.印刷設定くん.印刷比率M2P, 参親父, 0)
        印刷の中下幅P = ぱ_工程要素くん.ノンシリ更新_取得印刷中下幅P(ぷ_開始列, ぷ_終了列, 参親父.印刷設定くん.印刷比率M2P, 参親父, 0)

        ' Stretch factor making the lower grid fill its band: with M2P 4, available height 800 and
        ' natural height 1000, the result is 4 × 0.8 = 3.2; the width uses the same formula over
        ' the column range.
        Dim 比率も計算結果武装高 As Decimal = 参親父.印刷設定くん.印刷比率M2P * (ハイ印刷用紙の中下高 / 印刷の中下高P)
        Dim 比率も計算結果武装幅 As Decimal = 参親父.印刷設定くん.印刷比率M2P * (Hai_印刷用紙の中下幅 / 印刷の中下幅P)
        'なんま親父に保存するは拡大率であるので
        参親父.印刷設定くん.たて拡大率 = 比率も計算結果武装高 / 比率m2p
        参親父.印刷設定くん.よこ拡大率 = 比率も計算結果武装幅 / 比率m2p

        '判定拡大縮小
        Dim 判定武装比率 As Decimal
        ' The smaller of the two ratios drives text shrinking: with 0.8 and 1.2, 0.8 is taken;
        ' auto-shrink off or a ratio of 1 or more gives 1.
        If 参親父.印刷設定くん.たて拡大率 > 参親父.印刷設定くん.よこ拡大率 Then
            判定武装比率 = 参親父.印刷設定くん.よこ拡大率
        Else
            判定武装比率 = 参親父.印刷設定くん.たて拡大率
        End If
        '列にあわせて拡大
        If 参親父.印刷設定くん.判定列にあわせて文字自動縮小 Then
            If 判定武装比率 < 1 Then
                参親父.印刷設定くん.文字縮小率 = 判定武装比率
            Else
                参親父.印刷設定くん.文字縮小率 = 1
            End If
        Else
            参親父.印刷設定くん.文字縮小率 = 1
        End If

        ' Unlike the measuring calls at offset 0, these pass the fitted ratios and the real origin
        ' points of the lower middle band.
        Dim 比率も一回武装高ミリ As Single = ぱ_工程要素くん.ノンシリ更新_取得印刷中下高P(比率も計算結果武装高, 参親父, ハイ印刷用紙中下点)
        Dim 比率も一回武装幅ミリ As Single = ぱ_工程要素くん.ノンシリ更新_取得印刷中下幅P(ぷ_開始列, ぷ_終了列, 比率も計算結果武装幅, 参親父, ハイ印刷用紙中幅点)

        '座標ジャンル
        Dim レクト_タイトル As New RectangleF(ハイ印刷用紙左幅点, ハイ印刷用紙上点, 全幅ミリ, Hai_タイトル上高ピューリッツァー)

        ' Outer frame used when the title frame is hidden: the middle bands across the full width.
        Dim レクト_中そうず対 As New RectangleF(ハイ印刷用紙左幅点, ハイ印刷用紙中上点, 全幅ミリ, Hai_印刷用紙の中上高ピューリッツァー + ハイ印刷用紙の中下高)

        ' Six regions in two rows (upper, lower) by three columns (left frame, middle, right
        ' frame).
        Dim レクト_中上左 As New RectangleF(ハイ印刷用紙左幅点, ハイ印刷用紙中上点, Hai_印刷用紙の外枠左幅, Hai_印刷用紙の中上高ピューリッツァー)
        Dim レクト_中下左 As New RectangleF(ハイ印刷用紙左幅点, ハイ印刷用紙中下点, Hai_印刷用紙の外枠左幅, ハイ印刷用紙の中下高)

        Dim レクト_中上 As New RectangleF(ハイ印刷用紙中幅点, ハイ印刷用紙中上点, Hai_印刷用紙の中下幅, Hai_印刷用紙の中上高ピューリッツァー)
        Dim レクト_中下 As New RectangleF(ハイ印刷用紙中幅点, ハイ印刷用紙中下点, Hai_印刷用紙の中下幅, ハイ印刷用紙の中下高)

        Dim レクト_中上右 As New RectangleF(ハイ印刷用紙右幅点, ハイ印刷用紙中上点, Hai_印刷用紙の外枠右幅, Hai_印刷用紙の中上高ピューリッツァー)
        Dim レクト_中下右 As New RectangleF(ハイ印刷用紙右幅点, ハイ印刷用紙中下点, Hai_印刷用紙の外枠右幅, ハイ印刷用紙の中下高)

        ' White masks in the Graphics' units, filled right after 中下描画 to hide grid drawing that
        ' runs past its band: キン上 is a strip left of the middle column, キン下 right of it, キン左 above
        ' the lower band, キン右 below the frame.
        Dim 罫線_左右はみ出し幅 As Single = 3600
        Dim 罫線_上下はみ出し高 As Single = 1000
        Dim キン上 As RectangleF = New RectangleF(ハイ印刷用紙中幅点 - 罫線_上下はみ出し高,
                                               印刷用紙の外枠上 - 罫線_上下はみ出し高, 罫線_上下はみ出し高, 罫線_左右はみ出し幅)

        Dim キン下 As RectangleF = New RectangleF(ハイ印刷用紙右幅点, 印刷用紙の外枠上 - 罫線_上下はみ出し高,
                                                 罫線_上下はみ出し高, 罫線_左右はみ出し幅)

        Dim キン左 As RectangleF = New RectangleF(全左 - 罫線_上下はみ出し高, ハイ印刷用紙中下点 - 罫線_上下はみ出し高,
                                                 罫線_左右はみ出し幅, 罫線_上下はみ出し高)

        Dim キン右 As RectangleF = New RectangleF(全左 - 罫線_上下はみ出し高, 印刷用紙の外枠上 + 全高ミリ,
                                                 罫線_左右はみ出し幅, 罫線_上下はみ出し高)


        '左端　ー　右端　列リスト
        Dim お部屋リスト As List(Of 列要素工程クラス) = 参親父.工程要素くん.中列リスト
        Dim お部屋開始部屋 As 日時クラス = お部屋リスト(ぷ_開始列).起算日
        Dim お部屋終了部屋 As 日時クラス = お部屋リスト(ぷ_終了列).終了日

        ' Inclusive day count of the range: a first column starting April 1 and a last ending
        ' April 30 gives 29 + 1 = 30 days, so each day is a thirtieth of the middle width.
        Dim まどめホムラ As Single = 日時モジュール.日数_差分_マイナス有り(お部屋開始部屋.デートタイム, お部屋終了部屋.デートタイム) + 1

        '共有のものを印刷に見立てる手段
        共有メモリ.基本日幅印刷用 = Hai_印刷用紙の中下幅 / まどめホムラ
        共有メモリ.基本行高印刷用 = 参親父.アプリ設定.ノンシリにしたい行高基本M * CSng(比率も計算結果武装高)


        't相対、Xを更新
        参親父.ノンシリ更新休日X範囲リスト(True)

        't相対、Xを更新
        If 共有メモリ.マスターモードです Then
            参親父.工程要素くん.マスター休日更新X範囲リスト(参親父, True)
        End If

        参親父.工程要素くん.ノンシリ更新_図形座標更新_印刷(参親父, 参親父.印刷設定くん.用紙拡大率)

        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        中下描画(参親父.印刷設定くん.開始列, 参親父.印刷設定くん.終了列, g, レクト_中下)

        ' The frames, upper band and title drawn after these masks paint over them.
        g.FillRectangle(マイブラシ_白, キン上)

        g.FillRectangle(マイブラシ_白, キン下)

        g.FillRectangle(マイブラシ_白, キン左)

        g.FillRectangle(マイブラシ_白, キン右)


        中上描画(参親父.印刷設定くん.開始列, 参親父.印刷設定くん.終了列, g, レクト_中上)

        '-----------用紙拡大率
        Dim 印刷セルはい As Decimal = 参親父.印刷設定くん.用紙拡大率 * 宣言.右上セル文字強制調整比率

        左下描画(g, レクト_中下左)
        画面更新左上(参親父, g, レクト_中上左, 印刷セルはい, True)
        ' 右下描画 also checks this flag, so both guards must agree.
        If 参親父.アプリ設定.右下枠_表示する Then
            右下描画(g, レクト_中下右)
            画面更新右上(参親父, g, レクト_中上右, 印刷セルはい, True)
        End If

        'タイトル帯 最外枠
        タイトル描画(g, レクト_タイトル, 参親父)

        Dim イフアイル中右 As Single = 全左 + AnotherSide枠レクト.Width

        Dim イフアイル中下 As Single = 印刷用紙の外枠上 + AnotherSide枠レクト.Height

        Dim ペンキ罫線 As Pen

        ペンキ罫線 = 参親父.色線文字くん.印刷罫線ペン(種線罫線対象.Cタイトル下, 参親父.印刷設定くん.用紙拡大率)
        ' Title underline across the full width, then vertical dividers at the middle and
        ' right-frame points and the line between the upper and lower bands.
        g.DrawLine(ペンキ罫線, 全左, ハイ印刷用紙中上点, イフアイル中右, ハイ印刷用紙中上点)

        ペンキ罫線 = 参親父.色線文字くん.印刷罫線ペン(種線罫線対象.B枠区切, 参親父.印刷設定くん.用紙拡大率)
        g.DrawLine(ペンキ罫線, ハイ印刷用紙中幅点, ハイ印刷用紙中上点, ハイ印刷用紙中幅点, イフアイル中下)

        If 参親父.アプリ設定.右下枠_表示する Then
            g.DrawLine(ペンキ罫線, ハイ印刷用紙右幅点, ハイ印刷用紙中上点, ハイ印刷用紙右幅点, イフアイル中下)
        End If
        g.DrawLine(ペンキ罫線, 全左, ハイ印刷用紙中下点,
                                        イフアイル中右, ハイ印刷用紙中下点)

        Dim ジ三角外枠() As RectangleF = {New Rectangle(0, 0, 0, 0)}
        ペンキ罫線 = 参親父.色線文字くん.印刷罫線ペン(種線罫線対象.A外周枠, 参親父.印刷設定くん.用紙拡大率)
        ' With the title frame hidden, only the middle bands are framed; otherwise the whole area
        ' inside the margins is.
        If 参親父.表紙くん.判定印刷時タイトル枠を表示しない Then
            ジ三角外枠(0) = レクト_中そうず対

        Else

            ジ三角外枠(0) = AnotherSide枠レクト

        End If

        g.DrawRectangles(ペンキ罫線, ジ三角外枠)

        '印刷ページを終了する場合は-falseで
        e.HasMorePages = False

    End Sub


    ''' <summary>
    ''' Draws the lower grid in layers: backgrounds, then rule lines, then calendar and cell text,
    ''' then the 出来高, milestone, 布袋 and progress-line overlays on top.
    ''' </summary>
    Public Sub 中下描画(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByRef g As Graphics,
                      ByVal 描画範囲レクト As RectangleF)

        ' This constant 0 is passed in the first-row position of every call.
        Const 終了行 As Integer = 0
        Dim 下ー終了行 As Integer = 参親父.工程要素くん.下行リスト.Count - 1

        '背景_ベース
        背景_ベース(g, 描画範囲レクト)
        '印刷却下
        If 参親父.アプリ設定.帳票設定_背景を白灰交互にする Then
            '背景_中上下_各行白黒交互
            背景_中上下_各行白黒交互(開始列, 終了列, 終了行, 下ー終了行, g, 描画範囲レクト, 参親父, True)
        End If
        '背景_中_各列 
        背景_中_各列(開始列, 終了列, 終了行, 下ー終了行, g, 描画範囲レクト, 参親父, True)
        '背景_中上下_各行 
        背景_中上下_各行(開始列, 終了列, 終了行, 下ー終了行, g, 描画範囲レクト, 参親父, True)
        '背景_中_各セル 
        背景_中_各セル(開始列, 終了列, 終了行, 下ー終了行, g, 描画範囲レクト, 参親父, True)

        If 共有メモリ.マスターモードです Then
            '背景_中_曜日列
            背景_中_曜日列マスター用(開始列, 終了列, 終了行, 下ー終了行, g, 描画範囲レクト, 参親父, True)

        Else
            '背景_中_曜日列 
            背景_中_曜日列(開始列, 終了列, 終了行, 下ー終了行, g, 描画範囲レクト, 参親父, True)
        End If
        '背景_文字行塗りつぶし 
        背景_文字行塗りつぶし(開始列, 終了列, 終了行, 下ー終了行, g, 描画範囲レクト, 参親父, True)

        '罫線ヨコ_中下 
        罫線ヨコ_中下(開始列, 終了列, 終了行, 下ー終了行, g, 描画範囲レクト, 参親父, True)
        '罫線タテ_中
        罫線タテ_中(開始列, 終了列, 終了行, 下ー終了行, g, 描画範囲レクト, 参親父, False, True)
        '文字カレンダー_中上下 
        文字カレンダー_中上下(開始列, 終了列, 終了行, 下ー終了行, g, 参親父, False, True)
        '文字描画各セル_中下 
        文字描画各セル_中下(開始列, 終了列, 終了行, 下ー終了行, g, 参親父, True)

        '出来高
        Dim プラ文字強制 As Decimal = CType(参親父.印刷設定くん.文字縮小率 * 参親父.印刷設定くん.用紙拡大率, Single) * 宣言.工程文字強制調整比率

        ' Overlay text scale: 文字縮小率 × 用紙拡大率 × 工程文字強制調整比率.
        If Not IsNothing(参親父.工程要素くん.出来高くん) Then
            参親父.工程要素くん.出来高くん.印刷描画(g, 参親父, CType(プラ文字強制, Single))
        End If

        If Not IsNothing(参親父.工程要素くん.オプ注意_たてマイルリスト) Then
            If 参親父.工程要素くん.オプ注意_たてマイルリスト.Count > 0 Then
                For Each 矢志駄 As 進捗線クラス In 参親父.工程要素くん.オプ注意_たてマイルリスト
                    矢志駄.描画進捗線(g, 参親父, True)
                Next
            End If
        End If

        ' Items flagged 印刷しない are drawn only after 禁止も印刷セット has been called on this instance.
        For Each ドクロ As 布袋クラス In 参親父.工程要素くん.布袋リスト
            If ドクロ.オプ要注意_印刷しない = False Then
                ドクロ.印刷描画(g, 参親父, CType(プラ文字強制, Single))
            Else
                If 印刷禁止も印刷する Then
                    ドクロ.印刷描画(g, 参親父, CType(プラ文字強制, Single))
                End If
            End If
        Next

        If 参親父.工程要素くん.進捗くん.進捗線表示する Then
            参親父.工程要素くん.進捗くん.描画進捗線(g, 参親父, True)
        End If


    End Sub

    ''' <summary>
    ''' Upper band over the same column range, with rows from 上行リスト and the upper-band flag set on
    ''' the shared line and text calls.
    ''' </summary>
    Public Sub 中上描画(ByVal 開始列 As Integer, ByVal 終了列 As Integer, ByRef g As Graphics,
                      ByVal 描画範囲レクト As RectangleF)

        Const 終了行 As Integer = 0
        Dim 上ー終了行 As Integer = 参親父.工程要素くん.上行リスト.Count - 1

        '背景_中上_各列
        背景_中上_各列(開始列, 終了列, 終了行, 上ー終了行, g, 描画範囲レクト, 参親父, True)
        '罫線ヨコ_中上
        罫線ヨコ_中上(開始列, 終了列, 終了行, 上ー終了行, g, 描画範囲レクト, 参親父, True)
        '罫線タテ_中
        罫線タテ_中(開始列, 終了列, 終了行, 上ー終了行, g, 描画範囲レクト, 参親父, True, True)
        '文字カレンダー_中上下
        文字カレンダー_中上下(開始列, 終了列, 終了行, 上ー終了行, g, 参親父, True, True)

    End Sub


    ''' <summary>
    ''' Column 0 is included only while the number column is shown; otherwise drawing starts at
    ''' column 1.
    ''' </summary>
    Public Sub 左下描画(ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF)

        Dim 開始列 As Integer
        Dim 終了列 As Integer = 参親父.アプリ設定.左下列リスト表示列数
        '番号表示中
        If 参親父.アプリ設定.帳票設定_左番号表示する Then
            開始列 = 0
        Else
            開始列 = 1
        End If
        Const 開始行 As Integer = 0
        Dim 終了行 As Integer = 参親父.工程要素くん.下行リスト.Count - 1

        '印刷却下
        If 参親父.アプリ設定.帳票設定_背景を白灰交互にする Then
            背景_中上下_各行白黒交互(開始列, 終了列, 開始行, 終了行, g, 描画範囲レクト, 参親父, True)
        End If
        '背景_左右_各セル 
        背景_左右_各セル(g, 描画範囲レクト, 種どのDGV.左下, 参親父, True)
        '罫線タテヨコ_左右 
        罫線タテヨコ_左右(g, 描画範囲レクト, 参親父, True, True)
        If 参親父.アプリ設定.帳票設定_左番号表示する Then
            '文字ヘッダー
            文字ヘッダー(開始列, 終了列, 開始行, 終了行, g, 参親父, True)
        End If
        '------------用紙拡大率
        Dim 印刷セルかたな強制 As Single = CSng(参親父.印刷設定くん.用紙拡大率) * 宣言.セル文字強制調整比率
        '文字描画各セル_左右 
        文字描画各セル左右(開始行, 終了行, g, 参親父, 種どのDGV.左下, 印刷セルかたな強制, True)
        '画像描画各セル左右 
        画像描画各セル左右(開始行, 終了行, g, 参親父, 種どのDGV.左下, 印刷セルかたな強制, True)

    End Sub

    ''' <summary>
    ''' Draws nothing when the right frame is hidden or has zero columns; otherwise columns run from
    ''' 0 to count - 1.
    ''' </summary>
    Public Sub 右下描画(ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF)

        If Not 参親父.アプリ設定.右下枠_表示する Then Exit Sub

        Const 開始列 As Integer = 0
        Dim 終了列 As Integer = 参親父.アプリ設定.右下枠リスト表示列数 - 1
        Dim 開始行 As Integer = 0
        Dim 終了行 As Integer = 参親父.工程要素くん.下行リスト.Count - 1

        If 参親父.アプリ設定.右下枠リスト表示列数 = 0 Then Exit Sub

        '印刷却下
        If 参親父.アプリ設定.帳票設定_背景を白灰交互にする Then
            背景_中上下_各行白黒交互(開始列, 終了列, 開始行, 終了行, g, 描画範囲レクト, 参親父, True)
        End If
        '背景_左右_各セル 
        背景_左右_各セル(g, 描画範囲レクト, 種どのDGV.右下, 参親父, True)
        '罫線タテヨコ_左右 
        罫線タテヨコ_左右(g, 描画範囲レクト, 参親父, False, True)

        '-----------用紙拡大率
        Dim 印刷セルこたろう強制 As Single = CSng(参親父.印刷設定くん.用紙拡大率) * 宣言.セル文字強制調整比率

        文字描画各セル左右(開始行, 終了行, g, 参親父, 種どのDGV.右下, 印刷セルこたろう強制, True)

        画像描画各セル左右(開始行, 終了行, g, 参親父, 種どのDGV.右下, 印刷セルこたろう強制, True)

    End Sub

    Public Sub タイトル描画(ByRef g As Graphics, ByVal 描画範囲レクト As RectangleF, ByRef 引親父 As 親父クラス)

        Dim ぱ_表紙 As 表紙クラス = 引親父.表紙くん
        ぱ_表紙.描画印刷(g, 描画範囲レクト, 引親父)

    End Sub

    ''' <summary>
    ''' Each configured margin, less 3 mm, is converted with 比率m2p and stored as Integer: a 10 mm
    ''' left margin moves the left edge in by 7 mm; a margin under 3 mm pushes the edge outward.
    ''' </summary>
    Private Function 用紙の余白内レクト(ByVal e As PrintPageEventArgs) As RectangleF

        Dim ぱ_印刷設定くん As 印刷設定クラス = 参親父.印刷設定くん
        Dim 用紙レクト As RectangleF = If(Not e.Graphics.VisibleClipBounds.IsEmpty, e.Graphics.VisibleClipBounds, If(e.PageSettings.Landscape, New RectangleF(0, 0, e.PageBounds.Height, e.PageBounds.Width), e.PageBounds))

        Dim 用紙の余白左x As Integer = CType(ぱ_印刷設定くん.帳票設定_用紙の余白左M - 3, Decimal) * 比率m2p
        Dim 用紙の余白右x As Integer = CType(ぱ_印刷設定くん.帳票設定_用紙の余白右M - 3, Decimal) * 比率m2p
        Dim 用紙の余白上y As Integer = CType(ぱ_印刷設定くん.帳票設定_用紙の余白上M - 3, Decimal) * 比率m2p
        Dim 用紙の余白下y As Integer = CType(ぱ_印刷設定くん.帳票設定_用紙の余白下M - 3, Decimal) * 比率m2p

        Return New RectangleF(用紙レクト.X + 用紙の余白左x, 用紙レクト.Y + 用紙の余白上y,
                                           用紙レクト.Width - 用紙の余白左x - 用紙の余白右x,
                                           用紙レクト.Height - 用紙の余白上y - 用紙の余白下y)
    End Function

    ''' <summary>
    ''' The flag stays set for the life of this instance.
    ''' </summary>
    Friend Sub 禁止も印刷セット()
        印刷禁止も印刷する = True
    End Sub

End Class
