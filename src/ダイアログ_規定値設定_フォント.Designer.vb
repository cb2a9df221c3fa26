<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_規定値設定_フォント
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
        Me.NフォントサイズD工程名枠 = New System.Windows.Forms.NumericUpDown()
        Me.NフォントサイズC日付 = New System.Windows.Forms.NumericUpDown()
        Me.NフォントサイズBタイトル欄 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CフォントF工程線 = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.CフォントG左上右上 = New System.Windows.Forms.ComboBox()
        Me.CフォントE備考欄 = New System.Windows.Forms.ComboBox()
        Me.CフォントC日付 = New System.Windows.Forms.ComboBox()
        Me.CフォントD工程名欄 = New System.Windows.Forms.ComboBox()
        Me.CフォントH図形 = New System.Windows.Forms.ComboBox()
        Me.CフォントBタイトル欄 = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.NフォントサイズH図形 = New System.Windows.Forms.NumericUpDown()
        Me.NフォントサイズF工程線 = New System.Windows.Forms.NumericUpDown()
        Me.NフォントサイズG左上右上 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.CフォントAタイトル = New System.Windows.Forms.ComboBox()
        Me.NフォントサイズAタイトル = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.NフォントサイズE備考欄 = New System.Windows.Forms.NumericUpDown()
        Me.NフォントサイズIセル中 = New System.Windows.Forms.NumericUpDown()
        Me.CフォントIセル中 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NフォントサイズJ工程線下 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.CフォントJ工程線下 = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.NフォントサイズL出来高 = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CフォントL出来高 = New System.Windows.Forms.ComboBox()
        Me.NフォントサイズKスタンプ = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CフォントKスタンプ = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        CType(Me.NフォントサイズD工程名枠, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NフォントサイズC日付, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NフォントサイズBタイトル欄, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NフォントサイズH図形, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NフォントサイズF工程線, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NフォントサイズG左上右上, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NフォントサイズAタイトル, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NフォントサイズE備考欄, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NフォントサイズIセル中, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NフォントサイズJ工程線下, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.NフォントサイズL出来高, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NフォントサイズKスタンプ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.Location = New System.Drawing.Point(544, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(104, 28)
        Me.Button1.TabIndex = 61
        Me.Button1.Text = "キャンセル"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'NフォントサイズD工程名枠
        '
        Me.NフォントサイズD工程名枠.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NフォントサイズD工程名枠.Location = New System.Drawing.Point(582, 356)
        Me.NフォントサイズD工程名枠.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NフォントサイズD工程名枠.Name = "NフォントサイズD工程名枠"
        Me.NフォントサイズD工程名枠.Size = New System.Drawing.Size(51, 19)
        Me.NフォントサイズD工程名枠.TabIndex = 88
        Me.NフォントサイズD工程名枠.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'NフォントサイズC日付
        '
        Me.NフォントサイズC日付.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NフォントサイズC日付.Location = New System.Drawing.Point(582, 98)
        Me.NフォントサイズC日付.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NフォントサイズC日付.Name = "NフォントサイズC日付"
        Me.NフォントサイズC日付.Size = New System.Drawing.Size(51, 19)
        Me.NフォントサイズC日付.TabIndex = 38
        Me.NフォントサイズC日付.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'NフォントサイズBタイトル欄
        '
        Me.NフォントサイズBタイトル欄.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NフォントサイズBタイトル欄.Location = New System.Drawing.Point(582, 62)
        Me.NフォントサイズBタイトル欄.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NフォントサイズBタイトル欄.Name = "NフォントサイズBタイトル欄"
        Me.NフォントサイズBタイトル欄.Size = New System.Drawing.Size(51, 19)
        Me.NフォントサイズBタイトル欄.TabIndex = 59
        Me.NフォントサイズBタイトル欄.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Gainsboro
        Me.Label3.Location = New System.Drawing.Point(306, 217)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 16)
        Me.Label3.TabIndex = 94
        Me.Label3.Text = "工程線の上文字"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CフォントF工程線
        '
        Me.CフォントF工程線.FormattingEnabled = True
        Me.CフォントF工程線.Location = New System.Drawing.Point(412, 217)
        Me.CフォントF工程線.Name = "CフォントF工程線"
        Me.CフォントF工程線.Size = New System.Drawing.Size(164, 20)
        Me.CフォントF工程線.TabIndex = 95
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(306, 132)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 16)
        Me.Label6.TabIndex = 96
        Me.Label6.Text = "項目欄の文字"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(306, 282)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 16)
        Me.Label7.TabIndex = 97
        Me.Label7.Text = "備考欄のセル"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(427, 5)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 12)
        Me.Label8.TabIndex = 98
        Me.Label8.Text = "フォント名"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(146, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(306, 97)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 16)
        Me.Label9.TabIndex = 99
        Me.Label9.Text = "日付け、曜日"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(173, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(306, 355)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 16)
        Me.Label10.TabIndex = 100
        Me.Label10.Text = "工程名のセル"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Gainsboro
        Me.Label11.Location = New System.Drawing.Point(306, 179)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 16)
        Me.Label11.TabIndex = 101
        Me.Label11.Text = "ｵｰﾄｼｪｲﾌﾟの文字"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Yellow
        Me.Label12.Location = New System.Drawing.Point(306, 61)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 16)
        Me.Label12.TabIndex = 102
        Me.Label12.Text = "タイトル欄の文字"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CフォントG左上右上
        '
        Me.CフォントG左上右上.FormattingEnabled = True
        Me.CフォントG左上右上.Location = New System.Drawing.Point(412, 132)
        Me.CフォントG左上右上.Name = "CフォントG左上右上"
        Me.CフォントG左上右上.Size = New System.Drawing.Size(164, 20)
        Me.CフォントG左上右上.TabIndex = 104
        '
        'CフォントE備考欄
        '
        Me.CフォントE備考欄.FormattingEnabled = True
        Me.CフォントE備考欄.Location = New System.Drawing.Point(412, 282)
        Me.CフォントE備考欄.Name = "CフォントE備考欄"
        Me.CフォントE備考欄.Size = New System.Drawing.Size(164, 20)
        Me.CフォントE備考欄.TabIndex = 105
        '
        'CフォントC日付
        '
        Me.CフォントC日付.FormattingEnabled = True
        Me.CフォントC日付.Location = New System.Drawing.Point(412, 97)
        Me.CフォントC日付.Name = "CフォントC日付"
        Me.CフォントC日付.Size = New System.Drawing.Size(164, 20)
        Me.CフォントC日付.TabIndex = 106
        '
        'CフォントD工程名欄
        '
        Me.CフォントD工程名欄.FormattingEnabled = True
        Me.CフォントD工程名欄.Location = New System.Drawing.Point(412, 355)
        Me.CフォントD工程名欄.Name = "CフォントD工程名欄"
        Me.CフォントD工程名欄.Size = New System.Drawing.Size(164, 20)
        Me.CフォントD工程名欄.TabIndex = 107
        '
        'CフォントH図形
        '
        Me.CフォントH図形.FormattingEnabled = True
        Me.CフォントH図形.Location = New System.Drawing.Point(412, 179)
        Me.CフォントH図形.Name = "CフォントH図形"
        Me.CフォントH図形.Size = New System.Drawing.Size(164, 20)
        Me.CフォントH図形.TabIndex = 108
        '
        'CフォントBタイトル欄
        '
        Me.CフォントBタイトル欄.FormattingEnabled = True
        Me.CフォントBタイトル欄.Location = New System.Drawing.Point(412, 61)
        Me.CフォントBタイトル欄.Name = "CフォントBタイトル欄"
        Me.CフォントBタイトル欄.Size = New System.Drawing.Size(164, 20)
        Me.CフォントBタイトル欄.TabIndex = 110
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.Location = New System.Drawing.Point(434, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(104, 28)
        Me.Button2.TabIndex = 111
        Me.Button2.Text = "OK"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'NフォントサイズH図形
        '
        Me.NフォントサイズH図形.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NフォントサイズH図形.Location = New System.Drawing.Point(582, 180)
        Me.NフォントサイズH図形.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NフォントサイズH図形.Name = "NフォントサイズH図形"
        Me.NフォントサイズH図形.Size = New System.Drawing.Size(51, 19)
        Me.NフォントサイズH図形.TabIndex = 114
        Me.NフォントサイズH図形.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'NフォントサイズF工程線
        '
        Me.NフォントサイズF工程線.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NフォントサイズF工程線.Location = New System.Drawing.Point(582, 218)
        Me.NフォントサイズF工程線.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NフォントサイズF工程線.Name = "NフォントサイズF工程線"
        Me.NフォントサイズF工程線.Size = New System.Drawing.Size(51, 19)
        Me.NフォントサイズF工程線.TabIndex = 113
        Me.NフォントサイズF工程線.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'NフォントサイズG左上右上
        '
        Me.NフォントサイズG左上右上.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NフォントサイズG左上右上.Location = New System.Drawing.Point(582, 133)
        Me.NフォントサイズG左上右上.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NフォントサイズG左上右上.Name = "NフォントサイズG左上右上"
        Me.NフォントサイズG左上右上.Size = New System.Drawing.Size(51, 19)
        Me.NフォントサイズG左上右上.TabIndex = 112
        Me.NフォントサイズG左上右上.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(306, 27)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 116
        Me.Label5.Text = "工程表タイトル"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CフォントAタイトル
        '
        Me.CフォントAタイトル.FormattingEnabled = True
        Me.CフォントAタイトル.Location = New System.Drawing.Point(412, 27)
        Me.CフォントAタイトル.Name = "CフォントAタイトル"
        Me.CフォントAタイトル.Size = New System.Drawing.Size(164, 20)
        Me.CフォントAタイトル.TabIndex = 117
        '
        'NフォントサイズAタイトル
        '
        Me.NフォントサイズAタイトル.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NフォントサイズAタイトル.Location = New System.Drawing.Point(582, 29)
        Me.NフォントサイズAタイトル.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NフォントサイズAタイトル.Name = "NフォントサイズAタイトル"
        Me.NフォントサイズAタイトル.Size = New System.Drawing.Size(51, 19)
        Me.NフォントサイズAタイトル.TabIndex = 115
        Me.NフォントサイズAタイトル.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(599, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 12)
        Me.Label13.TabIndex = 118
        Me.Label13.Text = "サイズ"
        '
        'NフォントサイズE備考欄
        '
        Me.NフォントサイズE備考欄.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NフォントサイズE備考欄.Location = New System.Drawing.Point(582, 283)
        Me.NフォントサイズE備考欄.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NフォントサイズE備考欄.Name = "NフォントサイズE備考欄"
        Me.NフォントサイズE備考欄.Size = New System.Drawing.Size(51, 19)
        Me.NフォントサイズE備考欄.TabIndex = 119
        Me.NフォントサイズE備考欄.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'NフォントサイズIセル中
        '
        Me.NフォントサイズIセル中.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NフォントサイズIセル中.Location = New System.Drawing.Point(582, 318)
        Me.NフォントサイズIセル中.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NフォントサイズIセル中.Name = "NフォントサイズIセル中"
        Me.NフォントサイズIセル中.Size = New System.Drawing.Size(51, 19)
        Me.NフォントサイズIセル中.TabIndex = 122
        Me.NフォントサイズIセル中.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'CフォントIセル中
        '
        Me.CフォントIセル中.FormattingEnabled = True
        Me.CフォントIセル中.Location = New System.Drawing.Point(412, 317)
        Me.CフォントIセル中.Name = "CフォントIセル中"
        Me.CフォントIセル中.Size = New System.Drawing.Size(164, 20)
        Me.CフォントIセル中.TabIndex = 121
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(306, 317)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 16)
        Me.Label1.TabIndex = 120
        Me.Label1.Text = "表内のセル"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NフォントサイズJ工程線下
        '
        Me.NフォントサイズJ工程線下.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NフォントサイズJ工程線下.Location = New System.Drawing.Point(582, 244)
        Me.NフォントサイズJ工程線下.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NフォントサイズJ工程線下.Name = "NフォントサイズJ工程線下"
        Me.NフォントサイズJ工程線下.Size = New System.Drawing.Size(51, 19)
        Me.NフォントサイズJ工程線下.TabIndex = 125
        Me.NフォントサイズJ工程線下.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gainsboro
        Me.Label2.Location = New System.Drawing.Point(306, 243)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 123
        Me.Label2.Text = "工程線の下文字"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CフォントJ工程線下
        '
        Me.CフォントJ工程線下.FormattingEnabled = True
        Me.CフォントJ工程線下.Location = New System.Drawing.Point(412, 243)
        Me.CフォントJ工程線下.Name = "CフォントJ工程線下"
        Me.CフォントJ工程線下.Size = New System.Drawing.Size(164, 20)
        Me.CフォントJ工程線下.TabIndex = 124
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources._012各部文字
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Location = New System.Drawing.Point(13, 15)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(303, 373)
        Me.PictureBox1.TabIndex = 126
        Me.PictureBox1.TabStop = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 53)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel1.Controls.Add(Me.NフォントサイズL出来高)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label14)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CフォントL出来高)
        Me.SplitContainer1.Panel1.Controls.Add(Me.NフォントサイズKスタンプ)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label4)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CフォントKスタンプ)
        Me.SplitContainer1.Panel1.Controls.Add(Me.NフォントサイズH図形)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label13)
        Me.SplitContainer1.Panel1.Controls.Add(Me.NフォントサイズJ工程線下)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CフォントH図形)
        Me.SplitContainer1.Panel1.Controls.Add(Me.NフォントサイズG左上右上)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label11)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label5)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.NフォントサイズAタイトル)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CフォントG左上右上)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CフォントJ工程線下)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label6)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CフォントAタイトル)
        Me.SplitContainer1.Panel1.Controls.Add(Me.NフォントサイズE備考欄)
        Me.SplitContainer1.Panel1.Controls.Add(Me.NフォントサイズF工程線)
        Me.SplitContainer1.Panel1.Controls.Add(Me.NフォントサイズIセル中)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CフォントIセル中)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label12)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.NフォントサイズBタイトル欄)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CフォントF工程線)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CフォントBタイトル欄)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CフォントE備考欄)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label9)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CフォントC日付)
        Me.SplitContainer1.Panel1.Controls.Add(Me.NフォントサイズC日付)
        Me.SplitContainer1.Panel1.Controls.Add(Me.NフォントサイズD工程名枠)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label10)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CフォントD工程名欄)
        Me.SplitContainer1.Panel1.Controls.Add(Me.PictureBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Button2)
        Me.SplitContainer1.Size = New System.Drawing.Size(654, 535)
        Me.SplitContainer1.SplitterDistance = 482
        Me.SplitContainer1.TabIndex = 127
        '
        'NフォントサイズL出来高
        '
        Me.NフォントサイズL出来高.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NフォントサイズL出来高.Location = New System.Drawing.Point(582, 428)
        Me.NフォントサイズL出来高.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NフォントサイズL出来高.Name = "NフォントサイズL出来高"
        Me.NフォントサイズL出来高.Size = New System.Drawing.Size(51, 19)
        Me.NフォントサイズL出来高.TabIndex = 130
        Me.NフォントサイズL出来高.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Black
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(306, 427)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 16)
        Me.Label14.TabIndex = 131
        Me.Label14.Text = "出来高曲線"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CフォントL出来高
        '
        Me.CフォントL出来高.FormattingEnabled = True
        Me.CフォントL出来高.Location = New System.Drawing.Point(412, 427)
        Me.CフォントL出来高.Name = "CフォントL出来高"
        Me.CフォントL出来高.Size = New System.Drawing.Size(164, 20)
        Me.CフォントL出来高.TabIndex = 132
        '
        'NフォントサイズKスタンプ
        '
        Me.NフォントサイズKスタンプ.Increment = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NフォントサイズKスタンプ.Location = New System.Drawing.Point(582, 392)
        Me.NフォントサイズKスタンプ.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.NフォントサイズKスタンプ.Name = "NフォントサイズKスタンプ"
        Me.NフォントサイズKスタンプ.Size = New System.Drawing.Size(51, 19)
        Me.NフォントサイズKスタンプ.TabIndex = 127
        Me.NフォントサイズKスタンプ.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(306, 391)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 128
        Me.Label4.Text = "記号スタンプ"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CフォントKスタンプ
        '
        Me.CフォントKスタンプ.FormattingEnabled = True
        Me.CフォントKスタンプ.Location = New System.Drawing.Point(412, 391)
        Me.CフォントKスタンプ.Name = "CフォントKスタンプ"
        Me.CフォントKスタンプ.Size = New System.Drawing.Size(164, 20)
        Me.CフォントKスタンプ.TabIndex = 129
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Navy
        Me.Label15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label15.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Yellow
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(654, 53)
        Me.Label15.TabIndex = 142
        Me.Label15.Text = "●文字はここで決めた大きさで表示されます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "●個別の文字サイズはこのサイズに対する「比率」で指定します"
        '
        'ダイアログ_規定値設定_フォント
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(654, 588)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.Label15)
        Me.Name = "ダイアログ_規定値設定_フォント"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "基本フォント設定"
        CType(Me.NフォントサイズD工程名枠, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NフォントサイズC日付, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NフォントサイズBタイトル欄, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NフォントサイズH図形, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NフォントサイズF工程線, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NフォントサイズG左上右上, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NフォントサイズAタイトル, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NフォントサイズE備考欄, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NフォントサイズIセル中, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NフォントサイズJ工程線下, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.NフォントサイズL出来高, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NフォントサイズKスタンプ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NフォントサイズD工程名枠 As NumericUpDown
    Friend WithEvents NフォントサイズC日付 As NumericUpDown
    Friend WithEvents NフォントサイズBタイトル欄 As NumericUpDown
    Friend WithEvents Button1 As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents CフォントF工程線 As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents CフォントG左上右上 As ComboBox
    Friend WithEvents CフォントE備考欄 As ComboBox
    Friend WithEvents CフォントC日付 As ComboBox
    Friend WithEvents CフォントD工程名欄 As ComboBox
    Friend WithEvents CフォントH図形 As ComboBox
    Friend WithEvents CフォントBタイトル欄 As ComboBox
    Friend WithEvents Button2 As Button
    Friend WithEvents NフォントサイズH図形 As NumericUpDown
    Friend WithEvents NフォントサイズF工程線 As NumericUpDown
    Friend WithEvents NフォントサイズG左上右上 As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents CフォントAタイトル As ComboBox
    Friend WithEvents NフォントサイズAタイトル As NumericUpDown
    Friend WithEvents Label13 As Label
    Friend WithEvents NフォントサイズE備考欄 As NumericUpDown
    Friend WithEvents NフォントサイズIセル中 As NumericUpDown
    Friend WithEvents CフォントIセル中 As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents NフォントサイズJ工程線下 As NumericUpDown
    Friend WithEvents Label2 As Label
    Friend WithEvents CフォントJ工程線下 As ComboBox
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents NフォントサイズKスタンプ As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents CフォントKスタンプ As ComboBox
    Friend WithEvents NフォントサイズL出来高 As NumericUpDown
    Friend WithEvents Label14 As Label
    Friend WithEvents CフォントL出来高 As ComboBox
    Friend WithEvents Label15 As Label
End Class
