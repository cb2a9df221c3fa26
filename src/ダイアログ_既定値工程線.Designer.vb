<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_既定値工程線
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーに必要です
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーに必要です
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.L33 = New System.Windows.Forms.Label()
        Me.L66 = New System.Windows.Forms.Label()
        Me.L44 = New System.Windows.Forms.Label()
        Me.L6端部円 = New System.Windows.Forms.Label()
        Me.L3点線 = New System.Windows.Forms.Label()
        Me.L4バー = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.L11 = New System.Windows.Forms.Label()
        Me.L1普通 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Lバーの形 = New System.Windows.Forms.Label()
        Me.CMSバーチャート選択 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ブロックToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.半面取半面取ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.面取面取ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.角矢ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.C色 = New System.Windows.Forms.ComboBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.L7実施工程線 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.CMSバーチャート選択.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(131, 332)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 25)
        Me.Button1.TabIndex = 103
        Me.Button1.Text = "キャンセル"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(19, 332)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(106, 25)
        Me.Button2.TabIndex = 104
        Me.Button2.Text = "OK"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(12, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(122, 24)
        Me.Label10.TabIndex = 109
        Me.Label10.Text = "工程線の初期値"
        '
        'L33
        '
        Me.L33.BackColor = System.Drawing.Color.Silver
        Me.L33.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L33.Location = New System.Drawing.Point(3, 30)
        Me.L33.Name = "L33"
        Me.L33.Size = New System.Drawing.Size(106, 19)
        Me.L33.TabIndex = 103
        Me.L33.Text = "工程線　点線"
        Me.L33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L66
        '
        Me.L66.BackColor = System.Drawing.Color.Silver
        Me.L66.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L66.Location = New System.Drawing.Point(3, 90)
        Me.L66.Name = "L66"
        Me.L66.Size = New System.Drawing.Size(106, 19)
        Me.L66.TabIndex = 91
        Me.L66.Text = "工程線の端部円"
        Me.L66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L44
        '
        Me.L44.BackColor = System.Drawing.Color.Silver
        Me.L44.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L44.Location = New System.Drawing.Point(3, 60)
        Me.L44.Name = "L44"
        Me.L44.Size = New System.Drawing.Size(106, 19)
        Me.L44.TabIndex = 109
        Me.L44.Text = "図の枠線"
        Me.L44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L6端部円
        '
        Me.L6端部円.BackColor = System.Drawing.Color.White
        Me.L6端部円.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L6端部円.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L6端部円.Location = New System.Drawing.Point(115, 90)
        Me.L6端部円.Name = "L6端部円"
        Me.L6端部円.Size = New System.Drawing.Size(131, 30)
        Me.L6端部円.TabIndex = 124
        Me.L6端部円.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L3点線
        '
        Me.L3点線.BackColor = System.Drawing.Color.White
        Me.L3点線.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L3点線.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L3点線.Location = New System.Drawing.Point(115, 30)
        Me.L3点線.Name = "L3点線"
        Me.L3点線.Size = New System.Drawing.Size(131, 30)
        Me.L3点線.TabIndex = 125
        Me.L3点線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L4バー
        '
        Me.L4バー.BackColor = System.Drawing.Color.White
        Me.L4バー.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L4バー.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L4バー.Location = New System.Drawing.Point(115, 60)
        Me.L4バー.Name = "L4バー"
        Me.L4バー.Size = New System.Drawing.Size(131, 30)
        Me.L4バー.TabIndex = 126
        Me.L4バー.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.L11)
        Me.FlowLayoutPanel1.Controls.Add(Me.L1普通)
        Me.FlowLayoutPanel1.Controls.Add(Me.L33)
        Me.FlowLayoutPanel1.Controls.Add(Me.L3点線)
        Me.FlowLayoutPanel1.Controls.Add(Me.L44)
        Me.FlowLayoutPanel1.Controls.Add(Me.L4バー)
        Me.FlowLayoutPanel1.Controls.Add(Me.L66)
        Me.FlowLayoutPanel1.Controls.Add(Me.L6端部円)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Lバーの形)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(16, 36)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(253, 166)
        Me.FlowLayoutPanel1.TabIndex = 128
        '
        'L11
        '
        Me.L11.BackColor = System.Drawing.Color.Silver
        Me.L11.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L11.Location = New System.Drawing.Point(3, 0)
        Me.L11.Name = "L11"
        Me.L11.Size = New System.Drawing.Size(106, 19)
        Me.L11.TabIndex = 105
        Me.L11.Text = "工程線　普通"
        Me.L11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L1普通
        '
        Me.L1普通.BackColor = System.Drawing.Color.White
        Me.L1普通.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L1普通.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L1普通.Location = New System.Drawing.Point(115, 0)
        Me.L1普通.Name = "L1普通"
        Me.L1普通.Size = New System.Drawing.Size(131, 30)
        Me.L1普通.TabIndex = 130
        Me.L1普通.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Location = New System.Drawing.Point(3, 120)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 19)
        Me.Label1.TabIndex = 131
        Me.Label1.Text = "ﾊﾞｰﾁｬｰﾄの形"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lバーの形
        '
        Me.Lバーの形.BackColor = System.Drawing.Color.White
        Me.Lバーの形.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lバーの形.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lバーの形.Image = My.Resources.Resources._009バ1矢
        Me.Lバーの形.Location = New System.Drawing.Point(115, 120)
        Me.Lバーの形.Name = "Lバーの形"
        Me.Lバーの形.Size = New System.Drawing.Size(131, 32)
        Me.Lバーの形.TabIndex = 132
        Me.Lバーの形.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CMSバーチャート選択
        '
        Me.CMSバーチャート選択.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ブロックToolStripMenuItem, Me.ToolStripSeparator1, Me.ToolStripMenuItem11, Me.半面取半面取ToolStripMenuItem, Me.面取面取ToolStripMenuItem, Me.ToolStripSeparator2, Me.ToolStripMenuItem1, Me.ToolStripMenuItem12, Me.角矢ToolStripMenuItem})
        Me.CMSバーチャート選択.Name = "CMSセル中下"
        Me.CMSバーチャート選択.Size = New System.Drawing.Size(185, 170)
        '
        'ブロックToolStripMenuItem
        '
        Me.ブロックToolStripMenuItem.Image = My.Resources.Resources._009バ6ブロ
        Me.ブロックToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ブロックToolStripMenuItem.Name = "ブロックToolStripMenuItem"
        Me.ブロックToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ブロックToolStripMenuItem.Text = "ブロック線"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(181, 6)
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Image = My.Resources.Resources._017バー矢矢
        Me.ToolStripMenuItem11.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem11.Text = "矢＝矢"
        '
        '半面取半面取ToolStripMenuItem
        '
        Me.半面取半面取ToolStripMenuItem.Image = My.Resources.Resources._017バー片面
        Me.半面取半面取ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.半面取半面取ToolStripMenuItem.Name = "半面取半面取ToolStripMenuItem"
        Me.半面取半面取ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.半面取半面取ToolStripMenuItem.Text = "片面＝片面"
        '
        '面取面取ToolStripMenuItem
        '
        Me.面取面取ToolStripMenuItem.Image = My.Resources.Resources._017バー角矢
        Me.面取面取ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.面取面取ToolStripMenuItem.Name = "面取面取ToolStripMenuItem"
        Me.面取面取ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.面取面取ToolStripMenuItem.Text = "角＝矢"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(181, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem1.Image = My.Resources.Resources._017バ無矢矢
        Me.ToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem1.Text = "矢＝矢(端部円なし)"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Image = My.Resources.Resources._017バー角角
        Me.ToolStripMenuItem12.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(184, 22)
        Me.ToolStripMenuItem12.Text = "角＝角"
        '
        '角矢ToolStripMenuItem
        '
        Me.角矢ToolStripMenuItem.Image = My.Resources.Resources._017バー角斜
        Me.角矢ToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.角矢ToolStripMenuItem.Name = "角矢ToolStripMenuItem"
        Me.角矢ToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.角矢ToolStripMenuItem.Text = "角＝矢"
        '
        'C色
        '
        Me.C色.FormattingEnabled = True
        Me.C色.Location = New System.Drawing.Point(189, 257)
        Me.C色.Name = "C色"
        Me.C色.Size = New System.Drawing.Size(60, 20)
        Me.C色.TabIndex = 197
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(139, 257)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(44, 19)
        Me.Label42.TabIndex = 195
        Me.Label42.Text = "色"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'L7実施工程線
        '
        Me.L7実施工程線.BackColor = System.Drawing.Color.White
        Me.L7実施工程線.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L7実施工程線.Cursor = System.Windows.Forms.Cursors.Hand
        Me.L7実施工程線.Location = New System.Drawing.Point(131, 213)
        Me.L7実施工程線.Name = "L7実施工程線"
        Me.L7実施工程線.Size = New System.Drawing.Size(131, 30)
        Me.L7実施工程線.TabIndex = 198
        Me.L7実施工程線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Silver
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Location = New System.Drawing.Point(17, 219)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(106, 19)
        Me.Label2.TabIndex = 199
        Me.Label2.Text = "実施工程線"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ダイアログ_既定値工程線
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(279, 369)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.L7実施工程線)
        Me.Controls.Add(Me.C色)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Name = "ダイアログ_既定値工程線"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "工程線の初期値"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.CMSバーチャート選択.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents L33 As Label
    Friend WithEvents L66 As Label
    Friend WithEvents L44 As Label
    Friend WithEvents L6端部円 As Label
    Friend WithEvents L3点線 As Label
    Friend WithEvents L4バー As Label
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents L1普通 As Label
    Friend WithEvents L11 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Lバーの形 As Label
    Friend WithEvents CMSバーチャート選択 As ContextMenuStrip
    Friend WithEvents ブロックToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As ToolStripMenuItem
    Friend WithEvents 角矢ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 半面取半面取ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 面取面取ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents C色 As ComboBox
    Friend WithEvents Label42 As Label
    Friend WithEvents L7実施工程線 As Label
    Friend WithEvents Label2 As Label
End Class
