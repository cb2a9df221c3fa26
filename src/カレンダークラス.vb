''' <summary>
''' Provides a one-month MonthCalendar with azure backgrounds, black text and no today marker, and a
''' dialog that hosts it. The dialog bolds either designated working days or holidays, by a mode
''' fixed at construction, and sends each single-day pick to the holiday object's handler for that
''' mode before redrawing.
''' </summary>
Public Class カレンダークラス : Inherits MonthCalendar
    Public Sub New()
        Me.TitleBackColor = Color.Azure
        Me.TrailingForeColor = Color.Black
        Me.TitleForeColor = Color.Black
        Me.BackColor = Color.Azure

        Me.ShowToday = False
        Me.ShowTodayCircle = False

        Me.Font = New Font("Meiryo UI", 12, FontStyle.Regular)

        Me.DoubleBuffered = True
        Me.CalendarDimensions = New System.Drawing.Size(1, 1)

        Me.Dock = DockStyle.Top
    End Sub
End Class
    Public Class ダイアログ_カレンダー


        Public 参親父 As 親父クラス
        Public 参休日 As 休日クラス
        Private 稼働日モードです As Boolean


        Public Sub New(ByRef 引親父 As 親父クラス, 稼働日です As Boolean)

            ' この呼び出しはデザイナーで必要です。
            InitializeComponent()

            ' InitializeComponent() 呼び出しの後で初期化を追加します。

            稼働日モードです = 稼働日です

            参親父 = 引親父

            参休日 = 参親父.アプリ設定.休日くん


            Me.Controls.Add(カレンダー)

            画面更新()

        End Sub

        ''' <summary>
        ''' Calls ノンシリ更新 on the holiday object before reading its lists, then replaces the whole
        ''' BoldedDates set with the list for the current mode.
        ''' </summary>
        Public Sub 画面更新()
            参休日.ノンシリ更新(参親父, True)

            Dim d As Date()

            If 稼働日モードです Then
                d = 参休日.指定稼働日リスト.ToArray
            Else
                d = 参休日.ノンシリ後の休日リスト.ToArray

            End If

            Me.カレンダー.BoldedDates = d

        End Sub


        Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
            Me.Close()
            Exit Sub

        End Sub
        Public Sub カレンダークリック()


            Dim d開始 As DateTime = Me.カレンダー.SelectionStart
            Dim d終了 As DateTime = Me.カレンダー.SelectionEnd

            ' A drag over several days gives a nonzero difference and skips the handlers; the
            ' redraw below runs either way.
            If 日時モジュール.日数_差分_マイナス無し(d開始, d終了) = 0 Then

                If 稼働日モードです Then
                    参休日.指定日クリック_稼働日モード(d開始, 参親父)
                Else
                    参休日.指定日クリック(d開始, 参親父)
                End If

            End If

            画面更新()
            Exit Sub


        End Sub

        Private Sub カレンダー_DateSelected(sender As Object, e As DateRangeEventArgs) Handles カレンダー.DateSelected
            カレンダークリック()
        End Sub

    End Class
