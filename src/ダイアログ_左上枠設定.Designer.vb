<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_左上枠設定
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
        Me.G左パネル = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.N行番号 = New System.Windows.Forms.NumericUpDown()
        Me.列幅 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Ch行番号印刷 = New System.Windows.Forms.CheckBox()
        Me.T工程名枠_タイトル2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.T工程名枠_タイトル = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ラベル = New System.Windows.Forms.Label()
        Me.N工程名枠幅4 = New System.Windows.Forms.NumericUpDown()
        Me.N工程名枠幅1 = New System.Windows.Forms.NumericUpDown()
        Me.R工程名枠表示列数4 = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.R工程名枠表示列数1 = New System.Windows.Forms.RadioButton()
        Me.N工程名枠幅3 = New System.Windows.Forms.NumericUpDown()
        Me.N工程名枠幅2 = New System.Windows.Forms.NumericUpDown()
        Me.R工程名枠表示列数3 = New System.Windows.Forms.RadioButton()
        Me.R工程名枠表示列数2 = New System.Windows.Forms.RadioButton()
        Me.Ch斜め = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.G左パネル.SuspendLayout()
        CType(Me.N行番号, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N工程名枠幅4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N工程名枠幅1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N工程名枠幅3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N工程名枠幅2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'G左パネル
        '
        Me.G左パネル.Controls.Add(Me.Label3)
        Me.G左パネル.Controls.Add(Me.N行番号)
        Me.G左パネル.Controls.Add(Me.列幅)
        Me.G左パネル.Controls.Add(Me.Label1)
        Me.G左パネル.Controls.Add(Me.Ch行番号印刷)
        Me.G左パネル.Controls.Add(Me.T工程名枠_タイトル2)
        Me.G左パネル.Controls.Add(Me.Label7)
        Me.G左パネル.Controls.Add(Me.T工程名枠_タイトル)
        Me.G左パネル.Controls.Add(Me.Label6)
        Me.G左パネル.Controls.Add(Me.ラベル)
        Me.G左パネル.Controls.Add(Me.N工程名枠幅4)
        Me.G左パネル.Controls.Add(Me.N工程名枠幅1)
        Me.G左パネル.Controls.Add(Me.R工程名枠表示列数4)
        Me.G左パネル.Controls.Add(Me.Label2)
        Me.G左パネル.Controls.Add(Me.Label5)
        Me.G左パネル.Controls.Add(Me.R工程名枠表示列数1)
        Me.G左パネル.Controls.Add(Me.N工程名枠幅3)
        Me.G左パネル.Controls.Add(Me.N工程名枠幅2)
        Me.G左パネル.Controls.Add(Me.R工程名枠表示列数3)
        Me.G左パネル.Controls.Add(Me.R工程名枠表示列数2)
        Me.G左パネル.Controls.Add(Me.Ch斜め)
        Me.G左パネル.ForeColor = System.Drawing.SystemColors.ControlText
        Me.G左パネル.Location = New System.Drawing.Point(12, 12)
        Me.G左パネル.Name = "G左パネル"
        Me.G左パネル.Size = New System.Drawing.Size(492, 381)
        Me.G左パネル.TabIndex = 51
        Me.G左パネル.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(279, 323)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 84
        Me.Label3.Text = "行番号幅"
        '
        'N行番号
        '
        Me.N行番号.Location = New System.Drawing.Point(281, 338)
        Me.N行番号.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.N行番号.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.N行番号.Name = "N行番号"
        Me.N行番号.Size = New System.Drawing.Size(47, 19)
        Me.N行番号.TabIndex = 83
        Me.N行番号.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.N行番号.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        '列幅
        '
        Me.列幅.AutoSize = True
        Me.列幅.BackColor = System.Drawing.Color.Transparent
        Me.列幅.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.列幅.Location = New System.Drawing.Point(224, 157)
        Me.列幅.Name = "列幅"
        Me.列幅.Size = New System.Drawing.Size(69, 23)
        Me.列幅.TabIndex = 82
        Me.列幅.Text = "列幅(㎜)"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Maroon
        Me.Label1.Image = My.Resources.Resources._012工程枠
        Me.Label1.Location = New System.Drawing.Point(17, 157)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 185)
        Me.Label1.TabIndex = 81
        '
        'Ch行番号印刷
        '
        Me.Ch行番号印刷.AutoSize = True
        Me.Ch行番号印刷.BackColor = System.Drawing.Color.Transparent
        Me.Ch行番号印刷.Location = New System.Drawing.Point(163, 326)
        Me.Ch行番号印刷.Name = "Ch行番号印刷"
        Me.Ch行番号印刷.Size = New System.Drawing.Size(112, 16)
        Me.Ch行番号印刷.TabIndex = 80
        Me.Ch行番号印刷.Text = "行番号を印刷する"
        Me.Ch行番号印刷.UseVisualStyleBackColor = False
        '
        'T工程名枠_タイトル2
        '
        Me.T工程名枠_タイトル2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T工程名枠_タイトル2.Location = New System.Drawing.Point(84, 18)
        Me.T工程名枠_タイトル2.Multiline = True
        Me.T工程名枠_タイトル2.Name = "T工程名枠_タイトル2"
        Me.T工程名枠_タイトル2.Size = New System.Drawing.Size(143, 25)
        Me.T工程名枠_タイトル2.TabIndex = 73
        Me.T工程名枠_タイトル2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(400, 191)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 12)
        Me.Label7.TabIndex = 78
        Me.Label7.Text = "4列目"
        '
        'T工程名枠_タイトル
        '
        Me.T工程名枠_タイトル.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T工程名枠_タイトル.Location = New System.Drawing.Point(10, 74)
        Me.T工程名枠_タイトル.Multiline = True
        Me.T工程名枠_タイトル.Name = "T工程名枠_タイトル"
        Me.T工程名枠_タイトル.Size = New System.Drawing.Size(143, 23)
        Me.T工程名枠_タイトル.TabIndex = 62
        Me.T工程名枠_タイトル.Text = "工事種別"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(347, 191)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 12)
        Me.Label6.TabIndex = 77
        Me.Label6.Text = "3列目"
        '
        'ラベル
        '
        Me.ラベル.BackColor = System.Drawing.Color.White
        Me.ラベル.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ラベル.Location = New System.Drawing.Point(6, 15)
        Me.ラベル.Name = "ラベル"
        Me.ラベル.Size = New System.Drawing.Size(224, 84)
        Me.ラベル.TabIndex = 79
        '
        'N工程名枠幅4
        '
        Me.N工程名枠幅4.Location = New System.Drawing.Point(388, 206)
        Me.N工程名枠幅4.Name = "N工程名枠幅4"
        Me.N工程名枠幅4.Size = New System.Drawing.Size(47, 19)
        Me.N工程名枠幅4.TabIndex = 67
        Me.N工程名枠幅4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'N工程名枠幅1
        '
        Me.N工程名枠幅1.Location = New System.Drawing.Point(228, 206)
        Me.N工程名枠幅1.Name = "N工程名枠幅1"
        Me.N工程名枠幅1.Size = New System.Drawing.Size(47, 19)
        Me.N工程名枠幅1.TabIndex = 63
        Me.N工程名枠幅1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'R工程名枠表示列数4
        '
        Me.R工程名枠表示列数4.AutoCheck = False
        Me.R工程名枠表示列数4.AutoSize = True
        Me.R工程名枠表示列数4.BackColor = System.Drawing.Color.Transparent
        Me.R工程名枠表示列数4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R工程名枠表示列数4.Location = New System.Drawing.Point(159, 223)
        Me.R工程名枠表示列数4.Name = "R工程名枠表示列数4"
        Me.R工程名枠表示列数4.Size = New System.Drawing.Size(43, 16)
        Me.R工程名枠表示列数4.TabIndex = 3
        Me.R工程名枠表示列数4.TabStop = True
        Me.R工程名枠表示列数4.Text = "４列"
        Me.R工程名枠表示列数4.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(240, 191)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 12)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "1列目"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(293, 191)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 12)
        Me.Label5.TabIndex = 76
        Me.Label5.Text = "2列目"
        '
        'R工程名枠表示列数1
        '
        Me.R工程名枠表示列数1.AutoCheck = False
        Me.R工程名枠表示列数1.AutoSize = True
        Me.R工程名枠表示列数1.BackColor = System.Drawing.Color.Transparent
        Me.R工程名枠表示列数1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R工程名枠表示列数1.Location = New System.Drawing.Point(159, 157)
        Me.R工程名枠表示列数1.Name = "R工程名枠表示列数1"
        Me.R工程名枠表示列数1.Size = New System.Drawing.Size(43, 16)
        Me.R工程名枠表示列数1.TabIndex = 0
        Me.R工程名枠表示列数1.TabStop = True
        Me.R工程名枠表示列数1.Text = "１列"
        Me.R工程名枠表示列数1.UseVisualStyleBackColor = False
        '
        'N工程名枠幅3
        '
        Me.N工程名枠幅3.Location = New System.Drawing.Point(334, 206)
        Me.N工程名枠幅3.Name = "N工程名枠幅3"
        Me.N工程名枠幅3.Size = New System.Drawing.Size(48, 19)
        Me.N工程名枠幅3.TabIndex = 66
        Me.N工程名枠幅3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'N工程名枠幅2
        '
        Me.N工程名枠幅2.Location = New System.Drawing.Point(281, 206)
        Me.N工程名枠幅2.Name = "N工程名枠幅2"
        Me.N工程名枠幅2.Size = New System.Drawing.Size(47, 19)
        Me.N工程名枠幅2.TabIndex = 65
        Me.N工程名枠幅2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'R工程名枠表示列数3
        '
        Me.R工程名枠表示列数3.AutoCheck = False
        Me.R工程名枠表示列数3.AutoSize = True
        Me.R工程名枠表示列数3.BackColor = System.Drawing.Color.Transparent
        Me.R工程名枠表示列数3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R工程名枠表示列数3.Location = New System.Drawing.Point(159, 201)
        Me.R工程名枠表示列数3.Name = "R工程名枠表示列数3"
        Me.R工程名枠表示列数3.Size = New System.Drawing.Size(43, 16)
        Me.R工程名枠表示列数3.TabIndex = 2
        Me.R工程名枠表示列数3.TabStop = True
        Me.R工程名枠表示列数3.Text = "３列"
        Me.R工程名枠表示列数3.UseVisualStyleBackColor = False
        '
        'R工程名枠表示列数2
        '
        Me.R工程名枠表示列数2.AutoCheck = False
        Me.R工程名枠表示列数2.AutoSize = True
        Me.R工程名枠表示列数2.BackColor = System.Drawing.Color.Transparent
        Me.R工程名枠表示列数2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R工程名枠表示列数2.Location = New System.Drawing.Point(159, 179)
        Me.R工程名枠表示列数2.Name = "R工程名枠表示列数2"
        Me.R工程名枠表示列数2.Size = New System.Drawing.Size(43, 16)
        Me.R工程名枠表示列数2.TabIndex = 1
        Me.R工程名枠表示列数2.TabStop = True
        Me.R工程名枠表示列数2.Text = "２列"
        Me.R工程名枠表示列数2.UseVisualStyleBackColor = False
        '
        'Ch斜め
        '
        Me.Ch斜め.AutoSize = True
        Me.Ch斜め.BackColor = System.Drawing.Color.Transparent
        Me.Ch斜め.Location = New System.Drawing.Point(151, 103)
        Me.Ch斜め.Name = "Ch斜め"
        Me.Ch斜め.Size = New System.Drawing.Size(76, 16)
        Me.Ch斜め.TabIndex = 74
        Me.Ch斜め.Text = "斜め線あり"
        Me.Ch斜め.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(276, 412)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(111, 35)
        Me.Button1.TabIndex = 70
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(393, 412)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(111, 35)
        Me.Button2.TabIndex = 71
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ダイアログ_左上枠設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(521, 459)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.G左パネル)
        Me.Controls.Add(Me.Button1)
        Me.Name = "ダイアログ_左上枠設定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "工程名欄と備考欄の設定"
        Me.G左パネル.ResumeLayout(False)
        Me.G左パネル.PerformLayout()
        CType(Me.N行番号, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N工程名枠幅4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N工程名枠幅1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N工程名枠幅3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N工程名枠幅2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents G左パネル As GroupBox
    Friend WithEvents N工程名枠幅4 As NumericUpDown
    Friend WithEvents N工程名枠幅3 As NumericUpDown
    Friend WithEvents N工程名枠幅2 As NumericUpDown
    Friend WithEvents R工程名枠表示列数4 As RadioButton
    Friend WithEvents N工程名枠幅1 As NumericUpDown
    Friend WithEvents T工程名枠_タイトル As TextBox
    Friend WithEvents R工程名枠表示列数3 As RadioButton
    Friend WithEvents R工程名枠表示列数2 As RadioButton
    Friend WithEvents R工程名枠表示列数1 As RadioButton
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents T工程名枠_タイトル2 As TextBox
    Friend WithEvents Ch斜め As CheckBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents ラベル As Label
    Friend WithEvents Ch行番号印刷 As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents 列幅 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents N行番号 As NumericUpDown
End Class
