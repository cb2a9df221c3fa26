<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_マイルストーン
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
        Me.Ch黒三角 = New System.Windows.Forms.CheckBox()
        Me.Ch黒菱形 = New System.Windows.Forms.CheckBox()
        Me.Ch黒四角 = New System.Windows.Forms.CheckBox()
        Me.Ch黒円 = New System.Windows.Forms.CheckBox()
        Me.Ch白三角 = New System.Windows.Forms.CheckBox()
        Me.Ch白菱形 = New System.Windows.Forms.CheckBox()
        Me.Ch白四角 = New System.Windows.Forms.CheckBox()
        Me.Ch白円 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ch黒三角
        '
        Me.Ch黒三角.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch黒三角.AutoCheck = False
        Me.Ch黒三角.BackColor = System.Drawing.Color.White
        Me.Ch黒三角.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch黒三角.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch黒三角.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch黒三角.Location = New System.Drawing.Point(14, 143)
        Me.Ch黒三角.Name = "Ch黒三角"
        Me.Ch黒三角.Size = New System.Drawing.Size(64, 59)
        Me.Ch黒三角.TabIndex = 5
        Me.Ch黒三角.Text = "▼"
        Me.Ch黒三角.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch黒三角.UseVisualStyleBackColor = False
        '
        'Ch黒菱形
        '
        Me.Ch黒菱形.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch黒菱形.AutoCheck = False
        Me.Ch黒菱形.BackColor = System.Drawing.Color.White
        Me.Ch黒菱形.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch黒菱形.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch黒菱形.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch黒菱形.Location = New System.Drawing.Point(84, 143)
        Me.Ch黒菱形.Name = "Ch黒菱形"
        Me.Ch黒菱形.Size = New System.Drawing.Size(64, 59)
        Me.Ch黒菱形.TabIndex = 6
        Me.Ch黒菱形.Text = "◆"
        Me.Ch黒菱形.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch黒菱形.UseVisualStyleBackColor = False
        '
        'Ch黒四角
        '
        Me.Ch黒四角.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch黒四角.AutoCheck = False
        Me.Ch黒四角.BackColor = System.Drawing.Color.White
        Me.Ch黒四角.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch黒四角.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch黒四角.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch黒四角.Location = New System.Drawing.Point(154, 143)
        Me.Ch黒四角.Name = "Ch黒四角"
        Me.Ch黒四角.Size = New System.Drawing.Size(64, 59)
        Me.Ch黒四角.TabIndex = 7
        Me.Ch黒四角.Text = "■"
        Me.Ch黒四角.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch黒四角.UseVisualStyleBackColor = False
        '
        'Ch黒円
        '
        Me.Ch黒円.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch黒円.AutoCheck = False
        Me.Ch黒円.BackColor = System.Drawing.Color.White
        Me.Ch黒円.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch黒円.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch黒円.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch黒円.Location = New System.Drawing.Point(224, 143)
        Me.Ch黒円.Name = "Ch黒円"
        Me.Ch黒円.Size = New System.Drawing.Size(64, 59)
        Me.Ch黒円.TabIndex = 8
        Me.Ch黒円.Text = "●"
        Me.Ch黒円.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch黒円.UseVisualStyleBackColor = False
        '
        'Ch白三角
        '
        Me.Ch白三角.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch白三角.AutoCheck = False
        Me.Ch白三角.BackColor = System.Drawing.Color.White
        Me.Ch白三角.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch白三角.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch白三角.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch白三角.Location = New System.Drawing.Point(14, 208)
        Me.Ch白三角.Name = "Ch白三角"
        Me.Ch白三角.Size = New System.Drawing.Size(64, 59)
        Me.Ch白三角.TabIndex = 9
        Me.Ch白三角.Text = "▽"
        Me.Ch白三角.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch白三角.UseVisualStyleBackColor = False
        '
        'Ch白菱形
        '
        Me.Ch白菱形.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch白菱形.AutoCheck = False
        Me.Ch白菱形.BackColor = System.Drawing.Color.White
        Me.Ch白菱形.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch白菱形.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch白菱形.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch白菱形.Location = New System.Drawing.Point(84, 208)
        Me.Ch白菱形.Name = "Ch白菱形"
        Me.Ch白菱形.Size = New System.Drawing.Size(64, 59)
        Me.Ch白菱形.TabIndex = 10
        Me.Ch白菱形.Text = "◇"
        Me.Ch白菱形.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch白菱形.UseVisualStyleBackColor = False
        '
        'Ch白四角
        '
        Me.Ch白四角.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch白四角.AutoCheck = False
        Me.Ch白四角.BackColor = System.Drawing.Color.White
        Me.Ch白四角.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch白四角.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch白四角.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch白四角.Location = New System.Drawing.Point(154, 208)
        Me.Ch白四角.Name = "Ch白四角"
        Me.Ch白四角.Size = New System.Drawing.Size(64, 59)
        Me.Ch白四角.TabIndex = 11
        Me.Ch白四角.Text = "□"
        Me.Ch白四角.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch白四角.UseVisualStyleBackColor = False
        '
        'Ch白円
        '
        Me.Ch白円.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch白円.AutoCheck = False
        Me.Ch白円.BackColor = System.Drawing.Color.White
        Me.Ch白円.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch白円.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch白円.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch白円.Location = New System.Drawing.Point(224, 208)
        Me.Ch白円.Name = "Ch白円"
        Me.Ch白円.Size = New System.Drawing.Size(64, 59)
        Me.Ch白円.TabIndex = 12
        Me.Ch白円.Text = "○"
        Me.Ch白円.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch白円.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.RadioButton4)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(274, 116)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "文字の配置"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(108, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 33)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "◆"
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(49, 53)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton4.TabIndex = 3
        Me.RadioButton4.Text = "左文字"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(114, 82)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "下文字"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(161, 53)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "右文字"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(114, 22)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(59, 16)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "上文字"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'ダイアログ_マイルストーン
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(306, 284)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Ch白円)
        Me.Controls.Add(Me.Ch白四角)
        Me.Controls.Add(Me.Ch白菱形)
        Me.Controls.Add(Me.Ch白三角)
        Me.Controls.Add(Me.Ch黒円)
        Me.Controls.Add(Me.Ch黒四角)
        Me.Controls.Add(Me.Ch黒菱形)
        Me.Controls.Add(Me.Ch黒三角)
        Me.Name = "ダイアログ_マイルストーン"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "マイルストーンを作成します"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Ch黒三角 As CheckBox
    Friend WithEvents Ch黒菱形 As CheckBox
    Friend WithEvents Ch黒四角 As CheckBox
    Friend WithEvents Ch黒円 As CheckBox
    Friend WithEvents Ch白三角 As CheckBox
    Friend WithEvents Ch白菱形 As CheckBox
    Friend WithEvents Ch白四角 As CheckBox
    Friend WithEvents Ch白円 As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents Label1 As Label
End Class
