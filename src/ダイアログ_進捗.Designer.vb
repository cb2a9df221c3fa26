<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_進捗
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
        Me.D挿入日 = New System.Windows.Forms.DateTimePicker()
        Me.C色 = New System.Windows.Forms.ComboBox()
        Me.N線太 = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Lタイトル = New System.Windows.Forms.Label()
        Me.ボタンOK = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Ch半透明 = New System.Windows.Forms.CheckBox()
        CType(Me.N線太, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'D挿入日
        '
        Me.D挿入日.Location = New System.Drawing.Point(23, 45)
        Me.D挿入日.Name = "D挿入日"
        Me.D挿入日.Size = New System.Drawing.Size(155, 19)
        Me.D挿入日.TabIndex = 0
        '
        'C色
        '
        Me.C色.FormattingEnabled = True
        Me.C色.Location = New System.Drawing.Point(104, 144)
        Me.C色.Name = "C色"
        Me.C色.Size = New System.Drawing.Size(60, 20)
        Me.C色.TabIndex = 105
        '
        'N線太
        '
        Me.N線太.DecimalPlaces = 2
        Me.N線太.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N線太.Location = New System.Drawing.Point(104, 107)
        Me.N線太.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.N線太.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N線太.Name = "N線太"
        Me.N線太.Size = New System.Drawing.Size(61, 19)
        Me.N線太.TabIndex = 104
        Me.N線太.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(33, 139)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 12)
        Me.Label10.TabIndex = 103
        Me.Label10.Text = "線の色"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(33, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 12)
        Me.Label7.TabIndex = 102
        Me.Label7.Text = "線の太さ"
        '
        'Lタイトル
        '
        Me.Lタイトル.AutoSize = True
        Me.Lタイトル.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lタイトル.Location = New System.Drawing.Point(12, 9)
        Me.Lタイトル.Name = "Lタイトル"
        Me.Lタイトル.Size = New System.Drawing.Size(122, 24)
        Me.Lタイトル.TabIndex = 100
        Me.Lタイトル.Text = "進捗線の挿入日"
        '
        'ボタンOK
        '
        Me.ボタンOK.Location = New System.Drawing.Point(4, 257)
        Me.ボタンOK.Name = "ボタンOK"
        Me.ボタンOK.Size = New System.Drawing.Size(94, 35)
        Me.ボタンOK.TabIndex = 107
        Me.ボタンOK.Text = "OK"
        Me.ボタンOK.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(104, 257)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(93, 35)
        Me.Button2.TabIndex = 106
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Ch半透明
        '
        Me.Ch半透明.AutoSize = True
        Me.Ch半透明.Location = New System.Drawing.Point(76, 170)
        Me.Ch半透明.Name = "Ch半透明"
        Me.Ch半透明.Size = New System.Drawing.Size(88, 16)
        Me.Ch半透明.TabIndex = 108
        Me.Ch半透明.Text = "半透明にする"
        Me.Ch半透明.UseVisualStyleBackColor = True
        '
        'ダイアログ_進捗
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(203, 304)
        Me.ControlBox = False
        Me.Controls.Add(Me.Ch半透明)
        Me.Controls.Add(Me.ボタンOK)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.C色)
        Me.Controls.Add(Me.N線太)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Lタイトル)
        Me.Controls.Add(Me.D挿入日)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "ダイアログ_進捗"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "進捗線を挿入します"
        CType(Me.N線太, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents D挿入日 As DateTimePicker
    Friend WithEvents C色 As ComboBox
    Friend WithEvents N線太 As NumericUpDown
    Friend WithEvents Label10 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Lタイトル As Label
    Friend WithEvents ボタンOK As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Ch半透明 As CheckBox
End Class
