<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_用紙設定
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
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.RA2タテ = New System.Windows.Forms.RadioButton()
        Me.RA2ヨコ = New System.Windows.Forms.RadioButton()
        Me.RA1タテ = New System.Windows.Forms.RadioButton()
        Me.RA1ヨコ = New System.Windows.Forms.RadioButton()
        Me.RA4タテ = New System.Windows.Forms.RadioButton()
        Me.RA4ヨコ = New System.Windows.Forms.RadioButton()
        Me.RA3タテ = New System.Windows.Forms.RadioButton()
        Me.RA3ヨコ = New System.Windows.Forms.RadioButton()
        Me.N月幅 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GB余白 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.余白上 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.余白下 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.余白左 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.余白右 = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.R分割5 = New System.Windows.Forms.RadioButton()
        Me.R分割4 = New System.Windows.Forms.RadioButton()
        Me.R分割3 = New System.Windows.Forms.RadioButton()
        Me.R分割2 = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.R分割1 = New System.Windows.Forms.RadioButton()
        Me.Gタイトルグループ = New System.Windows.Forms.GroupBox()
        Me.Rページ表示4 = New System.Windows.Forms.RadioButton()
        Me.Rページ表示3 = New System.Windows.Forms.RadioButton()
        Me.Rページ表示2 = New System.Windows.Forms.RadioButton()
        Me.Rページ表示1 = New System.Windows.Forms.RadioButton()
        Me.Rページ表示0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.L交互白黒色 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Ch交互白灰にする = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.L今日の保存先 = New System.Windows.Forms.Label()
        Me.GroupBox10.SuspendLayout()
        CType(Me.N月幅, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GB余白.SuspendLayout()
        CType(Me.余白上, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.余白下, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.余白左, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.余白右, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Gタイトルグループ.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button6
        '
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Button6.Location = New System.Drawing.Point(529, 557)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(155, 38)
        Me.Button6.TabIndex = 52
        Me.Button6.Text = "ＯＫ"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label2)
        Me.GroupBox10.Controls.Add(Me.RA2タテ)
        Me.GroupBox10.Controls.Add(Me.RA2ヨコ)
        Me.GroupBox10.Controls.Add(Me.RA1タテ)
        Me.GroupBox10.Controls.Add(Me.RA1ヨコ)
        Me.GroupBox10.Controls.Add(Me.RA4タテ)
        Me.GroupBox10.Controls.Add(Me.RA4ヨコ)
        Me.GroupBox10.Controls.Add(Me.RA3タテ)
        Me.GroupBox10.Controls.Add(Me.RA3ヨコ)
        Me.GroupBox10.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(245, 135)
        Me.GroupBox10.TabIndex = 54
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "用紙サイズ"
        '
        'Label2
        '
        Me.Label2.Image = My.Resources.Resources._015用紙設定図
        Me.Label2.Location = New System.Drawing.Point(13, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 80)
        Me.Label2.TabIndex = 137
        '
        'RA2タテ
        '
        Me.RA2タテ.AutoCheck = False
        Me.RA2タテ.AutoSize = True
        Me.RA2タテ.Location = New System.Drawing.Point(154, 68)
        Me.RA2タテ.Name = "RA2タテ"
        Me.RA2タテ.Size = New System.Drawing.Size(54, 16)
        Me.RA2タテ.TabIndex = 7
        Me.RA2タテ.TabStop = True
        Me.RA2タテ.Text = "A2タテ"
        Me.RA2タテ.UseVisualStyleBackColor = True
        '
        'RA2ヨコ
        '
        Me.RA2ヨコ.AutoCheck = False
        Me.RA2ヨコ.AutoSize = True
        Me.RA2ヨコ.Location = New System.Drawing.Point(95, 68)
        Me.RA2ヨコ.Name = "RA2ヨコ"
        Me.RA2ヨコ.Size = New System.Drawing.Size(53, 16)
        Me.RA2ヨコ.TabIndex = 6
        Me.RA2ヨコ.TabStop = True
        Me.RA2ヨコ.Text = "A2ヨコ"
        Me.RA2ヨコ.UseVisualStyleBackColor = True
        '
        'RA1タテ
        '
        Me.RA1タテ.AutoCheck = False
        Me.RA1タテ.AutoSize = True
        Me.RA1タテ.Location = New System.Drawing.Point(154, 90)
        Me.RA1タテ.Name = "RA1タテ"
        Me.RA1タテ.Size = New System.Drawing.Size(54, 16)
        Me.RA1タテ.TabIndex = 5
        Me.RA1タテ.TabStop = True
        Me.RA1タテ.Text = "A1タテ"
        Me.RA1タテ.UseVisualStyleBackColor = True
        '
        'RA1ヨコ
        '
        Me.RA1ヨコ.AutoCheck = False
        Me.RA1ヨコ.AutoSize = True
        Me.RA1ヨコ.Location = New System.Drawing.Point(95, 90)
        Me.RA1ヨコ.Name = "RA1ヨコ"
        Me.RA1ヨコ.Size = New System.Drawing.Size(53, 16)
        Me.RA1ヨコ.TabIndex = 4
        Me.RA1ヨコ.TabStop = True
        Me.RA1ヨコ.Text = "A1ヨコ"
        Me.RA1ヨコ.UseVisualStyleBackColor = True
        '
        'RA4タテ
        '
        Me.RA4タテ.AutoCheck = False
        Me.RA4タテ.AutoSize = True
        Me.RA4タテ.Location = New System.Drawing.Point(154, 24)
        Me.RA4タテ.Name = "RA4タテ"
        Me.RA4タテ.Size = New System.Drawing.Size(54, 16)
        Me.RA4タテ.TabIndex = 3
        Me.RA4タテ.TabStop = True
        Me.RA4タテ.Text = "A4タテ"
        Me.RA4タテ.UseVisualStyleBackColor = True
        '
        'RA4ヨコ
        '
        Me.RA4ヨコ.AutoCheck = False
        Me.RA4ヨコ.AutoSize = True
        Me.RA4ヨコ.Location = New System.Drawing.Point(95, 24)
        Me.RA4ヨコ.Name = "RA4ヨコ"
        Me.RA4ヨコ.Size = New System.Drawing.Size(53, 16)
        Me.RA4ヨコ.TabIndex = 2
        Me.RA4ヨコ.TabStop = True
        Me.RA4ヨコ.Text = "A4ヨコ"
        Me.RA4ヨコ.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.RA4ヨコ.UseVisualStyleBackColor = True
        '
        'RA3タテ
        '
        Me.RA3タテ.AutoCheck = False
        Me.RA3タテ.AutoSize = True
        Me.RA3タテ.Location = New System.Drawing.Point(154, 46)
        Me.RA3タテ.Name = "RA3タテ"
        Me.RA3タテ.Size = New System.Drawing.Size(54, 16)
        Me.RA3タテ.TabIndex = 1
        Me.RA3タテ.TabStop = True
        Me.RA3タテ.Text = "A3タテ"
        Me.RA3タテ.UseVisualStyleBackColor = True
        '
        'RA3ヨコ
        '
        Me.RA3ヨコ.AutoCheck = False
        Me.RA3ヨコ.AutoSize = True
        Me.RA3ヨコ.Location = New System.Drawing.Point(95, 46)
        Me.RA3ヨコ.Name = "RA3ヨコ"
        Me.RA3ヨコ.Size = New System.Drawing.Size(53, 16)
        Me.RA3ヨコ.TabIndex = 0
        Me.RA3ヨコ.TabStop = True
        Me.RA3ヨコ.Text = "A3ヨコ"
        Me.RA3ヨコ.UseVisualStyleBackColor = True
        '
        'N月幅
        '
        Me.N月幅.BackColor = System.Drawing.SystemColors.Control
        Me.N月幅.DecimalPlaces = 2
        Me.N月幅.Enabled = False
        Me.N月幅.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N月幅.Location = New System.Drawing.Point(889, 91)
        Me.N月幅.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.N月幅.Name = "N月幅"
        Me.N月幅.Size = New System.Drawing.Size(91, 19)
        Me.N月幅.TabIndex = 60
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(887, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 12)
        Me.Label4.TabIndex = 61
        Me.Label4.Text = "１カ月の列幅(ミリ)"
        '
        'GB余白
        '
        Me.GB余白.Controls.Add(Me.Label8)
        Me.GB余白.Controls.Add(Me.Label7)
        Me.GB余白.Controls.Add(Me.Label6)
        Me.GB余白.Controls.Add(Me.余白上)
        Me.GB余白.Controls.Add(Me.Label5)
        Me.GB余白.Controls.Add(Me.余白下)
        Me.GB余白.Controls.Add(Me.Label1)
        Me.GB余白.Controls.Add(Me.余白左)
        Me.GB余白.Controls.Add(Me.Label3)
        Me.GB余白.Controls.Add(Me.余白右)
        Me.GB余白.Location = New System.Drawing.Point(12, 153)
        Me.GB余白.Name = "GB余白"
        Me.GB余白.Size = New System.Drawing.Size(245, 215)
        Me.GB余白.TabIndex = 62
        Me.GB余白.TabStop = False
        Me.GB余白.Text = "余白設定　(mm/ミリ)"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Location = New System.Drawing.Point(81, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 75)
        Me.Label8.TabIndex = 19
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(75, 67)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 91)
        Me.Label7.TabIndex = 18
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 83)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "左"
        '
        '余白上
        '
        Me.余白上.Location = New System.Drawing.Point(75, 42)
        Me.余白上.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.余白上.Name = "余白上"
        Me.余白上.Size = New System.Drawing.Size(54, 19)
        Me.余白上.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(152, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "右"
        '
        '余白下
        '
        Me.余白下.Location = New System.Drawing.Point(76, 187)
        Me.余白下.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.余白下.Name = "余白下"
        Me.余白下.Size = New System.Drawing.Size(54, 19)
        Me.余白下.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(74, 165)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "下"
        '
        '余白左
        '
        Me.余白左.Location = New System.Drawing.Point(15, 104)
        Me.余白左.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.余白左.Name = "余白左"
        Me.余白左.Size = New System.Drawing.Size(54, 19)
        Me.余白左.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(73, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "上"
        '
        '余白右
        '
        Me.余白右.Location = New System.Drawing.Point(154, 104)
        Me.余白右.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.余白右.Name = "余白右"
        Me.余白右.Size = New System.Drawing.Size(54, 19)
        Me.余白右.TabIndex = 12
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.R分割5)
        Me.GroupBox1.Controls.Add(Me.R分割4)
        Me.GroupBox1.Controls.Add(Me.R分割3)
        Me.GroupBox1.Controls.Add(Me.R分割2)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.R分割1)
        Me.GroupBox1.Location = New System.Drawing.Point(273, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(411, 339)
        Me.GroupBox1.TabIndex = 65
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ページを分割・複数ページ書式"
        '
        'R分割5
        '
        Me.R分割5.AutoCheck = False
        Me.R分割5.AutoSize = True
        Me.R分割5.Location = New System.Drawing.Point(319, 63)
        Me.R分割5.Name = "R分割5"
        Me.R分割5.Size = New System.Drawing.Size(61, 16)
        Me.R分割5.TabIndex = 144
        Me.R分割5.TabStop = True
        Me.R分割5.Text = "５ページ"
        Me.R分割5.UseVisualStyleBackColor = True
        '
        'R分割4
        '
        Me.R分割4.AutoCheck = False
        Me.R分割4.AutoSize = True
        Me.R分割4.Location = New System.Drawing.Point(219, 63)
        Me.R分割4.Name = "R分割4"
        Me.R分割4.Size = New System.Drawing.Size(61, 16)
        Me.R分割4.TabIndex = 143
        Me.R分割4.TabStop = True
        Me.R分割4.Text = "４ページ"
        Me.R分割4.UseVisualStyleBackColor = True
        '
        'R分割3
        '
        Me.R分割3.AutoCheck = False
        Me.R分割3.AutoSize = True
        Me.R分割3.Location = New System.Drawing.Point(117, 63)
        Me.R分割3.Name = "R分割3"
        Me.R分割3.Size = New System.Drawing.Size(61, 16)
        Me.R分割3.TabIndex = 142
        Me.R分割3.TabStop = True
        Me.R分割3.Text = "３ページ"
        Me.R分割3.UseVisualStyleBackColor = True
        '
        'R分割2
        '
        Me.R分割2.AutoCheck = False
        Me.R分割2.AutoSize = True
        Me.R分割2.Location = New System.Drawing.Point(19, 63)
        Me.R分割2.Name = "R分割2"
        Me.R分割2.Size = New System.Drawing.Size(61, 16)
        Me.R分割2.TabIndex = 141
        Me.R分割2.TabStop = True
        Me.R分割2.Text = "２ページ"
        Me.R分割2.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.Image = My.Resources.Resources._2210ページ分割G３
        Me.Label9.Location = New System.Drawing.Point(5, 82)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(398, 251)
        Me.Label9.TabIndex = 140
        '
        'R分割1
        '
        Me.R分割1.AutoCheck = False
        Me.R分割1.AutoSize = True
        Me.R分割1.Location = New System.Drawing.Point(19, 35)
        Me.R分割1.Name = "R分割1"
        Me.R分割1.Size = New System.Drawing.Size(61, 16)
        Me.R分割1.TabIndex = 139
        Me.R分割1.TabStop = True
        Me.R分割1.Text = "１ページ"
        Me.R分割1.UseVisualStyleBackColor = True
        '
        'Gタイトルグループ
        '
        Me.Gタイトルグループ.Controls.Add(Me.Rページ表示4)
        Me.Gタイトルグループ.Controls.Add(Me.Rページ表示3)
        Me.Gタイトルグループ.Controls.Add(Me.Rページ表示2)
        Me.Gタイトルグループ.Controls.Add(Me.Rページ表示1)
        Me.Gタイトルグループ.Controls.Add(Me.Rページ表示0)
        Me.Gタイトルグループ.Location = New System.Drawing.Point(273, 357)
        Me.Gタイトルグループ.Name = "Gタイトルグループ"
        Me.Gタイトルグループ.Size = New System.Drawing.Size(411, 44)
        Me.Gタイトルグループ.TabIndex = 66
        Me.Gタイトルグループ.TabStop = False
        Me.Gタイトルグループ.Text = "タイトルにページ数を表示する"
        '
        'Rページ表示4
        '
        Me.Rページ表示4.AutoCheck = False
        Me.Rページ表示4.AutoSize = True
        Me.Rページ表示4.Location = New System.Drawing.Point(294, 18)
        Me.Rページ表示4.Name = "Rページ表示4"
        Me.Rページ表示4.Size = New System.Drawing.Size(59, 16)
        Me.Rページ表示4.TabIndex = 144
        Me.Rページ表示4.TabStop = True
        Me.Rページ表示4.Text = "2ページ"
        Me.Rページ表示4.UseVisualStyleBackColor = True
        '
        'Rページ表示3
        '
        Me.Rページ表示3.AutoCheck = False
        Me.Rページ表示3.AutoSize = True
        Me.Rページ表示3.Location = New System.Drawing.Point(240, 18)
        Me.Rページ表示3.Name = "Rページ表示3"
        Me.Rページ表示3.Size = New System.Drawing.Size(48, 16)
        Me.Rページ表示3.TabIndex = 143
        Me.Rページ表示3.TabStop = True
        Me.Rページ表示3.Text = "P1/2"
        Me.Rページ表示3.UseVisualStyleBackColor = True
        '
        'Rページ表示2
        '
        Me.Rページ表示2.AutoCheck = False
        Me.Rページ表示2.AutoSize = True
        Me.Rページ表示2.Location = New System.Drawing.Point(157, 18)
        Me.Rページ表示2.Name = "Rページ表示2"
        Me.Rページ表示2.Size = New System.Drawing.Size(79, 16)
        Me.Rページ表示2.TabIndex = 142
        Me.Rページ表示2.TabStop = True
        Me.Rページ表示2.Text = "(1/2ページ)"
        Me.Rページ表示2.UseVisualStyleBackColor = True
        '
        'Rページ表示1
        '
        Me.Rページ表示1.AutoCheck = False
        Me.Rページ表示1.AutoSize = True
        Me.Rページ表示1.Location = New System.Drawing.Point(102, 18)
        Me.Rページ表示1.Name = "Rページ表示1"
        Me.Rページ表示1.Size = New System.Drawing.Size(49, 16)
        Me.Rページ表示1.TabIndex = 141
        Me.Rページ表示1.TabStop = True
        Me.Rページ表示1.Text = "(1/2)"
        Me.Rページ表示1.UseVisualStyleBackColor = True
        '
        'Rページ表示0
        '
        Me.Rページ表示0.AutoCheck = False
        Me.Rページ表示0.AutoSize = True
        Me.Rページ表示0.Location = New System.Drawing.Point(20, 18)
        Me.Rページ表示0.Name = "Rページ表示0"
        Me.Rページ表示0.Size = New System.Drawing.Size(76, 16)
        Me.Rページ表示0.TabIndex = 139
        Me.Rページ表示0.TabStop = True
        Me.Rページ表示0.Text = "表示しない"
        Me.Rページ表示0.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.L交互白黒色)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Ch交互白灰にする)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 375)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(245, 90)
        Me.GroupBox2.TabIndex = 67
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "セルの背景"
        '
        'L交互白黒色
        '
        Me.L交互白黒色.FormattingEnabled = True
        Me.L交互白黒色.Location = New System.Drawing.Point(172, 58)
        Me.L交互白黒色.Name = "L交互白黒色"
        Me.L交互白黒色.Size = New System.Drawing.Size(49, 20)
        Me.L交互白黒色.TabIndex = 141
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(125, 61)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 12)
        Me.Label11.TabIndex = 140
        Me.Label11.Text = "色設定"
        '
        'Ch交互白灰にする
        '
        Me.Ch交互白灰にする.AutoCheck = False
        Me.Ch交互白灰にする.AutoSize = True
        Me.Ch交互白灰にする.Location = New System.Drawing.Point(118, 29)
        Me.Ch交互白灰にする.Name = "Ch交互白灰にする"
        Me.Ch交互白灰にする.Size = New System.Drawing.Size(121, 16)
        Me.Ch交互白灰にする.TabIndex = 139
        Me.Ch交互白灰にする.Text = "行を交互に着色する"
        Me.Ch交互白灰にする.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.Image = My.Resources.Resources._2507交互白灰
        Me.Label10.Location = New System.Drawing.Point(6, 15)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(106, 63)
        Me.Label10.TabIndex = 138
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.L今日の保存先)
        Me.GroupBox3.Location = New System.Drawing.Point(16, 471)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(668, 70)
        Me.GroupBox3.TabIndex = 68
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "PDF出力の保存先"
        '
        'Button1
        '
        Me.Button1.Image = My.Resources.Resources._002開く
        Me.Button1.Location = New System.Drawing.Point(54, 18)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(32, 26)
        Me.Button1.TabIndex = 140
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.Image = My.Resources.Resources._021PDF
        Me.Label12.Location = New System.Drawing.Point(6, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 38)
        Me.Label12.TabIndex = 139
        '
        'L今日の保存先
        '
        Me.L今日の保存先.AutoSize = True
        Me.L今日の保存先.Location = New System.Drawing.Point(54, 47)
        Me.L今日の保存先.Name = "L今日の保存先"
        Me.L今日の保存先.Size = New System.Drawing.Size(44, 12)
        Me.L今日の保存先.TabIndex = 0
        Me.L今日の保存先.Text = "Label11"
        '
        'ダイアログ_用紙設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(700, 616)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Gタイトルグループ)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GB余白)
        Me.Controls.Add(Me.N月幅)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.Button6)
        Me.Name = "ダイアログ_用紙設定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "用紙の設定"
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.N月幅, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GB余白.ResumeLayout(False)
        Me.GB余白.PerformLayout()
        CType(Me.余白上, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.余白下, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.余白左, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.余白右, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Gタイトルグループ.ResumeLayout(False)
        Me.Gタイトルグループ.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Button6 As Button
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents RA4タテ As RadioButton
    Friend WithEvents RA4ヨコ As RadioButton
    Friend WithEvents RA3タテ As RadioButton
    Friend WithEvents RA3ヨコ As RadioButton
    Friend WithEvents N月幅 As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents RA2タテ As RadioButton
    Friend WithEvents RA2ヨコ As RadioButton
    Friend WithEvents RA1タテ As RadioButton
    Friend WithEvents RA1ヨコ As RadioButton
    Friend WithEvents GB余白 As GroupBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents 余白上 As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents 余白下 As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents 余白左 As NumericUpDown
    Friend WithEvents Label3 As Label
    Friend WithEvents 余白右 As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents R分割1 As RadioButton
    Friend WithEvents R分割5 As RadioButton
    Friend WithEvents R分割4 As RadioButton
    Friend WithEvents R分割3 As RadioButton
    Friend WithEvents R分割2 As RadioButton
    Friend WithEvents Label9 As Label
    Friend WithEvents Gタイトルグループ As GroupBox
    Friend WithEvents Rページ表示4 As RadioButton
    Friend WithEvents Rページ表示3 As RadioButton
    Friend WithEvents Rページ表示2 As RadioButton
    Friend WithEvents Rページ表示1 As RadioButton
    Friend WithEvents Rページ表示0 As RadioButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Ch交互白灰にする As CheckBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Label12 As Label
    Friend WithEvents L今日の保存先 As Label
    Friend WithEvents L交互白黒色 As ComboBox
    Friend WithEvents Label11 As Label
End Class
