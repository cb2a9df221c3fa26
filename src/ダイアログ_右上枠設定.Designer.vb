<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_右上枠設定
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.G右パネル = New System.Windows.Forms.GroupBox()
        Me.列幅 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.N備考枠幅4 = New System.Windows.Forms.NumericUpDown()
        Me.N備考枠幅3 = New System.Windows.Forms.NumericUpDown()
        Me.N備考枠幅2 = New System.Windows.Forms.NumericUpDown()
        Me.R備考枠表示列数4 = New System.Windows.Forms.RadioButton()
        Me.N備考枠幅1 = New System.Windows.Forms.NumericUpDown()
        Me.R備考枠表示列数3 = New System.Windows.Forms.RadioButton()
        Me.R備考枠表示列数2 = New System.Windows.Forms.RadioButton()
        Me.R備考枠表示列数1 = New System.Windows.Forms.RadioButton()
        Me.T備考枠_タイトル = New System.Windows.Forms.TextBox()
        Me.Ch備考表示する = New System.Windows.Forms.CheckBox()
        Me.G右パネル.SuspendLayout()
        CType(Me.N備考枠幅4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N備考枠幅3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N備考枠幅2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N備考枠幅1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(242, 166)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 12)
        Me.Label16.TabIndex = 85
        Me.Label16.Text = "1列目"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(375, 396)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 35)
        Me.Button2.TabIndex = 75
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(256, 396)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(110, 35)
        Me.Button1.TabIndex = 74
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(410, 166)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 12)
        Me.Label8.TabIndex = 88
        Me.Label8.Text = "4列目"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(357, 166)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 12)
        Me.Label10.TabIndex = 87
        Me.Label10.Text = "3列目"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(304, 166)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 12)
        Me.Label15.TabIndex = 86
        Me.Label15.Text = "2列目"
        '
        'G右パネル
        '
        Me.G右パネル.BackColor = System.Drawing.SystemColors.Control
        Me.G右パネル.Controls.Add(Me.列幅)
        Me.G右パネル.Controls.Add(Me.Label2)
        Me.G右パネル.Controls.Add(Me.Label8)
        Me.G右パネル.Controls.Add(Me.Label10)
        Me.G右パネル.Controls.Add(Me.Label15)
        Me.G右パネル.Controls.Add(Me.Label16)
        Me.G右パネル.Controls.Add(Me.N備考枠幅4)
        Me.G右パネル.Controls.Add(Me.N備考枠幅3)
        Me.G右パネル.Controls.Add(Me.N備考枠幅2)
        Me.G右パネル.Controls.Add(Me.R備考枠表示列数4)
        Me.G右パネル.Controls.Add(Me.N備考枠幅1)
        Me.G右パネル.Controls.Add(Me.R備考枠表示列数3)
        Me.G右パネル.Controls.Add(Me.R備考枠表示列数2)
        Me.G右パネル.Controls.Add(Me.R備考枠表示列数1)
        Me.G右パネル.Controls.Add(Me.T備考枠_タイトル)
        Me.G右パネル.Location = New System.Drawing.Point(12, 12)
        Me.G右パネル.Name = "G右パネル"
        Me.G右パネル.Size = New System.Drawing.Size(473, 337)
        Me.G右パネル.TabIndex = 72
        Me.G右パネル.TabStop = False
        '
        '列幅
        '
        Me.列幅.AutoSize = True
        Me.列幅.BackColor = System.Drawing.Color.Transparent
        Me.列幅.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.列幅.Location = New System.Drawing.Point(240, 134)
        Me.列幅.Name = "列幅"
        Me.列幅.Size = New System.Drawing.Size(69, 23)
        Me.列幅.TabIndex = 89
        Me.列幅.Text = "列幅(㎜)"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Maroon
        Me.Label2.Image = Global.VELLEVIK.My.Resources.Resources._012工程枠
        Me.Label2.Location = New System.Drawing.Point(21, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 185)
        Me.Label2.TabIndex = 82
        '
        'N備考枠幅4
        '
        Me.N備考枠幅4.Location = New System.Drawing.Point(398, 184)
        Me.N備考枠幅4.Name = "N備考枠幅4"
        Me.N備考枠幅4.Size = New System.Drawing.Size(47, 19)
        Me.N備考枠幅4.TabIndex = 78
        Me.N備考枠幅4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'N備考枠幅3
        '
        Me.N備考枠幅3.Location = New System.Drawing.Point(345, 184)
        Me.N備考枠幅3.Name = "N備考枠幅3"
        Me.N備考枠幅3.Size = New System.Drawing.Size(47, 19)
        Me.N備考枠幅3.TabIndex = 77
        Me.N備考枠幅3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'N備考枠幅2
        '
        Me.N備考枠幅2.Location = New System.Drawing.Point(292, 184)
        Me.N備考枠幅2.Name = "N備考枠幅2"
        Me.N備考枠幅2.Size = New System.Drawing.Size(47, 19)
        Me.N備考枠幅2.TabIndex = 76
        Me.N備考枠幅2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'R備考枠表示列数4
        '
        Me.R備考枠表示列数4.AutoSize = True
        Me.R備考枠表示列数4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R備考枠表示列数4.Location = New System.Drawing.Point(163, 200)
        Me.R備考枠表示列数4.Name = "R備考枠表示列数4"
        Me.R備考枠表示列数4.Size = New System.Drawing.Size(43, 16)
        Me.R備考枠表示列数4.TabIndex = 74
        Me.R備考枠表示列数4.TabStop = True
        Me.R備考枠表示列数4.Text = "４列"
        Me.R備考枠表示列数4.UseVisualStyleBackColor = True
        '
        'N備考枠幅1
        '
        Me.N備考枠幅1.Location = New System.Drawing.Point(239, 184)
        Me.N備考枠幅1.Name = "N備考枠幅1"
        Me.N備考枠幅1.Size = New System.Drawing.Size(47, 19)
        Me.N備考枠幅1.TabIndex = 75
        Me.N備考枠幅1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'R備考枠表示列数3
        '
        Me.R備考枠表示列数3.AutoSize = True
        Me.R備考枠表示列数3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R備考枠表示列数3.Location = New System.Drawing.Point(163, 178)
        Me.R備考枠表示列数3.Name = "R備考枠表示列数3"
        Me.R備考枠表示列数3.Size = New System.Drawing.Size(43, 16)
        Me.R備考枠表示列数3.TabIndex = 73
        Me.R備考枠表示列数3.TabStop = True
        Me.R備考枠表示列数3.Text = "３列"
        Me.R備考枠表示列数3.UseVisualStyleBackColor = True
        '
        'R備考枠表示列数2
        '
        Me.R備考枠表示列数2.AutoSize = True
        Me.R備考枠表示列数2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R備考枠表示列数2.Location = New System.Drawing.Point(163, 156)
        Me.R備考枠表示列数2.Name = "R備考枠表示列数2"
        Me.R備考枠表示列数2.Size = New System.Drawing.Size(43, 16)
        Me.R備考枠表示列数2.TabIndex = 72
        Me.R備考枠表示列数2.TabStop = True
        Me.R備考枠表示列数2.Text = "２列"
        Me.R備考枠表示列数2.UseVisualStyleBackColor = True
        '
        'R備考枠表示列数1
        '
        Me.R備考枠表示列数1.AutoSize = True
        Me.R備考枠表示列数1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R備考枠表示列数1.Location = New System.Drawing.Point(163, 134)
        Me.R備考枠表示列数1.Name = "R備考枠表示列数1"
        Me.R備考枠表示列数1.Size = New System.Drawing.Size(43, 16)
        Me.R備考枠表示列数1.TabIndex = 71
        Me.R備考枠表示列数1.TabStop = True
        Me.R備考枠表示列数1.Text = "１列"
        Me.R備考枠表示列数1.UseVisualStyleBackColor = True
        '
        'T備考枠_タイトル
        '
        Me.T備考枠_タイトル.Location = New System.Drawing.Point(6, 33)
        Me.T備考枠_タイトル.Multiline = True
        Me.T備考枠_タイトル.Name = "T備考枠_タイトル"
        Me.T備考枠_タイトル.Size = New System.Drawing.Size(213, 62)
        Me.T備考枠_タイトル.TabIndex = 56
        Me.T備考枠_タイトル.Text = "備考"
        '
        'Ch備考表示する
        '
        Me.Ch備考表示する.AutoCheck = False
        Me.Ch備考表示する.AutoSize = True
        Me.Ch備考表示する.BackColor = System.Drawing.Color.Transparent
        Me.Ch備考表示する.Location = New System.Drawing.Point(256, 364)
        Me.Ch備考表示する.Name = "Ch備考表示する"
        Me.Ch備考表示する.Size = New System.Drawing.Size(112, 16)
        Me.Ch備考表示する.TabIndex = 90
        Me.Ch備考表示する.Text = "備考欄を表示する"
        Me.Ch備考表示する.UseVisualStyleBackColor = False
        '
        'ダイアログ_右上枠設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(504, 453)
        Me.ControlBox = False
        Me.Controls.Add(Me.Ch備考表示する)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.G右パネル)
        Me.Name = "ダイアログ_右上枠設定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ダイアログ_右上枠設定"
        Me.G右パネル.ResumeLayout(False)
        Me.G右パネル.PerformLayout()
        CType(Me.N備考枠幅4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N備考枠幅3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N備考枠幅2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N備考枠幅1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label16 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents G右パネル As GroupBox
    Friend WithEvents N備考枠幅4 As NumericUpDown
    Friend WithEvents N備考枠幅3 As NumericUpDown
    Friend WithEvents N備考枠幅2 As NumericUpDown
    Friend WithEvents R備考枠表示列数4 As RadioButton
    Friend WithEvents N備考枠幅1 As NumericUpDown
    Friend WithEvents R備考枠表示列数3 As RadioButton
    Friend WithEvents R備考枠表示列数2 As RadioButton
    Friend WithEvents R備考枠表示列数1 As RadioButton
    Friend WithEvents T備考枠_タイトル As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents 列幅 As Label
    Friend WithEvents Ch備考表示する As CheckBox
End Class
