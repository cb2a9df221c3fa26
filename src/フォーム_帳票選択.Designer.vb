<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class フォーム_帳票選択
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
        Me.G用紙 = New System.Windows.Forms.GroupBox()
        Me.RA4タテ = New System.Windows.Forms.RadioButton()
        Me.RA4ヨコ = New System.Windows.Forms.RadioButton()
        Me.RA3タテ = New System.Windows.Forms.RadioButton()
        Me.RA3ヨコ = New System.Windows.Forms.RadioButton()
        Me.RA2タテ = New System.Windows.Forms.RadioButton()
        Me.RA2ヨコ = New System.Windows.Forms.RadioButton()
        Me.RA1タテ = New System.Windows.Forms.RadioButton()
        Me.RA1ヨコ = New System.Windows.Forms.RadioButton()
        Me.G期間 = New System.Windows.Forms.GroupBox()
        Me.L開始日 = New System.Windows.Forms.Label()
        Me.D開始日 = New System.Windows.Forms.DateTimePicker()
        Me.L日数 = New System.Windows.Forms.Label()
        Me.N日数 = New System.Windows.Forms.NumericUpDown()
        Me.G種類 = New System.Windows.Forms.GroupBox()
        Me.R通常 = New System.Windows.Forms.RadioButton()
        Me.Rゼロ工程 = New System.Windows.Forms.RadioButton()
        Me.Rマスター = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.G用紙.SuspendLayout()
        Me.G期間.SuspendLayout()
        CType(Me.N日数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.G種類.SuspendLayout()
        Me.SuspendLayout()
        '
        'RA4タテ
        '
        Me.RA4タテ.AutoSize = True
        Me.RA4タテ.Location = New System.Drawing.Point(16, 24)
        Me.RA4タテ.Name = "RA4タテ"
        Me.RA4タテ.Size = New System.Drawing.Size(70, 16)
        Me.RA4タテ.TabIndex = 0
        Me.RA4タテ.Text = "A4タテ"
        Me.RA4タテ.UseVisualStyleBackColor = True
        '
        'RA4ヨコ
        '
        Me.RA4ヨコ.AutoSize = True
        Me.RA4ヨコ.Location = New System.Drawing.Point(106, 24)
        Me.RA4ヨコ.Name = "RA4ヨコ"
        Me.RA4ヨコ.Size = New System.Drawing.Size(70, 16)
        Me.RA4ヨコ.TabIndex = 1
        Me.RA4ヨコ.Text = "A4ヨコ"
        Me.RA4ヨコ.UseVisualStyleBackColor = True
        '
        'RA3タテ
        '
        Me.RA3タテ.AutoSize = True
        Me.RA3タテ.Location = New System.Drawing.Point(16, 48)
        Me.RA3タテ.Name = "RA3タテ"
        Me.RA3タテ.Size = New System.Drawing.Size(70, 16)
        Me.RA3タテ.TabIndex = 2
        Me.RA3タテ.Text = "A3タテ"
        Me.RA3タテ.UseVisualStyleBackColor = True
        '
        'RA3ヨコ
        '
        Me.RA3ヨコ.AutoSize = True
        Me.RA3ヨコ.Location = New System.Drawing.Point(106, 48)
        Me.RA3ヨコ.Name = "RA3ヨコ"
        Me.RA3ヨコ.Size = New System.Drawing.Size(70, 16)
        Me.RA3ヨコ.TabIndex = 3
        Me.RA3ヨコ.Text = "A3ヨコ"
        Me.RA3ヨコ.UseVisualStyleBackColor = True
        '
        'RA2タテ
        '
        Me.RA2タテ.AutoSize = True
        Me.RA2タテ.Location = New System.Drawing.Point(16, 72)
        Me.RA2タテ.Name = "RA2タテ"
        Me.RA2タテ.Size = New System.Drawing.Size(70, 16)
        Me.RA2タテ.TabIndex = 4
        Me.RA2タテ.Text = "A2タテ"
        Me.RA2タテ.UseVisualStyleBackColor = True
        '
        'RA2ヨコ
        '
        Me.RA2ヨコ.AutoSize = True
        Me.RA2ヨコ.Location = New System.Drawing.Point(106, 72)
        Me.RA2ヨコ.Name = "RA2ヨコ"
        Me.RA2ヨコ.Size = New System.Drawing.Size(70, 16)
        Me.RA2ヨコ.TabIndex = 5
        Me.RA2ヨコ.Text = "A2ヨコ"
        Me.RA2ヨコ.UseVisualStyleBackColor = True
        '
        'RA1タテ
        '
        Me.RA1タテ.AutoSize = True
        Me.RA1タテ.Location = New System.Drawing.Point(16, 96)
        Me.RA1タテ.Name = "RA1タテ"
        Me.RA1タテ.Size = New System.Drawing.Size(70, 16)
        Me.RA1タテ.TabIndex = 6
        Me.RA1タテ.Text = "A1タテ"
        Me.RA1タテ.UseVisualStyleBackColor = True
        '
        'RA1ヨコ
        '
        Me.RA1ヨコ.AutoSize = True
        Me.RA1ヨコ.Location = New System.Drawing.Point(106, 96)
        Me.RA1ヨコ.Name = "RA1ヨコ"
        Me.RA1ヨコ.Size = New System.Drawing.Size(70, 16)
        Me.RA1ヨコ.TabIndex = 7
        Me.RA1ヨコ.Text = "A1ヨコ"
        Me.RA1ヨコ.UseVisualStyleBackColor = True
        '
        'G用紙
        '
        Me.G用紙.Controls.Add(Me.RA4タテ)
        Me.G用紙.Controls.Add(Me.RA4ヨコ)
        Me.G用紙.Controls.Add(Me.RA3タテ)
        Me.G用紙.Controls.Add(Me.RA3ヨコ)
        Me.G用紙.Controls.Add(Me.RA2タテ)
        Me.G用紙.Controls.Add(Me.RA2ヨコ)
        Me.G用紙.Controls.Add(Me.RA1タテ)
        Me.G用紙.Controls.Add(Me.RA1ヨコ)
        Me.G用紙.Location = New System.Drawing.Point(12, 12)
        Me.G用紙.Name = "G用紙"
        Me.G用紙.Size = New System.Drawing.Size(200, 130)
        Me.G用紙.TabIndex = 10
        Me.G用紙.TabStop = False
        Me.G用紙.Text = "用紙サイズ"
        '
        'L開始日
        '
        Me.L開始日.AutoSize = True
        Me.L開始日.Location = New System.Drawing.Point(16, 28)
        Me.L開始日.Name = "L開始日"
        Me.L開始日.Size = New System.Drawing.Size(41, 12)
        Me.L開始日.TabIndex = 11
        Me.L開始日.Text = "開始日"
        '
        'D開始日
        '
        Me.D開始日.Location = New System.Drawing.Point(80, 24)
        Me.D開始日.Name = "D開始日"
        Me.D開始日.Size = New System.Drawing.Size(140, 19)
        Me.D開始日.TabIndex = 12
        '
        'L日数
        '
        Me.L日数.AutoSize = True
        Me.L日数.Location = New System.Drawing.Point(16, 60)
        Me.L日数.Name = "L日数"
        Me.L日数.Size = New System.Drawing.Size(29, 12)
        Me.L日数.TabIndex = 13
        Me.L日数.Text = "日数"
        '
        'N日数
        '
        Me.N日数.Location = New System.Drawing.Point(80, 56)
        Me.N日数.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.N日数.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N日数.Name = "N日数"
        Me.N日数.Size = New System.Drawing.Size(80, 19)
        Me.N日数.TabIndex = 14
        Me.N日数.Value = New Decimal(New Integer() {30, 0, 0, 0})
        '
        'G期間
        '
        Me.G期間.Controls.Add(Me.L開始日)
        Me.G期間.Controls.Add(Me.D開始日)
        Me.G期間.Controls.Add(Me.L日数)
        Me.G期間.Controls.Add(Me.N日数)
        Me.G期間.Location = New System.Drawing.Point(224, 12)
        Me.G期間.Name = "G期間"
        Me.G期間.Size = New System.Drawing.Size(240, 130)
        Me.G期間.TabIndex = 15
        Me.G期間.TabStop = False
        Me.G期間.Text = "作成期間"
        '
        'R通常
        '
        Me.R通常.AutoSize = True
        Me.R通常.Checked = True
        Me.R通常.Location = New System.Drawing.Point(16, 24)
        Me.R通常.Name = "R通常"
        Me.R通常.Size = New System.Drawing.Size(90, 16)
        Me.R通常.TabIndex = 16
        Me.R通常.TabStop = True
        Me.R通常.Text = "通常の工程表"
        Me.R通常.UseVisualStyleBackColor = True
        '
        'Rゼロ工程
        '
        Me.Rゼロ工程.AutoSize = True
        Me.Rゼロ工程.Location = New System.Drawing.Point(160, 24)
        Me.Rゼロ工程.Name = "Rゼロ工程"
        Me.Rゼロ工程.Size = New System.Drawing.Size(90, 16)
        Me.Rゼロ工程.TabIndex = 17
        Me.Rゼロ工程.Text = "ゼロ工程表"
        Me.Rゼロ工程.UseVisualStyleBackColor = True
        '
        'Rマスター
        '
        Me.Rマスター.AutoSize = True
        Me.Rマスター.Location = New System.Drawing.Point(304, 24)
        Me.Rマスター.Name = "Rマスター"
        Me.Rマスター.Size = New System.Drawing.Size(110, 16)
        Me.Rマスター.TabIndex = 18
        Me.Rマスター.Text = "マスター工程表"
        Me.Rマスター.UseVisualStyleBackColor = True
        '
        'G種類
        '
        Me.G種類.Controls.Add(Me.R通常)
        Me.G種類.Controls.Add(Me.Rゼロ工程)
        Me.G種類.Controls.Add(Me.Rマスター)
        Me.G種類.Location = New System.Drawing.Point(12, 150)
        Me.G種類.Name = "G種類"
        Me.G種類.Size = New System.Drawing.Size(452, 54)
        Me.G種類.TabIndex = 19
        Me.G種類.TabStop = False
        Me.G種類.Text = "工程表の種類"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(196, 216)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 32)
        Me.Button1.TabIndex = 20
        Me.Button1.Text = "決定"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(336, 216)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(128, 32)
        Me.Button2.TabIndex = 21
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'フォーム_帳票選択
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(476, 260)
        Me.ControlBox = False
        Me.Controls.Add(Me.G用紙)
        Me.Controls.Add(Me.G期間)
        Me.Controls.Add(Me.G種類)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "フォーム_帳票選択"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "用紙と作成範囲の選択"
        Me.G用紙.ResumeLayout(False)
        Me.G用紙.PerformLayout()
        Me.G期間.ResumeLayout(False)
        Me.G期間.PerformLayout()
        CType(Me.N日数, System.ComponentModel.ISupportInitialize).EndInit()
        Me.G種類.ResumeLayout(False)
        Me.G種類.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents G用紙 As GroupBox
    Friend WithEvents RA4タテ As RadioButton
    Friend WithEvents RA4ヨコ As RadioButton
    Friend WithEvents RA3タテ As RadioButton
    Friend WithEvents RA3ヨコ As RadioButton
    Friend WithEvents RA2タテ As RadioButton
    Friend WithEvents RA2ヨコ As RadioButton
    Friend WithEvents RA1タテ As RadioButton
    Friend WithEvents RA1ヨコ As RadioButton
    Friend WithEvents G期間 As GroupBox
    Friend WithEvents L開始日 As Label
    Friend WithEvents D開始日 As DateTimePicker
    Friend WithEvents L日数 As Label
    Friend WithEvents N日数 As NumericUpDown
    Friend WithEvents G種類 As GroupBox
    Friend WithEvents R通常 As RadioButton
    Friend WithEvents Rゼロ工程 As RadioButton
    Friend WithEvents Rマスター As RadioButton
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
End Class
