<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LcEnt
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tx0 = New System.Windows.Forms.TextBox()
        Me.tx1 = New System.Windows.Forms.TextBox()
        Me.tx2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.tx3 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.tx4 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tx5 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.tx6 = New System.Windows.Forms.TextBox()
        Me.LB2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "ライセンスキーをコピー貼り付けしてください"
        '
        'Tx0
        '
        Me.Tx0.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Tx0.Location = New System.Drawing.Point(14, 34)
        Me.Tx0.Name = "Tx0"
        Me.Tx0.Size = New System.Drawing.Size(520, 19)
        Me.Tx0.TabIndex = 3
        Me.Tx0.Text = "誤入力防止のために、ライセンスキーはコピー＆貼付けで入力してください"
        '
        'tx1
        '
        Me.tx1.BackColor = System.Drawing.SystemColors.Control
        Me.tx1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tx1.Location = New System.Drawing.Point(14, 70)
        Me.tx1.Name = "tx1"
        Me.tx1.Size = New System.Drawing.Size(79, 19)
        Me.tx1.TabIndex = 5
        Me.tx1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tx2
        '
        Me.tx2.BackColor = System.Drawing.SystemColors.Control
        Me.tx2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tx2.Location = New System.Drawing.Point(112, 70)
        Me.tx2.Name = "tx2"
        Me.tx2.Size = New System.Drawing.Size(79, 19)
        Me.tx2.TabIndex = 6
        Me.tx2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(99, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(11, 12)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "-"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(195, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(11, 12)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "-"
        '
        'tx3
        '
        Me.tx3.BackColor = System.Drawing.SystemColors.Control
        Me.tx3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tx3.Location = New System.Drawing.Point(212, 70)
        Me.tx3.Name = "tx3"
        Me.tx3.Size = New System.Drawing.Size(79, 19)
        Me.tx3.TabIndex = 13
        Me.tx3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(297, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(11, 12)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "-"
        '
        'tx4
        '
        Me.tx4.BackColor = System.Drawing.SystemColors.Control
        Me.tx4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tx4.Location = New System.Drawing.Point(314, 70)
        Me.tx4.Name = "tx4"
        Me.tx4.Size = New System.Drawing.Size(79, 19)
        Me.tx4.TabIndex = 16
        Me.tx4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(399, 73)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(11, 12)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "-"
        '
        'tx5
        '
        Me.tx5.BackColor = System.Drawing.SystemColors.Control
        Me.tx5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tx5.Location = New System.Drawing.Point(416, 70)
        Me.tx5.Name = "tx5"
        Me.tx5.Size = New System.Drawing.Size(79, 19)
        Me.tx5.TabIndex = 18
        Me.tx5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(501, 73)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(11, 12)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "-"
        '
        'tx6
        '
        Me.tx6.BackColor = System.Drawing.SystemColors.Control
        Me.tx6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tx6.Location = New System.Drawing.Point(518, 70)
        Me.tx6.Name = "tx6"
        Me.tx6.Size = New System.Drawing.Size(79, 19)
        Me.tx6.TabIndex = 20
        Me.tx6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LB2
        '
        Me.LB2.AutoSize = True
        Me.LB2.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.LB2.ForeColor = System.Drawing.Color.Red
        Me.LB2.Location = New System.Drawing.Point(20, 153)
        Me.LB2.Name = "LB2"
        Me.LB2.Size = New System.Drawing.Size(0, 15)
        Me.LB2.TabIndex = 23
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(435, 102)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 26)
        Me.Button1.TabIndex = 25
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(525, 102)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(84, 26)
        Me.Button2.TabIndex = 26
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'LcEnt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(619, 151)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LB2)
        Me.Controls.Add(Me.tx1)
        Me.Controls.Add(Me.tx2)
        Me.Controls.Add(Me.tx6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Tx0)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tx3)
        Me.Controls.Add(Me.tx5)
        Me.Controls.Add(Me.tx4)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LcEnt"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ライセンスキー入力"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Tx0 As TextBox
    Friend WithEvents tx1 As TextBox
    Friend WithEvents tx2 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents tx3 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents tx4 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents tx5 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents tx6 As TextBox
    Friend WithEvents LB2 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
End Class
