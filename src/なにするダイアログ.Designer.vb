<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class なにするダイアログ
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
        Button2 = New System.Windows.Forms.Button()
        Panel1 = New System.Windows.Forms.Panel()
        BTN開く = New System.Windows.Forms.Button()
        Button1 = New System.Windows.Forms.Button()
        Panel2 = New System.Windows.Forms.Panel()
        Lファイルリスト = New System.Windows.Forms.ListView()
        Label1 = New System.Windows.Forms.Label()
        Panel1.SuspendLayout()
        Panel2.SuspendLayout()
        SuspendLayout()
        ' 
        ' Button2
        ' 
        Button2.Font = New System.Drawing.Font("メイリオ", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(128))
        Button2.Location = New System.Drawing.Point(261, 12)
        Button2.Name = "Button2"
        Button2.Size = New System.Drawing.Size(205, 84)
        Button2.TabIndex = 1
        Button2.Text = "そのままスタート"
        Button2.UseVisualStyleBackColor = True
        ' 
        ' Panel1
        ' 
        Panel1.Controls.Add(BTN開く)
        Panel1.Controls.Add(Button1)
        Panel1.Controls.Add(Button2)
        Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Panel1.Location = New System.Drawing.Point(0, 0)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(763, 129)
        Panel1.TabIndex = 3
        ' 
        ' BTN開く
        ' 
        BTN開く.Font = New System.Drawing.Font("メイリオ", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(128))
        BTN開く.Image = My.Resources.Resources._002開く
        BTN開く.Location = New System.Drawing.Point(507, 12)
        BTN開く.Name = "BTN開く"
        BTN開く.Size = New System.Drawing.Size(205, 84)
        BTN開く.TabIndex = 2
        BTN開く.Text = "開く"
        BTN開く.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        BTN開く.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        BTN開く.UseVisualStyleBackColor = True
        ' 
        ' Button1
        ' 
        Button1.Font = New System.Drawing.Font("メイリオ", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(128))
        Button1.Image = My.Resources.Resources._2010新規作成
        Button1.Location = New System.Drawing.Point(15, 12)
        Button1.Name = "Button1"
        Button1.Size = New System.Drawing.Size(205, 84)
        Button1.TabIndex = 0
        Button1.Text = "新しい工程表を作成"
        Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Button1.UseVisualStyleBackColor = True
        ' 
        ' Panel2
        ' 
        Panel2.Controls.Add(Lファイルリスト)
        Panel2.Controls.Add(Label1)
        Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Panel2.Location = New System.Drawing.Point(0, 129)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(763, 473)
        Panel2.TabIndex = 4
        ' 
        ' Lファイルリスト
        ' 
        Lファイルリスト.Dock = System.Windows.Forms.DockStyle.Fill
        Lファイルリスト.HideSelection = False
        Lファイルリスト.Location = New System.Drawing.Point(0, 20)
        Lファイルリスト.MultiSelect = False
        Lファイルリスト.Name = "Lファイルリスト"
        Lファイルリスト.Size = New System.Drawing.Size(763, 453)
        Lファイルリスト.TabIndex = 4
        Lファイルリスト.UseCompatibleStateImageBehavior = False
        ' 
        ' Label1
        ' 
        Label1.AutoSize = True
        Label1.Dock = System.Windows.Forms.DockStyle.Top
        Label1.Font = New System.Drawing.Font("Meiryo UI", 12F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(128))
        Label1.Location = New System.Drawing.Point(0, 0)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(129, 20)
        Label1.TabIndex = 3
        Label1.Text = "最近使ったファイル"
        ' 
        ' なにするダイアログ
        ' 
        AutoScaleDimensions = New System.Drawing.SizeF(6F, 12F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(763, 602)
        Controls.Add(Panel2)
        Controls.Add(Panel1)
        MaximizeBox = False
        MinimizeBox = False
        Name = "なにするダイアログ"
        Text = "工程さんをスタートします"
        Panel1.ResumeLayout(False)
        Panel2.ResumeLayout(False)
        Panel2.PerformLayout()
        ResumeLayout(False)
    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents Lファイルリスト As ListView
    Friend WithEvents BTN開く As Button
End Class
