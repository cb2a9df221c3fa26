<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_規定値設定_罫線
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
        Me.components = New System.ComponentModel.Container()
        Me.Bキャンセル = New System.Windows.Forms.Button()
        Me.Bオウケイ = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.NA外周 = New System.Windows.Forms.NumericUpDown()
        Me.LA外周枠 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NCタイトル枠１ = New System.Windows.Forms.NumericUpDown()
        Me.LCタイトル１ = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.NB項目区切り = New System.Windows.Forms.NumericUpDown()
        Me.LB項目区切り = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NDタイトル枠２ = New System.Windows.Forms.NumericUpDown()
        Me.LDタイトル２ = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.NEヨコ線 = New System.Windows.Forms.NumericUpDown()
        Me.LE横線 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.NF日タテ線 = New System.Windows.Forms.NumericUpDown()
        Me.LF日割線 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.N点D黒 = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.N点D白 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.NG月タテ線 = New System.Windows.Forms.NumericUpDown()
        Me.LG月割線 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.CMS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.実線ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.薄い点線ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.点線ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.破線ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.長い破線ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.一点鎖線ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.二点鎖線ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.二重線ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.NA外周, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NCタイトル枠１, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NB項目区切り, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NDタイトル枠２, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NEヨコ線, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NF日タテ線, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N点D黒, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N点D白, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NG月タテ線, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CMS.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Bキャンセル
        '
        Me.Bキャンセル.Location = New System.Drawing.Point(450, 418)
        Me.Bキャンセル.Name = "Bキャンセル"
        Me.Bキャンセル.Size = New System.Drawing.Size(108, 32)
        Me.Bキャンセル.TabIndex = 100
        Me.Bキャンセル.Text = "キャンセル"
        Me.Bキャンセル.UseVisualStyleBackColor = True
        '
        'Bオウケイ
        '
        Me.Bオウケイ.Location = New System.Drawing.Point(336, 418)
        Me.Bオウケイ.Name = "Bオウケイ"
        Me.Bオウケイ.Size = New System.Drawing.Size(108, 32)
        Me.Bオウケイ.TabIndex = 101
        Me.Bオウケイ.Text = "ＯＫ"
        Me.Bオウケイ.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Label33)
        Me.FlowLayoutPanel1.Controls.Add(Me.NA外周)
        Me.FlowLayoutPanel1.Controls.Add(Me.LA外周枠)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel1.Controls.Add(Me.NCタイトル枠１)
        Me.FlowLayoutPanel1.Controls.Add(Me.LCタイトル１)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label31)
        Me.FlowLayoutPanel1.Controls.Add(Me.NB項目区切り)
        Me.FlowLayoutPanel1.Controls.Add(Me.LB項目区切り)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.NDタイトル枠２)
        Me.FlowLayoutPanel1.Controls.Add(Me.LDタイトル２)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label11)
        Me.FlowLayoutPanel1.Controls.Add(Me.NEヨコ線)
        Me.FlowLayoutPanel1.Controls.Add(Me.LE横線)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label14)
        Me.FlowLayoutPanel1.Controls.Add(Me.NF日タテ線)
        Me.FlowLayoutPanel1.Controls.Add(Me.LF日割線)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label3)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label9)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel1.Controls.Add(Me.N点D黒)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel1.Controls.Add(Me.N点D白)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label15)
        Me.FlowLayoutPanel1.Controls.Add(Me.NG月タテ線)
        Me.FlowLayoutPanel1.Controls.Add(Me.LG月割線)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(245, 118)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(346, 255)
        Me.FlowLayoutPanel1.TabIndex = 110
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Red
        Me.Label33.Location = New System.Drawing.Point(3, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(129, 19)
        Me.Label33.TabIndex = 120
        Me.Label33.Text = "外周枠"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NA外周
        '
        Me.NA外周.DecimalPlaces = 2
        Me.NA外周.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NA外周.Location = New System.Drawing.Point(138, 3)
        Me.NA外周.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NA外周.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NA外周.Name = "NA外周"
        Me.NA外周.Size = New System.Drawing.Size(61, 19)
        Me.NA外周.TabIndex = 122
        Me.NA外周.Tag = "1"
        Me.NA外周.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'LA外周枠
        '
        Me.LA外周枠.BackColor = System.Drawing.Color.White
        Me.LA外周枠.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LA外周枠.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LA外周枠.Location = New System.Drawing.Point(205, 0)
        Me.LA外周枠.Name = "LA外周枠"
        Me.LA外周枠.Size = New System.Drawing.Size(109, 25)
        Me.LA外周枠.TabIndex = 121
        Me.LA外周枠.Tag = "1"
        Me.LA外周枠.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(3, 25)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(311, 17)
        Me.Label4.TabIndex = 128
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(3, 42)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(129, 19)
        Me.Label6.TabIndex = 130
        Me.Label6.Text = "タイトル下"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NCタイトル枠１
        '
        Me.NCタイトル枠１.DecimalPlaces = 2
        Me.NCタイトル枠１.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NCタイトル枠１.Location = New System.Drawing.Point(138, 45)
        Me.NCタイトル枠１.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NCタイトル枠１.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NCタイトル枠１.Name = "NCタイトル枠１"
        Me.NCタイトル枠１.Size = New System.Drawing.Size(61, 19)
        Me.NCタイトル枠１.TabIndex = 116
        Me.NCタイトル枠１.Tag = "3"
        Me.NCタイトル枠１.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'LCタイトル１
        '
        Me.LCタイトル１.BackColor = System.Drawing.Color.White
        Me.LCタイトル１.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LCタイトル１.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LCタイトル１.Location = New System.Drawing.Point(205, 42)
        Me.LCタイトル１.Name = "LCタイトル１"
        Me.LCタイトル１.Size = New System.Drawing.Size(109, 25)
        Me.LCタイトル１.TabIndex = 115
        Me.LCタイトル１.Tag = "3"
        Me.LCタイトル１.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Lime
        Me.Label31.Location = New System.Drawing.Point(3, 67)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(129, 19)
        Me.Label31.TabIndex = 117
        Me.Label31.Text = "区切り線"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NB項目区切り
        '
        Me.NB項目区切り.DecimalPlaces = 2
        Me.NB項目区切り.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NB項目区切り.Location = New System.Drawing.Point(138, 70)
        Me.NB項目区切り.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NB項目区切り.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NB項目区切り.Name = "NB項目区切り"
        Me.NB項目区切り.Size = New System.Drawing.Size(61, 19)
        Me.NB項目区切り.TabIndex = 119
        Me.NB項目区切り.Tag = "2"
        Me.NB項目区切り.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'LB項目区切り
        '
        Me.LB項目区切り.BackColor = System.Drawing.Color.White
        Me.LB項目区切り.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LB項目区切り.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LB項目区切り.Location = New System.Drawing.Point(205, 67)
        Me.LB項目区切り.Name = "LB項目区切り"
        Me.LB項目区切り.Size = New System.Drawing.Size(109, 25)
        Me.LB項目区切り.TabIndex = 118
        Me.LB項目区切り.Tag = "2"
        Me.LB項目区切り.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(3, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 19)
        Me.Label1.TabIndex = 123
        Me.Label1.Text = "内部線"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NDタイトル枠２
        '
        Me.NDタイトル枠２.DecimalPlaces = 2
        Me.NDタイトル枠２.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NDタイトル枠２.Location = New System.Drawing.Point(138, 95)
        Me.NDタイトル枠２.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NDタイトル枠２.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NDタイトル枠２.Name = "NDタイトル枠２"
        Me.NDタイトル枠２.Size = New System.Drawing.Size(61, 19)
        Me.NDタイトル枠２.TabIndex = 125
        Me.NDタイトル枠２.Tag = "4"
        Me.NDタイトル枠２.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'LDタイトル２
        '
        Me.LDタイトル２.BackColor = System.Drawing.Color.White
        Me.LDタイトル２.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LDタイトル２.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LDタイトル２.Location = New System.Drawing.Point(205, 92)
        Me.LDタイトル２.Name = "LDタイトル２"
        Me.LDタイトル２.Size = New System.Drawing.Size(109, 25)
        Me.LDタイトル２.TabIndex = 124
        Me.LDタイトル２.Tag = "4"
        Me.LDタイトル２.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(3, 117)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(311, 17)
        Me.Label5.TabIndex = 129
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Silver
        Me.Label11.Location = New System.Drawing.Point(3, 134)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(129, 19)
        Me.Label11.TabIndex = 91
        Me.Label11.Text = "工程表内　ヨコ線"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NEヨコ線
        '
        Me.NEヨコ線.DecimalPlaces = 2
        Me.NEヨコ線.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NEヨコ線.Location = New System.Drawing.Point(138, 137)
        Me.NEヨコ線.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NEヨコ線.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NEヨコ線.Name = "NEヨコ線"
        Me.NEヨコ線.Size = New System.Drawing.Size(61, 19)
        Me.NEヨコ線.TabIndex = 111
        Me.NEヨコ線.Tag = "5"
        Me.NEヨコ線.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'LE横線
        '
        Me.LE横線.BackColor = System.Drawing.Color.White
        Me.LE横線.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LE横線.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LE横線.Location = New System.Drawing.Point(205, 134)
        Me.LE横線.Name = "LE横線"
        Me.LE横線.Size = New System.Drawing.Size(109, 25)
        Me.LE横線.TabIndex = 102
        Me.LE横線.Tag = "5"
        Me.LE横線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Silver
        Me.Label14.Location = New System.Drawing.Point(3, 159)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(129, 19)
        Me.Label14.TabIndex = 103
        Me.Label14.Text = "工程表内　タテ線"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NF日タテ線
        '
        Me.NF日タテ線.DecimalPlaces = 2
        Me.NF日タテ線.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NF日タテ線.Location = New System.Drawing.Point(138, 162)
        Me.NF日タテ線.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NF日タテ線.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NF日タテ線.Name = "NF日タテ線"
        Me.NF日タテ線.Size = New System.Drawing.Size(61, 19)
        Me.NF日タテ線.TabIndex = 112
        Me.NF日タテ線.Tag = "6"
        Me.NF日タテ線.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'LF日割線
        '
        Me.LF日割線.BackColor = System.Drawing.Color.White
        Me.LF日割線.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LF日割線.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LF日割線.Location = New System.Drawing.Point(205, 159)
        Me.LF日割線.Name = "LF日割線"
        Me.LF日割線.Size = New System.Drawing.Size(109, 25)
        Me.LF日割線.TabIndex = 104
        Me.LF日割線.Tag = "6"
        Me.LF日割線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(3, 184)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 24)
        Me.Label3.TabIndex = 132
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Silver
        Me.Label9.Location = New System.Drawing.Point(59, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 19)
        Me.Label9.TabIndex = 131
        Me.Label9.Text = "点線設定"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Silver
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(138, 184)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(33, 19)
        Me.Label7.TabIndex = 128
        Me.Label7.Text = "黒"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'N点D黒
        '
        Me.N点D黒.Location = New System.Drawing.Point(177, 187)
        Me.N点D黒.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N点D黒.Name = "N点D黒"
        Me.N点D黒.Size = New System.Drawing.Size(46, 19)
        Me.N点D黒.TabIndex = 126
        Me.N点D黒.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Silver
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(229, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 19)
        Me.Label8.TabIndex = 129
        Me.Label8.Text = "白"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'N点D白
        '
        Me.N点D白.Location = New System.Drawing.Point(268, 187)
        Me.N点D白.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N点D白.Name = "N点D白"
        Me.N点D白.Size = New System.Drawing.Size(47, 19)
        Me.N点D白.TabIndex = 127
        Me.N点D白.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(3, 209)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(311, 17)
        Me.Label2.TabIndex = 126
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label15.Location = New System.Drawing.Point(3, 226)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(129, 19)
        Me.Label15.TabIndex = 107
        Me.Label15.Text = "月区切りタテ線"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'NG月タテ線
        '
        Me.NG月タテ線.DecimalPlaces = 2
        Me.NG月タテ線.Increment = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NG月タテ線.Location = New System.Drawing.Point(138, 229)
        Me.NG月タテ線.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NG月タテ線.Minimum = New Decimal(New Integer() {25, 0, 0, 131072})
        Me.NG月タテ線.Name = "NG月タテ線"
        Me.NG月タテ線.Size = New System.Drawing.Size(61, 19)
        Me.NG月タテ線.TabIndex = 113
        Me.NG月タテ線.Tag = "7"
        Me.NG月タテ線.Value = New Decimal(New Integer() {25, 0, 0, 131072})
        '
        'LG月割線
        '
        Me.LG月割線.BackColor = System.Drawing.Color.White
        Me.LG月割線.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LG月割線.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LG月割線.Location = New System.Drawing.Point(205, 226)
        Me.LG月割線.Name = "LG月割線"
        Me.LG月割線.Size = New System.Drawing.Size(109, 25)
        Me.LG月割線.TabIndex = 108
        Me.LG月割線.Tag = "7"
        Me.LG月割線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("メイリオ", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(12, 76)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(297, 28)
        Me.Label40.TabIndex = 109
        Me.Label40.Text = "各部の枠線（罫線）を設定します"
        '
        'CMS
        '
        Me.CMS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.実線ToolStripMenuItem, Me.薄い点線ToolStripMenuItem, Me.点線ToolStripMenuItem, Me.破線ToolStripMenuItem, Me.長い破線ToolStripMenuItem, Me.一点鎖線ToolStripMenuItem, Me.二点鎖線ToolStripMenuItem, Me.二重線ToolStripMenuItem})
        Me.CMS.Name = "ContextMenuStrip1"
        Me.CMS.Size = New System.Drawing.Size(123, 180)
        '
        '実線ToolStripMenuItem
        '
        Me.実線ToolStripMenuItem.Name = "実線ToolStripMenuItem"
        Me.実線ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.実線ToolStripMenuItem.Text = "実線"
        '
        '薄い点線ToolStripMenuItem
        '
        Me.薄い点線ToolStripMenuItem.Name = "薄い点線ToolStripMenuItem"
        Me.薄い点線ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.薄い点線ToolStripMenuItem.Text = "薄い点線"
        '
        '点線ToolStripMenuItem
        '
        Me.点線ToolStripMenuItem.Name = "点線ToolStripMenuItem"
        Me.点線ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.点線ToolStripMenuItem.Text = "点線"
        '
        '破線ToolStripMenuItem
        '
        Me.破線ToolStripMenuItem.Name = "破線ToolStripMenuItem"
        Me.破線ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.破線ToolStripMenuItem.Text = "破線"
        '
        '長い破線ToolStripMenuItem
        '
        Me.長い破線ToolStripMenuItem.Name = "長い破線ToolStripMenuItem"
        Me.長い破線ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.長い破線ToolStripMenuItem.Text = "長い破線"
        '
        '一点鎖線ToolStripMenuItem
        '
        Me.一点鎖線ToolStripMenuItem.Name = "一点鎖線ToolStripMenuItem"
        Me.一点鎖線ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.一点鎖線ToolStripMenuItem.Text = "一点鎖線"
        '
        '二点鎖線ToolStripMenuItem
        '
        Me.二点鎖線ToolStripMenuItem.Name = "二点鎖線ToolStripMenuItem"
        Me.二点鎖線ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.二点鎖線ToolStripMenuItem.Text = "二点鎖線"
        '
        '二重線ToolStripMenuItem
        '
        Me.二重線ToolStripMenuItem.Name = "二重線ToolStripMenuItem"
        Me.二重線ToolStripMenuItem.Size = New System.Drawing.Size(122, 22)
        Me.二重線ToolStripMenuItem.Text = "二重線"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.VELLEVIK.My.Resources.Resources._012各部罫線
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(17, 118)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(206, 159)
        Me.PictureBox1.TabIndex = 111
        Me.PictureBox1.TabStop = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Navy
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label10.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Yellow
        Me.Label10.Location = New System.Drawing.Point(0, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(577, 53)
        Me.Label10.TabIndex = 143
        Me.Label10.Text = "●工程表の枠線（けいせん）はここで太さを設定します" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "●コピーした時に消えにくいように、細い線ではなく、点線で" & _
    "の描画を推奨しています"
        '
        'ダイアログ_規定値設定_罫線
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(577, 460)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Bオウケイ)
        Me.Controls.Add(Me.Bキャンセル)
        Me.Name = "ダイアログ_規定値設定_罫線"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "罫線の設定"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.NA外周, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NCタイトル枠１, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NB項目区切り, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NDタイトル枠２, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NEヨコ線, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NF日タテ線, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N点D黒, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N点D白, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NG月タテ線, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CMS.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Bキャンセル As System.Windows.Forms.Button
    Friend WithEvents Bオウケイ As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents NA外周 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LA外周枠 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents NB項目区切り As System.Windows.Forms.NumericUpDown
    Friend WithEvents LB項目区切り As System.Windows.Forms.Label
    Friend WithEvents NCタイトル枠１ As System.Windows.Forms.NumericUpDown
    Friend WithEvents LCタイトル１ As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents NEヨコ線 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LE横線 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents NF日タテ線 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LF日割線 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents NG月タテ線 As System.Windows.Forms.NumericUpDown
    Friend WithEvents LG月割線 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents CMS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 実線ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 薄い点線ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 点線ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 破線ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 長い破線ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 一点鎖線ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 二点鎖線ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 二重線ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NDタイトル枠２ As System.Windows.Forms.NumericUpDown
    Friend WithEvents LDタイトル２ As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents N点D黒 As NumericUpDown
    Friend WithEvents Label8 As Label
    Friend WithEvents N点D白 As NumericUpDown
    Friend WithEvents Label10 As Label
End Class
