<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログフォントスタイル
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
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Gスタイル = New System.Windows.Forms.GroupBox()
        Me.RスタイルG縦 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RスタイルD枠内 = New System.Windows.Forms.RadioButton()
        Me.RスタイルC下にはみだし = New System.Windows.Forms.RadioButton()
        Me.RスタイルAはみだし = New System.Windows.Forms.RadioButton()
        Me.RスタイルB縮小 = New System.Windows.Forms.RadioButton()
        Me.RスタイルEストレッチ = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BOKボタン = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Gスタイル.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(190, 46)
        Me.Label5.TabIndex = 128
        Me.Label5.Text = "文字の配置方法" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（ハミダシ・縮小・たて）"
        '
        'Gスタイル
        '
        Me.Gスタイル.Controls.Add(Me.RスタイルG縦)
        Me.Gスタイル.Controls.Add(Me.RadioButton1)
        Me.Gスタイル.Controls.Add(Me.RスタイルD枠内)
        Me.Gスタイル.Controls.Add(Me.RスタイルC下にはみだし)
        Me.Gスタイル.Controls.Add(Me.RスタイルAはみだし)
        Me.Gスタイル.Controls.Add(Me.RスタイルB縮小)
        Me.Gスタイル.Location = New System.Drawing.Point(16, 68)
        Me.Gスタイル.Name = "Gスタイル"
        Me.Gスタイル.Size = New System.Drawing.Size(176, 159)
        Me.Gスタイル.TabIndex = 127
        Me.Gスタイル.TabStop = False
        '
        'RスタイルG縦
        '
        Me.RスタイルG縦.Image = Global.VELLEVIK.My.Resources.Resources._2010縦書き２
        Me.RスタイルG縦.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.RスタイルG縦.Location = New System.Drawing.Point(28, 126)
        Me.RスタイルG縦.Name = "RスタイルG縦"
        Me.RスタイルG縦.Size = New System.Drawing.Size(92, 27)
        Me.RスタイルG縦.TabIndex = 6
        Me.RスタイルG縦.Text = " 縦書き"
        Me.RスタイルG縦.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RスタイルG縦.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(28, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(66, 16)
        Me.RadioButton1.TabIndex = 5
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "変更なし"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RスタイルD枠内
        '
        Me.RスタイルD枠内.AutoSize = True
        Me.RスタイルD枠内.Location = New System.Drawing.Point(28, 38)
        Me.RスタイルD枠内.Name = "RスタイルD枠内"
        Me.RスタイルD枠内.Size = New System.Drawing.Size(73, 16)
        Me.RスタイルD枠内.TabIndex = 3
        Me.RスタイルD枠内.Text = "ふつう表示"
        Me.RスタイルD枠内.UseVisualStyleBackColor = True
        '
        'RスタイルC下にはみだし
        '
        Me.RスタイルC下にはみだし.AutoSize = True
        Me.RスタイルC下にはみだし.Location = New System.Drawing.Point(28, 104)
        Me.RスタイルC下にはみだし.Name = "RスタイルC下にはみだし"
        Me.RスタイルC下にはみだし.Size = New System.Drawing.Size(87, 16)
        Me.RスタイルC下にはみだし.TabIndex = 2
        Me.RスタイルC下にはみだし.Text = "下にはみ出す"
        Me.RスタイルC下にはみだし.UseVisualStyleBackColor = True
        '
        'RスタイルAはみだし
        '
        Me.RスタイルAはみだし.AutoSize = True
        Me.RスタイルAはみだし.Location = New System.Drawing.Point(28, 60)
        Me.RスタイルAはみだし.Name = "RスタイルAはみだし"
        Me.RスタイルAはみだし.Size = New System.Drawing.Size(98, 16)
        Me.RスタイルAはみだし.TabIndex = 1
        Me.RスタイルAはみだし.Text = "はみ出して表示"
        Me.RスタイルAはみだし.UseVisualStyleBackColor = True
        '
        'RスタイルB縮小
        '
        Me.RスタイルB縮小.AutoSize = True
        Me.RスタイルB縮小.Location = New System.Drawing.Point(28, 82)
        Me.RスタイルB縮小.Name = "RスタイルB縮小"
        Me.RスタイルB縮小.Size = New System.Drawing.Size(71, 16)
        Me.RスタイルB縮小.TabIndex = 0
        Me.RスタイルB縮小.Text = "自動縮小"
        Me.RスタイルB縮小.UseVisualStyleBackColor = True
        '
        'RスタイルEストレッチ
        '
        Me.RスタイルEストレッチ.AutoSize = True
        Me.RスタイルEストレッチ.Location = New System.Drawing.Point(223, 229)
        Me.RスタイルEストレッチ.Name = "RスタイルEストレッチ"
        Me.RスタイルEストレッチ.Size = New System.Drawing.Size(106, 16)
        Me.RスタイルEストレッチ.TabIndex = 4
        Me.RスタイルEストレッチ.Text = "枠いっぱいに表示"
        Me.RスタイルEストレッチ.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(105, 251)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 29)
        Me.Button1.TabIndex = 142
        Me.Button1.Text = "キャンセル"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BOKボタン
        '
        Me.BOKボタン.Location = New System.Drawing.Point(14, 251)
        Me.BOKボタン.Name = "BOKボタン"
        Me.BOKボタン.Size = New System.Drawing.Size(87, 29)
        Me.BOKボタン.TabIndex = 141
        Me.BOKボタン.Text = "OK"
        Me.BOKボタン.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ButtonShadow
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Image = Global.VELLEVIK.My.Resources.Resources._022ハミダシ縮小説明3
        Me.Label1.Location = New System.Drawing.Point(211, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(326, 285)
        Me.Label1.TabIndex = 143
        '
        'ダイアログフォントスタイル
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(537, 285)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.RスタイルEストレッチ)
        Me.Controls.Add(Me.BOKボタン)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Gスタイル)
        Me.Name = "ダイアログフォントスタイル"
        Me.Text = "表示スタイル"
        Me.Gスタイル.ResumeLayout(False)
        Me.Gスタイル.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label5 As Label
    Friend WithEvents Gスタイル As GroupBox
    Friend WithEvents RスタイルEストレッチ As RadioButton
    Friend WithEvents RスタイルD枠内 As RadioButton
    Friend WithEvents RスタイルC下にはみだし As RadioButton
    Friend WithEvents RスタイルAはみだし As RadioButton
    Friend WithEvents RスタイルB縮小 As RadioButton
    Friend WithEvents Button1 As Button
    Friend WithEvents BOKボタン As Button
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents RスタイルG縦 As RadioButton
End Class
