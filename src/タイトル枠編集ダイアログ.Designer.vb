<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class タイトル枠編集ダイアログ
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.T無地1 = New System.Windows.Forms.ToolStripButton()
        Me.T上項目1 = New System.Windows.Forms.ToolStripButton()
        Me.T左項目1 = New System.Windows.Forms.ToolStripButton()
        Me.Tハンコ1 = New System.Windows.Forms.ToolStripButton()
        Me.Tメイン1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.DGV上 = New System.Windows.Forms.DataGridView()
        Me.BOK = New System.Windows.Forms.Button()
        Me.P底 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TB全体幅 = New System.Windows.Forms.NumericUpDown()
        Me.P上 = New System.Windows.Forms.Panel()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.T高1 = New System.Windows.Forms.ToolStripButton()
        Me.T行増1 = New System.Windows.Forms.ToolStripButton()
        Me.T行減1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.T幅1 = New System.Windows.Forms.ToolStripButton()
        Me.T列増1 = New System.Windows.Forms.ToolStripButton()
        Me.T列減1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.T文字書式1 = New System.Windows.Forms.ToolStripButton()
        Me.T画像1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.登録変更ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.クリアToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.G列幅行数 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Ch分割する = New System.Windows.Forms.CheckBox()
        Me.P下 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DGV下 = New System.Windows.Forms.DataGridView()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.T高2 = New System.Windows.Forms.ToolStripButton()
        Me.T行増2 = New System.Windows.Forms.ToolStripButton()
        Me.T行減2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.T幅2 = New System.Windows.Forms.ToolStripButton()
        Me.T列増2 = New System.Windows.Forms.ToolStripButton()
        Me.T列減2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.T文字書式2 = New System.Windows.Forms.ToolStripButton()
        Me.T画像2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.T無地2 = New System.Windows.Forms.ToolStripButton()
        Me.T上項目2 = New System.Windows.Forms.ToolStripButton()
        Me.T左項目2 = New System.Windows.Forms.ToolStripButton()
        Me.Tハンコ2 = New System.Windows.Forms.ToolStripButton()
        Me.Tメイン2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.N上段高比100 = New System.Windows.Forms.NumericUpDown()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.G分割 = New System.Windows.Forms.GroupBox()
        Me.L想定ミリ = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.DGV上, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P底.SuspendLayout()
        CType(Me.TB全体幅, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.P上.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.G列幅行数.SuspendLayout()
        Me.P下.SuspendLayout()
        CType(Me.DGV下, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip4.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        CType(Me.N上段高比100, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.G分割.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.DimGray
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.T無地1, Me.T上項目1, Me.T左項目1, Me.Tハンコ1, Me.Tメイン1, Me.ToolStripSeparator3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(724, 53)
        Me.ToolStrip1.TabIndex = 85
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.BackColor = System.Drawing.Color.DimGray
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.LightGray
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(133, 50)
        Me.ToolStripLabel2.Text = "枠の種類を変更する　>>"
        '
        'T無地1
        '
        Me.T無地1.ForeColor = System.Drawing.Color.LightGray
        Me.T無地1.Image = My.Resources.Resources._010パネル表単枠
        Me.T無地1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T無地1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T無地1.Name = "T無地1"
        Me.T無地1.Size = New System.Drawing.Size(89, 50)
        Me.T無地1.Text = "単純枠・画像枠"
        Me.T無地1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T上項目1
        '
        Me.T上項目1.ForeColor = System.Drawing.Color.LightGray
        Me.T上項目1.Image = My.Resources.Resources._010パネル表上下
        Me.T上項目1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T上項目1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T上項目1.Name = "T上項目1"
        Me.T上項目1.Size = New System.Drawing.Size(59, 50)
        Me.T上項目1.Text = "上項目枠"
        Me.T上項目1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T左項目1
        '
        Me.T左項目1.ForeColor = System.Drawing.Color.LightGray
        Me.T左項目1.Image = My.Resources.Resources._010パネル表左右
        Me.T左項目1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T左項目1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T左項目1.Name = "T左項目1"
        Me.T左項目1.Size = New System.Drawing.Size(59, 50)
        Me.T左項目1.Text = "左項目枠"
        Me.T左項目1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tハンコ1
        '
        Me.Tハンコ1.ForeColor = System.Drawing.Color.LightGray
        Me.Tハンコ1.Image = My.Resources.Resources._010パネル表ハンコ
        Me.Tハンコ1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tハンコ1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tハンコ1.Name = "Tハンコ1"
        Me.Tハンコ1.Size = New System.Drawing.Size(55, 50)
        Me.Tハンコ1.Text = "ハンコ枠"
        Me.Tハンコ1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tメイン1
        '
        Me.Tメイン1.BackColor = System.Drawing.Color.DimGray
        Me.Tメイン1.ForeColor = System.Drawing.Color.LightGray
        Me.Tメイン1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tメイン1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tメイン1.Name = "Tメイン1"
        Me.Tメイン1.Size = New System.Drawing.Size(53, 50)
        Me.Tメイン1.Text = "ﾒｲﾝﾀｲﾄﾙ"
        Me.Tメイン1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tメイン1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 53)
        '
        'DGV上
        '
        Me.DGV上.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV上.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV上.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV上.Location = New System.Drawing.Point(95, 53)
        Me.DGV上.Name = "DGV上"
        Me.DGV上.RowTemplate.Height = 21
        Me.DGV上.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DGV上.Size = New System.Drawing.Size(629, 199)
        Me.DGV上.TabIndex = 84
        '
        'BOK
        '
        Me.BOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BOK.Location = New System.Drawing.Point(542, 10)
        Me.BOK.Name = "BOK"
        Me.BOK.Size = New System.Drawing.Size(163, 32)
        Me.BOK.TabIndex = 78
        Me.BOK.Text = "OK"
        Me.BOK.UseVisualStyleBackColor = True
        '
        'P底
        '
        Me.P底.Controls.Add(Me.BOK)
        Me.P底.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P底.Location = New System.Drawing.Point(156, 633)
        Me.P底.Name = "P底"
        Me.P底.Size = New System.Drawing.Size(728, 55)
        Me.P底.TabIndex = 94
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 12)
        Me.Label2.TabIndex = 83
        Me.Label2.Text = "枠の幅(ﾐﾘ)"
        '
        'TB全体幅
        '
        Me.TB全体幅.Location = New System.Drawing.Point(35, 36)
        Me.TB全体幅.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.TB全体幅.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TB全体幅.Name = "TB全体幅"
        Me.TB全体幅.Size = New System.Drawing.Size(54, 19)
        Me.TB全体幅.TabIndex = 82
        Me.TB全体幅.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'P上
        '
        Me.P上.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.P上.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P上.Controls.Add(Me.DGV上)
        Me.P上.Controls.Add(Me.ToolStrip3)
        Me.P上.Controls.Add(Me.ToolStrip1)
        Me.P上.Dock = System.Windows.Forms.DockStyle.Top
        Me.P上.Location = New System.Drawing.Point(156, 12)
        Me.P上.Name = "P上"
        Me.P上.Size = New System.Drawing.Size(728, 256)
        Me.P上.TabIndex = 96
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T高1, Me.T行増1, Me.T行減1, Me.ToolStripSeparator1, Me.T幅1, Me.T列増1, Me.T列減1, Me.ToolStripSeparator2, Me.ToolStripLabel5, Me.T文字書式1, Me.T画像1})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 53)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(95, 199)
        Me.ToolStrip3.TabIndex = 86
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'T高1
        '
        Me.T高1.Image = My.Resources.Resources._020行高さ
        Me.T高1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T高1.Name = "T高1"
        Me.T高1.Size = New System.Drawing.Size(92, 20)
        Me.T高1.Text = "上セルの高さ"
        '
        'T行増1
        '
        Me.T行増1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T行増1.Name = "T行増1"
        Me.T行増1.Size = New System.Drawing.Size(92, 19)
        Me.T行増1.Text = "行増やす"
        '
        'T行減1
        '
        Me.T行減1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T行減1.Name = "T行減1"
        Me.T行減1.Size = New System.Drawing.Size(92, 19)
        Me.T行減1.Text = "行減らす"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(92, 6)
        '
        'T幅1
        '
        Me.T幅1.Image = My.Resources.Resources._020列の幅
        Me.T幅1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T幅1.Name = "T幅1"
        Me.T幅1.Size = New System.Drawing.Size(92, 20)
        Me.T幅1.Text = "左セルの幅"
        '
        'T列増1
        '
        Me.T列増1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T列増1.Name = "T列増1"
        Me.T列増1.Size = New System.Drawing.Size(92, 19)
        Me.T列増1.Text = "列増やす"
        '
        'T列減1
        '
        Me.T列減1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T列減1.Name = "T列減1"
        Me.T列減1.Size = New System.Drawing.Size(92, 19)
        Me.T列減1.Text = "列減らす"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(92, 6)
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(92, 15)
        Me.ToolStripLabel5.Text = "　　　　　"
        '
        'T文字書式1
        '
        Me.T文字書式1.Image = My.Resources.Resources._020文字書式
        Me.T文字書式1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T文字書式1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T文字書式1.Name = "T文字書式1"
        Me.T文字書式1.Size = New System.Drawing.Size(94, 119)
        Me.T文字書式1.Text = "文字書式"
        Me.T文字書式1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T画像1
        '
        Me.T画像1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.登録変更ToolStripMenuItem, Me.クリアToolStripMenuItem})
        Me.T画像1.Image = My.Resources.Resources._003写真
        Me.T画像1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T画像1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T画像1.Name = "T画像1"
        Me.T画像1.Size = New System.Drawing.Size(60, 20)
        Me.T画像1.Text = "画像"
        Me.T画像1.ToolTipText = "画像"
        '
        '登録変更ToolStripMenuItem
        '
        Me.登録変更ToolStripMenuItem.Name = "登録変更ToolStripMenuItem"
        Me.登録変更ToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.登録変更ToolStripMenuItem.Text = "登録（変更）"
        '
        'クリアToolStripMenuItem
        '
        Me.クリアToolStripMenuItem.Name = "クリアToolStripMenuItem"
        Me.クリアToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.クリアToolStripMenuItem.Text = "クリア"
        '
        'G列幅行数
        '
        Me.G列幅行数.Controls.Add(Me.Label4)
        Me.G列幅行数.Controls.Add(Me.Label1)
        Me.G列幅行数.Controls.Add(Me.Label2)
        Me.G列幅行数.Controls.Add(Me.Ch分割する)
        Me.G列幅行数.Controls.Add(Me.TB全体幅)
        Me.G列幅行数.Location = New System.Drawing.Point(12, 12)
        Me.G列幅行数.Name = "G列幅行数"
        Me.G列幅行数.Size = New System.Drawing.Size(132, 213)
        Me.G列幅行数.TabIndex = 93
        Me.G列幅行数.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Image = My.Resources.Resources._015タイトル上下分割
        Me.Label4.Location = New System.Drawing.Point(18, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 34)
        Me.Label4.TabIndex = 104
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Image = My.Resources.Resources._015タイトル枠幅
        Me.Label1.Location = New System.Drawing.Point(18, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 34)
        Me.Label1.TabIndex = 84
        '
        'Ch分割する
        '
        Me.Ch分割する.AutoCheck = False
        Me.Ch分割する.AutoSize = True
        Me.Ch分割する.Location = New System.Drawing.Point(7, 141)
        Me.Ch分割する.Name = "Ch分割する"
        Me.Ch分割する.Size = New System.Drawing.Size(102, 16)
        Me.Ch分割する.TabIndex = 99
        Me.Ch分割する.Text = "枠を上下に分割"
        Me.Ch分割する.UseVisualStyleBackColor = True
        '
        'P下
        '
        Me.P下.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.P下.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.P下.Controls.Add(Me.Label9)
        Me.P下.Controls.Add(Me.DGV下)
        Me.P下.Controls.Add(Me.ToolStrip4)
        Me.P下.Controls.Add(Me.ToolStrip2)
        Me.P下.Dock = System.Windows.Forms.DockStyle.Fill
        Me.P下.Location = New System.Drawing.Point(156, 280)
        Me.P下.Name = "P下"
        Me.P下.Size = New System.Drawing.Size(728, 353)
        Me.P下.TabIndex = 97
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Gray
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(95, 330)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(629, 19)
        Me.Label9.TabIndex = 88
        Me.Label9.Text = "日付関数メモ　(=TODAY)(=TOMORROW)(=START)(=END)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'DGV下
        '
        Me.DGV下.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.DGV下.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DGV下.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DGV下.Location = New System.Drawing.Point(95, 53)
        Me.DGV下.Name = "DGV下"
        Me.DGV下.RowTemplate.Height = 21
        Me.DGV下.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.DGV下.Size = New System.Drawing.Size(629, 296)
        Me.DGV下.TabIndex = 84
        '
        'ToolStrip4
        '
        Me.ToolStrip4.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.T高2, Me.T行増2, Me.T行減2, Me.ToolStripSeparator6, Me.T幅2, Me.T列増2, Me.T列減2, Me.ToolStripSeparator7, Me.T文字書式2, Me.T画像2, Me.ToolStripLabel6})
        Me.ToolStrip4.Location = New System.Drawing.Point(0, 53)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(95, 296)
        Me.ToolStrip4.TabIndex = 87
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'T高2
        '
        Me.T高2.Image = My.Resources.Resources._020行高さ
        Me.T高2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T高2.Name = "T高2"
        Me.T高2.Size = New System.Drawing.Size(92, 20)
        Me.T高2.Text = "上セルの高さ"
        '
        'T行増2
        '
        Me.T行増2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T行増2.Name = "T行増2"
        Me.T行増2.Size = New System.Drawing.Size(92, 19)
        Me.T行増2.Text = "行増やす"
        '
        'T行減2
        '
        Me.T行減2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T行減2.Name = "T行減2"
        Me.T行減2.Size = New System.Drawing.Size(92, 19)
        Me.T行減2.Text = "行減らす"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(92, 6)
        '
        'T幅2
        '
        Me.T幅2.Image = My.Resources.Resources._020列の幅
        Me.T幅2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T幅2.Name = "T幅2"
        Me.T幅2.Size = New System.Drawing.Size(92, 20)
        Me.T幅2.Text = "左セルの幅"
        '
        'T列増2
        '
        Me.T列増2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T列増2.Name = "T列増2"
        Me.T列増2.Size = New System.Drawing.Size(92, 19)
        Me.T列増2.Text = "列増やす"
        '
        'T列減2
        '
        Me.T列減2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T列減2.Name = "T列減2"
        Me.T列減2.Size = New System.Drawing.Size(92, 19)
        Me.T列減2.Text = "列減らす"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(92, 6)
        '
        'T文字書式2
        '
        Me.T文字書式2.Image = My.Resources.Resources._020文字書式
        Me.T文字書式2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T文字書式2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T文字書式2.Name = "T文字書式2"
        Me.T文字書式2.Size = New System.Drawing.Size(92, 119)
        Me.T文字書式2.Text = "文字書式"
        Me.T文字書式2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T画像2
        '
        Me.T画像2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2})
        Me.T画像2.Image = My.Resources.Resources._003写真
        Me.T画像2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T画像2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T画像2.Name = "T画像2"
        Me.T画像2.Size = New System.Drawing.Size(60, 20)
        Me.T画像2.Text = "画像"
        Me.T画像2.ToolTipText = "画像"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItem1.Text = "登録（変更）"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(146, 22)
        Me.ToolStripMenuItem2.Text = "クリア"
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(67, 15)
        Me.ToolStripLabel6.Text = "　　　　　"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.BackColor = System.Drawing.Color.DimGray
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel4, Me.T無地2, Me.T上項目2, Me.T左項目2, Me.Tハンコ2, Me.Tメイン2, Me.ToolStripSeparator5})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip2.Size = New System.Drawing.Size(724, 53)
        Me.ToolStrip2.TabIndex = 86
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.BackColor = System.Drawing.Color.DimGray
        Me.ToolStripLabel4.ForeColor = System.Drawing.Color.LightGray
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(133, 50)
        Me.ToolStripLabel4.Text = "枠の種類を変更する　>>"
        '
        'T無地2
        '
        Me.T無地2.ForeColor = System.Drawing.Color.LightGray
        Me.T無地2.Image = My.Resources.Resources._010パネル表単枠
        Me.T無地2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T無地2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T無地2.Name = "T無地2"
        Me.T無地2.Size = New System.Drawing.Size(89, 50)
        Me.T無地2.Text = "単純枠・画像枠"
        Me.T無地2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T上項目2
        '
        Me.T上項目2.ForeColor = System.Drawing.Color.LightGray
        Me.T上項目2.Image = My.Resources.Resources._010パネル表上下
        Me.T上項目2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T上項目2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T上項目2.Name = "T上項目2"
        Me.T上項目2.Size = New System.Drawing.Size(59, 50)
        Me.T上項目2.Text = "上項目枠"
        Me.T上項目2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'T左項目2
        '
        Me.T左項目2.ForeColor = System.Drawing.Color.LightGray
        Me.T左項目2.Image = My.Resources.Resources._010パネル表左右
        Me.T左項目2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.T左項目2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.T左項目2.Name = "T左項目2"
        Me.T左項目2.Size = New System.Drawing.Size(59, 50)
        Me.T左項目2.Text = "左項目枠"
        Me.T左項目2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tハンコ2
        '
        Me.Tハンコ2.ForeColor = System.Drawing.Color.LightGray
        Me.Tハンコ2.Image = My.Resources.Resources._010パネル表ハンコ
        Me.Tハンコ2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tハンコ2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tハンコ2.Name = "Tハンコ2"
        Me.Tハンコ2.Size = New System.Drawing.Size(55, 50)
        Me.Tハンコ2.Text = "ハンコ枠"
        Me.Tハンコ2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Tメイン2
        '
        Me.Tメイン2.BackColor = System.Drawing.Color.DimGray
        Me.Tメイン2.ForeColor = System.Drawing.Color.LightGray
        Me.Tメイン2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Tメイン2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Tメイン2.Name = "Tメイン2"
        Me.Tメイン2.Size = New System.Drawing.Size(53, 50)
        Me.Tメイン2.Text = "ﾒｲﾝﾀｲﾄﾙ"
        Me.Tメイン2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Tメイン2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 53)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 12)
        Me.Label3.TabIndex = 101
        Me.Label3.Text = "上段の高さ比"
        '
        'N上段高比100
        '
        Me.N上段高比100.Location = New System.Drawing.Point(20, 80)
        Me.N上段高比100.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.N上段高比100.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.N上段高比100.Name = "N上段高比100"
        Me.N上段高比100.Size = New System.Drawing.Size(54, 19)
        Me.N上段高比100.TabIndex = 100
        Me.N上段高比100.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(80, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 12)
        Me.Label6.TabIndex = 103
        Me.Label6.Text = "（％）"
        '
        'G分割
        '
        Me.G分割.Controls.Add(Me.L想定ミリ)
        Me.G分割.Controls.Add(Me.Label5)
        Me.G分割.Controls.Add(Me.Label6)
        Me.G分割.Controls.Add(Me.N上段高比100)
        Me.G分割.Controls.Add(Me.Label3)
        Me.G分割.Location = New System.Drawing.Point(12, 231)
        Me.G分割.Name = "G分割"
        Me.G分割.Size = New System.Drawing.Size(132, 165)
        Me.G分割.TabIndex = 99
        Me.G分割.TabStop = False
        '
        'L想定ミリ
        '
        Me.L想定ミリ.AutoSize = True
        Me.L想定ミリ.ForeColor = System.Drawing.Color.Silver
        Me.L想定ミリ.Location = New System.Drawing.Point(38, 112)
        Me.L想定ミリ.Name = "L想定ミリ"
        Me.L想定ミリ.Size = New System.Drawing.Size(51, 24)
        Me.L想定ミリ.TabIndex = 106
        Me.L想定ミリ.Text = "上段　ミリ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "下段　ミリ"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Image = My.Resources.Resources._015タイトル上枠比率
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Location = New System.Drawing.Point(18, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 36)
        Me.Label5.TabIndex = 105
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DimGray
        Me.Panel1.Controls.Add(Me.G列幅行数)
        Me.Panel1.Controls.Add(Me.G分割)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.ForeColor = System.Drawing.Color.White
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(156, 688)
        Me.Panel1.TabIndex = 100
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Black
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gainsboro
        Me.Label7.Location = New System.Drawing.Point(156, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(728, 12)
        Me.Label7.TabIndex = 100
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Black
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(156, 268)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(728, 12)
        Me.Label8.TabIndex = 101
        '
        'タイトル枠編集ダイアログ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(884, 688)
        Me.ControlBox = False
        Me.Controls.Add(Me.P下)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.P上)
        Me.Controls.Add(Me.P底)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "タイトル枠編集ダイアログ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "タイトル枠編集ダイアログ"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.DGV上, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P底.ResumeLayout(False)
        CType(Me.TB全体幅, System.ComponentModel.ISupportInitialize).EndInit()
        Me.P上.ResumeLayout(False)
        Me.P上.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.G列幅行数.ResumeLayout(False)
        Me.G列幅行数.PerformLayout()
        Me.P下.ResumeLayout(False)
        Me.P下.PerformLayout()
        CType(Me.DGV下, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        CType(Me.N上段高比100, System.ComponentModel.ISupportInitialize).EndInit()
        Me.G分割.ResumeLayout(False)
        Me.G分割.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents DGV上 As DataGridView
    Friend WithEvents BOK As Button
    Friend WithEvents P底 As Panel
    Friend WithEvents G列幅行数 As GroupBox
    Friend WithEvents P上 As Panel
    Friend WithEvents Label2 As Label
    Friend WithEvents TB全体幅 As NumericUpDown
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents Tメイン1 As ToolStripButton
    Friend WithEvents T上項目1 As ToolStripButton
    Friend WithEvents T左項目1 As ToolStripButton
    Friend WithEvents Tハンコ1 As ToolStripButton
    Friend WithEvents T無地1 As ToolStripButton
    Friend WithEvents DGV下 As DataGridView
    Friend WithEvents ToolStripLabel2 As ToolStripLabel
    Friend WithEvents ToolStrip3 As ToolStrip
    Friend WithEvents T高1 As ToolStripButton
    Friend WithEvents T行増1 As ToolStripButton
    Friend WithEvents T行減1 As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents T幅1 As ToolStripButton
    Friend WithEvents T列増1 As ToolStripButton
    Friend WithEvents T列減1 As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents Ch分割する As CheckBox
    Friend WithEvents P下 As Panel
    Friend WithEvents ToolStrip4 As ToolStrip
    Friend WithEvents T高2 As ToolStripButton
    Friend WithEvents T行増2 As ToolStripButton
    Friend WithEvents T行減2 As ToolStripButton
    Friend WithEvents ToolStripSeparator6 As ToolStripSeparator
    Friend WithEvents T幅2 As ToolStripButton
    Friend WithEvents T列増2 As ToolStripButton
    Friend WithEvents T列減2 As ToolStripButton
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents ToolStripLabel4 As ToolStripLabel
    Friend WithEvents T無地2 As ToolStripButton
    Friend WithEvents T上項目2 As ToolStripButton
    Friend WithEvents T左項目2 As ToolStripButton
    Friend WithEvents Tハンコ2 As ToolStripButton
    Friend WithEvents Tメイン2 As ToolStripButton
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents Label3 As Label
    Friend WithEvents N上段高比100 As NumericUpDown
    Friend WithEvents Label6 As Label
    Friend WithEvents G分割 As GroupBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents ToolStripLabel5 As ToolStripLabel
    Friend WithEvents ToolStripLabel6 As ToolStripLabel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents L想定ミリ As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents T文字書式1 As ToolStripButton
    Friend WithEvents T画像1 As ToolStripDropDownButton
    Friend WithEvents 登録変更ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents クリアToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents T文字書式2 As ToolStripButton
    Friend WithEvents T画像2 As ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
End Class
