<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 数字入力ダイアログ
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
        Me.Button2 = New System.Windows.Forms.Button()
        Me.数字枠 = New System.Windows.Forms.NumericUpDown()
        Me.説明 = New System.Windows.Forms.Label()
        CType(Me.数字枠, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(191, 97)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(64, 27)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "ＯＫ"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(261, 97)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 27)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        '数字枠
        '
        Me.数字枠.Location = New System.Drawing.Point(191, 60)
        Me.数字枠.Name = "数字枠"
        Me.数字枠.Size = New System.Drawing.Size(75, 19)
        Me.数字枠.TabIndex = 2
        '
        '説明
        '
        Me.説明.AutoSize = True
        Me.説明.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.説明.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.説明.Location = New System.Drawing.Point(12, 9)
        Me.説明.Name = "説明"
        Me.説明.Size = New System.Drawing.Size(90, 24)
        Me.説明.TabIndex = 67
        Me.説明.Text = "数字を入力"
        '
        '数字入力ダイアログ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(337, 136)
        Me.ControlBox = False
        Me.Controls.Add(Me.説明)
        Me.Controls.Add(Me.数字枠)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Name = "数字入力ダイアログ"
        Me.Text = "数字入力ダイアログ"
        CType(Me.数字枠, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents 数字枠 As System.Windows.Forms.NumericUpDown
    Friend WithEvents 説明 As System.Windows.Forms.Label
End Class
