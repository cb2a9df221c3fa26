<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_曜日の背景色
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
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Lパレット日曜日 = New System.Windows.Forms.Label()
        Me.Ch日曜文字黒くする = New System.Windows.Forms.CheckBox()
        Me.Lパレット指定休日 = New System.Windows.Forms.Label()
        Me.Ch指定休日文字黒くする = New System.Windows.Forms.CheckBox()
        Me.Lパレット日曜作業日 = New System.Windows.Forms.Label()
        Me.Ch日曜稼働日文字黒くする = New System.Windows.Forms.CheckBox()
        Me.Lパレット指定作業日 = New System.Windows.Forms.Label()
        Me.Ch指定稼働日文字黒くする = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.OKBUGTTON = New System.Windows.Forms.Button()
        Me.Nサイズ4 = New System.Windows.Forms.NumericUpDown()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Nピッチ2 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Nサイズ2 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Nピッチ4 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Nピッチ3 = New System.Windows.Forms.NumericUpDown()
        Me.Nサイズ3 = New System.Windows.Forms.NumericUpDown()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel2.SuspendLayout()
        CType(Me.Nサイズ4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.Nピッチ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nサイズ2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nピッチ4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nピッチ3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nサイズ3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label18.Location = New System.Drawing.Point(0, 96)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(110, 48)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "工事のある休日" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（日曜日）"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label16.Location = New System.Drawing.Point(0, 48)
        Me.Label16.Margin = New System.Windows.Forms.Padding(0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 48)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "工事休みの日"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label17.Location = New System.Drawing.Point(0, 144)
        Me.Label17.Margin = New System.Windows.Forms.Padding(0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(110, 48)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "工事のある休日" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（月火水木金土）"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel2.Controls.Add(Me.Lパレット日曜日)
        Me.FlowLayoutPanel2.Controls.Add(Me.Ch日曜文字黒くする)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label16)
        Me.FlowLayoutPanel2.Controls.Add(Me.Lパレット指定休日)
        Me.FlowLayoutPanel2.Controls.Add(Me.Ch指定休日文字黒くする)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label18)
        Me.FlowLayoutPanel2.Controls.Add(Me.Lパレット日曜作業日)
        Me.FlowLayoutPanel2.Controls.Add(Me.Ch日曜稼働日文字黒くする)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label17)
        Me.FlowLayoutPanel2.Controls.Add(Me.Lパレット指定作業日)
        Me.FlowLayoutPanel2.Controls.Add(Me.Ch指定稼働日文字黒くする)
        Me.FlowLayoutPanel2.Controls.Add(Me.CheckBox1)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(358, 86)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(347, 227)
        Me.FlowLayoutPanel2.TabIndex = 82
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Margin = New System.Windows.Forms.Padding(0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 48)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "日曜日"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Lパレット日曜日
        '
        Me.Lパレット日曜日.BackColor = System.Drawing.Color.White
        Me.Lパレット日曜日.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lパレット日曜日.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lパレット日曜日.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lパレット日曜日.Location = New System.Drawing.Point(110, 0)
        Me.Lパレット日曜日.Margin = New System.Windows.Forms.Padding(0)
        Me.Lパレット日曜日.Name = "Lパレット日曜日"
        Me.Lパレット日曜日.Size = New System.Drawing.Size(104, 48)
        Me.Lパレット日曜日.TabIndex = 11
        '
        'Ch日曜文字黒くする
        '
        Me.Ch日曜文字黒くする.AutoCheck = False
        Me.Ch日曜文字黒くする.AutoSize = True
        Me.Ch日曜文字黒くする.Location = New System.Drawing.Point(217, 3)
        Me.Ch日曜文字黒くする.Name = "Ch日曜文字黒くする"
        Me.Ch日曜文字黒くする.Size = New System.Drawing.Size(119, 16)
        Me.Ch日曜文字黒くする.TabIndex = 141
        Me.Ch日曜文字黒くする.Text = "文字色を赤にしない"
        Me.Ch日曜文字黒くする.UseVisualStyleBackColor = True
        '
        'Lパレット指定休日
        '
        Me.Lパレット指定休日.BackColor = System.Drawing.Color.White
        Me.Lパレット指定休日.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lパレット指定休日.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lパレット指定休日.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lパレット指定休日.Location = New System.Drawing.Point(110, 48)
        Me.Lパレット指定休日.Margin = New System.Windows.Forms.Padding(0)
        Me.Lパレット指定休日.Name = "Lパレット指定休日"
        Me.Lパレット指定休日.Size = New System.Drawing.Size(104, 48)
        Me.Lパレット指定休日.TabIndex = 8
        '
        'Ch指定休日文字黒くする
        '
        Me.Ch指定休日文字黒くする.AutoCheck = False
        Me.Ch指定休日文字黒くする.AutoSize = True
        Me.Ch指定休日文字黒くする.Location = New System.Drawing.Point(217, 51)
        Me.Ch指定休日文字黒くする.Name = "Ch指定休日文字黒くする"
        Me.Ch指定休日文字黒くする.Size = New System.Drawing.Size(119, 16)
        Me.Ch指定休日文字黒くする.TabIndex = 142
        Me.Ch指定休日文字黒くする.Text = "文字色を赤にしない"
        Me.Ch指定休日文字黒くする.UseVisualStyleBackColor = True
        '
        'Lパレット日曜作業日
        '
        Me.Lパレット日曜作業日.BackColor = System.Drawing.Color.White
        Me.Lパレット日曜作業日.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lパレット日曜作業日.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lパレット日曜作業日.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lパレット日曜作業日.Location = New System.Drawing.Point(110, 96)
        Me.Lパレット日曜作業日.Margin = New System.Windows.Forms.Padding(0)
        Me.Lパレット日曜作業日.Name = "Lパレット日曜作業日"
        Me.Lパレット日曜作業日.Size = New System.Drawing.Size(104, 48)
        Me.Lパレット日曜作業日.TabIndex = 7
        '
        'Ch日曜稼働日文字黒くする
        '
        Me.Ch日曜稼働日文字黒くする.AutoCheck = False
        Me.Ch日曜稼働日文字黒くする.AutoSize = True
        Me.Ch日曜稼働日文字黒くする.Location = New System.Drawing.Point(217, 99)
        Me.Ch日曜稼働日文字黒くする.Name = "Ch日曜稼働日文字黒くする"
        Me.Ch日曜稼働日文字黒くする.Size = New System.Drawing.Size(119, 16)
        Me.Ch日曜稼働日文字黒くする.TabIndex = 143
        Me.Ch日曜稼働日文字黒くする.Text = "文字色を赤にしない"
        Me.Ch日曜稼働日文字黒くする.UseVisualStyleBackColor = True
        '
        'Lパレット指定作業日
        '
        Me.Lパレット指定作業日.BackColor = System.Drawing.Color.White
        Me.Lパレット指定作業日.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lパレット指定作業日.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lパレット指定作業日.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Lパレット指定作業日.Location = New System.Drawing.Point(110, 144)
        Me.Lパレット指定作業日.Margin = New System.Windows.Forms.Padding(0)
        Me.Lパレット指定作業日.Name = "Lパレット指定作業日"
        Me.Lパレット指定作業日.Size = New System.Drawing.Size(104, 48)
        Me.Lパレット指定作業日.TabIndex = 9
        '
        'Ch指定稼働日文字黒くする
        '
        Me.Ch指定稼働日文字黒くする.AutoCheck = False
        Me.Ch指定稼働日文字黒くする.AutoSize = True
        Me.Ch指定稼働日文字黒くする.Location = New System.Drawing.Point(217, 147)
        Me.Ch指定稼働日文字黒くする.Name = "Ch指定稼働日文字黒くする"
        Me.Ch指定稼働日文字黒くする.Size = New System.Drawing.Size(119, 16)
        Me.Ch指定稼働日文字黒くする.TabIndex = 144
        Me.Ch指定稼働日文字黒くする.Text = "文字色を赤にしない"
        Me.Ch指定稼働日文字黒くする.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoCheck = False
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(3, 195)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(121, 16)
        Me.CheckBox1.TabIndex = 145
        Me.CheckBox1.Text = "土曜日にも着色する"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(614, 600)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(91, 30)
        Me.Button6.TabIndex = 79
        Me.Button6.Text = "キャンセル"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(12, 56)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(107, 28)
        Me.Label6.TabIndex = 78
        Me.Label6.Text = "曜日の背景"
        '
        'OKBUGTTON
        '
        Me.OKBUGTTON.Location = New System.Drawing.Point(517, 600)
        Me.OKBUGTTON.Name = "OKBUGTTON"
        Me.OKBUGTTON.Size = New System.Drawing.Size(91, 30)
        Me.OKBUGTTON.TabIndex = 74
        Me.OKBUGTTON.Text = "OK"
        Me.OKBUGTTON.UseVisualStyleBackColor = True
        '
        'Nサイズ4
        '
        Me.Nサイズ4.DecimalPlaces = 1
        Me.Nサイズ4.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nサイズ4.Location = New System.Drawing.Point(333, 135)
        Me.Nサイズ4.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Nサイズ4.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nサイズ4.Name = "Nサイズ4"
        Me.Nサイズ4.Size = New System.Drawing.Size(52, 19)
        Me.Nサイズ4.TabIndex = 136
        Me.Nサイズ4.Value = New Decimal(New Integer() {7, 0, 0, 65536})
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Nピッチ2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Nサイズ2)
        Me.Panel1.Controls.Add(Me.Nサイズ4)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Nピッチ4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Nピッチ3)
        Me.Panel1.Controls.Add(Me.Nサイズ3)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(226, 319)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(479, 244)
        Me.Panel1.TabIndex = 137
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(54, 135)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(134, 60)
        Me.Label5.TabIndex = 141
        Me.Label5.Text = "※印刷が遅い場合" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "点サイズを調整" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "してください"
        '
        'Nピッチ2
        '
        Me.Nピッチ2.Location = New System.Drawing.Point(396, 206)
        Me.Nピッチ2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nピッチ2.Name = "Nピッチ2"
        Me.Nピッチ2.Size = New System.Drawing.Size(52, 19)
        Me.Nピッチ2.TabIndex = 146
        Me.Nピッチ2.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(13, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 23)
        Me.Label1.TabIndex = 137
        Me.Label1.Text = "印刷の細かさ設定"
        '
        'Nサイズ2
        '
        Me.Nサイズ2.DecimalPlaces = 1
        Me.Nサイズ2.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nサイズ2.Location = New System.Drawing.Point(333, 206)
        Me.Nサイズ2.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Nサイズ2.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nサイズ2.Name = "Nサイズ2"
        Me.Nサイズ2.Size = New System.Drawing.Size(52, 19)
        Me.Nサイズ2.TabIndex = 145
        Me.Nサイズ2.Value = New Decimal(New Integer() {7, 0, 0, 65536})
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(394, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 12)
        Me.Label4.TabIndex = 140
        Me.Label4.Text = "ピッチ（倍率）"
        '
        'Nピッチ4
        '
        Me.Nピッチ4.Location = New System.Drawing.Point(396, 135)
        Me.Nピッチ4.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nピッチ4.Name = "Nピッチ4"
        Me.Nピッチ4.Size = New System.Drawing.Size(52, 19)
        Me.Nピッチ4.TabIndex = 139
        Me.Nピッチ4.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(331, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 12)
        Me.Label3.TabIndex = 138
        Me.Label3.Text = "点サイズ"
        '
        'Nピッチ3
        '
        Me.Nピッチ3.Location = New System.Drawing.Point(396, 169)
        Me.Nピッチ3.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Nピッチ3.Name = "Nピッチ3"
        Me.Nピッチ3.Size = New System.Drawing.Size(52, 19)
        Me.Nピッチ3.TabIndex = 144
        Me.Nピッチ3.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Nサイズ3
        '
        Me.Nサイズ3.DecimalPlaces = 1
        Me.Nサイズ3.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nサイズ3.Location = New System.Drawing.Point(333, 169)
        Me.Nサイズ3.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.Nサイズ3.Minimum = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.Nサイズ3.Name = "Nサイズ3"
        Me.Nサイズ3.Size = New System.Drawing.Size(52, 19)
        Me.Nサイズ3.TabIndex = 142
        Me.Nサイズ3.Value = New Decimal(New Integer() {7, 0, 0, 65536})
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Maroon
        Me.Label7.Image = My.Resources.Resources._019ドット説明
        Me.Label7.Location = New System.Drawing.Point(194, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(269, 217)
        Me.Label7.TabIndex = 138
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Maroon
        Me.Label2.Image = My.Resources.Resources._012休日設定
        Me.Label2.Location = New System.Drawing.Point(10, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(240, 146)
        Me.Label2.TabIndex = 83
        '
        'Button2
        '
        Me.Button2.Image = My.Resources.Resources._5501
        Me.Button2.Location = New System.Drawing.Point(261, 86)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(91, 96)
        Me.Button2.TabIndex = 138
        Me.Button2.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "白黒にする"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Navy
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label9.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Yellow
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(717, 56)
        Me.Label9.TabIndex = 139
        Me.Label9.Text = "●休みの種類ごとに休日の背景ハッチを設定できます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "●印刷に時間がかかる場合「印刷の細かさ」を調整してくだ" &
    "さい"
        '
        'ダイアログ_曜日の背景色
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(717, 642)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.FlowLayoutPanel2)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.OKBUGTTON)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "ダイアログ_曜日の背景色"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ダイアログ_曜日の背景色"
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        CType(Me.Nサイズ4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Nピッチ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nサイズ2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nピッチ4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nピッチ3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nサイズ3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label18 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents FlowLayoutPanel2 As FlowLayoutPanel
    Friend WithEvents Label8 As Label
    Friend WithEvents Lパレット日曜日 As Label
    Friend WithEvents Lパレット日曜作業日 As Label
    Friend WithEvents Lパレット指定休日 As Label
    Friend WithEvents Lパレット指定作業日 As Label
    Friend WithEvents Button6 As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents OKBUGTTON As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Nサイズ4 As NumericUpDown
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Nピッチ2 As NumericUpDown
    Friend WithEvents Nサイズ2 As NumericUpDown
    Friend WithEvents Nピッチ3 As NumericUpDown
    Friend WithEvents Nサイズ3 As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Nピッチ4 As NumericUpDown
    Friend WithEvents Label3 As Label
    Friend WithEvents Ch日曜文字黒くする As CheckBox
    Friend WithEvents Ch指定休日文字黒くする As CheckBox
    Friend WithEvents Ch日曜稼働日文字黒くする As CheckBox
    Friend WithEvents Ch指定稼働日文字黒くする As CheckBox
    Friend WithEvents Button2 As Button
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents Label9 As Label
End Class
