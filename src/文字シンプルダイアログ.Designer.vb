<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 文字シンプルダイアログ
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
        Me.BTNOK = New System.Windows.Forms.Button()
        Me.Btnキャンセル = New System.Windows.Forms.Button()
        Me.TBメイン = New System.Windows.Forms.TextBox()
        Me.BTN改行 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TBサブ = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Chオプ = New System.Windows.Forms.CheckBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.TreeView2 = New System.Windows.Forms.TreeView()
        Me.TreeView3 = New System.Windows.Forms.TreeView()
        Me.TreeView4 = New System.Windows.Forms.TreeView()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'BTNOK
        '
        Me.BTNOK.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BTNOK.Location = New System.Drawing.Point(0, 0)
        Me.BTNOK.Name = "BTNOK"
        Me.BTNOK.Size = New System.Drawing.Size(99, 64)
        Me.BTNOK.TabIndex = 0
        Me.BTNOK.Text = "ＯＫ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+Enter)"
        Me.BTNOK.UseVisualStyleBackColor = True
        '
        'Btnキャンセル
        '
        Me.Btnキャンセル.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Btnキャンセル.Location = New System.Drawing.Point(0, 96)
        Me.Btnキャンセル.Name = "Btnキャンセル"
        Me.Btnキャンセル.Size = New System.Drawing.Size(99, 24)
        Me.Btnキャンセル.TabIndex = 1
        Me.Btnキャンセル.Text = "キャンセル(ESC)"
        Me.Btnキャンセル.UseVisualStyleBackColor = True
        '
        'TBメイン
        '
        Me.TBメイン.Dock = System.Windows.Forms.DockStyle.Top
        Me.TBメイン.Location = New System.Drawing.Point(0, 0)
        Me.TBメイン.Name = "TBメイン"
        Me.TBメイン.Size = New System.Drawing.Size(339, 19)
        Me.TBメイン.TabIndex = 2
        '
        'BTN改行
        '
        Me.BTN改行.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BTN改行.Location = New System.Drawing.Point(0, 64)
        Me.BTN改行.Name = "BTN改行"
        Me.BTN改行.Size = New System.Drawing.Size(99, 32)
        Me.BTN改行.TabIndex = 3
        Me.BTN改行.Text = "改行" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Shift+Enter)"
        Me.BTN改行.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.BTN改行.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BTNOK)
        Me.Panel1.Controls.Add(Me.BTN改行)
        Me.Panel1.Controls.Add(Me.Btnキャンセル)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(339, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(99, 120)
        Me.Panel1.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TBサブ)
        Me.Panel2.Controls.Add(Me.TBメイン)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(339, 120)
        Me.Panel2.TabIndex = 6
        '
        'TBサブ
        '
        Me.TBサブ.BackColor = System.Drawing.Color.White
        Me.TBサブ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TBサブ.Location = New System.Drawing.Point(0, 19)
        Me.TBサブ.Multiline = True
        Me.TBサブ.Name = "TBサブ"
        Me.TBサブ.Size = New System.Drawing.Size(339, 101)
        Me.TBサブ.TabIndex = 3
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Chオプ)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 120)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(438, 30)
        Me.Panel3.TabIndex = 4
        '
        'Chオプ
        '
        Me.Chオプ.AutoCheck = False
        Me.Chオプ.AutoSize = True
        Me.Chオプ.Location = New System.Drawing.Point(339, 6)
        Me.Chオプ.Name = "Chオプ"
        Me.Chオプ.Size = New System.Drawing.Size(67, 16)
        Me.Chオプ.TabIndex = 0
        Me.Chオプ.Text = "オプション"
        Me.Chオプ.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.Panel2)
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(438, 150)
        Me.Panel4.TabIndex = 4
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(12, 306)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(278, 32)
        Me.Button3.TabIndex = 11
        Me.Button3.Text = "よく使う文字を登録"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TreeView1
        '
        Me.TreeView1.BackColor = System.Drawing.Color.DimGray
        Me.TreeView1.ForeColor = System.Drawing.Color.White
        Me.TreeView1.Location = New System.Drawing.Point(0, 156)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.Size = New System.Drawing.Size(142, 144)
        Me.TreeView1.TabIndex = 12
        '
        'TreeView2
        '
        Me.TreeView2.BackColor = System.Drawing.Color.DimGray
        Me.TreeView2.ForeColor = System.Drawing.Color.White
        Me.TreeView2.Location = New System.Drawing.Point(148, 156)
        Me.TreeView2.Name = "TreeView2"
        Me.TreeView2.Size = New System.Drawing.Size(142, 144)
        Me.TreeView2.TabIndex = 13
        '
        'TreeView3
        '
        Me.TreeView3.BackColor = System.Drawing.Color.DimGray
        Me.TreeView3.ForeColor = System.Drawing.Color.White
        Me.TreeView3.Location = New System.Drawing.Point(296, 156)
        Me.TreeView3.Name = "TreeView3"
        Me.TreeView3.Size = New System.Drawing.Size(142, 144)
        Me.TreeView3.TabIndex = 14
        '
        'TreeView4
        '
        Me.TreeView4.BackColor = System.Drawing.Color.DimGray
        Me.TreeView4.ForeColor = System.Drawing.Color.White
        Me.TreeView4.Location = New System.Drawing.Point(453, 22)
        Me.TreeView4.Name = "TreeView4"
        Me.TreeView4.Size = New System.Drawing.Size(200, 278)
        Me.TreeView4.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(307, 312)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(214, 26)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "「Ctrl」押しながら → 追記して入力確定" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "「Shift」押しながら → 改行して追記"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(450, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "入力履歴"
        '
        '文字シンプルダイアログ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(658, 348)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TreeView4)
        Me.Controls.Add(Me.TreeView3)
        Me.Controls.Add(Me.TreeView2)
        Me.Controls.Add(Me.TreeView1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Panel4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "文字シンプルダイアログ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "文字を入力してください"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BTNOK As Button
    Friend WithEvents Btnキャンセル As Button
    Friend WithEvents TBメイン As TextBox
    Friend WithEvents BTN改行 As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents TBサブ As TextBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Chオプ As CheckBox
    Friend WithEvents Panel4 As Panel
    Friend WithEvents Button3 As Button
    Friend WithEvents TreeView1 As TreeView
    Friend WithEvents TreeView2 As TreeView
    Friend WithEvents TreeView3 As TreeView
    Friend WithEvents TreeView4 As TreeView
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
End Class
