''' <summary>
''' Presents a grid of buttons, each tied to a fixed integer code, and records which one the user
''' picked. Every code button's handler funnels into コマンドクリック, which stores the code in 決定番号, sets
''' 決定しました and closes the form. The cancel button closes without touching either field. A caller can
''' read 決定しました to tell a pick from a cancel, and then read 決定番号 for the code.
''' </summary>
Public Class ダイアログ_マーカー選択

    ''' <summary>
    ''' True only after a click has gone through コマンドクリック; cancelling, or closing the window any
    ''' other way, leaves it False. Nothing in the class resets it, so a reused instance keeps the
    ''' value from an earlier pick.
    ''' </summary>
    Friend 決定しました As Boolean = False
    ''' <summary>
    ''' Code of the chosen button. No handler passes 0, so the default 0 means no pick has been made
    ''' on this instance. Codes fall in groups: 1–4, then 11–14 and so on up to 81–84, then 101–112
    ''' and 201–212.
    ''' </summary>
    Friend 決定番号 As Integer = 0

    ''' <summary>
    ''' Shared endpoint for every code button. Because it is Public, other code can call it too, and
    ''' any integer is accepted since no range check is made.
    ''' </summary>
    Public Sub コマンドクリック(ByVal 指定番号 As Integer)
        決定番号 = 指定番号
        決定しました = True
        ' Both fields are set before Close, so they already hold the result when the closing
        ' events run and the modal call returns.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Its Handles clause binds it to the cancel button whatever the method name says. Closing here
    ''' skips コマンドクリック, so both result fields keep their prior values.
    ''' </summary>
    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Bボタンキャンセル.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each handler passes the digits in its button's name as the code, with a leading zero
    ''' dropped: Bボタン01 gives 1, and Bボタン23 would give 23.
    ''' </summary>
    Private Sub Bボタン01_Click(sender As Object, e As EventArgs) Handles Bボタン01.Click
        コマンドクリック(1)
    End Sub

    Private Sub Bボタン02_Click(sender As Object, e As EventArgs) Handles Bボタン02.Click
        コマンドクリック(2)
    End Sub

    Private Sub Bボタン03_Click(sender As Object, e As EventArgs) Handles Bボタン03.Click
        コマンドクリック(3)
    End Sub

    ''' <summary>
    ''' The tens digit picks the group and the units digit the position inside it, so Bボタン11 through
    ''' Bボタン13 give 11, 12 and 13.
    ''' </summary>
    Private Sub Bボタン11_Click(sender As Object, e As EventArgs) Handles Bボタン11.Click
        コマンドクリック(11)
    End Sub

    Private Sub Bボタン12_Click(sender As Object, e As EventArgs) Handles Bボタン12.Click
        コマンドクリック(12)
    End Sub

    Private Sub Bボタン13_Click(sender As Object, e As EventArgs) Handles Bボタン13.Click
        コマンドクリック(13)
    End Sub

    Private Sub Bボタン21_Click(sender As Object, e As EventArgs) Handles Bボタン21.Click
        コマンドクリック(21)
    End Sub

    Private Sub Bボタン22_Click(sender As Object, e As EventArgs) Handles Bボタン22.Click
        コマンドクリック(22)
    End Sub

    Private Sub Bボタン23_Click(sender As Object, e As EventArgs) Handles Bボタン23.Click
        コマンドクリック(23)
    End Sub

    Private Sub Bボタン31_Click(sender As Object, e As EventArgs) Handles Bボタン31.Click
        コマンドクリック(31)
    End Sub

    Private Sub Bボタン32_Click(sender As Object, e As EventArgs) Handles Bボタン32.Click
        コマンドクリック(32)
    End Sub

    Private Sub Bボタン33_Click(sender As Object, e As EventArgs) Handles Bボタン33.Click
        コマンドクリック(33)
    End Sub

    Private Sub Bボタン41_Click(sender As Object, e As EventArgs) Handles Bボタン41.Click
        コマンドクリック(41)
    End Sub

    Private Sub Bボタン42_Click(sender As Object, e As EventArgs) Handles Bボタン42.Click
        コマンドクリック(42)
    End Sub

    Private Sub Bボタン43_Click(sender As Object, e As EventArgs) Handles Bボタン43.Click
        コマンドクリック(43)
    End Sub

    Private Sub Bボタン51_Click(sender As Object, e As EventArgs) Handles Bボタン51.Click
        コマンドクリック(51)
    End Sub

    Private Sub Bボタン52_Click(sender As Object, e As EventArgs) Handles Bボタン52.Click
        コマンドクリック(52)
    End Sub

    Private Sub Bボタン53_Click(sender As Object, e As EventArgs) Handles Bボタン53.Click
        コマンドクリック(53)
    End Sub

    Private Sub Bボタン61_Click(sender As Object, e As EventArgs) Handles Bボタン61.Click
        コマンドクリック(61)
    End Sub

    Private Sub Bボタン62_Click(sender As Object, e As EventArgs) Handles Bボタン62.Click
        コマンドクリック(62)
    End Sub

    Private Sub Bボタン63_Click(sender As Object, e As EventArgs) Handles Bボタン63.Click
        コマンドクリック(63)
    End Sub

    Private Sub Bボタン71_Click(sender As Object, e As EventArgs) Handles Bボタン71.Click
        コマンドクリック(71)
    End Sub

    Private Sub Bボタン72_Click(sender As Object, e As EventArgs) Handles Bボタン72.Click
        コマンドクリック(72)
    End Sub

    Private Sub Bボタン73_Click(sender As Object, e As EventArgs) Handles Bボタン73.Click
        コマンドクリック(73)
    End Sub

    Private Sub Bボタン81_Click(sender As Object, e As EventArgs) Handles Bボタン81.Click
        コマンドクリック(81)
    End Sub

    Private Sub Bボタン82_Click(sender As Object, e As EventArgs) Handles Bボタン82.Click
        コマンドクリック(82)
    End Sub

    Private Sub Bボタン83_Click(sender As Object, e As EventArgs) Handles Bボタン83.Click
        コマンドクリック(83)
    End Sub

    ''' <summary>
    ''' The fourth member of each group (4, then 14 through 84) is wired here after all the first
    ''' three members. Handler order in the file therefore does not follow code order.
    ''' </summary>
    Private Sub Bボタン04_Click(sender As Object, e As EventArgs) Handles Bボタン04.Click
        コマンドクリック(4)
    End Sub

    Private Sub Bボタン14_Click(sender As Object, e As EventArgs) Handles Bボタン14.Click
        コマンドクリック(14)
    End Sub

    Private Sub Bボタン24_Click(sender As Object, e As EventArgs) Handles Bボタン24.Click
        コマンドクリック(24)
    End Sub

    Private Sub Bボタン34_Click(sender As Object, e As EventArgs) Handles Bボタン34.Click
        コマンドクリック(34)
    End Sub

    Private Sub Bボタン44_Click(sender As Object, e As EventArgs) Handles Bボタン44.Click
        コマンドクリック(44)
    End Sub

    Private Sub Bボタン54_Click(sender As Object, e As EventArgs) Handles Bボタン54.Click
        コマンドクリック(54)
    End Sub

    Private Sub Bボタン64_Click(sender As Object, e As EventArgs) Handles Bボタン64.Click
        コマンドクリック(64)
    End Sub

    Private Sub Bボタン74_Click(sender As Object, e As EventArgs) Handles Bボタン74.Click
        コマンドクリック(74)
    End Sub

    Private Sub Bボタン84_Click(sender As Object, e As EventArgs) Handles Bボタン84.Click
        コマンドクリック(84)
    End Sub

    ''' <summary>
    ''' From here the codes run 101 to 112 in one unbroken series, with no tens-digit grouping.
    ''' Bボタン110 gives 110, not a group 11 code.
    ''' </summary>
    Private Sub Bボタン101_Click(sender As Object, e As EventArgs) Handles Bボタン101.Click
        コマンドクリック(101)
    End Sub

    Private Sub Bボタン102_Click(sender As Object, e As EventArgs) Handles Bボタン102.Click
        コマンドクリック(102)
    End Sub

    Private Sub Bボタン103_Click(sender As Object, e As EventArgs) Handles Bボタン103.Click
        コマンドクリック(103)
    End Sub

    Private Sub Bボタン104_Click(sender As Object, e As EventArgs) Handles Bボタン104.Click
        コマンドクリック(104)
    End Sub

    Private Sub Bボタン105_Click(sender As Object, e As EventArgs) Handles Bボタン105.Click
        コマンドクリック(105)
    End Sub

    Private Sub Bボタン106_Click(sender As Object, e As EventArgs) Handles Bボタン106.Click
        コマンドクリック(106)
    End Sub

    Private Sub Bボタン107_Click(sender As Object, e As EventArgs) Handles Bボタン107.Click
        コマンドクリック(107)
    End Sub

    Private Sub Bボタン108_Click(sender As Object, e As EventArgs) Handles Bボタン108.Click
        コマンドクリック(108)
    End Sub

    Private Sub Bボタン109_Click(sender As Object, e As EventArgs) Handles Bボタン109.Click
        コマンドクリック(109)
    End Sub

    Private Sub Bボタン110_Click(sender As Object, e As EventArgs) Handles Bボタン110.Click
        コマンドクリック(110)
    End Sub

    Private Sub Bボタン111_Click(sender As Object, e As EventArgs) Handles Bボタン111.Click
        コマンドクリック(111)
    End Sub

    Private Sub Bボタン112_Click(sender As Object, e As EventArgs) Handles Bボタン112.Click
        コマンドクリック(112)
    End Sub

    ''' <summary>
    ''' A second unbroken series, 201 to 212, built the same way as the 101–112 series above.
    ''' </summary>
    Private Sub Bボタン201_Click(sender As Object, e As EventArgs) Handles Bボタン201.Click
        コマンドクリック(201)
    End Sub

    Private Sub Bボタン202_Click(sender As Object, e As EventArgs) Handles Bボタン202.Click
        コマンドクリック(202)
    End Sub

    Private Sub Bボタン203_Click(sender As Object, e As EventArgs) Handles Bボタン203.Click
        コマンドクリック(203)
    End Sub

    Private Sub Bボタン204_Click(sender As Object, e As EventArgs) Handles Bボタン204.Click
        コマンドクリック(204)
    End Sub

    Private Sub Bボタン205_Click(sender As Object, e As EventArgs) Handles Bボタン205.Click
        コマンドクリック(205)
    End Sub

    Private Sub Bボタン206_Click(sender As Object, e As EventArgs) Handles Bボタン206.Click
        コマンドクリック(206)
    End Sub

    Private Sub Bボタン207_Click(sender As Object, e As EventArgs) Handles Bボタン207.Click
        コマンドクリック(207)
    End Sub

    Private Sub Bボタン208_Click(sender As Object, e As EventArgs) Handles Bボタン208.Click
        コマンドクリック(208)
    End Sub

    Private Sub Bボタン209_Click(sender As Object, e As EventArgs) Handles Bボタン209.Click
        コマンドクリック(209)
    End Sub

    Private Sub Bボタン210_Click(sender As Object, e As EventArgs) Handles Bボタン210.Click
        コマンドクリック(210)
    End Sub

    Private Sub Bボタン211_Click(sender As Object, e As EventArgs) Handles Bボタン211.Click
        コマンドクリック(211)
    End Sub

    ''' <summary>
    ''' Last code handler. 決定番号 is the only thing the dialog reports about which button was pressed,
    ''' so a new button needs a handler like this with a code no other button uses.
    ''' </summary>
    Private Sub Bボタン212_Click(sender As Object, e As EventArgs) Handles Bボタン212.Click
        コマンドクリック(212)
    End Sub

End Class
