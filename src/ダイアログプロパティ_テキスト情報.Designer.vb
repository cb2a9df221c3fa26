<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログプロパティ_テキスト情報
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BOKボタン = New System.Windows.Forms.Button()
        Me.C指定フォントファミリー = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.C文字色 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.L基準サイズ = New System.Windows.Forms.Label()
        Me.Nフォント倍率 = New System.Windows.Forms.NumericUpDown()
        Me.C採用サイズ = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.L既定値フォントファミリー = New System.Windows.Forms.Label()
        Me.G文字の基点 = New System.Windows.Forms.GroupBox()
        Me.R右下 = New System.Windows.Forms.RadioButton()
        Me.R右中 = New System.Windows.Forms.RadioButton()
        Me.R右上 = New System.Windows.Forms.RadioButton()
        Me.R中下 = New System.Windows.Forms.RadioButton()
        Me.R中中 = New System.Windows.Forms.RadioButton()
        Me.R中上 = New System.Windows.Forms.RadioButton()
        Me.R左下 = New System.Windows.Forms.RadioButton()
        Me.R左中 = New System.Windows.Forms.RadioButton()
        Me.R左上 = New System.Windows.Forms.RadioButton()
        Me.Gスタイル = New System.Windows.Forms.GroupBox()
        Me.RスタイルEストレッチ = New System.Windows.Forms.RadioButton()
        Me.RスタイルD枠内 = New System.Windows.Forms.RadioButton()
        Me.RスタイルC下にはみだし = New System.Windows.Forms.RadioButton()
        Me.RスタイルAはみだし = New System.Windows.Forms.RadioButton()
        Me.RスタイルB縮小 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        CType(Me.Nフォント倍率, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.G文字の基点.SuspendLayout()
        Me.Gスタイル.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 23)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "フォント名"
        '
        'BOKボタン
        '
        Me.BOKボタン.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BOKボタン.Location = New System.Drawing.Point(316, 365)
        Me.BOKボタン.Name = "BOKボタン"
        Me.BOKボタン.Size = New System.Drawing.Size(140, 29)
        Me.BOKボタン.TabIndex = 36
        Me.BOKボタン.Text = "OK"
        Me.BOKボタン.UseVisualStyleBackColor = True
        '
        'C指定フォントファミリー
        '
        Me.C指定フォントファミリー.FormattingEnabled = True
        Me.C指定フォントファミリー.Location = New System.Drawing.Point(16, 60)
        Me.C指定フォントファミリー.Name = "C指定フォントファミリー"
        Me.C指定フォントファミリー.Size = New System.Drawing.Size(164, 20)
        Me.C指定フォントファミリー.TabIndex = 75
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(25, 234)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 23)
        Me.Label8.TabIndex = 112
        Me.Label8.Text = "文字色"
        '
        'C文字色
        '
        Me.C文字色.BackColor = System.Drawing.Color.Black
        Me.C文字色.FormattingEnabled = True
        Me.C文字色.Location = New System.Drawing.Point(29, 271)
        Me.C文字色.Name = "C文字色"
        Me.C文字色.Size = New System.Drawing.Size(89, 20)
        Me.C文字色.TabIndex = 111
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 104)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 23)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "フォントサイズ"
        '
        'L基準サイズ
        '
        Me.L基準サイズ.AutoSize = True
        Me.L基準サイズ.Location = New System.Drawing.Point(27, 139)
        Me.L基準サイズ.Name = "L基準サイズ"
        Me.L基準サイズ.Size = New System.Drawing.Size(78, 12)
        Me.L基準サイズ.TabIndex = 114
        Me.L基準サイズ.Text = "基準サイズ　×"
        '
        'Nフォント倍率
        '
        Me.Nフォント倍率.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.Nフォント倍率.Location = New System.Drawing.Point(29, 171)
        Me.Nフォント倍率.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.Nフォント倍率.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nフォント倍率.Name = "Nフォント倍率"
        Me.Nフォント倍率.Size = New System.Drawing.Size(62, 19)
        Me.Nフォント倍率.TabIndex = 115
        Me.Nフォント倍率.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'C採用サイズ
        '
        Me.C採用サイズ.AutoSize = True
        Me.C採用サイズ.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C採用サイズ.Location = New System.Drawing.Point(53, 193)
        Me.C採用サイズ.Name = "C採用サイズ"
        Me.C採用サイズ.Size = New System.Drawing.Size(31, 12)
        Me.C採用サイズ.TabIndex = 116
        Me.C採用サイズ.Text = "=9pt"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(97, 178)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 117
        Me.Label4.Text = "（%）"
        '
        'L既定値フォントファミリー
        '
        Me.L既定値フォントファミリー.AutoSize = True
        Me.L既定値フォントファミリー.ForeColor = System.Drawing.Color.Gray
        Me.L既定値フォントファミリー.Location = New System.Drawing.Point(14, 40)
        Me.L既定値フォントファミリー.Name = "L既定値フォントファミリー"
        Me.L既定値フォントファミリー.Size = New System.Drawing.Size(38, 12)
        Me.L既定値フォントファミリー.TabIndex = 118
        Me.L既定値フォントファミリー.Text = "フォント"
        '
        'G文字の基点
        '
        Me.G文字の基点.Controls.Add(Me.R右下)
        Me.G文字の基点.Controls.Add(Me.R右中)
        Me.G文字の基点.Controls.Add(Me.R右上)
        Me.G文字の基点.Controls.Add(Me.R中下)
        Me.G文字の基点.Controls.Add(Me.R中中)
        Me.G文字の基点.Controls.Add(Me.R中上)
        Me.G文字の基点.Controls.Add(Me.R左下)
        Me.G文字の基点.Controls.Add(Me.R左中)
        Me.G文字の基点.Controls.Add(Me.R左上)
        Me.G文字の基点.Location = New System.Drawing.Point(224, 40)
        Me.G文字の基点.Name = "G文字の基点"
        Me.G文字の基点.Size = New System.Drawing.Size(232, 120)
        Me.G文字の基点.TabIndex = 122
        Me.G文字の基点.TabStop = False
        Me.G文字の基点.Text = "文字の基点"
        '
        'R右下
        '
        Me.R右下.AutoSize = True
        Me.R右下.Location = New System.Drawing.Point(154, 81)
        Me.R右下.Name = "R右下"
        Me.R右下.Size = New System.Drawing.Size(47, 16)
        Me.R右下.TabIndex = 38
        Me.R右下.TabStop = True
        Me.R右下.Text = "右下"
        Me.R右下.UseVisualStyleBackColor = True
        '
        'R右中
        '
        Me.R右中.AutoSize = True
        Me.R右中.Location = New System.Drawing.Point(154, 55)
        Me.R右中.Name = "R右中"
        Me.R右中.Size = New System.Drawing.Size(47, 16)
        Me.R右中.TabIndex = 37
        Me.R右中.TabStop = True
        Me.R右中.Text = "右中"
        Me.R右中.UseVisualStyleBackColor = True
        '
        'R右上
        '
        Me.R右上.AutoSize = True
        Me.R右上.Location = New System.Drawing.Point(154, 31)
        Me.R右上.Name = "R右上"
        Me.R右上.Size = New System.Drawing.Size(47, 16)
        Me.R右上.TabIndex = 36
        Me.R右上.TabStop = True
        Me.R右上.Text = "右上"
        Me.R右上.UseVisualStyleBackColor = True
        '
        'R中下
        '
        Me.R中下.AutoSize = True
        Me.R中下.Location = New System.Drawing.Point(88, 81)
        Me.R中下.Name = "R中下"
        Me.R中下.Size = New System.Drawing.Size(47, 16)
        Me.R中下.TabIndex = 35
        Me.R中下.TabStop = True
        Me.R中下.Text = "中下"
        Me.R中下.UseVisualStyleBackColor = True
        '
        'R中中
        '
        Me.R中中.AutoSize = True
        Me.R中中.Location = New System.Drawing.Point(88, 55)
        Me.R中中.Name = "R中中"
        Me.R中中.Size = New System.Drawing.Size(47, 16)
        Me.R中中.TabIndex = 34
        Me.R中中.TabStop = True
        Me.R中中.Text = "中中"
        Me.R中中.UseVisualStyleBackColor = True
        '
        'R中上
        '
        Me.R中上.AutoSize = True
        Me.R中上.Location = New System.Drawing.Point(88, 31)
        Me.R中上.Name = "R中上"
        Me.R中上.Size = New System.Drawing.Size(47, 16)
        Me.R中上.TabIndex = 33
        Me.R中上.TabStop = True
        Me.R中上.Text = "中上"
        Me.R中上.UseVisualStyleBackColor = True
        '
        'R左下
        '
        Me.R左下.AutoSize = True
        Me.R左下.Location = New System.Drawing.Point(29, 81)
        Me.R左下.Name = "R左下"
        Me.R左下.Size = New System.Drawing.Size(47, 16)
        Me.R左下.TabIndex = 32
        Me.R左下.TabStop = True
        Me.R左下.Text = "左下"
        Me.R左下.UseVisualStyleBackColor = True
        '
        'R左中
        '
        Me.R左中.AutoSize = True
        Me.R左中.Location = New System.Drawing.Point(29, 55)
        Me.R左中.Name = "R左中"
        Me.R左中.Size = New System.Drawing.Size(47, 16)
        Me.R左中.TabIndex = 31
        Me.R左中.TabStop = True
        Me.R左中.Text = "左中"
        Me.R左中.UseVisualStyleBackColor = True
        '
        'R左上
        '
        Me.R左上.AutoSize = True
        Me.R左上.Location = New System.Drawing.Point(29, 31)
        Me.R左上.Name = "R左上"
        Me.R左上.Size = New System.Drawing.Size(47, 16)
        Me.R左上.TabIndex = 30
        Me.R左上.TabStop = True
        Me.R左上.Text = "左上"
        Me.R左上.UseVisualStyleBackColor = True
        '
        'Gスタイル
        '
        Me.Gスタイル.Controls.Add(Me.RスタイルEストレッチ)
        Me.Gスタイル.Controls.Add(Me.RスタイルD枠内)
        Me.Gスタイル.Controls.Add(Me.RスタイルC下にはみだし)
        Me.Gスタイル.Controls.Add(Me.RスタイルAはみだし)
        Me.Gスタイル.Controls.Add(Me.RスタイルB縮小)
        Me.Gスタイル.Location = New System.Drawing.Point(224, 209)
        Me.Gスタイル.Name = "Gスタイル"
        Me.Gスタイル.Size = New System.Drawing.Size(232, 142)
        Me.Gスタイル.TabIndex = 123
        Me.Gスタイル.TabStop = False
        '
        'RスタイルEストレッチ
        '
        Me.RスタイルEストレッチ.AutoSize = True
        Me.RスタイルEストレッチ.Location = New System.Drawing.Point(29, 106)
        Me.RスタイルEストレッチ.Name = "RスタイルEストレッチ"
        Me.RスタイルEストレッチ.Size = New System.Drawing.Size(106, 16)
        Me.RスタイルEストレッチ.TabIndex = 4
        Me.RスタイルEストレッチ.TabStop = True
        Me.RスタイルEストレッチ.Text = "枠いっぱいに表示"
        Me.RスタイルEストレッチ.UseVisualStyleBackColor = True
        '
        'RスタイルD枠内
        '
        Me.RスタイルD枠内.AutoSize = True
        Me.RスタイルD枠内.Location = New System.Drawing.Point(29, 84)
        Me.RスタイルD枠内.Name = "RスタイルD枠内"
        Me.RスタイルD枠内.Size = New System.Drawing.Size(80, 16)
        Me.RスタイルD枠内.TabIndex = 3
        Me.RスタイルD枠内.TabStop = True
        Me.RスタイルD枠内.Text = "枠内に表示"
        Me.RスタイルD枠内.UseVisualStyleBackColor = True
        '
        'RスタイルC下にはみだし
        '
        Me.RスタイルC下にはみだし.AutoSize = True
        Me.RスタイルC下にはみだし.Location = New System.Drawing.Point(29, 62)
        Me.RスタイルC下にはみだし.Name = "RスタイルC下にはみだし"
        Me.RスタイルC下にはみだし.Size = New System.Drawing.Size(87, 16)
        Me.RスタイルC下にはみだし.TabIndex = 2
        Me.RスタイルC下にはみだし.TabStop = True
        Me.RスタイルC下にはみだし.Text = "下にはみ出す"
        Me.RスタイルC下にはみだし.UseVisualStyleBackColor = True
        '
        'RスタイルAはみだし
        '
        Me.RスタイルAはみだし.AutoSize = True
        Me.RスタイルAはみだし.Location = New System.Drawing.Point(29, 18)
        Me.RスタイルAはみだし.Name = "RスタイルAはみだし"
        Me.RスタイルAはみだし.Size = New System.Drawing.Size(98, 16)
        Me.RスタイルAはみだし.TabIndex = 1
        Me.RスタイルAはみだし.TabStop = True
        Me.RスタイルAはみだし.Text = "はみ出して表示"
        Me.RスタイルAはみだし.UseVisualStyleBackColor = True
        '
        'RスタイルB縮小
        '
        Me.RスタイルB縮小.AutoSize = True
        Me.RスタイルB縮小.Location = New System.Drawing.Point(29, 40)
        Me.RスタイルB縮小.Name = "RスタイルB縮小"
        Me.RスタイルB縮小.Size = New System.Drawing.Size(71, 16)
        Me.RスタイルB縮小.TabIndex = 0
        Me.RスタイルB縮小.TabStop = True
        Me.RスタイルB縮小.Text = "自動縮小"
        Me.RスタイルB縮小.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(239, 173)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 23)
        Me.Label5.TabIndex = 126
        Me.Label5.Text = "拡大縮小"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(230, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 127
        Me.Label6.Text = "セル内の位置"
        '
        'ダイアログプロパティ_テキスト情報
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 406)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Gスタイル)
        Me.Controls.Add(Me.G文字の基点)
        Me.Controls.Add(Me.L既定値フォントファミリー)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.C採用サイズ)
        Me.Controls.Add(Me.Nフォント倍率)
        Me.Controls.Add(Me.L基準サイズ)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.C文字色)
        Me.Controls.Add(Me.BOKボタン)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.C指定フォントファミリー)
        Me.Name = "ダイアログプロパティ_テキスト情報"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "文字の設定"
        CType(Me.Nフォント倍率, System.ComponentModel.ISupportInitialize).EndInit()
        Me.G文字の基点.ResumeLayout(False)
        Me.G文字の基点.PerformLayout()
        Me.Gスタイル.ResumeLayout(False)
        Me.Gスタイル.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label3 As Label
    Friend WithEvents BOKボタン As Button
    Friend WithEvents C指定フォントファミリー As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents C文字色 As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents L基準サイズ As Label
    Friend WithEvents Nフォント倍率 As NumericUpDown
    Friend WithEvents C採用サイズ As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents L既定値フォントファミリー As Label
    Friend WithEvents G文字の基点 As GroupBox
    Friend WithEvents Gスタイル As GroupBox
    Friend WithEvents RスタイルC下にはみだし As RadioButton
    Friend WithEvents RスタイルAはみだし As RadioButton
    Friend WithEvents RスタイルB縮小 As RadioButton
    Friend WithEvents RスタイルD枠内 As RadioButton
    Friend WithEvents R右下 As RadioButton
    Friend WithEvents R右中 As RadioButton
    Friend WithEvents R右上 As RadioButton
    Friend WithEvents R中下 As RadioButton
    Friend WithEvents R中中 As RadioButton
    Friend WithEvents R中上 As RadioButton
    Friend WithEvents R左下 As RadioButton
    Friend WithEvents R左中 As RadioButton
    Friend WithEvents R左上 As RadioButton
    Friend WithEvents RスタイルEストレッチ As RadioButton
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
End Class
