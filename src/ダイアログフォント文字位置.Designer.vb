<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログフォント文字位置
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BOKボタン = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.G文字の基点 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.R右下 = New System.Windows.Forms.RadioButton()
        Me.R右中 = New System.Windows.Forms.RadioButton()
        Me.R右上 = New System.Windows.Forms.RadioButton()
        Me.R中下 = New System.Windows.Forms.RadioButton()
        Me.R中中 = New System.Windows.Forms.RadioButton()
        Me.R中上 = New System.Windows.Forms.RadioButton()
        Me.R左下 = New System.Windows.Forms.RadioButton()
        Me.R左中 = New System.Windows.Forms.RadioButton()
        Me.R左上 = New System.Windows.Forms.RadioButton()
        Me.G文字の基点.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(114, 250)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(87, 29)
        Me.Button1.TabIndex = 140
        Me.Button1.Text = "キャンセル"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BOKボタン
        '
        Me.BOKボタン.Location = New System.Drawing.Point(23, 250)
        Me.BOKボタン.Name = "BOKボタン"
        Me.BOKボタン.Size = New System.Drawing.Size(87, 29)
        Me.BOKボタン.TabIndex = 139
        Me.BOKボタン.Text = "OK"
        Me.BOKボタン.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 23)
        Me.Label6.TabIndex = 142
        Me.Label6.Text = "文字の基点"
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
        Me.G文字の基点.Location = New System.Drawing.Point(6, 40)
        Me.G文字の基点.Name = "G文字の基点"
        Me.G文字の基点.Size = New System.Drawing.Size(218, 120)
        Me.G文字の基点.TabIndex = 141
        Me.G文字の基点.TabStop = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoCheck = False
        Me.CheckBox1.BackColor = System.Drawing.SystemColors.Control
        Me.CheckBox1.Image = My.Resources.Resources._2010縦書き２
        Me.CheckBox1.Location = New System.Drawing.Point(29, 202)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(157, 31)
        Me.CheckBox1.TabIndex = 143
        Me.CheckBox1.Text = "　文字を縦書きにする"
        Me.CheckBox1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'R右下
        '
        Me.R右下.Image = My.Resources.Resources._016右下
        Me.R右下.Location = New System.Drawing.Point(148, 82)
        Me.R右下.Name = "R右下"
        Me.R右下.Size = New System.Drawing.Size(47, 32)
        Me.R右下.TabIndex = 38
        Me.R右下.TabStop = True
        Me.R右下.UseVisualStyleBackColor = True
        '
        'R右中
        '
        Me.R右中.Image = My.Resources.Resources._016右中
        Me.R右中.Location = New System.Drawing.Point(148, 47)
        Me.R右中.Name = "R右中"
        Me.R右中.Size = New System.Drawing.Size(47, 32)
        Me.R右中.TabIndex = 37
        Me.R右中.TabStop = True
        Me.R右中.UseVisualStyleBackColor = True
        '
        'R右上
        '
        Me.R右上.Image = My.Resources.Resources._016右上
        Me.R右上.Location = New System.Drawing.Point(148, 14)
        Me.R右上.Name = "R右上"
        Me.R右上.Size = New System.Drawing.Size(47, 32)
        Me.R右上.TabIndex = 36
        Me.R右上.TabStop = True
        Me.R右上.UseVisualStyleBackColor = True
        '
        'R中下
        '
        Me.R中下.Image = My.Resources.Resources._016中下
        Me.R中下.Location = New System.Drawing.Point(82, 82)
        Me.R中下.Name = "R中下"
        Me.R中下.Size = New System.Drawing.Size(47, 32)
        Me.R中下.TabIndex = 35
        Me.R中下.TabStop = True
        Me.R中下.UseVisualStyleBackColor = True
        '
        'R中中
        '
        Me.R中中.Image = My.Resources.Resources._016中中
        Me.R中中.Location = New System.Drawing.Point(82, 47)
        Me.R中中.Name = "R中中"
        Me.R中中.Size = New System.Drawing.Size(47, 32)
        Me.R中中.TabIndex = 34
        Me.R中中.TabStop = True
        Me.R中中.UseVisualStyleBackColor = True
        '
        'R中上
        '
        Me.R中上.Image = My.Resources.Resources._016中上
        Me.R中上.Location = New System.Drawing.Point(82, 14)
        Me.R中上.Name = "R中上"
        Me.R中上.Size = New System.Drawing.Size(47, 32)
        Me.R中上.TabIndex = 33
        Me.R中上.TabStop = True
        Me.R中上.UseVisualStyleBackColor = True
        '
        'R左下
        '
        Me.R左下.Image = My.Resources.Resources._016左下
        Me.R左下.Location = New System.Drawing.Point(23, 82)
        Me.R左下.Name = "R左下"
        Me.R左下.Size = New System.Drawing.Size(47, 32)
        Me.R左下.TabIndex = 32
        Me.R左下.TabStop = True
        Me.R左下.UseVisualStyleBackColor = True
        '
        'R左中
        '
        Me.R左中.Image = My.Resources.Resources._016左中
        Me.R左中.Location = New System.Drawing.Point(23, 47)
        Me.R左中.Name = "R左中"
        Me.R左中.Size = New System.Drawing.Size(47, 32)
        Me.R左中.TabIndex = 31
        Me.R左中.TabStop = True
        Me.R左中.UseVisualStyleBackColor = True
        '
        'R左上
        '
        Me.R左上.Image = My.Resources.Resources._016左上
        Me.R左上.Location = New System.Drawing.Point(23, 14)
        Me.R左上.Name = "R左上"
        Me.R左上.Size = New System.Drawing.Size(47, 32)
        Me.R左上.TabIndex = 30
        Me.R左上.TabStop = True
        Me.R左上.UseVisualStyleBackColor = True
        '
        'ダイアログフォント文字位置
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(249, 291)
        Me.ControlBox = False
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.G文字の基点)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.BOKボタン)
        Me.Name = "ダイアログフォント文字位置"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "文字の配置"
        Me.G文字の基点.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents BOKボタン As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents G文字の基点 As GroupBox
    Friend WithEvents R右下 As RadioButton
    Friend WithEvents R右中 As RadioButton
    Friend WithEvents R右上 As RadioButton
    Friend WithEvents R中下 As RadioButton
    Friend WithEvents R中中 As RadioButton
    Friend WithEvents R中上 As RadioButton
    Friend WithEvents R左下 As RadioButton
    Friend WithEvents R左中 As RadioButton
    Friend WithEvents R左上 As RadioButton
    Friend WithEvents CheckBox1 As CheckBox
End Class
