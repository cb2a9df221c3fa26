<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_日区切り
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
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GB = New System.Windows.Forms.GroupBox()
        Me.R31 = New System.Windows.Forms.RadioButton()
        Me.R15 = New System.Windows.Forms.RadioButton()
        Me.R10 = New System.Windows.Forms.RadioButton()
        Me.R7 = New System.Windows.Forms.RadioButton()
        Me.R5 = New System.Windows.Forms.RadioButton()
        Me.R1 = New System.Windows.Forms.RadioButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.L警告 = New System.Windows.Forms.Label()
        Me.GB.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(15, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(154, 24)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "日付線の区切り日数"
        '
        'GB
        '
        Me.GB.BackColor = System.Drawing.Color.White
        Me.GB.Controls.Add(Me.R31)
        Me.GB.Controls.Add(Me.R15)
        Me.GB.Controls.Add(Me.R10)
        Me.GB.Controls.Add(Me.R7)
        Me.GB.Controls.Add(Me.R5)
        Me.GB.Controls.Add(Me.R1)
        Me.GB.Controls.Add(Me.PictureBox1)
        Me.GB.Location = New System.Drawing.Point(215, 111)
        Me.GB.Name = "GB"
        Me.GB.Size = New System.Drawing.Size(222, 337)
        Me.GB.TabIndex = 13
        Me.GB.TabStop = False
        '
        'R31
        '
        Me.R31.AutoSize = True
        Me.R31.BackColor = System.Drawing.Color.White
        Me.R31.Location = New System.Drawing.Point(28, 294)
        Me.R31.Name = "R31"
        Me.R31.Size = New System.Drawing.Size(47, 16)
        Me.R31.TabIndex = 5
        Me.R31.TabStop = True
        Me.R31.Text = "31日"
        Me.R31.UseVisualStyleBackColor = False
        '
        'R15
        '
        Me.R15.AutoSize = True
        Me.R15.BackColor = System.Drawing.Color.White
        Me.R15.Location = New System.Drawing.Point(28, 230)
        Me.R15.Name = "R15"
        Me.R15.Size = New System.Drawing.Size(47, 16)
        Me.R15.TabIndex = 4
        Me.R15.TabStop = True
        Me.R15.Text = "15日"
        Me.R15.UseVisualStyleBackColor = False
        '
        'R10
        '
        Me.R10.AutoSize = True
        Me.R10.BackColor = System.Drawing.Color.White
        Me.R10.Location = New System.Drawing.Point(28, 176)
        Me.R10.Name = "R10"
        Me.R10.Size = New System.Drawing.Size(47, 16)
        Me.R10.TabIndex = 3
        Me.R10.TabStop = True
        Me.R10.Text = "10日"
        Me.R10.UseVisualStyleBackColor = False
        '
        'R7
        '
        Me.R7.AutoSize = True
        Me.R7.BackColor = System.Drawing.Color.White
        Me.R7.Location = New System.Drawing.Point(28, 125)
        Me.R7.Name = "R7"
        Me.R7.Size = New System.Drawing.Size(41, 16)
        Me.R7.TabIndex = 2
        Me.R7.TabStop = True
        Me.R7.Text = "7日"
        Me.R7.UseVisualStyleBackColor = False
        '
        'R5
        '
        Me.R5.AutoSize = True
        Me.R5.BackColor = System.Drawing.Color.White
        Me.R5.Location = New System.Drawing.Point(28, 73)
        Me.R5.Name = "R5"
        Me.R5.Size = New System.Drawing.Size(41, 16)
        Me.R5.TabIndex = 1
        Me.R5.TabStop = True
        Me.R5.Text = "5日"
        Me.R5.UseVisualStyleBackColor = False
        '
        'R1
        '
        Me.R1.AutoSize = True
        Me.R1.Location = New System.Drawing.Point(28, 18)
        Me.R1.Name = "R1"
        Me.R1.Size = New System.Drawing.Size(41, 16)
        Me.R1.TabIndex = 0
        Me.R1.TabStop = True
        Me.R1.Text = "1日"
        Me.R1.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources._017日区割説明
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(81, 48)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(125, 262)
        Me.PictureBox1.TabIndex = 113
        Me.PictureBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(196, 465)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(118, 27)
        Me.Button1.TabIndex = 15
        Me.Button1.Text = "ＯＫ"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(320, 465)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(118, 27)
        Me.Button2.TabIndex = 16
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Navy
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(474, 94)
        Me.Label1.TabIndex = 118
        Me.Label1.Text = "●工程表のたて線の日付区切りを設定します" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "●5日以上を「マスター工程表モード」と呼びます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※出来高曲線が利用できま" &
    "す" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "　※工程表の作成期間が「月単位」になります"
        '
        'L警告
        '
        Me.L警告.ForeColor = System.Drawing.Color.Fuchsia
        Me.L警告.Location = New System.Drawing.Point(12, 168)
        Me.L警告.Name = "L警告"
        Me.L警告.Size = New System.Drawing.Size(192, 102)
        Me.L警告.TabIndex = 155
        Me.L警告.Text = "【ご注意】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "帳票の新規作成以外のタイミングで" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "日付区切りを" &
    "　「１日区切り」　に変更する操作は" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "予期せぬエラーの可能性があります" &
    "ので" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "必ず、ファイルを保存してから実行してください" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ダイアログ_日区切り
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(474, 520)
        Me.ControlBox = False
        Me.Controls.Add(Me.L警告)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GB)
        Me.Name = "ダイアログ_日区切り"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "マスター工程日付け欄設定"
        Me.GB.ResumeLayout(False)
        Me.GB.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GB As System.Windows.Forms.GroupBox
    Friend WithEvents R31 As System.Windows.Forms.RadioButton
    Friend WithEvents R15 As System.Windows.Forms.RadioButton
    Friend WithEvents R10 As System.Windows.Forms.RadioButton
    Friend WithEvents R7 As System.Windows.Forms.RadioButton
    Friend WithEvents R5 As System.Windows.Forms.RadioButton
    Friend WithEvents R1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents L警告 As System.Windows.Forms.Label
End Class
