<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class 印刷設定ダイアログ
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Lお詫び = New System.Windows.Forms.Label()
        Me.N線図 = New System.Windows.Forms.NumericUpDown()
        Me.N線他 = New System.Windows.Forms.NumericUpDown()
        Me.N文字図 = New System.Windows.Forms.NumericUpDown()
        Me.N文字他 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Ch文字自動縮小 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CB0 = New System.Windows.Forms.ComboBox()
        Me.CB1 = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.N線図, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N線他, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N文字図, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.N文字他, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(312, 450)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(197, 44)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'OK_Button
        '
        Me.OK_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(92, 38)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "印　刷"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Cancel_Button.Location = New System.Drawing.Point(101, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(93, 38)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "キャンセル"
        '
        'Lお詫び
        '
        Me.Lお詫び.BackColor = System.Drawing.Color.White
        Me.Lお詫び.Font = New System.Drawing.Font("メイリオ", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lお詫び.ForeColor = System.Drawing.Color.Maroon
        Me.Lお詫び.Location = New System.Drawing.Point(31, 102)
        Me.Lお詫び.Name = "Lお詫び"
        Me.Lお詫び.Size = New System.Drawing.Size(453, 222)
        Me.Lお詫び.TabIndex = 2
        Me.Lお詫び.Text = "プリンタを読み込んでいます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "しばらくお待ちください。"
        Me.Lお詫び.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'N線図
        '
        Me.N線図.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.N線図.Location = New System.Drawing.Point(155, 30)
        Me.N線図.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.N線図.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.N線図.Name = "N線図"
        Me.N線図.Size = New System.Drawing.Size(72, 19)
        Me.N線図.TabIndex = 3
        Me.N線図.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'N線他
        '
        Me.N線他.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.N線他.Location = New System.Drawing.Point(155, 55)
        Me.N線他.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.N線他.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.N線他.Name = "N線他"
        Me.N線他.Size = New System.Drawing.Size(72, 19)
        Me.N線他.TabIndex = 5
        Me.N線他.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'N文字図
        '
        Me.N文字図.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.N文字図.Location = New System.Drawing.Point(155, 101)
        Me.N文字図.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.N文字図.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.N文字図.Name = "N文字図"
        Me.N文字図.Size = New System.Drawing.Size(72, 19)
        Me.N文字図.TabIndex = 6
        Me.N文字図.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'N文字他
        '
        Me.N文字他.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.N文字他.Location = New System.Drawing.Point(155, 126)
        Me.N文字他.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.N文字他.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.N文字他.Name = "N文字他"
        Me.N文字他.Size = New System.Drawing.Size(72, 19)
        Me.N文字他.TabIndex = 7
        Me.N文字他.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(233, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(23, 12)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "（%）"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(233, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 12)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "（%）"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(233, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 12)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "（%）"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(233, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 12)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "（%）"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 12)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "線太さ"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 103)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 12)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "文字サイズ"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(66, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 12)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "工程線・図形線"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(103, 57)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "罫線"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(95, 103)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 12)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "工程文字"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(95, 128)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 12)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "セル文字"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.N線図)
        Me.GroupBox1.Controls.Add(Me.Ch文字自動縮小)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.N線他)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.N文字図)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.N文字他)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(12, 250)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(300, 185)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "文字と線の微調整"
        '
        'Ch文字自動縮小
        '
        Me.Ch文字自動縮小.AutoSize = True
        Me.Ch文字自動縮小.Location = New System.Drawing.Point(105, 163)
        Me.Ch文字自動縮小.Name = "Ch文字自動縮小"
        Me.Ch文字自動縮小.Size = New System.Drawing.Size(130, 16)
        Me.Ch文字自動縮小.TabIndex = 20
        Me.Ch文字自動縮小.Text = "工程文字の自動縮小"
        Me.Ch文字自動縮小.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(163, 143)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(116, 29)
        Me.Button1.TabIndex = 24
        Me.Button1.Text = "プリンタの設定"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CB0
        '
        Me.CB0.FormattingEnabled = True
        Me.CB0.Location = New System.Drawing.Point(24, 50)
        Me.CB0.Name = "CB0"
        Me.CB0.Size = New System.Drawing.Size(255, 20)
        Me.CB0.TabIndex = 23
        '
        'CB1
        '
        Me.CB1.FormattingEnabled = True
        Me.CB1.Location = New System.Drawing.Point(24, 101)
        Me.CB1.Name = "CB1"
        Me.CB1.Size = New System.Drawing.Size(255, 20)
        Me.CB1.TabIndex = 21
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(26, 81)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 12)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "用紙サイズ"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(26, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 12)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "プリンタ"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.CB1)
        Me.GroupBox2.Controls.Add(Me.CB0)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 9)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(309, 191)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "プリンタ設定"
        '
        '印刷設定ダイアログ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(521, 506)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Lお詫び)
        Me.Name = "印刷設定ダイアログ"
        Me.Text = "印刷設定ダイアログ"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.N線図, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N線他, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N文字図, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.N文字他, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents Lお詫び As Label
    Friend WithEvents N線図 As NumericUpDown
    Friend WithEvents N線他 As NumericUpDown
    Friend WithEvents N文字図 As NumericUpDown
    Friend WithEvents N文字他 As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Ch文字自動縮小 As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents CB0 As ComboBox
    Friend WithEvents CB1 As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents GroupBox2 As GroupBox
End Class
