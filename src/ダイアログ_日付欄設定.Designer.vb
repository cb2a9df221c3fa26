<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_日付欄設定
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
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.T単位月 = New System.Windows.Forms.TextBox()
        Me.Ch曜日 = New System.Windows.Forms.CheckBox()
        Me.Ch年 = New System.Windows.Forms.CheckBox()
        Me.Ch月 = New System.Windows.Forms.CheckBox()
        Me.Ch日 = New System.Windows.Forms.CheckBox()
        Me.T単位年 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.N西暦から引く数値 = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T元号 = New System.Windows.Forms.TextBox()
        Me.Ch和暦にする = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Ch月の前に年も表示する = New System.Windows.Forms.CheckBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.N日付け高 = New System.Windows.Forms.NumericUpDown()
        Me.G区切り = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.N西暦から引く数値, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.N日付け高, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.G区切り.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.T単位月)
        Me.GroupBox3.Controls.Add(Me.Ch曜日)
        Me.GroupBox3.Controls.Add(Me.Ch年)
        Me.GroupBox3.Controls.Add(Me.Ch月)
        Me.GroupBox3.Controls.Add(Me.Ch日)
        Me.GroupBox3.Controls.Add(Me.T単位年)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(405, 122)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        '
        'Label2
        '
        Me.Label2.Image = My.Resources.Resources._013日付け欄表示
        Me.Label2.Location = New System.Drawing.Point(136, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 67)
        Me.Label2.TabIndex = 18
        '
        'T単位月
        '
        Me.T単位月.Location = New System.Drawing.Point(338, 46)
        Me.T単位月.Name = "T単位月"
        Me.T単位月.Size = New System.Drawing.Size(41, 19)
        Me.T単位月.TabIndex = 20
        '
        'Ch曜日
        '
        Me.Ch曜日.AutoSize = True
        Me.Ch曜日.Location = New System.Drawing.Point(258, 93)
        Me.Ch曜日.Name = "Ch曜日"
        Me.Ch曜日.Size = New System.Drawing.Size(60, 16)
        Me.Ch曜日.TabIndex = 15
        Me.Ch曜日.Text = "曜日行"
        Me.Ch曜日.UseVisualStyleBackColor = True
        '
        'Ch年
        '
        Me.Ch年.AutoSize = True
        Me.Ch年.Location = New System.Drawing.Point(258, 27)
        Me.Ch年.Name = "Ch年"
        Me.Ch年.Size = New System.Drawing.Size(60, 16)
        Me.Ch年.TabIndex = 12
        Me.Ch年.Text = "暦年行"
        Me.Ch年.UseVisualStyleBackColor = True
        '
        'Ch月
        '
        Me.Ch月.AutoSize = True
        Me.Ch月.Location = New System.Drawing.Point(258, 49)
        Me.Ch月.Name = "Ch月"
        Me.Ch月.Size = New System.Drawing.Size(60, 16)
        Me.Ch月.TabIndex = 13
        Me.Ch月.Text = "歴月行"
        Me.Ch月.UseVisualStyleBackColor = True
        '
        'Ch日
        '
        Me.Ch日.AutoSize = True
        Me.Ch日.Location = New System.Drawing.Point(258, 71)
        Me.Ch日.Name = "Ch日"
        Me.Ch日.Size = New System.Drawing.Size(60, 16)
        Me.Ch日.TabIndex = 14
        Me.Ch日.Text = "暦日行"
        Me.Ch日.UseVisualStyleBackColor = True
        '
        'T単位年
        '
        Me.T単位年.Location = New System.Drawing.Point(338, 24)
        Me.T単位年.Name = "T単位年"
        Me.T単位年.Size = New System.Drawing.Size(41, 19)
        Me.T単位年.TabIndex = 19
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(318, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 12)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "単位の表示"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(6, 13)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 24)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "表示内容"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label9)
        Me.GroupBox12.Controls.Add(Me.N西暦から引く数値)
        Me.GroupBox12.Controls.Add(Me.Label8)
        Me.GroupBox12.Controls.Add(Me.T元号)
        Me.GroupBox12.Controls.Add(Me.Ch和暦にする)
        Me.GroupBox12.Location = New System.Drawing.Point(13, 140)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(199, 89)
        Me.GroupBox12.TabIndex = 14
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "年の表示形式"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(82, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(89, 12)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "西暦から引く年数"
        '
        'N西暦から引く数値
        '
        Me.N西暦から引く数値.Location = New System.Drawing.Point(84, 58)
        Me.N西暦から引く数値.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.N西暦から引く数値.Minimum = New Decimal(New Integer() {1900, 0, 0, 0})
        Me.N西暦から引く数値.Name = "N西暦から引く数値"
        Me.N西暦から引く数値.Size = New System.Drawing.Size(83, 19)
        Me.N西暦から引く数値.TabIndex = 25
        Me.N西暦から引く数値.Value = New Decimal(New Integer() {2018, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(26, 43)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "元号"
        '
        'T元号
        '
        Me.T元号.Location = New System.Drawing.Point(20, 58)
        Me.T元号.Name = "T元号"
        Me.T元号.Size = New System.Drawing.Size(50, 19)
        Me.T元号.TabIndex = 23
        '
        'Ch和暦にする
        '
        Me.Ch和暦にする.AutoSize = True
        Me.Ch和暦にする.Location = New System.Drawing.Point(8, 24)
        Me.Ch和暦にする.Name = "Ch和暦にする"
        Me.Ch和暦にする.Size = New System.Drawing.Size(91, 16)
        Me.Ch和暦にする.TabIndex = 22
        Me.Ch和暦にする.Text = "和暦表示する"
        Me.Ch和暦にする.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Ch月の前に年も表示する)
        Me.GroupBox1.Location = New System.Drawing.Point(229, 140)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(188, 89)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "月の表示形式"
        '
        'Ch月の前に年も表示する
        '
        Me.Ch月の前に年も表示する.AutoSize = True
        Me.Ch月の前に年も表示する.Location = New System.Drawing.Point(8, 26)
        Me.Ch月の前に年も表示する.Name = "Ch月の前に年も表示する"
        Me.Ch月の前に年も表示する.Size = New System.Drawing.Size(155, 28)
        Me.Ch月の前に年も表示する.TabIndex = 23
        Me.Ch月の前に年も表示する.Text = "「月」の前に「年」も表示する" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（表示例）2025年7月"
        Me.Ch月の前に年も表示する.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(288, 481)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(130, 30)
        Me.Button6.TabIndex = 68
        Me.Button6.Text = "キャンセル"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(152, 481)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 30)
        Me.Button1.TabIndex = 67
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Silver
        Me.Button3.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(772, 235)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(135, 98)
        Me.Button3.TabIndex = 147
        Me.Button3.Text = "曜日の背景色"
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.Image = My.Resources.Resources._015日付け行高さ
        Me.Label1.Location = New System.Drawing.Point(149, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 67)
        Me.Label1.TabIndex = 149
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources._012休日設定
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(924, 235)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(135, 95)
        Me.PictureBox1.TabIndex = 148
        Me.PictureBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(173, 132)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(285, 87)
        Me.GroupBox2.TabIndex = 150
        Me.GroupBox2.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.GroupBox2)
        Me.GroupBox5.Controls.Add(Me.N日付け高)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Location = New System.Drawing.Point(13, 246)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(405, 101)
        Me.GroupBox5.TabIndex = 151
        Me.GroupBox5.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(6, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(122, 24)
        Me.Label3.TabIndex = 151
        Me.Label3.Text = "日付け行の高さ"
        '
        'N日付け高
        '
        Me.N日付け高.DecimalPlaces = 1
        Me.N日付け高.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.N日付け高.Location = New System.Drawing.Point(258, 31)
        Me.N日付け高.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.N日付け高.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.N日付け高.Name = "N日付け高"
        Me.N日付け高.Size = New System.Drawing.Size(62, 19)
        Me.N日付け高.TabIndex = 150
        Me.N日付け高.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'G区切り
        '
        Me.G区切り.Controls.Add(Me.Button2)
        Me.G区切り.Controls.Add(Me.Label4)
        Me.G区切り.Location = New System.Drawing.Point(13, 361)
        Me.G区切り.Name = "G区切り"
        Me.G区切り.Size = New System.Drawing.Size(404, 103)
        Me.G区切り.TabIndex = 152
        Me.G区切り.TabStop = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(258, 18)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(123, 68)
        Me.Button2.TabIndex = 153
        Me.Button2.Text = "区切りを変更する"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(6, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(106, 24)
        Me.Label4.TabIndex = 152
        Me.Label4.Text = "日付の区切り"
        '
        'ダイアログ_日付欄設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(435, 526)
        Me.ControlBox = False
        Me.Controls.Add(Me.G区切り)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox12)
        Me.Name = "ダイアログ_日付欄設定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ダイアログ_日付欄設定"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.N西暦から引く数値, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.N日付け高, System.ComponentModel.ISupportInitialize).EndInit()
        Me.G区切り.ResumeLayout(False)
        Me.G区切り.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Ch曜日 As CheckBox
    Friend WithEvents Ch日 As CheckBox
    Friend WithEvents Ch月 As CheckBox
    Friend WithEvents Ch年 As CheckBox
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents Label7 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Button6 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Button3 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents N日付け高 As NumericUpDown
    Friend WithEvents G区切り As GroupBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents T単位月 As TextBox
    Friend WithEvents T単位年 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents N西暦から引く数値 As NumericUpDown
    Friend WithEvents Label8 As Label
    Friend WithEvents T元号 As TextBox
    Friend WithEvents Ch和暦にする As CheckBox
    Friend WithEvents Ch月の前に年も表示する As CheckBox
End Class
