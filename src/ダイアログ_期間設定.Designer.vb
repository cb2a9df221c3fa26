<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_期間設定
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.D表示終了日 = New System.Windows.Forms.DateTimePicker()
        Me.D表示開始日 = New System.Windows.Forms.DateTimePicker()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ラベル = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.D印刷終了日 = New System.Windows.Forms.DateTimePicker()
        Me.D印刷開始日 = New System.Windows.Forms.DateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(575, 522)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "終了日"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(575, 495)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 12)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "開始日"
        '
        'D表示終了日
        '
        Me.D表示終了日.Location = New System.Drawing.Point(633, 515)
        Me.D表示終了日.Name = "D表示終了日"
        Me.D表示終了日.Size = New System.Drawing.Size(159, 19)
        Me.D表示終了日.TabIndex = 5
        '
        'D表示開始日
        '
        Me.D表示開始日.Location = New System.Drawing.Point(633, 490)
        Me.D表示開始日.Name = "D表示開始日"
        Me.D表示開始日.Size = New System.Drawing.Size(159, 19)
        Me.D表示開始日.TabIndex = 4
        Me.D表示開始日.Value = New Date(2019, 2, 24, 7, 30, 27, 0)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(305, 238)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(148, 45)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "ＯＫ"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ラベル
        '
        Me.ラベル.AutoSize = True
        Me.ラベル.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ラベル.ForeColor = System.Drawing.Color.Black
        Me.ラベル.Location = New System.Drawing.Point(565, 458)
        Me.ラベル.Name = "ラベル"
        Me.ラベル.Size = New System.Drawing.Size(154, 16)
        Me.ラベル.TabIndex = 10
        Me.ラベル.Text = "アプリに表示する期間"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.Location = New System.Drawing.Point(477, 126)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 23)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "終了日"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.Location = New System.Drawing.Point(301, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 23)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "開始日"
        '
        'D印刷終了日
        '
        Me.D印刷終了日.Location = New System.Drawing.Point(481, 152)
        Me.D印刷終了日.Name = "D印刷終了日"
        Me.D印刷終了日.Size = New System.Drawing.Size(148, 19)
        Me.D印刷終了日.TabIndex = 12
        '
        'D印刷開始日
        '
        Me.D印刷開始日.Location = New System.Drawing.Point(305, 152)
        Me.D印刷開始日.Name = "D印刷開始日"
        Me.D印刷開始日.Size = New System.Drawing.Size(148, 19)
        Me.D印刷開始日.TabIndex = 11
        Me.D印刷開始日.Value = New Date(2019, 2, 24, 7, 30, 27, 0)
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.Font = New System.Drawing.Font("メイリオ", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.Location = New System.Drawing.Point(80, 238)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 45)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "【作成期間】" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（印刷範囲）"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Image = Global.VELLEVIK.My.Resources.Resources._015作成期間
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label7.Location = New System.Drawing.Point(40, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(206, 219)
        Me.Label7.TabIndex = 33
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(472, 238)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(148, 45)
        Me.Button2.TabIndex = 35
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Navy
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label6.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Yellow
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(638, 50)
        Me.Label6.TabIndex = 117
        Me.Label6.Text = "●工程表の作成期間を設定します（画面に表示する範囲）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "●この期間は画面上のツールバーでいつで" &
    "も簡単に切替できます"
        '
        'ダイアログ_期間設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(638, 311)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.D印刷終了日)
        Me.Controls.Add(Me.D印刷開始日)
        Me.Controls.Add(Me.ラベル)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.D表示終了日)
        Me.Controls.Add(Me.D表示開始日)
        Me.Name = "ダイアログ_期間設定"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "期間設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents ラベル As Label
    Public WithEvents D表示終了日 As DateTimePicker
    Public WithEvents D表示開始日 As DateTimePicker
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Public WithEvents D印刷終了日 As DateTimePicker
    Public WithEvents D印刷開始日 As DateTimePicker
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Label6 As Label
End Class
