<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_行の初期設定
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.N行高さ = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.R罫線5 = New System.Windows.Forms.RadioButton()
        Me.R罫線4 = New System.Windows.Forms.RadioButton()
        Me.R罫線3 = New System.Windows.Forms.RadioButton()
        Me.R罫線2 = New System.Windows.Forms.RadioButton()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.R罫線1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Lタテ行高さ = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.N高さ倍率 = New System.Windows.Forms.NumericUpDown()
        Me.Ch下はタテ行 = New System.Windows.Forms.CheckBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        CType(Me.N行高さ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.N高さ倍率, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "行の基本高さ（mm）"
        '
        'N行高さ
        '
        Me.N行高さ.DecimalPlaces = 1
        Me.N行高さ.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N行高さ.Location = New System.Drawing.Point(20, 53)
        Me.N行高さ.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.N行高さ.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.N行高さ.Name = "N行高さ"
        Me.N行高さ.Size = New System.Drawing.Size(69, 19)
        Me.N行高さ.TabIndex = 1
        Me.N行高さ.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.N行高さ)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 45)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(112, 193)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "行の基本高さ"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(280, 23)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "行を初期設定します（あとから変更可）"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.R罫線5)
        Me.GroupBox2.Controls.Add(Me.R罫線4)
        Me.GroupBox2.Controls.Add(Me.R罫線3)
        Me.GroupBox2.Controls.Add(Me.R罫線2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.R罫線1)
        Me.GroupBox2.Location = New System.Drawing.Point(130, 45)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(121, 193)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "横罫線のピッチ"
        '
        'R罫線5
        '
        Me.R罫線5.AutoSize = True
        Me.R罫線5.Location = New System.Drawing.Point(28, 144)
        Me.R罫線5.Name = "R罫線5"
        Me.R罫線5.Size = New System.Drawing.Size(53, 16)
        Me.R罫線5.TabIndex = 7
        Me.R罫線5.Text = "5行毎"
        Me.R罫線5.UseVisualStyleBackColor = True
        '
        'R罫線4
        '
        Me.R罫線4.AutoSize = True
        Me.R罫線4.Location = New System.Drawing.Point(28, 122)
        Me.R罫線4.Name = "R罫線4"
        Me.R罫線4.Size = New System.Drawing.Size(53, 16)
        Me.R罫線4.TabIndex = 6
        Me.R罫線4.Text = "4行毎"
        Me.R罫線4.UseVisualStyleBackColor = True
        '
        'R罫線3
        '
        Me.R罫線3.AutoSize = True
        Me.R罫線3.Location = New System.Drawing.Point(28, 100)
        Me.R罫線3.Name = "R罫線3"
        Me.R罫線3.Size = New System.Drawing.Size(53, 16)
        Me.R罫線3.TabIndex = 5
        Me.R罫線3.Text = "3行毎"
        Me.R罫線3.UseVisualStyleBackColor = True
        '
        'R罫線2
        '
        Me.R罫線2.AutoSize = True
        Me.R罫線2.Location = New System.Drawing.Point(28, 78)
        Me.R罫線2.Name = "R罫線2"
        Me.R罫線2.Size = New System.Drawing.Size(53, 16)
        Me.R罫線2.TabIndex = 4
        Me.R罫線2.Text = "2行毎"
        Me.R罫線2.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(26, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 12)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "横罫線のピッチ"
        '
        'R罫線1
        '
        Me.R罫線1.AutoSize = True
        Me.R罫線1.Checked = True
        Me.R罫線1.Location = New System.Drawing.Point(28, 56)
        Me.R罫線1.Name = "R罫線1"
        Me.R罫線1.Size = New System.Drawing.Size(47, 16)
        Me.R罫線1.TabIndex = 0
        Me.R罫線1.TabStop = True
        Me.R罫線1.Text = "全行"
        Me.R罫線1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Lタテ行高さ)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.N高さ倍率)
        Me.GroupBox3.Controls.Add(Me.Ch下はタテ行)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 254)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(239, 117)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "一番下の行"
        '
        'Lタテ行高さ
        '
        Me.Lタテ行高さ.AutoSize = True
        Me.Lタテ行高さ.ForeColor = System.Drawing.Color.Gray
        Me.Lタテ行高さ.Location = New System.Drawing.Point(147, 69)
        Me.Lタテ行高さ.Name = "Lタテ行高さ"
        Me.Lタテ行高さ.Size = New System.Drawing.Size(71, 12)
        Me.Lタテ行高さ.TabIndex = 4
        Me.Lタテ行高さ.Text = "行の高さ倍率"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(61, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 12)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "行の高さ倍率"
        '
        'N高さ倍率
        '
        Me.N高さ倍率.Location = New System.Drawing.Point(63, 67)
        Me.N高さ倍率.Maximum = New Decimal(New Integer() {30, 0, 0, 0})
        Me.N高さ倍率.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N高さ倍率.Name = "N高さ倍率"
        Me.N高さ倍率.Size = New System.Drawing.Size(69, 19)
        Me.N高さ倍率.TabIndex = 3
        Me.N高さ倍率.Value = New Decimal(New Integer() {6, 0, 0, 0})
        '
        'Ch下はタテ行
        '
        Me.Ch下はタテ行.AutoSize = True
        Me.Ch下はタテ行.Checked = True
        Me.Ch下はタテ行.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Ch下はタテ行.Location = New System.Drawing.Point(20, 28)
        Me.Ch下はタテ行.Name = "Ch下はタテ行"
        Me.Ch下はタテ行.Size = New System.Drawing.Size(172, 16)
        Me.Ch下はタテ行.TabIndex = 0
        Me.Ch下はタテ行.Text = "一番下の行をタテ文字行にする"
        Me.Ch下はタテ行.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(442, 430)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(130, 30)
        Me.Button6.TabIndex = 70
        Me.Button6.Text = "キャンセル"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(306, 430)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 30)
        Me.Button1.TabIndex = 69
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Image = My.Resources.Resources._016行初期設定説明
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label2.Location = New System.Drawing.Point(257, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(336, 291)
        Me.Label2.TabIndex = 72
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(291, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "行の基本高さ"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(276, 167)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(115, 23)
        Me.Label7.TabIndex = 74
        Me.Label7.Text = "横罫線のピッチ"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(306, 252)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 46)
        Me.Label8.TabIndex = 75
        Me.Label8.Text = "一番下の行" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "高さ倍率"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ダイアログ_行の初期設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(595, 472)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ダイアログ_行の初期設定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "行の初期設定"
        CType(Me.N行高さ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.N高さ倍率, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents N行高さ As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents R罫線4 As System.Windows.Forms.RadioButton
    Friend WithEvents R罫線3 As System.Windows.Forms.RadioButton
    Friend WithEvents R罫線2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents R罫線1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents N高さ倍率 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Ch下はタテ行 As System.Windows.Forms.CheckBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents R罫線5 As System.Windows.Forms.RadioButton
    Friend WithEvents Lタテ行高さ As System.Windows.Forms.Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
End Class
