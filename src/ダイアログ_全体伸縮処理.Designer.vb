<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ダイアログ_全体伸縮処理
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.R6拡大後固定 = New System.Windows.Forms.RadioButton()
        Me.R5拡大前固定 = New System.Windows.Forms.RadioButton()
        Me.R4縮小後固定 = New System.Windows.Forms.RadioButton()
        Me.R3縮小前固定 = New System.Windows.Forms.RadioButton()
        Me.R2前倒し = New System.Windows.Forms.RadioButton()
        Me.R1後ろ倒し = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.D現在終了日 = New System.Windows.Forms.DateTimePicker()
        Me.D現在開始日 = New System.Windows.Forms.DateTimePicker()
        Me.列幅 = New System.Windows.Forms.Label()
        Me.N現在実働日数 = New System.Windows.Forms.NumericUpDown()
        Me.R丸め一日 = New System.Windows.Forms.RadioButton()
        Me.R丸め半日 = New System.Windows.Forms.RadioButton()
        Me.グループ2 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.グループ3 = New System.Windows.Forms.GroupBox()
        Me.R丸め切り上げ = New System.Windows.Forms.RadioButton()
        Me.R丸め四捨五入 = New System.Windows.Forms.RadioButton()
        Me.R丸め切り捨て = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.N現在述べ日数 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.N変更後述べ日数 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.D変更後開始日 = New System.Windows.Forms.DateTimePicker()
        Me.D変更後終了日 = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.L終了 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.N変更後実働日数 = New System.Windows.Forms.NumericUpDown()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.N現在実働日数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.グループ2.SuspendLayout()
        Me.グループ3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.N現在述べ日数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.N変更後述べ日数, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N変更後実働日数, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Image = My.Resources.Resources._023全体変形大
        Me.Label1.Location = New System.Drawing.Point(6, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(171, 431)
        Me.Label1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.R6拡大後固定)
        Me.GroupBox1.Controls.Add(Me.R5拡大前固定)
        Me.GroupBox1.Controls.Add(Me.R4縮小後固定)
        Me.GroupBox1.Controls.Add(Me.R3縮小前固定)
        Me.GroupBox1.Controls.Add(Me.R2前倒し)
        Me.GroupBox1.Controls.Add(Me.R1後ろ倒し)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 36)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(357, 458)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'R6拡大後固定
        '
        Me.R6拡大後固定.AutoSize = True
        Me.R6拡大後固定.Location = New System.Drawing.Point(183, 395)
        Me.R6拡大後固定.Name = "R6拡大後固定"
        Me.R6拡大後固定.Size = New System.Drawing.Size(152, 16)
        Me.R6拡大後固定.TabIndex = 6
        Me.R6拡大後固定.TabStop = True
        Me.R6拡大後固定.Text = "工程を拡大（終了日固定）"
        Me.R6拡大後固定.UseVisualStyleBackColor = True
        '
        'R5拡大前固定
        '
        Me.R5拡大前固定.AutoSize = True
        Me.R5拡大前固定.Location = New System.Drawing.Point(183, 320)
        Me.R5拡大前固定.Name = "R5拡大前固定"
        Me.R5拡大前固定.Size = New System.Drawing.Size(152, 16)
        Me.R5拡大前固定.TabIndex = 5
        Me.R5拡大前固定.TabStop = True
        Me.R5拡大前固定.Text = "工程を拡大（開始日固定）"
        Me.R5拡大前固定.UseVisualStyleBackColor = True
        '
        'R4縮小後固定
        '
        Me.R4縮小後固定.AutoSize = True
        Me.R4縮小後固定.Location = New System.Drawing.Point(183, 251)
        Me.R4縮小後固定.Name = "R4縮小後固定"
        Me.R4縮小後固定.Size = New System.Drawing.Size(152, 16)
        Me.R4縮小後固定.TabIndex = 4
        Me.R4縮小後固定.TabStop = True
        Me.R4縮小後固定.Text = "工程を縮小（終了日固定）"
        Me.R4縮小後固定.UseVisualStyleBackColor = True
        '
        'R3縮小前固定
        '
        Me.R3縮小前固定.AutoSize = True
        Me.R3縮小前固定.Location = New System.Drawing.Point(183, 183)
        Me.R3縮小前固定.Name = "R3縮小前固定"
        Me.R3縮小前固定.Size = New System.Drawing.Size(152, 16)
        Me.R3縮小前固定.TabIndex = 3
        Me.R3縮小前固定.TabStop = True
        Me.R3縮小前固定.Text = "工程を縮小（開始日固定）"
        Me.R3縮小前固定.UseVisualStyleBackColor = True
        '
        'R2前倒し
        '
        Me.R2前倒し.AutoSize = True
        Me.R2前倒し.Location = New System.Drawing.Point(183, 114)
        Me.R2前倒し.Name = "R2前倒し"
        Me.R2前倒し.Size = New System.Drawing.Size(101, 16)
        Me.R2前倒し.TabIndex = 2
        Me.R2前倒し.TabStop = True
        Me.R2前倒し.Text = "工程を前に移動"
        Me.R2前倒し.UseVisualStyleBackColor = True
        '
        'R1後ろ倒し
        '
        Me.R1後ろ倒し.AutoSize = True
        Me.R1後ろ倒し.Location = New System.Drawing.Point(183, 42)
        Me.R1後ろ倒し.Name = "R1後ろ倒し"
        Me.R1後ろ倒し.Size = New System.Drawing.Size(110, 16)
        Me.R1後ろ倒し.TabIndex = 1
        Me.R1後ろ倒し.TabStop = True
        Me.R1後ろ倒し.Text = "工程を後ろに移動"
        Me.R1後ろ倒し.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(20, 107)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 12)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "終了日"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 12)
        Me.Label5.TabIndex = 17
        Me.Label5.Text = "開始日"
        '
        'D現在終了日
        '
        Me.D現在終了日.CalendarMonthBackground = System.Drawing.Color.Silver
        Me.D現在終了日.Location = New System.Drawing.Point(24, 127)
        Me.D現在終了日.Name = "D現在終了日"
        Me.D現在終了日.Size = New System.Drawing.Size(148, 19)
        Me.D現在終了日.TabIndex = 16
        '
        'D現在開始日
        '
        Me.D現在開始日.CalendarMonthBackground = System.Drawing.Color.Silver
        Me.D現在開始日.Location = New System.Drawing.Point(24, 78)
        Me.D現在開始日.Name = "D現在開始日"
        Me.D現在開始日.Size = New System.Drawing.Size(148, 19)
        Me.D現在開始日.TabIndex = 15
        Me.D現在開始日.Value = New Date(2019, 2, 24, 7, 30, 27, 0)
        '
        '列幅
        '
        Me.列幅.AutoSize = True
        Me.列幅.BackColor = System.Drawing.Color.Transparent
        Me.列幅.Location = New System.Drawing.Point(20, 186)
        Me.列幅.Name = "列幅"
        Me.列幅.Size = New System.Drawing.Size(53, 12)
        Me.列幅.TabIndex = 89
        Me.列幅.Text = "実働日数"
        '
        'N現在実働日数
        '
        Me.N現在実働日数.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.N現在実働日数.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.N現在実働日数.Location = New System.Drawing.Point(102, 184)
        Me.N現在実働日数.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.N現在実働日数.Name = "N現在実働日数"
        Me.N現在実働日数.Size = New System.Drawing.Size(70, 19)
        Me.N現在実働日数.TabIndex = 87
        Me.N現在実働日数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'R丸め一日
        '
        Me.R丸め一日.AutoSize = True
        Me.R丸め一日.BackColor = System.Drawing.Color.Transparent
        Me.R丸め一日.Checked = True
        Me.R丸め一日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R丸め一日.Location = New System.Drawing.Point(16, 18)
        Me.R丸め一日.Name = "R丸め一日"
        Me.R丸め一日.Size = New System.Drawing.Size(41, 16)
        Me.R丸め一日.TabIndex = 83
        Me.R丸め一日.TabStop = True
        Me.R丸め一日.Text = "1日"
        Me.R丸め一日.UseVisualStyleBackColor = False
        '
        'R丸め半日
        '
        Me.R丸め半日.AutoSize = True
        Me.R丸め半日.BackColor = System.Drawing.Color.Transparent
        Me.R丸め半日.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R丸め半日.Location = New System.Drawing.Point(16, 43)
        Me.R丸め半日.Name = "R丸め半日"
        Me.R丸め半日.Size = New System.Drawing.Size(47, 16)
        Me.R丸め半日.TabIndex = 84
        Me.R丸め半日.Text = "半日"
        Me.R丸め半日.UseVisualStyleBackColor = False
        '
        'グループ2
        '
        Me.グループ2.BackColor = System.Drawing.Color.Cyan
        Me.グループ2.Controls.Add(Me.R丸め一日)
        Me.グループ2.Controls.Add(Me.R丸め半日)
        Me.グループ2.Location = New System.Drawing.Point(20, 159)
        Me.グループ2.Name = "グループ2"
        Me.グループ2.Size = New System.Drawing.Size(79, 76)
        Me.グループ2.TabIndex = 90
        Me.グループ2.TabStop = False
        Me.グループ2.Text = "丸め精度"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.Location = New System.Drawing.Point(12, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 23)
        Me.Label6.TabIndex = 93
        Me.Label6.Text = "変換前"
        '
        'グループ3
        '
        Me.グループ3.BackColor = System.Drawing.Color.Cyan
        Me.グループ3.Controls.Add(Me.R丸め切り上げ)
        Me.グループ3.Controls.Add(Me.R丸め四捨五入)
        Me.グループ3.Controls.Add(Me.R丸め切り捨て)
        Me.グループ3.Location = New System.Drawing.Point(105, 159)
        Me.グループ3.Name = "グループ3"
        Me.グループ3.Size = New System.Drawing.Size(97, 76)
        Me.グループ3.TabIndex = 91
        Me.グループ3.TabStop = False
        Me.グループ3.Text = "丸め方法"
        '
        'R丸め切り上げ
        '
        Me.R丸め切り上げ.AutoSize = True
        Me.R丸め切り上げ.BackColor = System.Drawing.Color.Transparent
        Me.R丸め切り上げ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R丸め切り上げ.Location = New System.Drawing.Point(8, 35)
        Me.R丸め切り上げ.Name = "R丸め切り上げ"
        Me.R丸め切り上げ.Size = New System.Drawing.Size(65, 16)
        Me.R丸め切り上げ.TabIndex = 85
        Me.R丸め切り上げ.Text = "切り上げ"
        Me.R丸め切り上げ.UseVisualStyleBackColor = False
        '
        'R丸め四捨五入
        '
        Me.R丸め四捨五入.AutoSize = True
        Me.R丸め四捨五入.BackColor = System.Drawing.Color.Transparent
        Me.R丸め四捨五入.Checked = True
        Me.R丸め四捨五入.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R丸め四捨五入.Location = New System.Drawing.Point(8, 18)
        Me.R丸め四捨五入.Name = "R丸め四捨五入"
        Me.R丸め四捨五入.Size = New System.Drawing.Size(71, 16)
        Me.R丸め四捨五入.TabIndex = 83
        Me.R丸め四捨五入.TabStop = True
        Me.R丸め四捨五入.Text = "四捨五入"
        Me.R丸め四捨五入.UseVisualStyleBackColor = False
        '
        'R丸め切り捨て
        '
        Me.R丸め切り捨て.AutoSize = True
        Me.R丸め切り捨て.BackColor = System.Drawing.Color.Transparent
        Me.R丸め切り捨て.ForeColor = System.Drawing.SystemColors.ControlText
        Me.R丸め切り捨て.Location = New System.Drawing.Point(9, 53)
        Me.R丸め切り捨て.Name = "R丸め切り捨て"
        Me.R丸め切り捨て.Size = New System.Drawing.Size(64, 16)
        Me.R丸め切り捨て.TabIndex = 84
        Me.R丸め切り捨て.Text = "切り捨て"
        Me.R丸め切り捨て.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Silver
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.N現在述べ日数)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.D現在開始日)
        Me.GroupBox4.Controls.Add(Me.D現在終了日)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.列幅)
        Me.GroupBox4.Controls.Add(Me.N現在実働日数)
        Me.GroupBox4.Location = New System.Drawing.Point(375, 38)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(182, 221)
        Me.GroupBox4.TabIndex = 95
        Me.GroupBox4.TabStop = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(20, 161)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 12)
        Me.Label11.TabIndex = 95
        Me.Label11.Text = "述べ日数"
        '
        'N現在述べ日数
        '
        Me.N現在述べ日数.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.N現在述べ日数.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.N現在述べ日数.Location = New System.Drawing.Point(102, 159)
        Me.N現在述べ日数.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.N現在述べ日数.Name = "N現在述べ日数"
        Me.N現在述べ日数.Size = New System.Drawing.Size(70, 19)
        Me.N現在述べ日数.TabIndex = 94
        Me.N現在述べ日数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Cyan
        Me.GroupBox5.Controls.Add(Me.Button3)
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.N変更後述べ日数)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.D変更後開始日)
        Me.GroupBox5.Controls.Add(Me.グループ3)
        Me.GroupBox5.Controls.Add(Me.D変更後終了日)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.L終了)
        Me.GroupBox5.Controls.Add(Me.グループ2)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.N変更後実働日数)
        Me.GroupBox5.Location = New System.Drawing.Point(563, 38)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(223, 340)
        Me.GroupBox5.TabIndex = 96
        Me.GroupBox5.TabStop = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Cyan
        Me.Button3.Location = New System.Drawing.Point(105, 250)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(97, 24)
        Me.Button3.TabIndex = 100
        Me.Button3.Text = "計算"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(20, 286)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(87, 12)
        Me.Label12.TabIndex = 95
        Me.Label12.Text = "述べ日数（目安）"
        '
        'N変更後述べ日数
        '
        Me.N変更後述べ日数.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.N変更後述べ日数.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.N変更後述べ日数.Location = New System.Drawing.Point(115, 284)
        Me.N変更後述べ日数.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.N変更後述べ日数.Name = "N変更後述べ日数"
        Me.N変更後述べ日数.Size = New System.Drawing.Size(69, 19)
        Me.N変更後述べ日数.TabIndex = 94
        Me.N変更後述べ日数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 12)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "開始日（目安）"
        '
        'D変更後開始日
        '
        Me.D変更後開始日.Location = New System.Drawing.Point(24, 78)
        Me.D変更後開始日.Name = "D変更後開始日"
        Me.D変更後開始日.Size = New System.Drawing.Size(148, 19)
        Me.D変更後開始日.TabIndex = 15
        Me.D変更後開始日.Value = New Date(2019, 2, 24, 7, 30, 27, 0)
        '
        'D変更後終了日
        '
        Me.D変更後終了日.Location = New System.Drawing.Point(24, 127)
        Me.D変更後終了日.Name = "D変更後終了日"
        Me.D変更後終了日.Size = New System.Drawing.Size(148, 19)
        Me.D変更後終了日.TabIndex = 16
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 23)
        Me.Label3.TabIndex = 93
        Me.Label3.Text = "変換後（目安）"
        '
        'L終了
        '
        Me.L終了.AutoSize = True
        Me.L終了.Location = New System.Drawing.Point(20, 107)
        Me.L終了.Name = "L終了"
        Me.L終了.Size = New System.Drawing.Size(77, 12)
        Me.L終了.TabIndex = 18
        Me.L終了.Text = "終了日（目安）"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(20, 311)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(89, 12)
        Me.Label8.TabIndex = 89
        Me.Label8.Text = "実働日数（目安）"
        '
        'N変更後実働日数
        '
        Me.N変更後実働日数.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.N変更後実働日数.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.N変更後実働日数.Location = New System.Drawing.Point(115, 309)
        Me.N変更後実働日数.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.N変更後実働日数.Name = "N変更後実働日数"
        Me.N変更後実働日数.Size = New System.Drawing.Size(69, 19)
        Me.N変更後実働日数.TabIndex = 87
        Me.N変更後実働日数.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Cyan
        Me.Button1.Location = New System.Drawing.Point(576, 424)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(207, 52)
        Me.Button1.TabIndex = 97
        Me.Button1.Text = "全体伸縮処理実行"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(576, 482)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(207, 31)
        Me.Button2.TabIndex = 98
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(265, 23)
        Me.Label9.TabIndex = 94
        Me.Label9.Text = "選択中の工程線全体を伸縮処理します"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(577, 397)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(201, 24)
        Me.Label10.TabIndex = 99
        Me.Label10.Text = "思ったほど指定日通りにはなりません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "あらかじめご了承ください。"
        '
        'ダイアログ_全体伸縮処理
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 525)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ダイアログ_全体伸縮処理"
        Me.Text = "ダイアログ_全体伸縮処理"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.N現在実働日数, System.ComponentModel.ISupportInitialize).EndInit()
        Me.グループ2.ResumeLayout(False)
        Me.グループ2.PerformLayout()
        Me.グループ3.ResumeLayout(False)
        Me.グループ3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.N現在述べ日数, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.N変更後述べ日数, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N変更後実働日数, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents R6拡大後固定 As RadioButton
    Friend WithEvents R5拡大前固定 As RadioButton
    Friend WithEvents R4縮小後固定 As RadioButton
    Friend WithEvents R3縮小前固定 As RadioButton
    Friend WithEvents R2前倒し As RadioButton
    Friend WithEvents R1後ろ倒し As RadioButton
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Public WithEvents D現在終了日 As DateTimePicker
    Public WithEvents D現在開始日 As DateTimePicker
    Friend WithEvents 列幅 As Label
    Friend WithEvents N現在実働日数 As NumericUpDown
    Friend WithEvents R丸め一日 As RadioButton
    Friend WithEvents R丸め半日 As RadioButton
    Friend WithEvents グループ2 As GroupBox
    Friend WithEvents Label6 As Label
    Friend WithEvents グループ3 As GroupBox
    Friend WithEvents R丸め切り上げ As RadioButton
    Friend WithEvents R丸め四捨五入 As RadioButton
    Friend WithEvents R丸め切り捨て As RadioButton
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label2 As Label
    Public WithEvents D変更後開始日 As DateTimePicker
    Public WithEvents D変更後終了日 As DateTimePicker
    Friend WithEvents Label3 As Label
    Friend WithEvents L終了 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents N変更後実働日数 As NumericUpDown
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents N現在述べ日数 As NumericUpDown
    Friend WithEvents Label12 As Label
    Friend WithEvents N変更後述べ日数 As NumericUpDown
    Friend WithEvents Button3 As Button
End Class
