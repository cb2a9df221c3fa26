<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_作図設定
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
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Nネット傾斜幅 = New System.Windows.Forms.NumericUpDown()
        Me.Chネット斜め = New System.Windows.Forms.CheckBox()
        Me.Nネット曲げ半径 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.R交差半円 = New System.Windows.Forms.RadioButton()
        Me.N交差半円サイズ = New System.Windows.Forms.NumericUpDown()
        Me.R交差スキマ = New System.Windows.Forms.RadioButton()
        Me.R交差なし = New System.Windows.Forms.RadioButton()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.N行内の作図位置 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.N端部円サイズ = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.R端部塗り透 = New System.Windows.Forms.RadioButton()
        Me.R端部塗り白 = New System.Windows.Forms.RadioButton()
        Me.R端部塗り黒 = New System.Windows.Forms.RadioButton()
        Me.N端部矢印サイズ = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Nブロ基本高 = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Nバー突起 = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Nバー面取 = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Nバー基本高 = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.N文字離れ上 = New System.Windows.Forms.NumericUpDown()
        Me.N文字離れ下 = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.N文字余白上 = New System.Windows.Forms.NumericUpDown()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.R実働3 = New System.Windows.Forms.RadioButton()
        Me.R実働2 = New System.Windows.Forms.RadioButton()
        Me.R実働0 = New System.Windows.Forms.RadioButton()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.N影幅 = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.N図4突起 = New System.Windows.Forms.NumericUpDown()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.N図3ふ幅 = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.N図5雲高 = New System.Windows.Forms.NumericUpDown()
        Me.N図2矢幅 = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.N図1ブロ高 = New System.Windows.Forms.NumericUpDown()
        Me.N図7び高 = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.N図6雲幅 = New System.Windows.Forms.NumericUpDown()
        Me.N図8び幅 = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Ch矢印なし工程 = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.R波線3 = New System.Windows.Forms.RadioButton()
        Me.R波線2 = New System.Windows.Forms.RadioButton()
        Me.R波線1 = New System.Windows.Forms.RadioButton()
        Me.R波線0 = New System.Windows.Forms.RadioButton()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Ch矢印なし点線 = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.Label13 = New System.Windows.Forms.Label()
        CType(Me.Nネット傾斜幅, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nネット曲げ半径, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox12.SuspendLayout()
        CType(Me.N交差半円サイズ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N行内の作図位置, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N端部円サイズ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.N端部矢印サイズ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nブロ基本高, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nバー突起, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nバー面取, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nバー基本高, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N文字離れ上, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N文字離れ下, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N文字余白上, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.N影幅, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N図4突起, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N図3ふ幅, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N図5雲高, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N図2矢幅, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N図1ブロ高, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N図7び高, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N図6雲幅, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N図8び幅, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Black
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(15, 205)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(154, 24)
        Me.Label5.TabIndex = 83
        Me.Label5.Text = "ネットワーク工程線"
        '
        'Nネット傾斜幅
        '
        Me.Nネット傾斜幅.DecimalPlaces = 1
        Me.Nネット傾斜幅.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nネット傾斜幅.Location = New System.Drawing.Point(191, 34)
        Me.Nネット傾斜幅.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Nネット傾斜幅.Name = "Nネット傾斜幅"
        Me.Nネット傾斜幅.Size = New System.Drawing.Size(55, 19)
        Me.Nネット傾斜幅.TabIndex = 58
        Me.Nネット傾斜幅.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Chネット斜め
        '
        Me.Chネット斜め.AutoSize = True
        Me.Chネット斜め.Location = New System.Drawing.Point(65, 16)
        Me.Chネット斜め.Name = "Chネット斜め"
        Me.Chネット斜め.Size = New System.Drawing.Size(76, 16)
        Me.Chネット斜め.TabIndex = 85
        Me.Chネット斜め.Text = "傾斜にする"
        Me.Chネット斜め.UseVisualStyleBackColor = True
        '
        'Nネット曲げ半径
        '
        Me.Nネット曲げ半径.DecimalPlaces = 1
        Me.Nネット曲げ半径.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nネット曲げ半径.Location = New System.Drawing.Point(111, 72)
        Me.Nネット曲げ半径.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Nネット曲げ半径.Name = "Nネット曲げ半径"
        Me.Nネット曲げ半径.Size = New System.Drawing.Size(55, 19)
        Me.Nネット曲げ半径.TabIndex = 75
        Me.Nネット曲げ半径.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(189, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 12)
        Me.Label2.TabIndex = 59
        Me.Label2.Text = "傾斜幅(ﾐﾘ)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(106, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 12)
        Me.Label1.TabIndex = 76
        Me.Label1.Text = "曲げ半径(ﾐﾘ)"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.R交差半円)
        Me.GroupBox12.Controls.Add(Me.N交差半円サイズ)
        Me.GroupBox12.Controls.Add(Me.R交差スキマ)
        Me.GroupBox12.Controls.Add(Me.R交差なし)
        Me.GroupBox12.Controls.Add(Me.Label43)
        Me.GroupBox12.Location = New System.Drawing.Point(1042, 366)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(179, 100)
        Me.GroupBox12.TabIndex = 84
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "たてよこ線交差部"
        Me.GroupBox12.Visible = False
        '
        'R交差半円
        '
        Me.R交差半円.AutoSize = True
        Me.R交差半円.Location = New System.Drawing.Point(6, 62)
        Me.R交差半円.Name = "R交差半円"
        Me.R交差半円.Size = New System.Drawing.Size(47, 16)
        Me.R交差半円.TabIndex = 4
        Me.R交差半円.Text = "半円"
        Me.R交差半円.UseVisualStyleBackColor = True
        '
        'N交差半円サイズ
        '
        Me.N交差半円サイズ.DecimalPlaces = 1
        Me.N交差半円サイズ.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N交差半円サイズ.Location = New System.Drawing.Point(117, 62)
        Me.N交差半円サイズ.Name = "N交差半円サイズ"
        Me.N交差半円サイズ.Size = New System.Drawing.Size(44, 19)
        Me.N交差半円サイズ.TabIndex = 82
        Me.N交差半円サイズ.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'R交差スキマ
        '
        Me.R交差スキマ.AutoSize = True
        Me.R交差スキマ.Location = New System.Drawing.Point(6, 40)
        Me.R交差スキマ.Name = "R交差スキマ"
        Me.R交差スキマ.Size = New System.Drawing.Size(95, 16)
        Me.R交差スキマ.TabIndex = 3
        Me.R交差スキマ.Text = "空白　━　━　"
        Me.R交差スキマ.UseVisualStyleBackColor = True
        '
        'R交差なし
        '
        Me.R交差なし.AutoSize = True
        Me.R交差なし.Checked = True
        Me.R交差なし.Location = New System.Drawing.Point(6, 18)
        Me.R交差なし.Name = "R交差なし"
        Me.R交差なし.Size = New System.Drawing.Size(80, 16)
        Me.R交差なし.TabIndex = 2
        Me.R交差なし.TabStop = True
        Me.R交差なし.Text = "なにもしない"
        Me.R交差なし.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(59, 64)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(52, 12)
        Me.Label43.TabIndex = 83
        Me.Label43.Text = "半径（ﾐﾘ）"
        '
        'N行内の作図位置
        '
        Me.N行内の作図位置.DecimalPlaces = 1
        Me.N行内の作図位置.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N行内の作図位置.Location = New System.Drawing.Point(118, 46)
        Me.N行内の作図位置.Maximum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N行内の作図位置.Name = "N行内の作図位置"
        Me.N行内の作図位置.Size = New System.Drawing.Size(48, 19)
        Me.N行内の作図位置.TabIndex = 59
        Me.N行内の作図位置.Value = New Decimal(New Integer() {9, 0, 0, 65536})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(247, 162)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(78, 12)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "矢印サイズ(倍)"
        '
        'N端部円サイズ
        '
        Me.N端部円サイズ.DecimalPlaces = 1
        Me.N端部円サイズ.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N端部円サイズ.Location = New System.Drawing.Point(90, 136)
        Me.N端部円サイズ.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N端部円サイズ.Name = "N端部円サイズ"
        Me.N端部円サイズ.Size = New System.Drawing.Size(58, 19)
        Me.N端部円サイズ.TabIndex = 59
        Me.N端部円サイズ.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.R端部塗り透)
        Me.GroupBox3.Controls.Add(Me.R端部塗り白)
        Me.GroupBox3.Controls.Add(Me.R端部塗り黒)
        Me.GroupBox3.Location = New System.Drawing.Point(17, 104)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(64, 81)
        Me.GroupBox3.TabIndex = 74
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "端部円"
        '
        'R端部塗り透
        '
        Me.R端部塗り透.AutoSize = True
        Me.R端部塗り透.Location = New System.Drawing.Point(6, 58)
        Me.R端部塗り透.Name = "R端部塗り透"
        Me.R端部塗り透.Size = New System.Drawing.Size(47, 16)
        Me.R端部塗り透.TabIndex = 4
        Me.R端部塗り透.TabStop = True
        Me.R端部塗り透.Text = "透明"
        Me.R端部塗り透.UseVisualStyleBackColor = True
        '
        'R端部塗り白
        '
        Me.R端部塗り白.AutoSize = True
        Me.R端部塗り白.Location = New System.Drawing.Point(6, 39)
        Me.R端部塗り白.Name = "R端部塗り白"
        Me.R端部塗り白.Size = New System.Drawing.Size(47, 16)
        Me.R端部塗り白.TabIndex = 3
        Me.R端部塗り白.TabStop = True
        Me.R端部塗り白.Text = "白丸"
        Me.R端部塗り白.UseVisualStyleBackColor = True
        '
        'R端部塗り黒
        '
        Me.R端部塗り黒.AutoSize = True
        Me.R端部塗り黒.Location = New System.Drawing.Point(6, 19)
        Me.R端部塗り黒.Name = "R端部塗り黒"
        Me.R端部塗り黒.Size = New System.Drawing.Size(47, 16)
        Me.R端部塗り黒.TabIndex = 2
        Me.R端部塗り黒.TabStop = True
        Me.R端部塗り黒.Text = "黒丸"
        Me.R端部塗り黒.UseVisualStyleBackColor = True
        '
        'N端部矢印サイズ
        '
        Me.N端部矢印サイズ.DecimalPlaces = 1
        Me.N端部矢印サイズ.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N端部矢印サイズ.Location = New System.Drawing.Point(267, 179)
        Me.N端部矢印サイズ.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N端部矢印サイズ.Name = "N端部矢印サイズ"
        Me.N端部矢印サイズ.Size = New System.Drawing.Size(59, 19)
        Me.N端部矢印サイズ.TabIndex = 60
        Me.N端部矢印サイズ.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(88, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(57, 24)
        Me.Label7.TabIndex = 61
        Me.Label7.Text = "端部円" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "サイズ（ﾐﾘ）"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(714, 7)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(89, 32)
        Me.Button1.TabIndex = 84
        Me.Button1.Text = "ＯＫ"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Black
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(16, 196)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 24)
        Me.Label3.TabIndex = 90
        Me.Label3.Text = "バーチャート工程線"
        '
        'Nブロ基本高
        '
        Me.Nブロ基本高.DecimalPlaces = 1
        Me.Nブロ基本高.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nブロ基本高.Location = New System.Drawing.Point(224, 124)
        Me.Nブロ基本高.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Nブロ基本高.Name = "Nブロ基本高"
        Me.Nブロ基本高.Size = New System.Drawing.Size(58, 19)
        Me.Nブロ基本高.TabIndex = 94
        Me.Nブロ基本高.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(222, 105)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 12)
        Me.Label8.TabIndex = 95
        Me.Label8.Text = "高さ(ミリ)"
        '
        'Nバー突起
        '
        Me.Nバー突起.DecimalPlaces = 1
        Me.Nバー突起.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nバー突起.Location = New System.Drawing.Point(11, 28)
        Me.Nバー突起.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Nバー突起.Name = "Nバー突起"
        Me.Nバー突起.Size = New System.Drawing.Size(60, 19)
        Me.Nバー突起.TabIndex = 103
        Me.Nバー突起.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(105, 10)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(63, 12)
        Me.Label19.TabIndex = 102
        Me.Label19.Text = "面取幅(ミリ)"
        '
        'Nバー面取
        '
        Me.Nバー面取.DecimalPlaces = 1
        Me.Nバー面取.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nバー面取.Location = New System.Drawing.Point(110, 28)
        Me.Nバー面取.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Nバー面取.Name = "Nバー面取"
        Me.Nバー面取.Size = New System.Drawing.Size(60, 19)
        Me.Nバー面取.TabIndex = 101
        Me.Nバー面取.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(63, 12)
        Me.Label18.TabIndex = 100
        Me.Label18.Text = "突起幅(ミリ)"
        '
        'Nバー基本高
        '
        Me.Nバー基本高.DecimalPlaces = 1
        Me.Nバー基本高.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nバー基本高.Location = New System.Drawing.Point(224, 76)
        Me.Nバー基本高.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Nバー基本高.Name = "Nバー基本高"
        Me.Nバー基本高.Size = New System.Drawing.Size(60, 19)
        Me.Nバー基本高.TabIndex = 98
        Me.Nバー基本高.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(223, 58)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(71, 12)
        Me.Label15.TabIndex = 99
        Me.Label15.Text = "基本高さ(ミリ)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(150, 166)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 12)
        Me.Label4.TabIndex = 62
        Me.Label4.Text = "離れ(ﾐﾘ)"
        '
        'N文字離れ上
        '
        Me.N文字離れ上.DecimalPlaces = 1
        Me.N文字離れ上.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N文字離れ上.Location = New System.Drawing.Point(267, 56)
        Me.N文字離れ上.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N文字離れ上.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.N文字離れ上.Name = "N文字離れ上"
        Me.N文字離れ上.Size = New System.Drawing.Size(58, 19)
        Me.N文字離れ上.TabIndex = 59
        Me.N文字離れ上.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'N文字離れ下
        '
        Me.N文字離れ下.DecimalPlaces = 1
        Me.N文字離れ下.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N文字離れ下.Location = New System.Drawing.Point(152, 181)
        Me.N文字離れ下.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N文字離れ下.Minimum = New Decimal(New Integer() {10, 0, 0, -2147483648})
        Me.N文字離れ下.Name = "N文字離れ下"
        Me.N文字離れ下.Size = New System.Drawing.Size(59, 19)
        Me.N文字離れ下.TabIndex = 60
        Me.N文字離れ下.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(265, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(51, 12)
        Me.Label9.TabIndex = 61
        Me.Label9.Text = "離れ（ﾐﾘ）"
        '
        'N文字余白上
        '
        Me.N文字余白上.DecimalPlaces = 1
        Me.N文字余白上.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N文字余白上.Location = New System.Drawing.Point(96, 43)
        Me.N文字余白上.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N文字余白上.Name = "N文字余白上"
        Me.N文字余白上.Size = New System.Drawing.Size(58, 19)
        Me.N文字余白上.TabIndex = 59
        Me.N文字余白上.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(94, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 12)
        Me.Label11.TabIndex = 61
        Me.Label11.Text = "枠と文字の余白（ﾐﾘ）"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Black
        Me.Label14.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(97, 70)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(90, 24)
        Me.Label14.TabIndex = 98
        Me.Label14.Text = "文字の余白"
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(809, 7)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(89, 32)
        Me.Button2.TabIndex = 99
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 30)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox12)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button1)
        Me.SplitContainer1.Size = New System.Drawing.Size(901, 578)
        Me.SplitContainer1.SplitterDistance = 532
        Me.SplitContainer1.TabIndex = 129
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.R実働3)
        Me.Panel8.Controls.Add(Me.R実働2)
        Me.Panel8.Controls.Add(Me.R実働0)
        Me.Panel8.Controls.Add(Me.Label31)
        Me.Panel8.Location = New System.Drawing.Point(511, 418)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(181, 102)
        Me.Panel8.TabIndex = 176
        '
        'R実働3
        '
        Me.R実働3.AutoSize = True
        Me.R実働3.Location = New System.Drawing.Point(26, 75)
        Me.R実働3.Name = "R実働3"
        Me.R実働3.Size = New System.Drawing.Size(113, 16)
        Me.R実働3.TabIndex = 134
        Me.R実働3.TabStop = True
        Me.R実働3.Text = "7/5  ＝延べ/実働"
        Me.R実働3.UseVisualStyleBackColor = True
        '
        'R実働2
        '
        Me.R実働2.AutoSize = True
        Me.R実働2.Location = New System.Drawing.Point(26, 53)
        Me.R実働2.Name = "R実働2"
        Me.R実働2.Size = New System.Drawing.Size(93, 16)
        Me.R実働2.TabIndex = 133
        Me.R実働2.TabStop = True
        Me.R実働2.Text = "(5)  ＝（実働）"
        Me.R実働2.UseVisualStyleBackColor = True
        '
        'R実働0
        '
        Me.R実働0.AutoSize = True
        Me.R実働0.Location = New System.Drawing.Point(26, 31)
        Me.R実働0.Name = "R実働0"
        Me.R実働0.Size = New System.Drawing.Size(121, 16)
        Me.R実働0.TabIndex = 132
        Me.R実働0.TabStop = True
        Me.R実働0.Text = "7(5)  ＝延べ（実働）"
        Me.R実働0.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Black
        Me.Label31.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(3, 4)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(138, 24)
        Me.Label31.TabIndex = 131
        Me.Label31.Text = "実働日数表示設定"
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label38)
        Me.Panel7.Controls.Add(Me.Label37)
        Me.Panel7.Controls.Add(Me.Label36)
        Me.Panel7.Controls.Add(Me.Label34)
        Me.Panel7.Controls.Add(Me.Label32)
        Me.Panel7.Controls.Add(Me.Label30)
        Me.Panel7.Location = New System.Drawing.Point(511, 256)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(181, 152)
        Me.Panel7.TabIndex = 175
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.White
        Me.Label38.Image = Global.VELLEVIK.My.Resources.Resources._2209蛍光色02赤
        Me.Label38.Location = New System.Drawing.Point(103, 81)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(69, 25)
        Me.Label38.TabIndex = 170
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.White
        Me.Label37.Image = Global.VELLEVIK.My.Resources.Resources._2209マーカー極太
        Me.Label37.Location = New System.Drawing.Point(103, 56)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(69, 25)
        Me.Label37.TabIndex = 169
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.White
        Me.Label36.Image = Global.VELLEVIK.My.Resources.Resources._2209マーカー太
        Me.Label36.Location = New System.Drawing.Point(103, 31)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(69, 25)
        Me.Label36.TabIndex = 168
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.White
        Me.Label34.Image = Global.VELLEVIK.My.Resources.Resources._2209マーカー細
        Me.Label34.Location = New System.Drawing.Point(103, 6)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(69, 25)
        Me.Label34.TabIndex = 167
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.White
        Me.Label32.Image = Global.VELLEVIK.My.Resources.Resources._015線太さ説明用
        Me.Label32.Location = New System.Drawing.Point(3, 6)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(94, 98)
        Me.Label32.TabIndex = 166
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Black
        Me.Label30.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(3, 115)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(154, 24)
        Me.Label30.TabIndex = 130
        Me.Label30.Text = "線の太さ、蛍光ペン"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.N影幅)
        Me.Panel6.Controls.Add(Me.Label25)
        Me.Panel6.Controls.Add(Me.PictureBox1)
        Me.Panel6.Controls.Add(Me.PictureBox3)
        Me.Panel6.Controls.Add(Me.Label16)
        Me.Panel6.Controls.Add(Me.Label22)
        Me.Panel6.Controls.Add(Me.N図4突起)
        Me.Panel6.Controls.Add(Me.Label23)
        Me.Panel6.Controls.Add(Me.N図3ふ幅)
        Me.Panel6.Controls.Add(Me.Label24)
        Me.Panel6.Controls.Add(Me.N図5雲高)
        Me.Panel6.Controls.Add(Me.N図2矢幅)
        Me.Panel6.Controls.Add(Me.Label29)
        Me.Panel6.Controls.Add(Me.N図1ブロ高)
        Me.Panel6.Controls.Add(Me.N図7び高)
        Me.Panel6.Controls.Add(Me.Label26)
        Me.Panel6.Controls.Add(Me.Label28)
        Me.Panel6.Controls.Add(Me.N図6雲幅)
        Me.Panel6.Controls.Add(Me.N図8び幅)
        Me.Panel6.Controls.Add(Me.Label27)
        Me.Panel6.Location = New System.Drawing.Point(4, 256)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(501, 265)
        Me.Panel6.TabIndex = 174
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Image = Global.VELLEVIK.My.Resources.Resources._2010影付枠
        Me.Label12.Location = New System.Drawing.Point(413, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(70, 55)
        Me.Label12.TabIndex = 165
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(413, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 12)
        Me.Label10.TabIndex = 155
        Me.Label10.Text = "影のずれ(ミリ)"
        '
        'N影幅
        '
        Me.N影幅.DecimalPlaces = 1
        Me.N影幅.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N影幅.Location = New System.Drawing.Point(415, 28)
        Me.N影幅.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N影幅.Name = "N影幅"
        Me.N影幅.Size = New System.Drawing.Size(58, 19)
        Me.N影幅.TabIndex = 154
        Me.N影幅.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(11, 35)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(47, 12)
        Me.Label25.TabIndex = 144
        Me.Label25.Text = "高さ(ミリ)"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.VELLEVIK.My.Resources.Resources._015作図設定３
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(90, 54)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(304, 57)
        Me.PictureBox1.TabIndex = 134
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackgroundImage = Global.VELLEVIK.My.Resources.Resources._015作図設定４
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox3.Location = New System.Drawing.Point(104, 172)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(225, 76)
        Me.PictureBox3.TabIndex = 135
        Me.PictureBox3.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Black
        Me.Label16.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(13, 3)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 24)
        Me.Label16.TabIndex = 136
        Me.Label16.Text = "図形描画"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(334, 10)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(39, 12)
        Me.Label22.TabIndex = 138
        Me.Label22.Text = "幅(ミリ)"
        '
        'N図4突起
        '
        Me.N図4突起.DecimalPlaces = 1
        Me.N図4突起.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N図4突起.Location = New System.Drawing.Point(336, 29)
        Me.N図4突起.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N図4突起.Name = "N図4突起"
        Me.N図4突起.Size = New System.Drawing.Size(58, 19)
        Me.N図4突起.TabIndex = 137
        Me.N図4突起.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(252, 10)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(39, 12)
        Me.Label23.TabIndex = 140
        Me.Label23.Text = "幅(ミリ)"
        '
        'N図3ふ幅
        '
        Me.N図3ふ幅.DecimalPlaces = 1
        Me.N図3ふ幅.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N図3ふ幅.Location = New System.Drawing.Point(254, 29)
        Me.N図3ふ幅.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N図3ふ幅.Name = "N図3ふ幅"
        Me.N図3ふ幅.Size = New System.Drawing.Size(58, 19)
        Me.N図3ふ幅.TabIndex = 139
        Me.N図3ふ幅.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(170, 10)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 12)
        Me.Label24.TabIndex = 142
        Me.Label24.Text = "幅(倍)"
        '
        'N図5雲高
        '
        Me.N図5雲高.DecimalPlaces = 1
        Me.N図5雲高.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N図5雲高.Location = New System.Drawing.Point(40, 179)
        Me.N図5雲高.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N図5雲高.Name = "N図5雲高"
        Me.N図5雲高.Size = New System.Drawing.Size(58, 19)
        Me.N図5雲高.TabIndex = 151
        Me.N図5雲高.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'N図2矢幅
        '
        Me.N図2矢幅.DecimalPlaces = 1
        Me.N図2矢幅.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N図2矢幅.Location = New System.Drawing.Point(172, 29)
        Me.N図2矢幅.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N図2矢幅.Name = "N図2矢幅"
        Me.N図2矢幅.Size = New System.Drawing.Size(58, 19)
        Me.N図2矢幅.TabIndex = 141
        Me.N図2矢幅.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(38, 160)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(47, 12)
        Me.Label29.TabIndex = 152
        Me.Label29.Text = "高さ(ミリ)"
        '
        'N図1ブロ高
        '
        Me.N図1ブロ高.DecimalPlaces = 1
        Me.N図1ブロ高.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N図1ブロ高.Location = New System.Drawing.Point(13, 54)
        Me.N図1ブロ高.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N図1ブロ高.Name = "N図1ブロ高"
        Me.N図1ブロ高.Size = New System.Drawing.Size(58, 19)
        Me.N図1ブロ高.TabIndex = 143
        Me.N図1ブロ高.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'N図7び高
        '
        Me.N図7び高.DecimalPlaces = 1
        Me.N図7び高.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N図7び高.Location = New System.Drawing.Point(201, 179)
        Me.N図7び高.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N図7び高.Name = "N図7び高"
        Me.N図7び高.Size = New System.Drawing.Size(58, 19)
        Me.N図7び高.TabIndex = 149
        Me.N図7び高.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(156, 133)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(52, 12)
        Me.Label26.TabIndex = 146
        Me.Label26.Text = "ピッチ(ミリ)"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(199, 160)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(47, 12)
        Me.Label28.TabIndex = 150
        Me.Label28.Text = "高さ(ミリ)"
        '
        'N図6雲幅
        '
        Me.N図6雲幅.DecimalPlaces = 1
        Me.N図6雲幅.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N図6雲幅.Location = New System.Drawing.Point(119, 152)
        Me.N図6雲幅.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N図6雲幅.Name = "N図6雲幅"
        Me.N図6雲幅.Size = New System.Drawing.Size(58, 19)
        Me.N図6雲幅.TabIndex = 145
        Me.N図6雲幅.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'N図8び幅
        '
        Me.N図8び幅.DecimalPlaces = 1
        Me.N図8び幅.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N図8び幅.Location = New System.Drawing.Point(271, 152)
        Me.N図8び幅.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N図8び幅.Name = "N図8び幅"
        Me.N図8び幅.Size = New System.Drawing.Size(58, 19)
        Me.N図8び幅.TabIndex = 147
        Me.N図8び幅.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(308, 133)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(52, 12)
        Me.Label27.TabIndex = 148
        Me.Label27.Text = "ピッチ(ミリ)"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label18)
        Me.Panel5.Controls.Add(Me.Label15)
        Me.Panel5.Controls.Add(Me.Nバー基本高)
        Me.Panel5.Controls.Add(Me.Nバー面取)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Controls.Add(Me.Nバー突起)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.Nブロ基本高)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Location = New System.Drawing.Point(377, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(315, 245)
        Me.Panel5.TabIndex = 173
        '
        'Label21
        '
        Me.Label21.Image = Global.VELLEVIK.My.Resources.Resources._015作図2
        Me.Label21.Location = New System.Drawing.Point(9, 52)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(198, 84)
        Me.Label21.TabIndex = 133
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Ch矢印なし工程)
        Me.Panel4.Controls.Add(Me.GroupBox4)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.Nネット曲げ半径)
        Me.Panel4.Controls.Add(Me.Nネット傾斜幅)
        Me.Panel4.Controls.Add(Me.N端部矢印サイズ)
        Me.Panel4.Controls.Add(Me.N端部円サイズ)
        Me.Panel4.Controls.Add(Me.N文字離れ下)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.N文字離れ上)
        Me.Panel4.Controls.Add(Me.GroupBox3)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Location = New System.Drawing.Point(4, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(367, 246)
        Me.Panel4.TabIndex = 172
        '
        'Ch矢印なし工程
        '
        Me.Ch矢印なし工程.AutoSize = True
        Me.Ch矢印なし工程.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch矢印なし工程.Location = New System.Drawing.Point(267, 203)
        Me.Ch矢印なし工程.Name = "Ch矢印なし工程"
        Me.Ch矢印なし工程.Size = New System.Drawing.Size(67, 16)
        Me.Ch矢印なし工程.TabIndex = 159
        Me.Ch矢印なし工程.Text = "矢印なし"
        Me.Ch矢印なし工程.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.Chネット斜め)
        Me.GroupBox4.Controls.Add(Me.PictureBox6)
        Me.GroupBox4.Controls.Add(Me.PictureBox5)
        Me.GroupBox4.Location = New System.Drawing.Point(11, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(166, 45)
        Me.GroupBox4.TabIndex = 164
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "傾斜"
        '
        'PictureBox6
        '
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox6.Image = Global.VELLEVIK.My.Resources.Resources._009傾斜垂直
        Me.PictureBox6.Location = New System.Drawing.Point(37, 16)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(33, 23)
        Me.PictureBox6.TabIndex = 162
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox5.Image = Global.VELLEVIK.My.Resources.Resources._009傾斜斜め
        Me.PictureBox5.Location = New System.Drawing.Point(15, 16)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(33, 23)
        Me.PictureBox5.TabIndex = 161
        Me.PictureBox5.TabStop = False
        '
        'Label20
        '
        Me.Label20.Image = Global.VELLEVIK.My.Resources.Resources._015作図１
        Me.Label20.Location = New System.Drawing.Point(165, 59)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(119, 110)
        Me.Label20.TabIndex = 132
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Controls.Add(Me.N行内の作図位置)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Location = New System.Drawing.Point(698, 336)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(196, 185)
        Me.Panel3.TabIndex = 171
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = Global.VELLEVIK.My.Resources.Resources._012作図設定行のタテ位置
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Location = New System.Drawing.Point(3, 5)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(109, 66)
        Me.PictureBox2.TabIndex = 128
        Me.PictureBox2.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Black
        Me.Label17.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(19, 74)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(122, 24)
        Me.Label17.TabIndex = 130
        Me.Label17.Text = "行内の作図位置"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Ch矢印なし点線)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Location = New System.Drawing.Point(698, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(196, 325)
        Me.Panel2.TabIndex = 170
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.R波線3)
        Me.GroupBox1.Controls.Add(Me.R波線2)
        Me.GroupBox1.Controls.Add(Me.R波線1)
        Me.GroupBox1.Controls.Add(Me.R波線0)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(163, 237)
        Me.GroupBox1.TabIndex = 168
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "波線にする"
        '
        'R波線3
        '
        Me.R波線3.AutoSize = True
        Me.R波線3.Location = New System.Drawing.Point(28, 195)
        Me.R波線3.Name = "R波線3"
        Me.R波線3.Size = New System.Drawing.Size(95, 16)
        Me.R波線3.TabIndex = 168
        Me.R波線3.TabStop = True
        Me.R波線3.Text = "波線にする　大"
        Me.R波線3.UseVisualStyleBackColor = True
        '
        'R波線2
        '
        Me.R波線2.AutoSize = True
        Me.R波線2.Location = New System.Drawing.Point(28, 173)
        Me.R波線2.Name = "R波線2"
        Me.R波線2.Size = New System.Drawing.Size(95, 16)
        Me.R波線2.TabIndex = 167
        Me.R波線2.TabStop = True
        Me.R波線2.Text = "波線にする　中"
        Me.R波線2.UseVisualStyleBackColor = True
        '
        'R波線1
        '
        Me.R波線1.AutoSize = True
        Me.R波線1.Location = New System.Drawing.Point(28, 151)
        Me.R波線1.Name = "R波線1"
        Me.R波線1.Size = New System.Drawing.Size(95, 16)
        Me.R波線1.TabIndex = 166
        Me.R波線1.TabStop = True
        Me.R波線1.Text = "波線にする　小"
        Me.R波線1.UseVisualStyleBackColor = True
        '
        'R波線0
        '
        Me.R波線0.AutoSize = True
        Me.R波線0.Location = New System.Drawing.Point(28, 123)
        Me.R波線0.Name = "R波線0"
        Me.R波線0.Size = New System.Drawing.Size(85, 16)
        Me.R波線0.TabIndex = 165
        Me.R波線0.TabStop = True
        Me.R波線0.Text = "波線にしない"
        Me.R波線0.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.Image = Global.VELLEVIK.My.Resources.Resources._2010波線にする
        Me.Label33.Location = New System.Drawing.Point(14, 25)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(128, 92)
        Me.Label33.TabIndex = 164
        '
        'Ch矢印なし点線
        '
        Me.Ch矢印なし点線.AutoSize = True
        Me.Ch矢印なし点線.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch矢印なし点線.Location = New System.Drawing.Point(17, 261)
        Me.Ch矢印なし点線.Name = "Ch矢印なし点線"
        Me.Ch矢印なし点線.Size = New System.Drawing.Size(67, 16)
        Me.Ch矢印なし点線.TabIndex = 160
        Me.Ch矢印なし点線.Text = "矢印なし"
        Me.Ch矢印なし点線.UseVisualStyleBackColor = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Black
        Me.Label35.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(56, 285)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(74, 24)
        Me.Label35.TabIndex = 167
        Me.Label35.Text = "接続点線"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox4)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.N文字余白上)
        Me.Panel1.Location = New System.Drawing.Point(686, 544)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(208, 104)
        Me.Panel1.TabIndex = 169
        '
        'PictureBox4
        '
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox4.Image = Global.VELLEVIK.My.Resources.Resources._019余白アイコン
        Me.PictureBox4.Location = New System.Drawing.Point(7, 8)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(84, 86)
        Me.PictureBox4.TabIndex = 158
        Me.PictureBox4.TabStop = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Navy
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label13.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Yellow
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(901, 30)
        Me.Label13.TabIndex = 143
        Me.Label13.Text = "●図形の作図形状で「設定できる項目」を全部記載しています"
        '
        'ダイアログ_作図設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(901, 608)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Label13)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "ダイアログ_作図設定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "作図形状の設定"
        CType(Me.Nネット傾斜幅, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nネット曲げ半径, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.N交差半円サイズ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N行内の作図位置, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N端部円サイズ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.N端部矢印サイズ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nブロ基本高, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nバー突起, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nバー面取, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nバー基本高, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N文字離れ上, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N文字離れ下, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N文字余白上, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.N影幅, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N図4突起, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N図3ふ幅, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N図5雲高, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N図2矢幅, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N図1ブロ高, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N図7び高, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N図6雲幅, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N図8び幅, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label5 As Label
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents R交差半円 As RadioButton
    Friend WithEvents N交差半円サイズ As NumericUpDown
    Friend WithEvents R交差スキマ As RadioButton
    Friend WithEvents R交差なし As RadioButton
    Friend WithEvents Label43 As Label
    Friend WithEvents Nネット傾斜幅 As NumericUpDown
    Friend WithEvents Nネット曲げ半径 As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents N端部円サイズ As NumericUpDown
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents R端部塗り透 As RadioButton
    Friend WithEvents R端部塗り白 As RadioButton
    Friend WithEvents R端部塗り黒 As RadioButton
    Friend WithEvents N端部矢印サイズ As NumericUpDown
    Friend WithEvents Label7 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents Chネット斜め As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Nブロ基本高 As NumericUpDown
    Friend WithEvents Label8 As Label
    Friend WithEvents N行内の作図位置 As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents N文字離れ上 As NumericUpDown
    Friend WithEvents N文字離れ下 As NumericUpDown
    Friend WithEvents Label9 As Label
    Friend WithEvents N文字余白上 As NumericUpDown
    Friend WithEvents Label11 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Nバー基本高 As NumericUpDown
    Friend WithEvents Label15 As Label
    Friend WithEvents Nバー突起 As NumericUpDown
    Friend WithEvents Label19 As Label
    Friend WithEvents Nバー面取 As NumericUpDown
    Friend WithEvents Label18 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents Label17 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents N図5雲高 As NumericUpDown
    Friend WithEvents Label29 As Label
    Friend WithEvents N図7び高 As NumericUpDown
    Friend WithEvents Label28 As Label
    Friend WithEvents N図8び幅 As NumericUpDown
    Friend WithEvents Label27 As Label
    Friend WithEvents N図6雲幅 As NumericUpDown
    Friend WithEvents Label26 As Label
    Friend WithEvents N図1ブロ高 As NumericUpDown
    Friend WithEvents Label25 As Label
    Friend WithEvents N図2矢幅 As NumericUpDown
    Friend WithEvents Label24 As Label
    Friend WithEvents N図3ふ幅 As NumericUpDown
    Friend WithEvents Label23 As Label
    Friend WithEvents N図4突起 As NumericUpDown
    Friend WithEvents Label22 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents PictureBox3 As PictureBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox4 As PictureBox
    Friend WithEvents Ch矢印なし点線 As CheckBox
    Friend WithEvents Ch矢印なし工程 As CheckBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents Label33 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents R波線3 As RadioButton
    Friend WithEvents R波線2 As RadioButton
    Friend WithEvents R波線1 As RadioButton
    Friend WithEvents R波線0 As RadioButton
    Friend WithEvents Label35 As Label
    Friend WithEvents Panel6 As Panel
    Friend WithEvents Label12 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents N影幅 As NumericUpDown
    Friend WithEvents Panel5 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label13 As Label
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Label34 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Panel8 As Panel
    Friend WithEvents R実働3 As RadioButton
    Friend WithEvents R実働2 As RadioButton
    Friend WithEvents R実働0 As RadioButton
    Friend WithEvents Label31 As Label
End Class
