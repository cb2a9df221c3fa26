<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class プリンタ設定コントロール
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.コンテナ = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GB余白 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.余白上 = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.余白下 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.余白左 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.余白右 = New System.Windows.Forms.NumericUpDown()
        Me.CB0 = New System.Windows.Forms.ComboBox()
        Me.CB1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.コンテナ.SuspendLayout()
        Me.GB余白.SuspendLayout()
        CType(Me.余白上, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.余白下, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.余白左, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.余白右, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'コンテナ
        '
        Me.コンテナ.Controls.Add(Me.Button1)
        Me.コンテナ.Controls.Add(Me.GB余白)
        Me.コンテナ.Controls.Add(Me.CB0)
        Me.コンテナ.Controls.Add(Me.CB1)
        Me.コンテナ.Controls.Add(Me.Label1)
        Me.コンテナ.Controls.Add(Me.Label2)
        Me.コンテナ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.コンテナ.Location = New System.Drawing.Point(0, 0)
        Me.コンテナ.Name = "コンテナ"
        Me.コンテナ.Size = New System.Drawing.Size(536, 247)
        Me.コンテナ.TabIndex = 0
        Me.コンテナ.TabStop = False
        Me.コンテナ.Text = "プリンタ設定"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(161, 198)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(116, 38)
        Me.Button1.TabIndex = 14
        Me.Button1.Text = "プリンタの設定"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GB余白
        '
        Me.GB余白.Controls.Add(Me.Label8)
        Me.GB余白.Controls.Add(Me.Label7)
        Me.GB余白.Controls.Add(Me.Label6)
        Me.GB余白.Controls.Add(Me.余白上)
        Me.GB余白.Controls.Add(Me.Label5)
        Me.GB余白.Controls.Add(Me.余白下)
        Me.GB余白.Controls.Add(Me.Label4)
        Me.GB余白.Controls.Add(Me.余白左)
        Me.GB余白.Controls.Add(Me.Label3)
        Me.GB余白.Controls.Add(Me.余白右)
        Me.GB余白.Location = New System.Drawing.Point(297, 18)
        Me.GB余白.Name = "GB余白"
        Me.GB余白.Size = New System.Drawing.Size(222, 215)
        Me.GB余白.TabIndex = 13
        Me.GB余白.TabStop = False
        Me.GB余白.Text = "余白設定　(mm/ミリ)"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label8.Location = New System.Drawing.Point(81, 76)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 75)
        Me.Label8.TabIndex = 19
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Location = New System.Drawing.Point(75, 67)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 91)
        Me.Label7.TabIndex = 18
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 83)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(17, 12)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "左"
        '
        '余白上
        '
        Me.余白上.Location = New System.Drawing.Point(75, 35)
        Me.余白上.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.余白上.Name = "余白上"
        Me.余白上.Size = New System.Drawing.Size(54, 19)
        Me.余白上.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(152, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(17, 12)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "右"
        '
        '余白下
        '
        Me.余白下.Location = New System.Drawing.Point(76, 180)
        Me.余白下.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.余白下.Name = "余白下"
        Me.余白下.Size = New System.Drawing.Size(54, 19)
        Me.余白下.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(74, 165)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(17, 12)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "下"
        '
        '余白左
        '
        Me.余白左.Location = New System.Drawing.Point(15, 97)
        Me.余白左.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.余白左.Name = "余白左"
        Me.余白左.Size = New System.Drawing.Size(54, 19)
        Me.余白左.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(73, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(17, 12)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "上"
        '
        '余白右
        '
        Me.余白右.Location = New System.Drawing.Point(154, 97)
        Me.余白右.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.余白右.Name = "余白右"
        Me.余白右.Size = New System.Drawing.Size(54, 19)
        Me.余白右.TabIndex = 12
        '
        'CB0
        '
        Me.CB0.FormattingEnabled = True
        Me.CB0.Location = New System.Drawing.Point(22, 38)
        Me.CB0.Name = "CB0"
        Me.CB0.Size = New System.Drawing.Size(255, 20)
        Me.CB0.TabIndex = 7
        '
        'CB1
        '
        Me.CB1.FormattingEnabled = True
        Me.CB1.Location = New System.Drawing.Point(22, 85)
        Me.CB1.Name = "CB1"
        Me.CB1.Size = New System.Drawing.Size(255, 20)
        Me.CB1.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "用紙サイズ"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 12)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "プリンタ"
        '
        'プリンタ設定コントロール
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.コンテナ)
        Me.Name = "プリンタ設定コントロール"
        Me.Size = New System.Drawing.Size(536, 247)
        Me.コンテナ.ResumeLayout(False)
        Me.コンテナ.PerformLayout()
        Me.GB余白.ResumeLayout(False)
        Me.GB余白.PerformLayout()
        CType(Me.余白上, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.余白下, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.余白左, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.余白右, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents コンテナ As GroupBox
    Friend WithEvents CB0 As ComboBox
    Friend WithEvents CB1 As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents 余白右 As NumericUpDown
    Friend WithEvents 余白左 As NumericUpDown
    Friend WithEvents 余白下 As NumericUpDown
    Friend WithEvents 余白上 As NumericUpDown
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents GB余白 As GroupBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Button1 As Button
End Class
