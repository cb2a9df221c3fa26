''' <summary>
''' Shows a message centred on the mouse cursor but kept inside a given rectangle, then hides it
''' when the timer fires or when the label or toolbar button is clicked.
''' </summary>
Public Class FM自動で閉じる
    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles ラベル.Click
        Me.Timer1.Enabled = False
        Me.Visible = False
    End Sub

    Friend Sub 呼び出し(文字列 As String, 時間 As Single, ByVal レクト As Rectangle)
        Me.ラベル.Text = 文字列
        ' Toggling TopMost raises the form once without pinning it on top.
        Me.Visible = True : Me.TopMost = True : Me.TopMost = False
        Me.ラベル.Refresh()

        Dim ix, iy As Integer
        With System.Windows.Forms.Cursor.Position
            ix = .X
            iy = .Y
        End With

        Me.Left = ix - (CDbl(Me.Width) / 2)
        Me.Top = iy - (CDbl(Me.Height) / 2)


        ' Top and left are clamped first, so when the form is larger than レクト, the bottom and
        ' right checks win.
        If レクト.Top > Me.Top Then Me.Top = レクト.Top
        If レクト.Left > Me.Left Then Me.Left = レクト.Left
        If レクト.Bottom < Me.Bottom Then Me.Top = レクト.Bottom - Me.Height
        If レクト.Right < Me.Right Then Me.Left = レクト.Right - Me.Width
        ' Converts seconds to milliseconds, e.g. 1.5 gives 1500; Timer rejects values below 1.
        Me.Timer1.Interval = CInt(時間 * 1000.0F)
        Me.Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Timer1.Enabled = False
        Me.Visible = False
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Me.Timer1.Enabled = False
        Me.Visible = False

    End Sub
End Class
