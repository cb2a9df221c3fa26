<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class タイトル枠デザイナ
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Cメイン左上 = New System.Windows.Forms.TextBox()
        Me.Cメイン中央 = New System.Windows.Forms.TextBox()
        Me.Cメイン右上 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CMSパネル = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CMSBTN1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSBTN2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN列を分割する = New System.Windows.Forms.ToolStripMenuItem()
        Me.BTN列を分割しない = New System.Windows.Forms.ToolStripMenuItem()
        Me.CMSBTN3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CMSBTN4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Cメイン左下 = New System.Windows.Forms.TextBox()
        Me.Cメイン右下 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.CMSフォント = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.左上のフォントToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.右上のフォントToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.中央のフォントToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.左下のフォントToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.右下のフォントToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.CMSパネル.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.CMSフォント.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Cメイン左上
        '
        Me.Cメイン左上.BackColor = System.Drawing.Color.White
        Me.Cメイン左上.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cメイン左上.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cメイン左上.Location = New System.Drawing.Point(0, 0)
        Me.Cメイン左上.Multiline = True
        Me.Cメイン左上.Name = "Cメイン左上"
        Me.Cメイン左上.Size = New System.Drawing.Size(363, 35)
        Me.Cメイン左上.TabIndex = 1
        '
        'Cメイン中央
        '
        Me.Cメイン中央.BackColor = System.Drawing.Color.White
        Me.Cメイン中央.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cメイン中央.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cメイン中央.Location = New System.Drawing.Point(0, 35)
        Me.Cメイン中央.Multiline = True
        Me.Cメイン中央.Name = "Cメイン中央"
        Me.Cメイン中央.Size = New System.Drawing.Size(726, 34)
        Me.Cメイン中央.TabIndex = 0
        Me.Cメイン中央.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Cメイン右上
        '
        Me.Cメイン右上.BackColor = System.Drawing.Color.White
        Me.Cメイン右上.Dock = System.Windows.Forms.DockStyle.Right
        Me.Cメイン右上.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cメイン右上.Location = New System.Drawing.Point(363, 0)
        Me.Cメイン右上.Multiline = True
        Me.Cメイン右上.Name = "Cメイン右上"
        Me.Cメイン右上.Size = New System.Drawing.Size(363, 35)
        Me.Cメイン右上.TabIndex = 2
        Me.Cメイン右上.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(12, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(122, 24)
        Me.Label12.TabIndex = 59
        Me.Label12.Text = "メインタイトル"
        '
        'CMSパネル
        '
        Me.CMSパネル.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CMSBTN1, Me.CMSBTN2, Me.CMSBTN3, Me.ToolStripSeparator2, Me.CMSBTN4})
        Me.CMSパネル.Name = "CMSパネル"
        Me.CMSパネル.Size = New System.Drawing.Size(197, 98)
        '
        'CMSBTN1
        '
        Me.CMSBTN1.Name = "CMSBTN1"
        Me.CMSBTN1.Size = New System.Drawing.Size(196, 22)
        Me.CMSBTN1.Text = "レイアウトを編集する"
        '
        'CMSBTN2
        '
        Me.CMSBTN2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BTN列を分割する, Me.BTN列を分割しない})
        Me.CMSBTN2.Name = "CMSBTN2"
        Me.CMSBTN2.Size = New System.Drawing.Size(196, 22)
        Me.CMSBTN2.Text = "枠を上下に分割"
        '
        'BTN列を分割する
        '
        Me.BTN列を分割する.Name = "BTN列を分割する"
        Me.BTN列を分割する.Size = New System.Drawing.Size(136, 22)
        Me.BTN列を分割する.Text = "分割する"
        '
        'BTN列を分割しない
        '
        Me.BTN列を分割しない.Name = "BTN列を分割しない"
        Me.BTN列を分割しない.Size = New System.Drawing.Size(136, 22)
        Me.BTN列を分割しない.Text = "分割しない"
        '
        'CMSBTN3
        '
        Me.CMSBTN3.Name = "CMSBTN3"
        Me.CMSBTN3.Size = New System.Drawing.Size(196, 22)
        Me.CMSBTN3.Text = "上段の高さ"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(193, 6)
        '
        'CMSBTN4
        '
        Me.CMSBTN4.Name = "CMSBTN4"
        Me.CMSBTN4.Size = New System.Drawing.Size(196, 22)
        Me.CMSBTN4.Text = "枠の幅を変更"
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.Location = New System.Drawing.Point(658, 21)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(93, 32)
        Me.Button9.TabIndex = 73
        Me.Button9.Text = "キャンセル"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button10.Location = New System.Drawing.Point(559, 21)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(93, 32)
        Me.Button10.TabIndex = 72
        Me.Button10.Text = "OK"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Cメイン左上)
        Me.Panel1.Controls.Add(Me.Cメイン右上)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(726, 35)
        Me.Panel1.TabIndex = 74
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Cメイン中央)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Location = New System.Drawing.Point(12, 50)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(730, 108)
        Me.Panel2.TabIndex = 75
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Cメイン左下)
        Me.Panel3.Controls.Add(Me.Cメイン右下)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 69)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(726, 35)
        Me.Panel3.TabIndex = 75
        '
        'Cメイン左下
        '
        Me.Cメイン左下.BackColor = System.Drawing.Color.White
        Me.Cメイン左下.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cメイン左下.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cメイン左下.Location = New System.Drawing.Point(0, 0)
        Me.Cメイン左下.Multiline = True
        Me.Cメイン左下.Name = "Cメイン左下"
        Me.Cメイン左下.Size = New System.Drawing.Size(363, 35)
        Me.Cメイン左下.TabIndex = 1
        '
        'Cメイン右下
        '
        Me.Cメイン右下.BackColor = System.Drawing.Color.White
        Me.Cメイン右下.Dock = System.Windows.Forms.DockStyle.Right
        Me.Cメイン右下.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cメイン右下.Location = New System.Drawing.Point(363, 0)
        Me.Cメイン右下.Multiline = True
        Me.Cメイン右下.Name = "Cメイン右下"
        Me.Cメイン右下.Size = New System.Drawing.Size(363, 35)
        Me.Cメイン右下.TabIndex = 2
        Me.Cメイン右下.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(601, 19)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(141, 25)
        Me.Button2.TabIndex = 76
        Me.Button2.Text = "文字の書式設定"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'CMSフォント
        '
        Me.CMSフォント.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.左上のフォントToolStripMenuItem, Me.右上のフォントToolStripMenuItem, Me.中央のフォントToolStripMenuItem, Me.左下のフォントToolStripMenuItem, Me.右下のフォントToolStripMenuItem})
        Me.CMSフォント.Name = "CMSフォント"
        Me.CMSフォント.Size = New System.Drawing.Size(173, 114)
        '
        '左上のフォントToolStripMenuItem
        '
        Me.左上のフォントToolStripMenuItem.Name = "左上のフォントToolStripMenuItem"
        Me.左上のフォントToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.左上のフォントToolStripMenuItem.Text = "左上枠の書式設定"
        '
        '右上のフォントToolStripMenuItem
        '
        Me.右上のフォントToolStripMenuItem.Name = "右上のフォントToolStripMenuItem"
        Me.右上のフォントToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.右上のフォントToolStripMenuItem.Text = "右上枠の書式設定"
        '
        '中央のフォントToolStripMenuItem
        '
        Me.中央のフォントToolStripMenuItem.Name = "中央のフォントToolStripMenuItem"
        Me.中央のフォントToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.中央のフォントToolStripMenuItem.Text = "中央枠の書式設定"
        '
        '左下のフォントToolStripMenuItem
        '
        Me.左下のフォントToolStripMenuItem.Name = "左下のフォントToolStripMenuItem"
        Me.左下のフォントToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.左下のフォントToolStripMenuItem.Text = "左下枠の書式設定"
        '
        '右下のフォントToolStripMenuItem
        '
        Me.右下のフォントToolStripMenuItem.Name = "右下のフォントToolStripMenuItem"
        Me.右下のフォントToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.右下のフォントToolStripMenuItem.Text = "右下枠の書式設定"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Controls.Add(Me.Panel2)
        Me.Panel6.Controls.Add(Me.Button2)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(763, 178)
        Me.Panel6.TabIndex = 80
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Button10)
        Me.Panel7.Controls.Add(Me.Button9)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 178)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(763, 56)
        Me.Panel7.TabIndex = 81
        '
        'タイトル枠デザイナ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(763, 234)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "タイトル枠デザイナ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "タイトル枠デザイナ"
        Me.CMSパネル.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.CMSフォント.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Cメイン左上 As TextBox
    Friend WithEvents Cメイン中央 As TextBox
    Friend WithEvents Cメイン右上 As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents CMSパネル As ContextMenuStrip
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents CMSBTN2 As ToolStripMenuItem
    Friend WithEvents BTN列を分割する As ToolStripMenuItem
    Friend WithEvents BTN列を分割しない As ToolStripMenuItem
    Friend WithEvents CMSBTN4 As ToolStripMenuItem
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Cメイン右下 As TextBox
    Friend WithEvents Cメイン左下 As TextBox
    Friend WithEvents Button2 As Button
    Friend WithEvents CMSフォント As ContextMenuStrip
    Friend WithEvents 左上のフォントToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 右上のフォントToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 中央のフォントToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 左下のフォントToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 右下のフォントToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents CMSBTN3 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents CMSBTN1 As ToolStripMenuItem
End Class
