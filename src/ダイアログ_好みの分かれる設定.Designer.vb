<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ダイアログ_好みの分かれる設定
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
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.R接続波線 = New System.Windows.Forms.RadioButton()
        Me.R接続直線 = New System.Windows.Forms.RadioButton()
        Me.Rバーマタギ = New System.Windows.Forms.RadioButton()
        Me.Rバー行内 = New System.Windows.Forms.RadioButton()
        Me.Rバーブロック = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Rバー円無し = New System.Windows.Forms.RadioButton()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.R休日モノクロ = New System.Windows.Forms.RadioButton()
        Me.R休日カラフル = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.R太さ太目 = New System.Windows.Forms.RadioButton()
        Me.R太さ極太 = New System.Windows.Forms.RadioButton()
        Me.R太さ普通 = New System.Windows.Forms.RadioButton()
        Me.R太さ細目 = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Navy
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Meiryo UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Yellow
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(651, 44)
        Me.Label6.TabIndex = 118
        Me.Label6.Text = "●好みの設定を選んでください"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(503, 619)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(136, 45)
        Me.Button1.TabIndex = 119
        Me.Button1.Text = "決定して閉じる"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.R接続波線)
        Me.GroupBox2.Controls.Add(Me.R接続直線)
        Me.GroupBox2.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 323)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(628, 146)
        Me.GroupBox2.TabIndex = 121
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "接続点線の形状"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Rバー円無し)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.Rバーブロック)
        Me.GroupBox3.Controls.Add(Me.Rバー行内)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Rバーマタギ)
        Me.GroupBox3.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(12, 162)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(628, 140)
        Me.GroupBox3.TabIndex = 122
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "バーチャート線の形状"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.R休日モノクロ)
        Me.GroupBox4.Controls.Add(Me.R休日カラフル)
        Me.GroupBox4.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(12, 490)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(628, 123)
        Me.GroupBox4.TabIndex = 123
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "休日の背景色"
        '
        'R接続波線
        '
        Me.R接続波線.AutoSize = True
        Me.R接続波線.Checked = True
        Me.R接続波線.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.R接続波線.Location = New System.Drawing.Point(352, 112)
        Me.R接続波線.Name = "R接続波線"
        Me.R接続波線.Size = New System.Drawing.Size(147, 24)
        Me.R接続波線.TabIndex = 168
        Me.R接続波線.TabStop = True
        Me.R接続波線.Text = "波線にする(推奨)"
        Me.R接続波線.UseVisualStyleBackColor = True
        '
        'R接続直線
        '
        Me.R接続直線.AutoSize = True
        Me.R接続直線.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.R接続直線.Location = New System.Drawing.Point(185, 110)
        Me.R接続直線.Name = "R接続直線"
        Me.R接続直線.Size = New System.Drawing.Size(99, 24)
        Me.R接続直線.TabIndex = 167
        Me.R接続直線.Text = "直線にする"
        Me.R接続直線.UseVisualStyleBackColor = True
        '
        'Rバーマタギ
        '
        Me.Rバーマタギ.AutoSize = True
        Me.Rバーマタギ.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rバーマタギ.Location = New System.Drawing.Point(29, 62)
        Me.Rバーマタギ.Name = "Rバーマタギ"
        Me.Rバーマタギ.Size = New System.Drawing.Size(99, 24)
        Me.Rバーマタギ.TabIndex = 168
        Me.Rバーマタギ.Text = "行マタギ型"
        Me.Rバーマタギ.UseVisualStyleBackColor = True
        '
        'Rバー行内
        '
        Me.Rバー行内.AutoSize = True
        Me.Rバー行内.Checked = True
        Me.Rバー行内.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rバー行内.Location = New System.Drawing.Point(175, 62)
        Me.Rバー行内.Name = "Rバー行内"
        Me.Rバー行内.Size = New System.Drawing.Size(75, 24)
        Me.Rバー行内.TabIndex = 169
        Me.Rバー行内.TabStop = True
        Me.Rバー行内.Text = "行内型"
        Me.Rバー行内.UseVisualStyleBackColor = True
        '
        'Rバーブロック
        '
        Me.Rバーブロック.AutoSize = True
        Me.Rバーブロック.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rバーブロック.Location = New System.Drawing.Point(476, 62)
        Me.Rバーブロック.Name = "Rバーブロック"
        Me.Rバーブロック.Size = New System.Drawing.Size(93, 24)
        Me.Rバーブロック.TabIndex = 170
        Me.Rバーブロック.Text = "ブロック線"
        Me.Rバーブロック.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(27, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 11)
        Me.Label4.TabIndex = 174
        Me.Label4.Text = "線が２行にまたがります"
        '
        'Rバー円無し
        '
        Me.Rバー円無し.AutoSize = True
        Me.Rバー円無し.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rバー円無し.Location = New System.Drawing.Point(315, 62)
        Me.Rバー円無し.Name = "Rバー円無し"
        Me.Rバー円無し.Size = New System.Drawing.Size(75, 24)
        Me.Rバー円無し.TabIndex = 175
        Me.Rバー円無し.Text = "行内型"
        Me.Rバー円無し.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(173, 89)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(125, 33)
        Me.Label8.TabIndex = 177
        Me.Label8.Text = "●推奨●" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "線は行内です" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ネットワーク線とつなぎやすい"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(322, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 22)
        Me.Label9.TabIndex = 178
        Me.Label9.Text = "線は行内です" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "端部円がありません"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(482, 89)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(122, 33)
        Me.Label10.TabIndex = 179
        Me.Label10.Text = "●推奨●" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "よく目立つ太線です" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "線の上に文字を配置します"
        '
        'R休日モノクロ
        '
        Me.R休日モノクロ.AutoSize = True
        Me.R休日モノクロ.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.R休日モノクロ.Location = New System.Drawing.Point(356, 86)
        Me.R休日モノクロ.Name = "R休日モノクロ"
        Me.R休日モノクロ.Size = New System.Drawing.Size(76, 24)
        Me.R休日モノクロ.TabIndex = 175
        Me.R休日モノクロ.Text = "モノクロ"
        Me.R休日モノクロ.UseVisualStyleBackColor = True
        '
        'R休日カラフル
        '
        Me.R休日カラフル.AutoSize = True
        Me.R休日カラフル.Checked = True
        Me.R休日カラフル.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.R休日カラフル.Location = New System.Drawing.Point(189, 83)
        Me.R休日カラフル.Name = "R休日カラフル"
        Me.R休日カラフル.Size = New System.Drawing.Size(77, 24)
        Me.R休日カラフル.TabIndex = 174
        Me.R休日カラフル.TabStop = True
        Me.R休日カラフル.Text = "カラフル"
        Me.R休日カラフル.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.R太さ太目)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.R太さ極太)
        Me.GroupBox1.Controls.Add(Me.R太さ普通)
        Me.GroupBox1.Controls.Add(Me.R太さ細目)
        Me.GroupBox1.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 60)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(628, 87)
        Me.GroupBox1.TabIndex = 124
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "工程線の標準太さ"
        '
        'R太さ太目
        '
        Me.R太さ太目.AutoSize = True
        Me.R太さ太目.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.R太さ太目.Location = New System.Drawing.Point(343, 50)
        Me.R太さ太目.Name = "R太さ太目"
        Me.R太さ太目.Size = New System.Drawing.Size(57, 24)
        Me.R太さ太目.TabIndex = 175
        Me.R太さ太目.Text = "太め"
        Me.R太さ太目.UseVisualStyleBackColor = True
        '
        'R太さ極太
        '
        Me.R太さ極太.AutoSize = True
        Me.R太さ極太.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.R太さ極太.Location = New System.Drawing.Point(419, 50)
        Me.R太さ極太.Name = "R太さ極太"
        Me.R太さ極太.Size = New System.Drawing.Size(59, 24)
        Me.R太さ極太.TabIndex = 170
        Me.R太さ極太.Text = "極太"
        Me.R太さ極太.UseVisualStyleBackColor = True
        '
        'R太さ普通
        '
        Me.R太さ普通.AutoSize = True
        Me.R太さ普通.Checked = True
        Me.R太さ普通.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.R太さ普通.Location = New System.Drawing.Point(250, 50)
        Me.R太さ普通.Name = "R太さ普通"
        Me.R太さ普通.Size = New System.Drawing.Size(59, 24)
        Me.R太さ普通.TabIndex = 169
        Me.R太さ普通.TabStop = True
        Me.R太さ普通.Text = "普通"
        Me.R太さ普通.UseVisualStyleBackColor = True
        '
        'R太さ細目
        '
        Me.R太さ細目.AutoSize = True
        Me.R太さ細目.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.R太さ細目.Location = New System.Drawing.Point(175, 49)
        Me.R太さ細目.Name = "R太さ細目"
        Me.R太さ細目.Size = New System.Drawing.Size(57, 24)
        Me.R太さ細目.TabIndex = 168
        Me.R太さ細目.Text = "細め"
        Me.R太さ細目.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label19.Image = My.Resources.Resources._004線太8
        Me.Label19.Location = New System.Drawing.Point(419, 14)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 33)
        Me.Label19.TabIndex = 182
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label18.Image = My.Resources.Resources._004線太4
        Me.Label18.Location = New System.Drawing.Point(341, 14)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(59, 33)
        Me.Label18.TabIndex = 181
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label16.Image = My.Resources.Resources._004線太2
        Me.Label16.Location = New System.Drawing.Point(250, 14)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 33)
        Me.Label16.TabIndex = 180
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label20.Image = My.Resources.Resources._004線太1
        Me.Label20.Location = New System.Drawing.Point(173, 14)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 33)
        Me.Label20.TabIndex = 171
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label12.Image = My.Resources.Resources._2010休日白黒2
        Me.Label12.Location = New System.Drawing.Point(354, 15)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(97, 65)
        Me.Label12.TabIndex = 177
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label11.Image = My.Resources.Resources._2010休日カラフル2
        Me.Label11.Location = New System.Drawing.Point(184, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(97, 65)
        Me.Label11.TabIndex = 176
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label7.Image = My.Resources.Resources._017バ無矢矢
        Me.Label7.Location = New System.Drawing.Point(322, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 33)
        Me.Label7.TabIndex = 176
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label3.Image = My.Resources.Resources._017バーブロ
        Me.Label3.Location = New System.Drawing.Point(482, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 33)
        Me.Label3.TabIndex = 173
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label2.Image = My.Resources.Resources._017バー角斜
        Me.Label2.Location = New System.Drawing.Point(173, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 33)
        Me.Label2.TabIndex = 172
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Image = My.Resources.Resources._017バー矢矢
        Me.Label1.Location = New System.Drawing.Point(27, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 33)
        Me.Label1.TabIndex = 171
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label14.Image = My.Resources.Resources._2010接続波線
        Me.Label14.Location = New System.Drawing.Point(350, 11)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(149, 96)
        Me.Label14.TabIndex = 179
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label15.Image = My.Resources.Resources._2010接続直線
        Me.Label15.Location = New System.Drawing.Point(155, 11)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(144, 96)
        Me.Label15.TabIndex = 178
        '
        'ダイアログ_好みの分かれる設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(651, 676)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label6)
        Me.Name = "ダイアログ_好みの分かれる設定"
        Me.Text = "好みの設定を選んでください"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label6 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents R接続波線 As RadioButton
    Friend WithEvents R接続直線 As RadioButton
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Rバー円無し As RadioButton
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Rバーブロック As RadioButton
    Friend WithEvents Rバー行内 As RadioButton
    Friend WithEvents Rバーマタギ As RadioButton
    Friend WithEvents R休日モノクロ As RadioButton
    Friend WithEvents R休日カラフル As RadioButton
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents R太さ太目 As RadioButton
    Friend WithEvents Label20 As Label
    Friend WithEvents R太さ極太 As RadioButton
    Friend WithEvents R太さ普通 As RadioButton
    Friend WithEvents R太さ細目 As RadioButton
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
End Class
