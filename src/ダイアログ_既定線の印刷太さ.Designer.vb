<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_既定線の印刷太さ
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
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.N太O細マーカー = New System.Windows.Forms.NumericUpDown()
        Me.L太O細マーカー = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.N太P中マーカー = New System.Windows.Forms.NumericUpDown()
        Me.L太P中マーカー = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.N太Q太マーカー = New System.Windows.Forms.NumericUpDown()
        Me.L太Q太マーカー = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.N太R極太マーカー = New System.Windows.Forms.NumericUpDown()
        Me.L太Q極太マーカー = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.N点A白 = New System.Windows.Forms.NumericUpDown()
        Me.N点A黒 = New System.Windows.Forms.NumericUpDown()
        Me.N点C白 = New System.Windows.Forms.NumericUpDown()
        Me.N点C黒 = New System.Windows.Forms.NumericUpDown()
        Me.N点B白 = New System.Windows.Forms.NumericUpDown()
        Me.N点B黒 = New System.Windows.Forms.NumericUpDown()
        Me.L太K長い破線 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.N太B極細 = New System.Windows.Forms.NumericUpDown()
        Me.N太K長い破線 = New System.Windows.Forms.NumericUpDown()
        Me.L太B極細 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.N太C細線 = New System.Windows.Forms.NumericUpDown()
        Me.L太M二点鎖線 = New System.Windows.Forms.Label()
        Me.L太C細い = New System.Windows.Forms.Label()
        Me.N太M二点鎖線 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.N太D中線 = New System.Windows.Forms.NumericUpDown()
        Me.L太L一点鎖線 = New System.Windows.Forms.Label()
        Me.L太D中線 = New System.Windows.Forms.Label()
        Me.N太L一点鎖線 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.N太E太線 = New System.Windows.Forms.NumericUpDown()
        Me.L太J破線 = New System.Windows.Forms.Label()
        Me.L太E太線 = New System.Windows.Forms.Label()
        Me.N太J破線 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.N太F極太 = New System.Windows.Forms.NumericUpDown()
        Me.L太I太い点線 = New System.Windows.Forms.Label()
        Me.L太F極太 = New System.Windows.Forms.Label()
        Me.N太I太い点線 = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.N太G薄い点線 = New System.Windows.Forms.NumericUpDown()
        Me.L太H細い点線 = New System.Windows.Forms.Label()
        Me.L太G薄い点線 = New System.Windows.Forms.Label()
        Me.N太H細い点線 = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.N透過度 = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Nマーカー100 = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Nマーカー200 = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Nマーカー1 = New System.Windows.Forms.NumericUpDown()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Nマーカー2 = New System.Windows.Forms.NumericUpDown()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Nマーカー3 = New System.Windows.Forms.NumericUpDown()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Nマーカー4 = New System.Windows.Forms.NumericUpDown()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        CType(Me.N太O細マーカー, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N太P中マーカー, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N太Q太マーカー, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N太R極太マーカー, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N点A白, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N点A黒, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N点C白, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N点C黒, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N点B白, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N点B黒, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N太B極細, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N太K長い破線, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N太C細線, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N太M二点鎖線, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N太D中線, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N太L一点鎖線, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N太E太線, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N太J破線, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N太F極太, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N太I太い点線, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N太G薄い点線, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N太H細い点線, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.N透過度, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nマーカー100, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nマーカー200, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nマーカー1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nマーカー2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nマーカー3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Nマーカー4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.N太O細マーカー)
        Me.GroupBox2.Controls.Add(Me.L太O細マーカー)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.N太P中マーカー)
        Me.GroupBox2.Controls.Add(Me.L太P中マーカー)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.N太Q太マーカー)
        Me.GroupBox2.Controls.Add(Me.L太Q太マーカー)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.N太R極太マーカー)
        Me.GroupBox2.Controls.Add(Me.L太Q極太マーカー)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.N点A白)
        Me.GroupBox2.Controls.Add(Me.N点A黒)
        Me.GroupBox2.Controls.Add(Me.N点C白)
        Me.GroupBox2.Controls.Add(Me.N点C黒)
        Me.GroupBox2.Controls.Add(Me.N点B白)
        Me.GroupBox2.Controls.Add(Me.N点B黒)
        Me.GroupBox2.Controls.Add(Me.L太K長い破線)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.N太B極細)
        Me.GroupBox2.Controls.Add(Me.N太K長い破線)
        Me.GroupBox2.Controls.Add(Me.L太B極細)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.N太C細線)
        Me.GroupBox2.Controls.Add(Me.L太M二点鎖線)
        Me.GroupBox2.Controls.Add(Me.L太C細い)
        Me.GroupBox2.Controls.Add(Me.N太M二点鎖線)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.N太D中線)
        Me.GroupBox2.Controls.Add(Me.L太L一点鎖線)
        Me.GroupBox2.Controls.Add(Me.L太D中線)
        Me.GroupBox2.Controls.Add(Me.N太L一点鎖線)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.N太E太線)
        Me.GroupBox2.Controls.Add(Me.L太J破線)
        Me.GroupBox2.Controls.Add(Me.L太E太線)
        Me.GroupBox2.Controls.Add(Me.N太J破線)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label27)
        Me.GroupBox2.Controls.Add(Me.N太F極太)
        Me.GroupBox2.Controls.Add(Me.L太I太い点線)
        Me.GroupBox2.Controls.Add(Me.L太F極太)
        Me.GroupBox2.Controls.Add(Me.N太I太い点線)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label26)
        Me.GroupBox2.Controls.Add(Me.N太G薄い点線)
        Me.GroupBox2.Controls.Add(Me.L太H細い点線)
        Me.GroupBox2.Controls.Add(Me.L太G薄い点線)
        Me.GroupBox2.Controls.Add(Me.N太H細い点線)
        Me.GroupBox2.Controls.Add(Me.Label25)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(454, 558)
        Me.GroupBox2.TabIndex = 107
        Me.GroupBox2.TabStop = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.DimGray
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(25, 434)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 19)
        Me.Label10.TabIndex = 127
        Me.Label10.Text = "細　マーカー"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'N太O細マーカー
        '
        Me.N太O細マーカー.DecimalPlaces = 2
        Me.N太O細マーカー.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太O細マーカー.Location = New System.Drawing.Point(133, 437)
        Me.N太O細マーカー.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N太O細マーカー.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太O細マーカー.Name = "N太O細マーカー"
        Me.N太O細マーカー.Size = New System.Drawing.Size(61, 19)
        Me.N太O細マーカー.TabIndex = 126
        Me.N太O細マーカー.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'L太O細マーカー
        '
        Me.L太O細マーカー.BackColor = System.Drawing.Color.White
        Me.L太O細マーカー.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L太O細マーカー.Location = New System.Drawing.Point(200, 434)
        Me.L太O細マーカー.Name = "L太O細マーカー"
        Me.L太O細マーカー.Size = New System.Drawing.Size(79, 19)
        Me.L太O細マーカー.TabIndex = 134
        Me.L太O細マーカー.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.DimGray
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(25, 459)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(102, 19)
        Me.Label15.TabIndex = 129
        Me.Label15.Text = "中　マーカー"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'N太P中マーカー
        '
        Me.N太P中マーカー.DecimalPlaces = 2
        Me.N太P中マーカー.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太P中マーカー.Location = New System.Drawing.Point(133, 462)
        Me.N太P中マーカー.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N太P中マーカー.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太P中マーカー.Name = "N太P中マーカー"
        Me.N太P中マーカー.Size = New System.Drawing.Size(61, 19)
        Me.N太P中マーカー.TabIndex = 128
        Me.N太P中マーカー.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'L太P中マーカー
        '
        Me.L太P中マーカー.BackColor = System.Drawing.Color.White
        Me.L太P中マーカー.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L太P中マーカー.Location = New System.Drawing.Point(200, 459)
        Me.L太P中マーカー.Name = "L太P中マーカー"
        Me.L太P中マーカー.Size = New System.Drawing.Size(79, 19)
        Me.L太P中マーカー.TabIndex = 135
        Me.L太P中マーカー.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.DimGray
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(25, 484)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(102, 19)
        Me.Label18.TabIndex = 131
        Me.Label18.Text = "太　マーカー"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'N太Q太マーカー
        '
        Me.N太Q太マーカー.DecimalPlaces = 2
        Me.N太Q太マーカー.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太Q太マーカー.Location = New System.Drawing.Point(133, 487)
        Me.N太Q太マーカー.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N太Q太マーカー.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太Q太マーカー.Name = "N太Q太マーカー"
        Me.N太Q太マーカー.Size = New System.Drawing.Size(61, 19)
        Me.N太Q太マーカー.TabIndex = 130
        Me.N太Q太マーカー.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'L太Q太マーカー
        '
        Me.L太Q太マーカー.BackColor = System.Drawing.Color.White
        Me.L太Q太マーカー.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L太Q太マーカー.Location = New System.Drawing.Point(200, 484)
        Me.L太Q太マーカー.Name = "L太Q太マーカー"
        Me.L太Q太マーカー.Size = New System.Drawing.Size(79, 19)
        Me.L太Q太マーカー.TabIndex = 136
        Me.L太Q太マーカー.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.DimGray
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(25, 509)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(102, 19)
        Me.Label20.TabIndex = 133
        Me.Label20.Text = "極太マーカー"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'N太R極太マーカー
        '
        Me.N太R極太マーカー.DecimalPlaces = 2
        Me.N太R極太マーカー.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太R極太マーカー.Location = New System.Drawing.Point(133, 512)
        Me.N太R極太マーカー.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N太R極太マーカー.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太R極太マーカー.Name = "N太R極太マーカー"
        Me.N太R極太マーカー.Size = New System.Drawing.Size(61, 19)
        Me.N太R極太マーカー.TabIndex = 132
        Me.N太R極太マーカー.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'L太Q極太マーカー
        '
        Me.L太Q極太マーカー.BackColor = System.Drawing.Color.White
        Me.L太Q極太マーカー.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L太Q極太マーカー.Location = New System.Drawing.Point(200, 509)
        Me.L太Q極太マーカー.Name = "L太Q極太マーカー"
        Me.L太Q極太マーカー.Size = New System.Drawing.Size(79, 19)
        Me.L太Q極太マーカー.TabIndex = 137
        Me.L太Q極太マーカー.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(287, 188)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 19)
        Me.Label11.TabIndex = 125
        Me.Label11.Text = "【破線の設定】"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(350, 208)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 19)
        Me.Label8.TabIndex = 124
        Me.Label8.Text = "スキマ"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(285, 208)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 19)
        Me.Label7.TabIndex = 123
        Me.Label7.Text = "実線"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Brown
        Me.Label13.Location = New System.Drawing.Point(21, 24)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 24)
        Me.Label13.TabIndex = 105
        Me.Label13.Text = "線の印刷設定"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(133, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 19)
        Me.Label3.TabIndex = 122
        Me.Label3.Text = "線幅"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(41, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 19)
        Me.Label1.TabIndex = 121
        Me.Label1.Text = "呼び名"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'N点A白
        '
        Me.N点A白.Location = New System.Drawing.Point(352, 230)
        Me.N点A白.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N点A白.Name = "N点A白"
        Me.N点A白.Size = New System.Drawing.Size(61, 19)
        Me.N点A白.TabIndex = 120
        Me.N点A白.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'N点A黒
        '
        Me.N点A黒.Location = New System.Drawing.Point(285, 230)
        Me.N点A黒.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N点A黒.Name = "N点A黒"
        Me.N点A黒.Size = New System.Drawing.Size(61, 19)
        Me.N点A黒.TabIndex = 119
        Me.N点A黒.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'N点C白
        '
        Me.N点C白.Location = New System.Drawing.Point(352, 330)
        Me.N点C白.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N点C白.Name = "N点C白"
        Me.N点C白.Size = New System.Drawing.Size(61, 19)
        Me.N点C白.TabIndex = 118
        Me.N点C白.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'N点C黒
        '
        Me.N点C黒.Location = New System.Drawing.Point(285, 330)
        Me.N点C黒.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N点C黒.Name = "N点C黒"
        Me.N点C黒.Size = New System.Drawing.Size(61, 19)
        Me.N点C黒.TabIndex = 117
        Me.N点C黒.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'N点B白
        '
        Me.N点B白.Location = New System.Drawing.Point(352, 305)
        Me.N点B白.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N点B白.Name = "N点B白"
        Me.N点B白.Size = New System.Drawing.Size(61, 19)
        Me.N点B白.TabIndex = 116
        Me.N点B白.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'N点B黒
        '
        Me.N点B黒.Location = New System.Drawing.Point(285, 305)
        Me.N点B黒.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N点B黒.Name = "N点B黒"
        Me.N点B黒.Size = New System.Drawing.Size(61, 19)
        Me.N点B黒.TabIndex = 115
        Me.N点B黒.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'L太K長い破線
        '
        Me.L太K長い破線.BackColor = System.Drawing.Color.White
        Me.L太K長い破線.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L太K長い破線.Location = New System.Drawing.Point(200, 327)
        Me.L太K長い破線.Name = "L太K長い破線"
        Me.L太K長い破線.Size = New System.Drawing.Size(79, 19)
        Me.L太K長い破線.TabIndex = 114
        Me.L太K長い破線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.DimGray
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(25, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 19)
        Me.Label9.TabIndex = 63
        Me.Label9.Text = "極細"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'N太B極細
        '
        Me.N太B極細.DecimalPlaces = 2
        Me.N太B極細.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太B極細.Location = New System.Drawing.Point(133, 91)
        Me.N太B極細.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N太B極細.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太B極細.Name = "N太B極細"
        Me.N太B極細.Size = New System.Drawing.Size(61, 19)
        Me.N太B極細.TabIndex = 62
        Me.N太B極細.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'N太K長い破線
        '
        Me.N太K長い破線.DecimalPlaces = 2
        Me.N太K長い破線.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太K長い破線.Location = New System.Drawing.Point(133, 330)
        Me.N太K長い破線.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N太K長い破線.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太K長い破線.Name = "N太K長い破線"
        Me.N太K長い破線.Size = New System.Drawing.Size(61, 19)
        Me.N太K長い破線.TabIndex = 112
        Me.N太K長い破線.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'L太B極細
        '
        Me.L太B極細.BackColor = System.Drawing.Color.White
        Me.L太B極細.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L太B極細.Location = New System.Drawing.Point(200, 88)
        Me.L太B極細.Name = "L太B極細"
        Me.L太B極細.Size = New System.Drawing.Size(79, 19)
        Me.L太B極細.TabIndex = 100
        Me.L太B極細.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.DimGray
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(25, 327)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 19)
        Me.Label2.TabIndex = 113
        Me.Label2.Text = "長い破線"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.DimGray
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(25, 113)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(102, 19)
        Me.Label12.TabIndex = 91
        Me.Label12.Text = "細線"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'N太C細線
        '
        Me.N太C細線.DecimalPlaces = 2
        Me.N太C細線.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太C細線.Location = New System.Drawing.Point(133, 116)
        Me.N太C細線.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N太C細線.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太C細線.Name = "N太C細線"
        Me.N太C細線.Size = New System.Drawing.Size(61, 19)
        Me.N太C細線.TabIndex = 90
        Me.N太C細線.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'L太M二点鎖線
        '
        Me.L太M二点鎖線.BackColor = System.Drawing.Color.White
        Me.L太M二点鎖線.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L太M二点鎖線.Location = New System.Drawing.Point(200, 390)
        Me.L太M二点鎖線.Name = "L太M二点鎖線"
        Me.L太M二点鎖線.Size = New System.Drawing.Size(79, 19)
        Me.L太M二点鎖線.TabIndex = 110
        Me.L太M二点鎖線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L太C細い
        '
        Me.L太C細い.BackColor = System.Drawing.Color.White
        Me.L太C細い.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L太C細い.Location = New System.Drawing.Point(200, 113)
        Me.L太C細い.Name = "L太C細い"
        Me.L太C細い.Size = New System.Drawing.Size(79, 19)
        Me.L太C細い.TabIndex = 101
        Me.L太C細い.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'N太M二点鎖線
        '
        Me.N太M二点鎖線.DecimalPlaces = 2
        Me.N太M二点鎖線.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太M二点鎖線.Location = New System.Drawing.Point(133, 393)
        Me.N太M二点鎖線.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N太M二点鎖線.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太M二点鎖線.Name = "N太M二点鎖線"
        Me.N太M二点鎖線.Size = New System.Drawing.Size(61, 19)
        Me.N太M二点鎖線.TabIndex = 108
        Me.N太M二点鎖線.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.DimGray
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(25, 138)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 19)
        Me.Label4.TabIndex = 93
        Me.Label4.Text = "中線"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.DimGray
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(25, 390)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(102, 19)
        Me.Label29.TabIndex = 109
        Me.Label29.Text = "二点鎖線"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'N太D中線
        '
        Me.N太D中線.DecimalPlaces = 2
        Me.N太D中線.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太D中線.Location = New System.Drawing.Point(133, 141)
        Me.N太D中線.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N太D中線.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太D中線.Name = "N太D中線"
        Me.N太D中線.Size = New System.Drawing.Size(61, 19)
        Me.N太D中線.TabIndex = 92
        Me.N太D中線.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'L太L一点鎖線
        '
        Me.L太L一点鎖線.BackColor = System.Drawing.Color.White
        Me.L太L一点鎖線.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L太L一点鎖線.Location = New System.Drawing.Point(200, 365)
        Me.L太L一点鎖線.Name = "L太L一点鎖線"
        Me.L太L一点鎖線.Size = New System.Drawing.Size(79, 19)
        Me.L太L一点鎖線.TabIndex = 109
        Me.L太L一点鎖線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L太D中線
        '
        Me.L太D中線.BackColor = System.Drawing.Color.White
        Me.L太D中線.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L太D中線.Location = New System.Drawing.Point(200, 138)
        Me.L太D中線.Name = "L太D中線"
        Me.L太D中線.Size = New System.Drawing.Size(79, 19)
        Me.L太D中線.TabIndex = 102
        Me.L太D中線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'N太L一点鎖線
        '
        Me.N太L一点鎖線.DecimalPlaces = 2
        Me.N太L一点鎖線.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太L一点鎖線.Location = New System.Drawing.Point(133, 368)
        Me.N太L一点鎖線.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N太L一点鎖線.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太L一点鎖線.Name = "N太L一点鎖線"
        Me.N太L一点鎖線.Size = New System.Drawing.Size(61, 19)
        Me.N太L一点鎖線.TabIndex = 106
        Me.N太L一点鎖線.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.DimGray
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(25, 163)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 19)
        Me.Label5.TabIndex = 95
        Me.Label5.Text = "太線"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.DimGray
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(25, 365)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(102, 19)
        Me.Label28.TabIndex = 107
        Me.Label28.Text = "一点鎖線"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'N太E太線
        '
        Me.N太E太線.DecimalPlaces = 2
        Me.N太E太線.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太E太線.Location = New System.Drawing.Point(133, 166)
        Me.N太E太線.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N太E太線.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太E太線.Name = "N太E太線"
        Me.N太E太線.Size = New System.Drawing.Size(61, 19)
        Me.N太E太線.TabIndex = 94
        Me.N太E太線.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'L太J破線
        '
        Me.L太J破線.BackColor = System.Drawing.Color.White
        Me.L太J破線.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L太J破線.Location = New System.Drawing.Point(200, 302)
        Me.L太J破線.Name = "L太J破線"
        Me.L太J破線.Size = New System.Drawing.Size(79, 19)
        Me.L太J破線.TabIndex = 108
        Me.L太J破線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L太E太線
        '
        Me.L太E太線.BackColor = System.Drawing.Color.White
        Me.L太E太線.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L太E太線.Location = New System.Drawing.Point(200, 163)
        Me.L太E太線.Name = "L太E太線"
        Me.L太E太線.Size = New System.Drawing.Size(79, 19)
        Me.L太E太線.TabIndex = 103
        Me.L太E太線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'N太J破線
        '
        Me.N太J破線.DecimalPlaces = 2
        Me.N太J破線.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太J破線.Location = New System.Drawing.Point(133, 305)
        Me.N太J破線.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N太J破線.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太J破線.Name = "N太J破線"
        Me.N太J破線.Size = New System.Drawing.Size(61, 19)
        Me.N太J破線.TabIndex = 104
        Me.N太J破線.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.DimGray
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(25, 188)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 19)
        Me.Label6.TabIndex = 97
        Me.Label6.Text = "極太"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.DimGray
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(25, 302)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(102, 19)
        Me.Label27.TabIndex = 105
        Me.Label27.Text = "破線"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'N太F極太
        '
        Me.N太F極太.DecimalPlaces = 2
        Me.N太F極太.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太F極太.Location = New System.Drawing.Point(133, 191)
        Me.N太F極太.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N太F極太.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太F極太.Name = "N太F極太"
        Me.N太F極太.Size = New System.Drawing.Size(61, 19)
        Me.N太F極太.TabIndex = 96
        Me.N太F極太.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'L太I太い点線
        '
        Me.L太I太い点線.BackColor = System.Drawing.Color.White
        Me.L太I太い点線.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L太I太い点線.Location = New System.Drawing.Point(200, 277)
        Me.L太I太い点線.Name = "L太I太い点線"
        Me.L太I太い点線.Size = New System.Drawing.Size(79, 19)
        Me.L太I太い点線.TabIndex = 107
        Me.L太I太い点線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L太F極太
        '
        Me.L太F極太.BackColor = System.Drawing.Color.White
        Me.L太F極太.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L太F極太.Location = New System.Drawing.Point(200, 188)
        Me.L太F極太.Name = "L太F極太"
        Me.L太F極太.Size = New System.Drawing.Size(79, 19)
        Me.L太F極太.TabIndex = 104
        Me.L太F極太.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'N太I太い点線
        '
        Me.N太I太い点線.DecimalPlaces = 2
        Me.N太I太い点線.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太I太い点線.Location = New System.Drawing.Point(133, 280)
        Me.N太I太い点線.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N太I太い点線.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太I太い点線.Name = "N太I太い点線"
        Me.N太I太い点線.Size = New System.Drawing.Size(61, 19)
        Me.N太I太い点線.TabIndex = 102
        Me.N太I太い点線.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.DimGray
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(25, 227)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(102, 19)
        Me.Label16.TabIndex = 99
        Me.Label16.Text = "薄い点線"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.DimGray
        Me.Label26.ForeColor = System.Drawing.Color.White
        Me.Label26.Location = New System.Drawing.Point(25, 277)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(102, 19)
        Me.Label26.TabIndex = 103
        Me.Label26.Text = "太い点線"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'N太G薄い点線
        '
        Me.N太G薄い点線.DecimalPlaces = 2
        Me.N太G薄い点線.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太G薄い点線.Location = New System.Drawing.Point(133, 230)
        Me.N太G薄い点線.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N太G薄い点線.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太G薄い点線.Name = "N太G薄い点線"
        Me.N太G薄い点線.Size = New System.Drawing.Size(61, 19)
        Me.N太G薄い点線.TabIndex = 98
        Me.N太G薄い点線.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'L太H細い点線
        '
        Me.L太H細い点線.BackColor = System.Drawing.Color.White
        Me.L太H細い点線.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L太H細い点線.Location = New System.Drawing.Point(200, 252)
        Me.L太H細い点線.Name = "L太H細い点線"
        Me.L太H細い点線.Size = New System.Drawing.Size(79, 19)
        Me.L太H細い点線.TabIndex = 106
        Me.L太H細い点線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'L太G薄い点線
        '
        Me.L太G薄い点線.BackColor = System.Drawing.Color.White
        Me.L太G薄い点線.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.L太G薄い点線.Location = New System.Drawing.Point(200, 227)
        Me.L太G薄い点線.Name = "L太G薄い点線"
        Me.L太G薄い点線.Size = New System.Drawing.Size(79, 19)
        Me.L太G薄い点線.TabIndex = 105
        Me.L太G薄い点線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'N太H細い点線
        '
        Me.N太H細い点線.DecimalPlaces = 2
        Me.N太H細い点線.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太H細い点線.Location = New System.Drawing.Point(133, 255)
        Me.N太H細い点線.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N太H細い点線.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.N太H細い点線.Name = "N太H細い点線"
        Me.N太H細い点線.Size = New System.Drawing.Size(61, 19)
        Me.N太H細い点線.TabIndex = 100
        Me.N太H細い点線.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.DimGray
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(25, 252)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(102, 19)
        Me.Label25.TabIndex = 101
        Me.Label25.Text = "細い点線"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(521, 576)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(106, 25)
        Me.Button2.TabIndex = 109
        Me.Button2.Text = "OK"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(633, 576)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(106, 25)
        Me.Button1.TabIndex = 108
        Me.Button1.Text = "キャンセル"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.N透過度)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Nマーカー100)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Nマーカー200)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label34)
        Me.GroupBox1.Controls.Add(Me.Label35)
        Me.GroupBox1.Controls.Add(Me.Label36)
        Me.GroupBox1.Controls.Add(Me.Label38)
        Me.GroupBox1.Controls.Add(Me.Nマーカー1)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.Nマーカー2)
        Me.GroupBox1.Controls.Add(Me.Label44)
        Me.GroupBox1.Controls.Add(Me.Nマーカー3)
        Me.GroupBox1.Controls.Add(Me.Label48)
        Me.GroupBox1.Controls.Add(Me.Nマーカー4)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(484, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(255, 558)
        Me.GroupBox1.TabIndex = 110
        Me.GroupBox1.TabStop = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(23, 211)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(175, 12)
        Me.Label32.TabIndex = 184
        Me.Label32.Text = "※小さいほど薄くなります（10～250）"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(23, 191)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(94, 12)
        Me.Label31.TabIndex = 183
        Me.Label31.Text = "蛍光ペンの透過度"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'N透過度
        '
        Me.N透過度.Increment = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N透過度.Location = New System.Drawing.Point(131, 188)
        Me.N透過度.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.N透過度.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.N透過度.Name = "N透過度"
        Me.N透過度.Size = New System.Drawing.Size(61, 19)
        Me.N透過度.TabIndex = 182
        Me.N透過度.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Brown
        Me.Label30.Location = New System.Drawing.Point(21, 293)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(138, 24)
        Me.Label30.TabIndex = 181
        Me.Label30.Text = "多重線の印刷設定"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.White
        Me.Label21.Image = My.Resources.Resources._2209三重201
        Me.Label21.Location = New System.Drawing.Point(198, 347)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(51, 25)
        Me.Label21.TabIndex = 180
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.White
        Me.Label22.Image = My.Resources.Resources._2209二重101
        Me.Label22.Location = New System.Drawing.Point(198, 322)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(51, 25)
        Me.Label22.TabIndex = 179
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.DimGray
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(23, 325)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(102, 19)
        Me.Label23.TabIndex = 176
        Me.Label23.Text = "二重線"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nマーカー100
        '
        Me.Nマーカー100.DecimalPlaces = 2
        Me.Nマーカー100.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.Nマーカー100.Location = New System.Drawing.Point(131, 328)
        Me.Nマーカー100.Name = "Nマーカー100"
        Me.Nマーカー100.Size = New System.Drawing.Size(61, 19)
        Me.Nマーカー100.TabIndex = 175
        Me.Nマーカー100.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.DimGray
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(23, 350)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(102, 19)
        Me.Label24.TabIndex = 178
        Me.Label24.Text = "三重線"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nマーカー200
        '
        Me.Nマーカー200.DecimalPlaces = 2
        Me.Nマーカー200.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.Nマーカー200.Location = New System.Drawing.Point(131, 353)
        Me.Nマーカー200.Name = "Nマーカー200"
        Me.Nマーカー200.Size = New System.Drawing.Size(61, 19)
        Me.Nマーカー200.TabIndex = 177
        Me.Nマーカー200.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Image = My.Resources.Resources._2209蛍光色02赤
        Me.Label14.Location = New System.Drawing.Point(198, 143)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 25)
        Me.Label14.TabIndex = 174
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.White
        Me.Label37.Image = My.Resources.Resources._2209マーカー極太
        Me.Label37.Location = New System.Drawing.Point(198, 118)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(51, 25)
        Me.Label37.TabIndex = 173
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.Image = My.Resources.Resources._2209マーカー太
        Me.Label17.Location = New System.Drawing.Point(198, 93)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 25)
        Me.Label17.TabIndex = 172
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.White
        Me.Label19.Image = My.Resources.Resources._2209マーカー細
        Me.Label19.Location = New System.Drawing.Point(198, 68)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 25)
        Me.Label19.TabIndex = 171
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Brown
        Me.Label34.Location = New System.Drawing.Point(21, 24)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(154, 24)
        Me.Label34.TabIndex = 105
        Me.Label34.Text = "蛍光ペンの印刷設定"
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(131, 46)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(47, 19)
        Me.Label35.TabIndex = 122
        Me.Label35.Text = "線幅"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(39, 46)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(70, 19)
        Me.Label36.TabIndex = 121
        Me.Label36.Text = "呼び名"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.DimGray
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(23, 71)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(102, 19)
        Me.Label38.TabIndex = 63
        Me.Label38.Text = "細いマーカー"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nマーカー1
        '
        Me.Nマーカー1.DecimalPlaces = 2
        Me.Nマーカー1.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.Nマーカー1.Location = New System.Drawing.Point(131, 74)
        Me.Nマーカー1.Name = "Nマーカー1"
        Me.Nマーカー1.Size = New System.Drawing.Size(61, 19)
        Me.Nマーカー1.TabIndex = 62
        Me.Nマーカー1.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.DimGray
        Me.Label41.ForeColor = System.Drawing.Color.White
        Me.Label41.Location = New System.Drawing.Point(23, 96)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(102, 19)
        Me.Label41.TabIndex = 91
        Me.Label41.Text = "太いマーカー"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nマーカー2
        '
        Me.Nマーカー2.DecimalPlaces = 2
        Me.Nマーカー2.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.Nマーカー2.Location = New System.Drawing.Point(131, 99)
        Me.Nマーカー2.Name = "Nマーカー2"
        Me.Nマーカー2.Size = New System.Drawing.Size(61, 19)
        Me.Nマーカー2.TabIndex = 90
        Me.Nマーカー2.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.DimGray
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(23, 121)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(102, 19)
        Me.Label44.TabIndex = 93
        Me.Label44.Text = "極太マーカー線"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nマーカー3
        '
        Me.Nマーカー3.DecimalPlaces = 2
        Me.Nマーカー3.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.Nマーカー3.Location = New System.Drawing.Point(131, 124)
        Me.Nマーカー3.Name = "Nマーカー3"
        Me.Nマーカー3.Size = New System.Drawing.Size(61, 19)
        Me.Nマーカー3.TabIndex = 92
        Me.Nマーカー3.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.DimGray
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(23, 146)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(102, 19)
        Me.Label48.TabIndex = 95
        Me.Label48.Text = "工程線用"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nマーカー4
        '
        Me.Nマーカー4.DecimalPlaces = 2
        Me.Nマーカー4.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.Nマーカー4.Location = New System.Drawing.Point(131, 149)
        Me.Nマーカー4.Name = "Nマーカー4"
        Me.Nマーカー4.Size = New System.Drawing.Size(61, 19)
        Me.Nマーカー4.TabIndex = 94
        Me.Nマーカー4.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Brown
        Me.Label33.Location = New System.Drawing.Point(21, 414)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(170, 24)
        Me.Label33.TabIndex = 185
        Me.Label33.Text = "実施工程線の印刷設定"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(89, 448)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(138, 29)
        Me.Button3.TabIndex = 186
        Me.Button3.Text = "実施線を設定する"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Label39
        '
        Me.Label39.Image = My.Resources.Resources._2209ボタン実働線
        Me.Label39.Location = New System.Drawing.Point(28, 442)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(55, 36)
        Me.Label39.TabIndex = 187
        '
        'ダイアログ_既定線の印刷太さ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(751, 612)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Name = "ダイアログ_既定線の印刷太さ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "印刷線の基本設定"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.N太O細マーカー, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N太P中マーカー, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N太Q太マーカー, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N太R極太マーカー, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N点A白, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N点A黒, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N点C白, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N点C黒, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N点B白, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N点B黒, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N太B極細, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N太K長い破線, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N太C細線, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N太M二点鎖線, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N太D中線, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N太L一点鎖線, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N太E太線, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N太J破線, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N太F極太, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N太I太い点線, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N太G薄い点線, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N太H細い点線, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.N透過度, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nマーカー100, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nマーカー200, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nマーカー1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nマーカー2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nマーカー3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Nマーカー4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents N点A白 As NumericUpDown
    Friend WithEvents N点A黒 As NumericUpDown
    Friend WithEvents N点C白 As NumericUpDown
    Friend WithEvents N点C黒 As NumericUpDown
    Friend WithEvents N点B白 As NumericUpDown
    Friend WithEvents N点B黒 As NumericUpDown
    Friend WithEvents L太K長い破線 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents N太B極細 As NumericUpDown
    Friend WithEvents N太K長い破線 As NumericUpDown
    Friend WithEvents L太B極細 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents N太C細線 As NumericUpDown
    Friend WithEvents L太M二点鎖線 As Label
    Friend WithEvents L太C細い As Label
    Friend WithEvents N太M二点鎖線 As NumericUpDown
    Friend WithEvents Label4 As Label
    Friend WithEvents Label29 As Label
    Friend WithEvents N太D中線 As NumericUpDown
    Friend WithEvents L太L一点鎖線 As Label
    Friend WithEvents L太D中線 As Label
    Friend WithEvents N太L一点鎖線 As NumericUpDown
    Friend WithEvents Label5 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents N太E太線 As NumericUpDown
    Friend WithEvents L太J破線 As Label
    Friend WithEvents L太E太線 As Label
    Friend WithEvents N太J破線 As NumericUpDown
    Friend WithEvents Label6 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents N太F極太 As NumericUpDown
    Friend WithEvents L太I太い点線 As Label
    Friend WithEvents L太F極太 As Label
    Friend WithEvents N太I太い点線 As NumericUpDown
    Friend WithEvents Label16 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents N太G薄い点線 As NumericUpDown
    Friend WithEvents L太H細い点線 As Label
    Friend WithEvents L太G薄い点線 As Label
    Friend WithEvents N太H細い点線 As NumericUpDown
    Friend WithEvents Label25 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents N太O細マーカー As NumericUpDown
    Friend WithEvents L太O細マーカー As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents N太P中マーカー As NumericUpDown
    Friend WithEvents L太P中マーカー As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents N太Q太マーカー As NumericUpDown
    Friend WithEvents L太Q太マーカー As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents N太R極太マーカー As NumericUpDown
    Friend WithEvents L太Q極太マーカー As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label38 As Label
    Friend WithEvents Nマーカー1 As NumericUpDown
    Friend WithEvents Label41 As Label
    Friend WithEvents Nマーカー2 As NumericUpDown
    Friend WithEvents Label44 As Label
    Friend WithEvents Nマーカー3 As NumericUpDown
    Friend WithEvents Label48 As Label
    Friend WithEvents Nマーカー4 As NumericUpDown
    Friend WithEvents Label14 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label21 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Nマーカー100 As NumericUpDown
    Friend WithEvents Label24 As Label
    Friend WithEvents Nマーカー200 As NumericUpDown
    Friend WithEvents Label32 As Label
    Friend WithEvents Label31 As Label
    Friend WithEvents N透過度 As NumericUpDown
    Friend WithEvents Label39 As Label
    Friend WithEvents Button3 As Button
    Friend WithEvents Label33 As Label

End Class
