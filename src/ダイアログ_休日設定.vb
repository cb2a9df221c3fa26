''' <summary>
''' Dialog for editing the holiday settings held in the shared settings object reached through
''' 参親父.アプリ設定.休日くん: weekday flags, a list of designated holidays and a list of designated working
''' days. Every edit path writes straight into that object and then calls 画面更新, which runs ノンシリ更新
''' and rebuilds both list views and the seven checkboxes from the object, so the screen never holds
''' its own copy of the data. Other paths replace the holiday object from a file, save a copy of it,
''' clear both lists, or fill one list with built-in dates for the current and next year. Two public
''' flags tell the caller how the dialog was closed.
''' </summary>
Public Class ダイアログ_休日設定

    ''' <summary>
    ''' Shared reference used by every handler; since edits are written into it at once, closing the
    ''' dialog by any button keeps them, and nothing here rolls them back.
    ''' </summary>
    Dim 参親父 As 親父クラス
    Dim 起動時です As Boolean = True
    ''' <summary>
    ''' Set to True only by Button1 just before closing; closing through Button6 leaves it False
    ''' even though edits have already been applied.
    ''' </summary>
    Public 変更しました As Boolean = False
    ''' <summary>
    ''' Set to True only by ToolStripButton1 just before closing, so the caller can tell that path
    ''' apart from the others.
    ''' </summary>
    Public 休日の色設定する As Boolean = False

    Public Sub New(ByRef 引親父 As 親父クラス)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' Columns are added once here, while 画面更新 clears only Items, so repeated refreshes never
        ' duplicate the column.
        LB指定休日.Columns.Add("日付", 200, HorizontalAlignment.Left)
        LB指定稼働日.Columns.Add("日付", 200, HorizontalAlignment.Left)

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        参親父 = 引親父

        画面更新()
        起動時です = False
    End Sub

    ''' <summary>
    ''' Rebuilds both list views and the weekday checkboxes from the current holiday object; it is
    ''' called after each change so the display always matches the data.
    ''' </summary>
    Public Sub 画面更新()

        参親父.アプリ設定.休日くん.ノンシリ更新(参親父, True)

        LB指定休日.Items.Clear()
        ' Details view is needed for the single column added in the constructor to show; setting
        ' it on each refresh keeps the display consistent.
        LB指定休日.View = System.Windows.Forms.View.Details
        For Each item In 参親父.アプリ設定.休日くん.指定休日リスト
            Dim lvItem As New ListViewItem
            ' The long date text is the only thing stored on the item, and コマンド日付削除 parses it back
            ' into a Date, so both must use the same culture.
            lvItem.Text = item.ToLongDateString
            LB指定休日.Items.Add(lvItem) '項目の追加
        Next

        LB指定稼働日.Items.Clear()
        LB指定稼働日.View = System.Windows.Forms.View.Details
        For Each item In 参親父.アプリ設定.休日くん.指定稼働日リスト
            Dim lvItem As New ListViewItem
            lvItem.Text = item.ToLongDateString
            LB指定稼働日.Items.Add(lvItem) '項目の追加
        Next


        ' The checkboxes only mirror the stored flags; the MouseDown handlers below change the
        ' flags and then come back here to update the boxes.
        CH日.Checked = 参親父.アプリ設定.休日くん.基本休日_日
        Ch月.Checked = 参親父.アプリ設定.休日くん.基本休日_月
        Ch火.Checked = 参親父.アプリ設定.休日くん.基本休日_火
        Ch水.Checked = 参親父.アプリ設定.休日くん.基本休日_水
        Ch木.Checked = 参親父.アプリ設定.休日くん.基本休日_木
        Ch金.Checked = 参親父.アプリ設定.休日くん.基本休日_金
        Ch土.Checked = 参親父.アプリ設定.休日くん.基本休日_土

    End Sub

    ''' <summary>
    ''' Removes the checked rows from a date list. Each row's text, written by 画面更新 with
    ''' ToLongDateString, is parsed back and cut to its date part. Those dates go to リスト_指定リストで除外,
    ''' and because 元リスト is ByRef, its result replaces the caller's list. Then the holiday object is
    ''' updated and the view rebuilt.
    ''' </summary>
    Public Sub コマンド日付削除(ByRef リストビュー As ListView, ByRef 元リスト As List(Of Date))
        Dim 土曜セット As New List(Of Date)
        Dim 枝 As ListViewItem
        For Each 枝 In リストビュー.CheckedItems
            ' Date.Parse throws if the text cannot be read in the current culture; nothing here
            ' catches it.
            Dim 変換後 As Date = Date.Parse(枝.Text)
            土曜セット.Add(変換後.Date)
        Next
        元リスト = リスト_指定リストで除外(元リスト, 土曜セット)
        参親父.アプリ設定.休日くん.ノンシリ更新(参親父, False)
        画面更新()
    End Sub
    ''' <summary>
    ''' Opens the calendar dialog modally with False, disposes it, then refreshes so that any
    ''' changes it made to the shared settings appear here.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim ダコレ As New ダイアログ_カレンダー(参親父, False)
        ダコレ.ShowDialog()
        ダコレ.Dispose()
        画面更新()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        変更しました = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Flips the stored Sunday flag rather than reading the checkbox state, then lets 画面更新 set
    ''' Checked from the flag; the six handlers below do the same for the other weekdays.
    ''' </summary>
    Private Sub CH日_MouseDown(sender As Object, e As MouseEventArgs) Handles CH日.MouseDown
        If 参親父.アプリ設定.休日くん.基本休日_日 = True Then
            参親父.アプリ設定.休日くん.基本休日_日 = False
        Else
            参親父.アプリ設定.休日くん.基本休日_日 = True
        End If
        画面更新()
    End Sub

    Private Sub CH月_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch月.MouseDown
        If 参親父.アプリ設定.休日くん.基本休日_月 = True Then
            参親父.アプリ設定.休日くん.基本休日_月 = False
        Else
            参親父.アプリ設定.休日くん.基本休日_月 = True
        End If
        画面更新()
    End Sub

    Private Sub CH火_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch火.MouseDown
        If 参親父.アプリ設定.休日くん.基本休日_火 = True Then
            参親父.アプリ設定.休日くん.基本休日_火 = False
        Else
            参親父.アプリ設定.休日くん.基本休日_火 = True
        End If
        画面更新()
    End Sub

    Private Sub CH水_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch水.MouseDown
        If 参親父.アプリ設定.休日くん.基本休日_水 = True Then
            参親父.アプリ設定.休日くん.基本休日_水 = False
        Else
            参親父.アプリ設定.休日くん.基本休日_水 = True
        End If
        画面更新()
    End Sub

    Private Sub CH木_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch木.MouseDown
        If 参親父.アプリ設定.休日くん.基本休日_木 = True Then
            参親父.アプリ設定.休日くん.基本休日_木 = False
        Else
            参親父.アプリ設定.休日くん.基本休日_木 = True
        End If
        画面更新()
    End Sub

    Private Sub CH金_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch金.MouseDown
        If 参親父.アプリ設定.休日くん.基本休日_金 = True Then
            参親父.アプリ設定.休日くん.基本休日_金 = False
        Else
            参親父.アプリ設定.休日くん.基本休日_金 = True
        End If
        画面更新()
    End Sub

    Private Sub CH土_MouseDown(sender As Object, e As MouseEventArgs) Handles Ch土.MouseDown
        If 参親父.アプリ設定.休日くん.基本休日_土 = True Then
            参親父.アプリ設定.休日くん.基本休日_土 = False
        Else
            参親父.アプリ設定.休日くん.基本休日_土 = True
        End If
        画面更新()

    End Sub

    ''' <summary>
    ''' Closes without setting either public flag.
    ''' </summary>
    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Same as Button3_Click but passes True to the calendar dialog.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim ダコレ As New ダイアログ_カレンダー(参親父, True)
        ダコレ.ShowDialog()
        ダコレ.Dispose()
        画面更新()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        コマンド日付削除(LB指定稼働日, 参親父.アプリ設定.休日くん.指定稼働日リスト)
    End Sub

    ''' <summary>
    ''' Asks for a file name, then stops with a message if it is empty or already exists, so an
    ''' existing file is never overwritten from here. A copy made by 深コピ is saved, and a False
    ''' result and an exception both produce the same failure message.
    ''' </summary>
    Public Sub ファイルコマンド_保存_カレンダー名前をつけて()
        Dim FSO As New FSOクラス
        Dim ファイル名 As String = FSO.ファイル保存ダイアログからファイル名取得_カレンダー()
        If ファイル名 = "" Then
            MsgBox("ファイル名が指定されませんでした")
            Return
        End If
        If System.IO.File.Exists(ファイル名) Then
            MsgBox("既に同じ名前のファイルがありますので、他の名前で保存してください。")
            Return
        End If

        Try
            Dim 深 As 休日クラス = 参親父.アプリ設定.休日くん.深コピ
            Dim 成否 As Boolean = FSO.ファイル保存_カレンダー(ファイル名, 深)
            If 成否 Then MsgBox("休日設定を名前をつけてファイルに保存しました") Else MsgBox("ファイルの保存に失敗しました。")
        Catch ex As Exception
            MsgBox("ファイルの保存に失敗しました。")
        End Try

    End Sub

    ''' <summary>
    ''' An empty name from the open dialog means the user cancelled, so it returns quietly. Success
    ''' is judged only by whether 掘り出し物 came back non-Nothing. On success the whole holiday object
    ''' on the settings is replaced by a 深コピ of the loaded one, which is updated and shown. Any
    ''' exception shows a single "could not open" message and leaves the settings unchanged.
    ''' </summary>
    Public Sub ファイルコマンド_読込_カレンダー()
        Dim FSO As New FSOクラス
        Dim ファイル名 As String = FSO.ファイル開くダイアログからファイル名取得_カレンダー()
        If ファイル名 = "" Then
            Return
        End If
        Try
            Dim 掘り出し物 As 休日クラス = Nothing
            Dim 成否 As Boolean = FSO.既存ファイル開く_カレンダー(ファイル名, 掘り出し物)
            If IsNothing(掘り出し物) Then
                MsgBox("読込失敗")
                Return
            End If
            参親父.アプリ設定.休日くん = 掘り出し物.深コピ
            参親父.アプリ設定.休日くん.ノンシリ更新(参親父, False)
            画面更新()
        Catch ex As Exception
            MsgBox("ファイルを開けませんでした。")
        End Try
    End Sub

    Private Sub ファイルから開くToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ファイルから開くToolStripMenuItem.Click
        ファイルコマンド_読込_カレンダー()
    End Sub

    Private Sub ファイルに保存ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ファイルに保存ToolStripMenuItem.Click
        ファイルコマンド_保存_カレンダー名前をつけて()
    End Sub

    Private Sub 祝日をクリアToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 祝日をクリアToolStripMenuItem.Click
        コマンド全てクリア()
    End Sub

    ''' <summary>
    ''' After a Yes answer both date lists are replaced with empty lists. The weekday flags are left
    ''' as they are, and any other answer changes nothing.
    ''' </summary>
    Public Sub コマンド全てクリア()
        Dim ans As Integer = MsgBox("休日設定を全てクリアしますか?", vbYesNo)
        If ans = vbYes Then
            参親父.アプリ設定.休日くん.指定休日リスト = New List(Of Date)
            参親父.アプリ設定.休日くん.指定稼働日リスト = New List(Of Date)
            参親父.アプリ設定.休日くん.ノンシリ更新(参親父, False)
            画面更新()
        End If

    End Sub

    Private Sub 祝日は休みToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 祝日は休みToolStripMenuItem.Click
        コマンド標準セット休日()
    End Sub

    Private Sub 祝日は作業のある休日ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 祝日は作業のある休日ToolStripMenuItem.Click
        コマンド標準セット工事のある休日()
    End Sub

    ''' <summary>
    ''' Clears both lists, then fills the designated-holiday list with the built-in dates; the
    ''' working-day list stays empty.
    ''' </summary>
    Public Sub コマンド標準セット休日()
        Dim ans As Integer = MsgBox("現在の設定をクリアして標準設定を読み込みますか？", vbYesNo)

        If ans = vbYes Then
            参親父.アプリ設定.休日くん.指定休日リスト = New List(Of Date)
            参親父.アプリ設定.休日くん.指定稼働日リスト = New List(Of Date)
            リストセット(参親父.アプリ設定.休日くん.指定休日リスト)
            参親父.アプリ設定.休日くん.ノンシリ更新(参親父, False)
            画面更新()
            ' Shown only after the lists have been replaced and the screen refreshed.
            MsgBox("標準設定を読み込みました" & vbCrLf & "データは2020年10月23日時点の" & vbCrLf & "「日めくりカレンダー.com」に記載の予測日です" & vbCrLf & "確定日ではありませんのでご注意ください。")
        End If
    End Sub

    ''' <summary>
    ''' Mirror of コマンド標準セット休日: the built-in dates go into the designated working-day list and the
    ''' holiday list stays empty.
    ''' </summary>
    Public Sub コマンド標準セット工事のある休日()
        Dim ans As Integer = MsgBox("現在の設定をクリアして標準設定を読み込みますか？", vbYesNo)

        If ans = vbYes Then
            参親父.アプリ設定.休日くん.指定休日リスト = New List(Of Date)
            参親父.アプリ設定.休日くん.指定稼働日リスト = New List(Of Date)
            リストセット(参親父.アプリ設定.休日くん.指定稼働日リスト)
            参親父.アプリ設定.休日くん.ノンシリ更新(参親父, False)
            画面更新()
            MsgBox("標準設定を読み込みました" & vbCrLf & "データは2020年10月23日時点の" & vbCrLf & "「日めくりカレンダー.com」に記載の予測日です" & vbCrLf & "確定日ではありませんのでご注意ください。")
        End If
    End Sub



    ''' <summary>
    ''' Replaces the passed list with a new one and fills it with the built-in dates for the current
    ''' year and the following year. Because the parameter is ByRef, the new list takes the caller's
    ''' place. For example, in 2025 it adds the 16 dates of セット2025 and the 17 of セット2026, giving 33
    ''' dates.
    ''' </summary>
    Private Sub リストセット(ByRef 参リスト As List(Of Date))
        参リスト = New List(Of Date)
        ' Only years 2020 to 2030 have a Case, so in any other year the list is left empty and no
        ' error is raised.
        Select Case Today.Year
            Case 2020
                セット2020(参リスト)
                セット2021(参リスト)
            Case 2021
                セット2021(参リスト)
                セット2022(参リスト)
            Case 2022
                セット2022(参リスト)
                セット2023(参リスト)
            Case 2023
                セット2023(参リスト)
                セット2024(参リスト)
            Case 2024
                セット2024(参リスト)
                セット2025(参リスト)
            Case 2025
                セット2025(参リスト)
                セット2026(参リスト)
            Case 2026
                セット2026(参リスト)
                セット2027(参リスト)
            Case 2027
                セット2027(参リスト)
                セット2028(参リスト)
            Case 2028
                セット2028(参リスト)
                セット2029(参リスト)
            Case 2029
                セット2029(参リスト)
                セット2030(参リスト)
            Case 2030
                セット2030(参リスト)
                セット2031(参リスト)
        End Select

    End Sub

    ''' <summary>
    ''' Each セットYYYY method appends its fixed dates in calendar order without clearing or checking
    ''' for duplicates, so running one twice would add the dates twice.
    ''' </summary>
    Private Sub セット2020(ByRef 参リスト As List(Of Date))
        参リスト.Add(New Date(2020, 9, 21))
        参リスト.Add(New Date(2020, 9, 22))
        参リスト.Add(New Date(2020, 11, 3))
        参リスト.Add(New Date(2020, 11, 23))
    End Sub
    Private Sub セット2021(ByRef 参リスト As List(Of Date))
        参リスト.Add(New Date(2021, 1, 1))
        参リスト.Add(New Date(2021, 1, 11))
        参リスト.Add(New Date(2021, 2, 11))
        参リスト.Add(New Date(2021, 2, 23))
        参リスト.Add(New Date(2021, 3, 20))
        参リスト.Add(New Date(2021, 4, 29))
        参リスト.Add(New Date(2021, 5, 3))
        参リスト.Add(New Date(2021, 5, 4))
        参リスト.Add(New Date(2021, 5, 5))
        参リスト.Add(New Date(2021, 7, 19))
        参リスト.Add(New Date(2021, 8, 11))
        参リスト.Add(New Date(2021, 9, 20))
        参リスト.Add(New Date(2021, 9, 23))
        参リスト.Add(New Date(2021, 10, 11))
        参リスト.Add(New Date(2021, 11, 3))
        参リスト.Add(New Date(2021, 11, 23))
    End Sub

    Private Sub セット2022(ByRef 参リスト As List(Of Date))
        参リスト.Add(New Date(2022, 1, 1))
        参リスト.Add(New Date(2022, 1, 10))
        参リスト.Add(New Date(2022, 2, 11))
        参リスト.Add(New Date(2022, 2, 23))
        参リスト.Add(New Date(2022, 3, 21))
        参リスト.Add(New Date(2022, 4, 29))
        参リスト.Add(New Date(2022, 5, 3))
        参リスト.Add(New Date(2022, 5, 4))
        参リスト.Add(New Date(2022, 5, 5))
        参リスト.Add(New Date(2022, 7, 18))
        参リスト.Add(New Date(2022, 8, 11))
        参リスト.Add(New Date(2022, 9, 19))
        参リスト.Add(New Date(2022, 9, 23))
        参リスト.Add(New Date(2022, 10, 10))
        参リスト.Add(New Date(2022, 11, 3))
        参リスト.Add(New Date(2022, 11, 23))
    End Sub
    Private Sub セット2023(ByRef 参リスト As List(Of Date))
        参リスト.Add(New Date(2023, 1, 2))
        参リスト.Add(New Date(2023, 1, 9))
        参リスト.Add(New Date(2023, 2, 11))
        参リスト.Add(New Date(2023, 2, 23))
        参リスト.Add(New Date(2023, 3, 21))
        参リスト.Add(New Date(2023, 4, 29))
        参リスト.Add(New Date(2023, 5, 3))
        参リスト.Add(New Date(2023, 5, 4))
        参リスト.Add(New Date(2023, 5, 5))
        参リスト.Add(New Date(2023, 7, 17))
        参リスト.Add(New Date(2023, 8, 11))
        参リスト.Add(New Date(2023, 9, 18))
        参リスト.Add(New Date(2023, 9, 23))
        参リスト.Add(New Date(2023, 10, 9))
        参リスト.Add(New Date(2023, 11, 3))
        参リスト.Add(New Date(2023, 11, 23))
    End Sub

    Private Sub セット2024(ByRef 参リスト As List(Of Date))
        参リスト.Add(New Date(2024, 1, 1))
        参リスト.Add(New Date(2024, 1, 8))
        参リスト.Add(New Date(2024, 2, 12))
        参リスト.Add(New Date(2024, 2, 23))
        参リスト.Add(New Date(2024, 3, 20))
        参リスト.Add(New Date(2024, 4, 29))
        参リスト.Add(New Date(2024, 5, 3))
        参リスト.Add(New Date(2024, 5, 4))
        参リスト.Add(New Date(2024, 5, 6))
        参リスト.Add(New Date(2024, 7, 15))
        参リスト.Add(New Date(2024, 8, 12))
        参リスト.Add(New Date(2024, 9, 16))
        参リスト.Add(New Date(2024, 9, 23))
        参リスト.Add(New Date(2024, 10, 14))
        参リスト.Add(New Date(2024, 11, 4))
        参リスト.Add(New Date(2024, 11, 23))
    End Sub
    Private Sub セット2025(ByRef 参リスト As List(Of Date))
        参リスト.Add(New Date(2025, 1, 1))
        参リスト.Add(New Date(2025, 1, 13))
        参リスト.Add(New Date(2025, 2, 11))
        参リスト.Add(New Date(2025, 2, 24))
        参リスト.Add(New Date(2025, 3, 20))
        参リスト.Add(New Date(2025, 4, 29))
        参リスト.Add(New Date(2025, 5, 3))
        参リスト.Add(New Date(2025, 5, 5))
        参リスト.Add(New Date(2025, 5, 6))
        参リスト.Add(New Date(2025, 7, 21))
        参リスト.Add(New Date(2025, 8, 11))
        参リスト.Add(New Date(2025, 9, 15))
        参リスト.Add(New Date(2025, 9, 23))
        参リスト.Add(New Date(2025, 10, 13))
        参リスト.Add(New Date(2025, 11, 3))
        参リスト.Add(New Date(2025, 11, 24))
    End Sub

    Private Sub セット2026(ByRef 参リスト As List(Of Date))
        参リスト.Add(New Date(2026, 1, 1))
        参リスト.Add(New Date(2026, 1, 12))
        参リスト.Add(New Date(2026, 2, 11))
        参リスト.Add(New Date(2026, 2, 23))
        参リスト.Add(New Date(2026, 3, 20))
        参リスト.Add(New Date(2026, 4, 29))
        参リスト.Add(New Date(2026, 5, 4))
        参リスト.Add(New Date(2026, 5, 5))
        参リスト.Add(New Date(2026, 5, 6))
        参リスト.Add(New Date(2026, 7, 20))
        参リスト.Add(New Date(2026, 8, 11))
        参リスト.Add(New Date(2026, 9, 21))
        参リスト.Add(New Date(2026, 9, 22))
        参リスト.Add(New Date(2026, 9, 23))
        参リスト.Add(New Date(2026, 10, 12))
        参リスト.Add(New Date(2026, 11, 3))
        参リスト.Add(New Date(2026, 11, 23))
    End Sub

    Private Sub セット2027(ByRef 参リスト As List(Of Date))
        参リスト.Add(New Date(2027, 1, 1))
        参リスト.Add(New Date(2027, 1, 11))
        参リスト.Add(New Date(2027, 2, 11))
        参リスト.Add(New Date(2027, 2, 23))
        参リスト.Add(New Date(2027, 3, 22))
        参リスト.Add(New Date(2027, 4, 29))
        参リスト.Add(New Date(2027, 5, 3))
        参リスト.Add(New Date(2027, 5, 4))
        参リスト.Add(New Date(2027, 5, 5))
        参リスト.Add(New Date(2027, 7, 19))
        参リスト.Add(New Date(2027, 8, 11))
        参リスト.Add(New Date(2027, 9, 20))
        参リスト.Add(New Date(2027, 9, 23))
        参リスト.Add(New Date(2027, 10, 11))
        参リスト.Add(New Date(2027, 11, 3))
        参リスト.Add(New Date(2027, 11, 23))
    End Sub


    Private Sub セット2028(ByRef 参リスト As List(Of Date))
        参リスト.Add(New Date(2028, 1, 1))
        参リスト.Add(New Date(2028, 1, 10))
        参リスト.Add(New Date(2028, 2, 11))
        参リスト.Add(New Date(2028, 2, 23))
        参リスト.Add(New Date(2028, 3, 20))
        参リスト.Add(New Date(2028, 4, 29))
        参リスト.Add(New Date(2028, 5, 3))
        参リスト.Add(New Date(2028, 5, 4))
        参リスト.Add(New Date(2028, 5, 5))
        参リスト.Add(New Date(2028, 7, 17))
        参リスト.Add(New Date(2028, 8, 11))
        参リスト.Add(New Date(2028, 9, 18))
        参リスト.Add(New Date(2028, 9, 22))
        参リスト.Add(New Date(2028, 10, 9))
        参リスト.Add(New Date(2028, 11, 3))
        参リスト.Add(New Date(2028, 11, 23))
    End Sub

    Private Sub セット2029(ByRef 参リスト As List(Of Date))
        参リスト.Add(New Date(2029, 1, 1))
        参リスト.Add(New Date(2029, 1, 8))
        参リスト.Add(New Date(2029, 2, 12))
        参リスト.Add(New Date(2029, 2, 23))
        参リスト.Add(New Date(2029, 3, 20))
        参リスト.Add(New Date(2029, 4, 30))
        参リスト.Add(New Date(2029, 5, 3))
        参リスト.Add(New Date(2029, 5, 4))
        参リスト.Add(New Date(2029, 5, 5))
        参リスト.Add(New Date(2029, 7, 16))
        参リスト.Add(New Date(2029, 8, 11))
        参リスト.Add(New Date(2029, 9, 17))
        参リスト.Add(New Date(2029, 9, 24))
        参リスト.Add(New Date(2029, 10, 8))
        参リスト.Add(New Date(2029, 11, 3))
        参リスト.Add(New Date(2029, 11, 23))
    End Sub


    Private Sub セット2030(ByRef 参リスト As List(Of Date))
        参リスト.Add(New Date(2030, 1, 1))
        参リスト.Add(New Date(2030, 1, 14))
        参リスト.Add(New Date(2030, 2, 11))
        参リスト.Add(New Date(2030, 2, 23))
        参リスト.Add(New Date(2030, 3, 20))
        参リスト.Add(New Date(2030, 4, 29))
        参リスト.Add(New Date(2030, 5, 3))
        参リスト.Add(New Date(2030, 5, 4))
        参リスト.Add(New Date(2030, 5, 6))
        参リスト.Add(New Date(2030, 7, 15))
        参リスト.Add(New Date(2030, 8, 12))
        参リスト.Add(New Date(2030, 9, 16))
        参リスト.Add(New Date(2030, 9, 23))
        参リスト.Add(New Date(2030, 10, 14))
        参リスト.Add(New Date(2030, 11, 4))
        参リスト.Add(New Date(2030, 11, 23))
    End Sub


    Private Sub セット2031(ByRef 参リスト As List(Of Date))
        参リスト.Add(New Date(2031, 1, 1))
        参リスト.Add(New Date(2031, 1, 13))
        参リスト.Add(New Date(2031, 2, 11))
        参リスト.Add(New Date(2031, 2, 24))
        参リスト.Add(New Date(2031, 3, 21))
        参リスト.Add(New Date(2031, 4, 29))
        参リスト.Add(New Date(2031, 5, 3))
        参リスト.Add(New Date(2031, 5, 5))
        参リスト.Add(New Date(2031, 5, 6))
        参リスト.Add(New Date(2031, 7, 21))
        参リスト.Add(New Date(2031, 8, 11))
        参リスト.Add(New Date(2031, 9, 15))
        参リスト.Add(New Date(2031, 9, 23))
        参リスト.Add(New Date(2031, 10, 13))
        参リスト.Add(New Date(2031, 11, 3))
        参リスト.Add(New Date(2031, 11, 24))
    End Sub


    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        ' Only shows a hint that Saturday gets colored when it is registered as a holiday; no
        ' settings are changed.
        MsgBox("土曜日にも着色したい場合は" & vbCrLf &
               "土曜日を「休日」として登録してください ")
    End Sub

    ''' <summary>
    ''' Closes with 休日の色設定する set; 変更しました is left as it was.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        休日の色設定する = True
        Me.Close()
    End Sub
End Class
