<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ダイアログ写真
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
        Me.PB1 = New System.Windows.Forms.PictureBox()
        Me.Bファイル = New System.Windows.Forms.Button()
        Me.Bクリップボード = New System.Windows.Forms.Button()
        Me.B削除 = New System.Windows.Forms.Button()
        Me.G行数 = New System.Windows.Forms.GroupBox()
        Me.N行数 = New System.Windows.Forms.NumericUpDown()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.G行数.SuspendLayout()
        CType(Me.N行数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PB1
        '
        Me.PB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB1.Location = New System.Drawing.Point(12, 12)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(280, 210)
        Me.PB1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PB1.TabIndex = 0
        Me.PB1.TabStop = False
        '
        'Bファイル
        '
        Me.Bファイル.Location = New System.Drawing.Point(304, 12)
        Me.Bファイル.Name = "Bファイル"
        Me.Bファイル.Size = New System.Drawing.Size(150, 32)
        Me.Bファイル.TabIndex = 1
        Me.Bファイル.Text = "JPGファイルから"
        Me.Bファイル.UseVisualStyleBackColor = True
        '
        'Bクリップボード
        '
        Me.Bクリップボード.Location = New System.Drawing.Point(304, 50)
        Me.Bクリップボード.Name = "Bクリップボード"
        Me.Bクリップボード.Size = New System.Drawing.Size(150, 32)
        Me.Bクリップボード.TabIndex = 2
        Me.Bクリップボード.Text = "クリップボードから"
        Me.Bクリップボード.UseVisualStyleBackColor = True
        '
        'N行数
        '
        Me.N行数.Location = New System.Drawing.Point(16, 20)
        Me.N行数.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.N行数.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N行数.Name = "N行数"
        Me.N行数.Size = New System.Drawing.Size(80, 19)
        Me.N行数.TabIndex = 0
        Me.N行数.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'G行数
        '
        Me.G行数.Controls.Add(Me.N行数)
        Me.G行数.Location = New System.Drawing.Point(304, 92)
        Me.G行数.Name = "G行数"
        Me.G行数.Size = New System.Drawing.Size(150, 52)
        Me.G行数.TabIndex = 3
        Me.G行数.TabStop = False
        Me.G行数.Text = "画像の行数"
        '
        'B削除
        '
        Me.B削除.Location = New System.Drawing.Point(304, 190)
        Me.B削除.Name = "B削除"
        Me.B削除.Size = New System.Drawing.Size(150, 32)
        Me.B削除.TabIndex = 4
        Me.B削除.Text = "画像を削除"
        Me.B削除.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(164, 236)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(140, 32)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "決定"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(314, 236)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(140, 32)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "キャンセル"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ダイアログ写真
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(466, 280)
        Me.ControlBox = False
        Me.Controls.Add(Me.PB1)
        Me.Controls.Add(Me.Bファイル)
        Me.Controls.Add(Me.Bクリップボード)
        Me.Controls.Add(Me.G行数)
        Me.Controls.Add(Me.B削除)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "ダイアログ写真"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "画像の設定"
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.G行数.ResumeLayout(False)
        CType(Me.N行数, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PB1 As PictureBox
    Friend WithEvents Bファイル As Button
    Friend WithEvents Bクリップボード As Button
    Friend WithEvents B削除 As Button
    Friend WithEvents G行数 As GroupBox
    Friend WithEvents N行数 As NumericUpDown
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
End Class
