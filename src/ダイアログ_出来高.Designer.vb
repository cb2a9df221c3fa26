<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_出来高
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
        Me.N上行 = New System.Windows.Forms.NumericUpDown()
        Me.N下行 = New System.Windows.Forms.NumericUpDown()
        Me.D開始日 = New System.Windows.Forms.DateTimePicker()
        Me.D終了日 = New System.Windows.Forms.DateTimePicker()
        Me.DGV = New System.Windows.Forms.DataGridView()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ボタンOK = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Lおすすめ行目 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.N線太 = New System.Windows.Forms.NumericUpDown()
        Me.C色 = New System.Windows.Forms.ComboBox()
        Me.L説明 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.G設定 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.C色実 = New System.Windows.Forms.ComboBox()
        Me.N線太実 = New System.Windows.Forms.NumericUpDown()
        Me.Chずらす = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Nずらす日数 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.N上行, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N下行, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N線太, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.G設定.SuspendLayout()
        CType(Me.N線太実, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nずらす日数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'N上行
        '
        Me.N上行.Location = New System.Drawing.Point(248, 32)
        Me.N上行.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.N上行.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.N上行.Name = "N上行"
        Me.N上行.Size = New System.Drawing.Size(60, 19)
        Me.N上行.TabIndex = 1
        Me.N上行.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'N下行
        '
        Me.N下行.Location = New System.Drawing.Point(248, 101)
        Me.N下行.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.N下行.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.N下行.Name = "N下行"
        Me.N下行.Size = New System.Drawing.Size(60, 19)
        Me.N下行.TabIndex = 2
        Me.N下行.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'D開始日
        '
        Me.D開始日.Location = New System.Drawing.Point(14, 211)
        Me.D開始日.Name = "D開始日"
        Me.D開始日.Size = New System.Drawing.Size(134, 19)
        Me.D開始日.TabIndex = 5
        '
        'D終了日
        '
        Me.D終了日.Location = New System.Drawing.Point(174, 211)
        Me.D終了日.Name = "D終了日"
        Me.D終了日.Size = New System.Drawing.Size(134, 19)
        Me.D終了日.TabIndex = 6
        '
        'DGV
        '
        Me.DGV.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.DGV.Location = New System.Drawing.Point(504, 36)
        Me.DGV.Name = "DGV"
        Me.DGV.RowTemplate.Height = 21
        Me.DGV.Size = New System.Drawing.Size(378, 450)
        Me.DGV.TabIndex = 11
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImage = My.Resources.Resources._017出来高説明
        Me.PictureBox1.Location = New System.Drawing.Point(16, 18)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(205, 135)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Button1.Font = New System.Drawing.Font("Meiryo UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button1.Location = New System.Drawing.Point(375, 314)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 81)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "作成>"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(762, 492)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(120, 35)
        Me.Button2.TabIndex = 13
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ボタンOK
        '
        Me.ボタンOK.Location = New System.Drawing.Point(613, 492)
        Me.ボタンOK.Name = "ボタンOK"
        Me.ボタンOK.Size = New System.Drawing.Size(143, 35)
        Me.ボタンOK.TabIndex = 14
        Me.ボタンOK.Text = "OK"
        Me.ボタンOK.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(18, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(186, 24)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "出来高曲線を作成します"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 233)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(189, 12)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "※日付は月頭（1日）を指定してください"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(279, 54)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "行目"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(279, 123)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "行目"
        '
        'Lおすすめ行目
        '
        Me.Lおすすめ行目.AutoSize = True
        Me.Lおすすめ行目.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lおすすめ行目.ForeColor = System.Drawing.Color.Red
        Me.Lおすすめ行目.Location = New System.Drawing.Point(246, 150)
        Me.Lおすすめ行目.Name = "Lおすすめ行目"
        Me.Lおすすめ行目.Size = New System.Drawing.Size(31, 12)
        Me.Lおすすめ行目.TabIndex = 20
        Me.Lおすすめ行目.Text = "行目"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.Location = New System.Drawing.Point(10, 34)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 23)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "出来高線太さ"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(10, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 23)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "出来高線色"
        '
        'N線太
        '
        Me.N線太.DecimalPlaces = 2
        Me.N線太.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N線太.Location = New System.Drawing.Point(133, 34)
        Me.N線太.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N線太.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N線太.Name = "N線太"
        Me.N線太.Size = New System.Drawing.Size(61, 19)
        Me.N線太.TabIndex = 91
        Me.N線太.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'C色
        '
        Me.C色.FormattingEnabled = True
        Me.C色.Location = New System.Drawing.Point(133, 59)
        Me.C色.Name = "C色"
        Me.C色.Size = New System.Drawing.Size(60, 20)
        Me.C色.TabIndex = 92
        '
        'L説明
        '
        Me.L説明.AutoSize = True
        Me.L説明.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.L説明.Location = New System.Drawing.Point(500, 9)
        Me.L説明.Name = "L説明"
        Me.L説明.Size = New System.Drawing.Size(218, 24)
        Me.L説明.TabIndex = 93
        Me.L説明.Text = "出来高率を入力してください"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 184)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 23)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "開始月"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(172, 184)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 23)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "終了月"
        '
        'G設定
        '
        Me.G設定.BackColor = System.Drawing.SystemColors.ControlDark
        Me.G設定.Controls.Add(Me.Label12)
        Me.G設定.Controls.Add(Me.Label11)
        Me.G設定.Controls.Add(Me.C色実)
        Me.G設定.Controls.Add(Me.N線太実)
        Me.G設定.Controls.Add(Me.Chずらす)
        Me.G設定.Controls.Add(Me.Label1)
        Me.G設定.Controls.Add(Me.Label7)
        Me.G設定.Controls.Add(Me.Nずらす日数)
        Me.G設定.Controls.Add(Me.Label10)
        Me.G設定.Controls.Add(Me.C色)
        Me.G設定.Controls.Add(Me.N線太)
        Me.G設定.Location = New System.Drawing.Point(22, 314)
        Me.G設定.Name = "G設定"
        Me.G設定.Size = New System.Drawing.Size(332, 149)
        Me.G設定.TabIndex = 94
        Me.G設定.TabStop = False
        Me.G設定.Text = "作図設定"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.Location = New System.Drawing.Point(229, 8)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(40, 23)
        Me.Label12.TabIndex = 101
        Me.Label12.Text = "実施"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.Location = New System.Drawing.Point(153, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 23)
        Me.Label11.TabIndex = 100
        Me.Label11.Text = "計画"
        '
        'C色実
        '
        Me.C色実.FormattingEnabled = True
        Me.C色実.Location = New System.Drawing.Point(208, 59)
        Me.C色実.Name = "C色実"
        Me.C色実.Size = New System.Drawing.Size(60, 20)
        Me.C色実.TabIndex = 99
        '
        'N線太実
        '
        Me.N線太実.DecimalPlaces = 2
        Me.N線太実.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N線太実.Location = New System.Drawing.Point(208, 34)
        Me.N線太実.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N線太実.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N線太実.Name = "N線太実"
        Me.N線太実.Size = New System.Drawing.Size(61, 19)
        Me.N線太実.TabIndex = 98
        Me.N線太実.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Chずらす
        '
        Me.Chずらす.AutoSize = True
        Me.Chずらす.Location = New System.Drawing.Point(14, 97)
        Me.Chずらす.Name = "Chずらす"
        Me.Chずらす.Size = New System.Drawing.Size(195, 16)
        Me.Chずらす.TabIndex = 95
        Me.Chずらす.Text = "作図の折れ点をずらす場合はチェック" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Chずらす.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(86, 126)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 12)
        Me.Label1.TabIndex = 97
        Me.Label1.Text = "日分ずらす"
        '
        'Nずらす日数
        '
        Me.Nずらす日数.Location = New System.Drawing.Point(36, 119)
        Me.Nずらす日数.Maximum = New Decimal(New Integer() {28, 0, 0, 0})
        Me.Nずらす日数.Name = "Nずらす日数"
        Me.Nずらす日数.Size = New System.Drawing.Size(44, 19)
        Me.Nずらす日数.TabIndex = 96
        Me.Nずらす日数.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.N上行)
        Me.GroupBox2.Controls.Add(Me.N下行)
        Me.GroupBox2.Controls.Add(Me.D開始日)
        Me.GroupBox2.Controls.Add(Me.Lおすすめ行目)
        Me.GroupBox2.Controls.Add(Me.D終了日)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(20, 36)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(461, 257)
        Me.GroupBox2.TabIndex = 99
        Me.GroupBox2.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(244, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 23)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "作図高さ"
        '
        'ダイアログ_出来高
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(894, 539)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.G設定)
        Me.Controls.Add(Me.L説明)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ボタンOK)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DGV)
        Me.Name = "ダイアログ_出来高"
        Me.Text = "出来高曲線を作成します"
        CType(Me.N上行, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N下行, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DGV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N線太, System.ComponentModel.ISupportInitialize).EndInit()
        Me.G設定.ResumeLayout(False)
        Me.G設定.PerformLayout()
        CType(Me.N線太実, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nずらす日数, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents N上行 As NumericUpDown
    Friend WithEvents N下行 As NumericUpDown
    Friend WithEvents D開始日 As DateTimePicker
    Friend WithEvents D終了日 As DateTimePicker
    Friend WithEvents DGV As DataGridView
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents ボタンOK As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Lおすすめ行目 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents N線太 As NumericUpDown
    Friend WithEvents C色 As ComboBox
    Friend WithEvents L説明 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents G設定 As GroupBox
    Friend WithEvents Chずらす As CheckBox
    Friend WithEvents Nずらす日数 As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents C色実 As ComboBox
    Friend WithEvents N線太実 As NumericUpDown
End Class
