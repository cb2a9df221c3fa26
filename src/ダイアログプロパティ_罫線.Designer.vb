<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログプロパティ_罫線
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.ChAなし = New System.Windows.Forms.CheckBox()
        Me.ChX枠線 = New System.Windows.Forms.CheckBox()
        Me.ChB極細 = New System.Windows.Forms.CheckBox()
        Me.ChC細線 = New System.Windows.Forms.CheckBox()
        Me.ChD中線 = New System.Windows.Forms.CheckBox()
        Me.ChE太線 = New System.Windows.Forms.CheckBox()
        Me.ChF極太 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ChG薄い点線 = New System.Windows.Forms.CheckBox()
        Me.ChH細い点線 = New System.Windows.Forms.CheckBox()
        Me.ChI太い点線 = New System.Windows.Forms.CheckBox()
        Me.ChJ破線 = New System.Windows.Forms.CheckBox()
        Me.ChK長い破線 = New System.Windows.Forms.CheckBox()
        Me.ChL一点鎖線 = New System.Windows.Forms.CheckBox()
        Me.ChM二点鎖線 = New System.Windows.Forms.CheckBox()
        Me.ChN二重線 = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btn右 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.B全体内 = New System.Windows.Forms.Button()
        Me.B全体外 = New System.Windows.Forms.Button()
        Me.B全体なし = New System.Windows.Forms.Button()
        Me.btnタテ = New System.Windows.Forms.Button()
        Me.btn左 = New System.Windows.Forms.Button()
        Me.btn下 = New System.Windows.Forms.Button()
        Me.btnヨコ = New System.Windows.Forms.Button()
        Me.btn上 = New System.Windows.Forms.Button()
        Me.PB1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(407, 447)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(99, 34)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel1.Controls.Add(Me.ChAなし)
        Me.FlowLayoutPanel1.Controls.Add(Me.ChX枠線)
        Me.FlowLayoutPanel1.Controls.Add(Me.ChB極細)
        Me.FlowLayoutPanel1.Controls.Add(Me.ChC細線)
        Me.FlowLayoutPanel1.Controls.Add(Me.ChD中線)
        Me.FlowLayoutPanel1.Controls.Add(Me.ChE太線)
        Me.FlowLayoutPanel1.Controls.Add(Me.ChF極太)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.ChG薄い点線)
        Me.FlowLayoutPanel1.Controls.Add(Me.ChH細い点線)
        Me.FlowLayoutPanel1.Controls.Add(Me.ChI太い点線)
        Me.FlowLayoutPanel1.Controls.Add(Me.ChJ破線)
        Me.FlowLayoutPanel1.Controls.Add(Me.ChK長い破線)
        Me.FlowLayoutPanel1.Controls.Add(Me.ChL一点鎖線)
        Me.FlowLayoutPanel1.Controls.Add(Me.ChM二点鎖線)
        Me.FlowLayoutPanel1.Controls.Add(Me.ChN二重線)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(239, 190)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(138, 231)
        Me.FlowLayoutPanel1.TabIndex = 6
        '
        'ChAなし
        '
        Me.ChAなし.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChAなし.BackColor = System.Drawing.Color.PeachPuff
        Me.ChAなし.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ChAなし.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChAなし.Location = New System.Drawing.Point(3, 3)
        Me.ChAなし.Name = "ChAなし"
        Me.ChAなし.Size = New System.Drawing.Size(61, 22)
        Me.ChAなし.TabIndex = 22
        Me.ChAなし.Text = "なし"
        Me.ChAなし.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ChAなし.UseVisualStyleBackColor = False
        '
        'ChX枠線
        '
        Me.ChX枠線.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChX枠線.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ChX枠線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChX枠線.Location = New System.Drawing.Point(3, 31)
        Me.ChX枠線.Name = "ChX枠線"
        Me.ChX枠線.Size = New System.Drawing.Size(61, 22)
        Me.ChX枠線.TabIndex = 28
        Me.ChX枠線.UseVisualStyleBackColor = True
        '
        'ChB極細
        '
        Me.ChB極細.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChB極細.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ChB極細.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChB極細.Location = New System.Drawing.Point(3, 59)
        Me.ChB極細.Name = "ChB極細"
        Me.ChB極細.Size = New System.Drawing.Size(61, 22)
        Me.ChB極細.TabIndex = 23
        Me.ChB極細.UseVisualStyleBackColor = True
        '
        'ChC細線
        '
        Me.ChC細線.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChC細線.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ChC細線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChC細線.Location = New System.Drawing.Point(3, 87)
        Me.ChC細線.Name = "ChC細線"
        Me.ChC細線.Size = New System.Drawing.Size(61, 22)
        Me.ChC細線.TabIndex = 24
        Me.ChC細線.UseVisualStyleBackColor = True
        '
        'ChD中線
        '
        Me.ChD中線.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChD中線.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ChD中線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChD中線.Location = New System.Drawing.Point(3, 115)
        Me.ChD中線.Name = "ChD中線"
        Me.ChD中線.Size = New System.Drawing.Size(61, 22)
        Me.ChD中線.TabIndex = 25
        Me.ChD中線.UseVisualStyleBackColor = True
        '
        'ChE太線
        '
        Me.ChE太線.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChE太線.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ChE太線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChE太線.Location = New System.Drawing.Point(3, 143)
        Me.ChE太線.Name = "ChE太線"
        Me.ChE太線.Size = New System.Drawing.Size(61, 22)
        Me.ChE太線.TabIndex = 26
        Me.ChE太線.UseVisualStyleBackColor = True
        '
        'ChF極太
        '
        Me.ChF極太.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChF極太.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ChF極太.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChF極太.Location = New System.Drawing.Point(3, 171)
        Me.ChF極太.Name = "ChF極太"
        Me.ChF極太.Size = New System.Drawing.Size(61, 22)
        Me.ChF極太.TabIndex = 27
        Me.ChF極太.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(3, 196)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 17)
        Me.Label1.TabIndex = 75
        '
        'ChG薄い点線
        '
        Me.ChG薄い点線.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChG薄い点線.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ChG薄い点線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChG薄い点線.Location = New System.Drawing.Point(70, 3)
        Me.ChG薄い点線.Name = "ChG薄い点線"
        Me.ChG薄い点線.Size = New System.Drawing.Size(61, 22)
        Me.ChG薄い点線.TabIndex = 29
        Me.ChG薄い点線.UseVisualStyleBackColor = True
        '
        'ChH細い点線
        '
        Me.ChH細い点線.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChH細い点線.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ChH細い点線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChH細い点線.Location = New System.Drawing.Point(70, 31)
        Me.ChH細い点線.Name = "ChH細い点線"
        Me.ChH細い点線.Size = New System.Drawing.Size(61, 22)
        Me.ChH細い点線.TabIndex = 30
        Me.ChH細い点線.UseVisualStyleBackColor = True
        '
        'ChI太い点線
        '
        Me.ChI太い点線.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChI太い点線.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ChI太い点線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChI太い点線.Location = New System.Drawing.Point(70, 59)
        Me.ChI太い点線.Name = "ChI太い点線"
        Me.ChI太い点線.Size = New System.Drawing.Size(61, 22)
        Me.ChI太い点線.TabIndex = 31
        Me.ChI太い点線.UseVisualStyleBackColor = True
        '
        'ChJ破線
        '
        Me.ChJ破線.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChJ破線.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ChJ破線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChJ破線.Location = New System.Drawing.Point(70, 87)
        Me.ChJ破線.Name = "ChJ破線"
        Me.ChJ破線.Size = New System.Drawing.Size(61, 22)
        Me.ChJ破線.TabIndex = 32
        Me.ChJ破線.UseVisualStyleBackColor = True
        '
        'ChK長い破線
        '
        Me.ChK長い破線.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChK長い破線.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ChK長い破線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChK長い破線.Location = New System.Drawing.Point(70, 115)
        Me.ChK長い破線.Name = "ChK長い破線"
        Me.ChK長い破線.Size = New System.Drawing.Size(61, 22)
        Me.ChK長い破線.TabIndex = 33
        Me.ChK長い破線.UseVisualStyleBackColor = True
        '
        'ChL一点鎖線
        '
        Me.ChL一点鎖線.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChL一点鎖線.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ChL一点鎖線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChL一点鎖線.Location = New System.Drawing.Point(70, 143)
        Me.ChL一点鎖線.Name = "ChL一点鎖線"
        Me.ChL一点鎖線.Size = New System.Drawing.Size(61, 22)
        Me.ChL一点鎖線.TabIndex = 34
        Me.ChL一点鎖線.UseVisualStyleBackColor = True
        '
        'ChM二点鎖線
        '
        Me.ChM二点鎖線.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChM二点鎖線.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ChM二点鎖線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChM二点鎖線.Location = New System.Drawing.Point(70, 171)
        Me.ChM二点鎖線.Name = "ChM二点鎖線"
        Me.ChM二点鎖線.Size = New System.Drawing.Size(61, 22)
        Me.ChM二点鎖線.TabIndex = 35
        Me.ChM二点鎖線.UseVisualStyleBackColor = True
        '
        'ChN二重線
        '
        Me.ChN二重線.Appearance = System.Windows.Forms.Appearance.Button
        Me.ChN二重線.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.ChN二重線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ChN二重線.Location = New System.Drawing.Point(70, 199)
        Me.ChN二重線.Name = "ChN二重線"
        Me.ChN二重線.Size = New System.Drawing.Size(61, 22)
        Me.ChN二重線.TabIndex = 37
        Me.ChN二重線.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Yellow
        Me.Label2.Location = New System.Drawing.Point(10, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(310, 69)
        Me.Label2.TabIndex = 60
        Me.Label2.Text = "●エクセルとは少し「動作」が違います" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "●ここで選んだ線は上書きされます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "●線を消したい場合は　　　　　　で" &
    "上書き"
        '
        'btn右
        '
        Me.btn右.Image = Global.VELLEVIK.My.Resources.Resources._004罫線右のみ
        Me.btn右.Location = New System.Drawing.Point(571, 370)
        Me.btn右.Name = "btn右"
        Me.btn右.Size = New System.Drawing.Size(32, 32)
        Me.btn右.TabIndex = 67
        Me.btn右.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(512, 447)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(99, 34)
        Me.Button11.TabIndex = 74
        Me.Button11.Text = "キャンセル"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'B全体内
        '
        Me.B全体内.BackgroundImage = Global.VELLEVIK.My.Resources.Resources._004罫線中のみ
        Me.B全体内.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B全体内.Location = New System.Drawing.Point(566, 197)
        Me.B全体内.Name = "B全体内"
        Me.B全体内.Size = New System.Drawing.Size(32, 32)
        Me.B全体内.TabIndex = 70
        Me.B全体内.UseVisualStyleBackColor = True
        '
        'B全体外
        '
        Me.B全体外.BackgroundImage = Global.VELLEVIK.My.Resources.Resources._004罫線外のみ
        Me.B全体外.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B全体外.Location = New System.Drawing.Point(511, 197)
        Me.B全体外.Name = "B全体外"
        Me.B全体外.Size = New System.Drawing.Size(32, 32)
        Me.B全体外.TabIndex = 69
        Me.B全体外.UseVisualStyleBackColor = True
        '
        'B全体なし
        '
        Me.B全体なし.BackgroundImage = Global.VELLEVIK.My.Resources.Resources._004罫線無
        Me.B全体なし.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.B全体なし.Location = New System.Drawing.Point(456, 197)
        Me.B全体なし.Name = "B全体なし"
        Me.B全体なし.Size = New System.Drawing.Size(32, 32)
        Me.B全体なし.TabIndex = 68
        Me.B全体なし.UseVisualStyleBackColor = True
        '
        'btnタテ
        '
        Me.btnタテ.Image = Global.VELLEVIK.My.Resources.Resources._004罫線中タテ
        Me.btnタテ.Location = New System.Drawing.Point(511, 370)
        Me.btnタテ.Name = "btnタテ"
        Me.btnタテ.Size = New System.Drawing.Size(32, 32)
        Me.btnタテ.TabIndex = 66
        Me.btnタテ.UseVisualStyleBackColor = True
        '
        'btn左
        '
        Me.btn左.Image = Global.VELLEVIK.My.Resources.Resources._004罫線左のみ
        Me.btn左.Location = New System.Drawing.Point(447, 370)
        Me.btn左.Name = "btn左"
        Me.btn左.Size = New System.Drawing.Size(32, 32)
        Me.btn左.TabIndex = 65
        Me.btn左.UseVisualStyleBackColor = True
        '
        'btn下
        '
        Me.btn下.Image = Global.VELLEVIK.My.Resources.Resources._004罫線下のみ
        Me.btn下.Location = New System.Drawing.Point(409, 323)
        Me.btn下.Name = "btn下"
        Me.btn下.Size = New System.Drawing.Size(32, 32)
        Me.btn下.TabIndex = 64
        Me.btn下.UseVisualStyleBackColor = True
        '
        'btnヨコ
        '
        Me.btnヨコ.Image = Global.VELLEVIK.My.Resources.Resources._004罫線中ヨコ
        Me.btnヨコ.Location = New System.Drawing.Point(409, 287)
        Me.btnヨコ.Name = "btnヨコ"
        Me.btnヨコ.Size = New System.Drawing.Size(32, 32)
        Me.btnヨコ.TabIndex = 63
        Me.btnヨコ.UseVisualStyleBackColor = True
        '
        'btn上
        '
        Me.btn上.Image = Global.VELLEVIK.My.Resources.Resources._004罫線上のみ
        Me.btn上.Location = New System.Drawing.Point(409, 252)
        Me.btn上.Name = "btn上"
        Me.btn上.Size = New System.Drawing.Size(32, 32)
        Me.btn上.TabIndex = 62
        Me.btn上.UseVisualStyleBackColor = True
        '
        'PB1
        '
        Me.PB1.BackColor = System.Drawing.Color.White
        Me.PB1.Location = New System.Drawing.Point(447, 255)
        Me.PB1.Name = "PB1"
        Me.PB1.Size = New System.Drawing.Size(150, 100)
        Me.PB1.TabIndex = 46
        Me.PB1.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.VELLEVIK.My.Resources.Resources._012各部罫線
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(19, 42)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(174, 120)
        Me.PictureBox1.TabIndex = 112
        Me.PictureBox1.TabStop = False
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(19, 185)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(174, 41)
        Me.Button3.TabIndex = 118
        Me.Button3.Text = "標準罫線を変更する"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 53)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(219, 441)
        Me.Panel1.TabIndex = 119
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(10, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(115, 23)
        Me.Label4.TabIndex = 132
        Me.Label4.Text = "各部の標準罫線"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(177, 53)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 26)
        Me.Label3.TabIndex = 121
        Me.Label3.Text = "なし"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Location = New System.Drawing.Point(239, 71)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(367, 93)
        Me.Panel2.TabIndex = 122
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Navy
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label13.Font = New System.Drawing.Font("Meiryo UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Yellow
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(624, 53)
        Me.Label13.TabIndex = 146
        Me.Label13.Text = "工程表全体の罫線の太さを変更したいときは左のボタンからできます"
        '
        'ダイアログプロパティ_罫線
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 494)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.B全体内)
        Me.Controls.Add(Me.B全体外)
        Me.Controls.Add(Me.B全体なし)
        Me.Controls.Add(Me.btn右)
        Me.Controls.Add(Me.btnタテ)
        Me.Controls.Add(Me.btn左)
        Me.Controls.Add(Me.btn下)
        Me.Controls.Add(Me.btnヨコ)
        Me.Controls.Add(Me.btn上)
        Me.Controls.Add(Me.PB1)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.Button1)
        Me.Name = "ダイアログプロパティ_罫線"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "罫線の設定"
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.PB1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents ChAなし As System.Windows.Forms.CheckBox
    Friend WithEvents ChB極細 As System.Windows.Forms.CheckBox
    Friend WithEvents ChC細線 As System.Windows.Forms.CheckBox
    Friend WithEvents ChD中線 As System.Windows.Forms.CheckBox
    Friend WithEvents ChE太線 As System.Windows.Forms.CheckBox
    Friend WithEvents ChF極太 As System.Windows.Forms.CheckBox
    Friend WithEvents ChX枠線 As System.Windows.Forms.CheckBox
    Friend WithEvents ChG薄い点線 As System.Windows.Forms.CheckBox
    Friend WithEvents ChH細い点線 As System.Windows.Forms.CheckBox
    Friend WithEvents ChI太い点線 As System.Windows.Forms.CheckBox
    Friend WithEvents PB1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btn上 As System.Windows.Forms.Button
    Friend WithEvents btnヨコ As System.Windows.Forms.Button
    Friend WithEvents btn下 As System.Windows.Forms.Button
    Friend WithEvents btn左 As System.Windows.Forms.Button
    Friend WithEvents btnタテ As System.Windows.Forms.Button
    Friend WithEvents btn右 As System.Windows.Forms.Button
    Friend WithEvents B全体なし As System.Windows.Forms.Button
    Friend WithEvents B全体外 As System.Windows.Forms.Button
    Friend WithEvents B全体内 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents ChJ破線 As System.Windows.Forms.CheckBox
    Friend WithEvents ChK長い破線 As System.Windows.Forms.CheckBox
    Friend WithEvents ChL一点鎖線 As System.Windows.Forms.CheckBox
    Friend WithEvents ChM二点鎖線 As System.Windows.Forms.CheckBox
    Friend WithEvents ChN二重線 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
End Class
