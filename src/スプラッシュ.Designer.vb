<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class スプラッシュ
    Inherits System.Windows.Forms.Form

    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents Copyright As System.Windows.Forms.Label
    Friend WithEvents MainLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DetailsLayoutPanel As System.Windows.Forms.TableLayoutPanel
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
        MainLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        DetailsLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Copyright = New System.Windows.Forms.Label()
        Version = New System.Windows.Forms.Label()
        処理状況 = New System.Windows.Forms.Label()
        MainLayoutPanel.SuspendLayout()
        DetailsLayoutPanel.SuspendLayout()
        SuspendLayout()
        ' 
        ' MainLayoutPanel
        ' 
        MainLayoutPanel.BackColor = System.Drawing.Color.FromArgb(CByte(0), CByte(64), CByte(0))
        MainLayoutPanel.BackgroundImage = My.Resources.Resources._015スプラッシュ
        MainLayoutPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        MainLayoutPanel.ColumnCount = 2
        MainLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 243F))
        MainLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 253F))
        MainLayoutPanel.Controls.Add(DetailsLayoutPanel, 1, 1)
        MainLayoutPanel.Controls.Add(処理状況, 1, 0)
        MainLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        MainLayoutPanel.Location = New System.Drawing.Point(0, 0)
        MainLayoutPanel.Name = "MainLayoutPanel"
        MainLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 265F))
        MainLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 12F))
        MainLayoutPanel.Size = New System.Drawing.Size(496, 303)
        MainLayoutPanel.TabIndex = 0
        ' 
        ' DetailsLayoutPanel
        ' 
        DetailsLayoutPanel.Anchor = System.Windows.Forms.AnchorStyles.None
        DetailsLayoutPanel.BackColor = System.Drawing.Color.Transparent
        DetailsLayoutPanel.ColumnCount = 1
        DetailsLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 247F))
        DetailsLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 142F))
        DetailsLayoutPanel.Controls.Add(Copyright, 0, 1)
        DetailsLayoutPanel.Controls.Add(Version, 0, 0)
        DetailsLayoutPanel.Location = New System.Drawing.Point(246, 268)
        DetailsLayoutPanel.Name = "DetailsLayoutPanel"
        DetailsLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33F))
        DetailsLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33F))
        DetailsLayoutPanel.Size = New System.Drawing.Size(247, 32)
        DetailsLayoutPanel.TabIndex = 1
        ' 
        ' Copyright
        ' 
        Copyright.Anchor = System.Windows.Forms.AnchorStyles.None
        Copyright.BackColor = System.Drawing.Color.Transparent
        Copyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Copyright.ForeColor = System.Drawing.Color.White
        Copyright.Location = New System.Drawing.Point(3, 16)
        Copyright.Name = "Copyright"
        Copyright.Size = New System.Drawing.Size(241, 16)
        Copyright.TabIndex = 2
        Copyright.Text = "著作権　obmelin"
        ' 
        ' Version
        ' 
        Version.Anchor = System.Windows.Forms.AnchorStyles.None
        Version.BackColor = System.Drawing.Color.Transparent
        Version.Font = New System.Drawing.Font("Microsoft Sans Serif", 9F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CByte(0))
        Version.ForeColor = System.Drawing.Color.White
        Version.Location = New System.Drawing.Point(3, 0)
        Version.Name = "Version"
        Version.Size = New System.Drawing.Size(241, 16)
        Version.TabIndex = 1
        Version.Text = "バージョン {0}.{1:00}"
        ' 
        ' 処理状況
        ' 
        処理状況.BackColor = System.Drawing.Color.Transparent
        処理状況.Font = New System.Drawing.Font("メイリオ", 14.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CByte(128))
        処理状況.ForeColor = System.Drawing.Color.MediumSeaGreen
        処理状況.Location = New System.Drawing.Point(246, 0)
        処理状況.Name = "処理状況"
        処理状況.Size = New System.Drawing.Size(187, 184)
        処理状況.TabIndex = 2
        処理状況.TextAlign = System.Drawing.ContentAlignment.BottomRight
        ' 
        ' スプラッシュ
        ' 
        AutoScaleDimensions = New System.Drawing.SizeF(6F, 12F)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(496, 303)
        ControlBox = False
        Controls.Add(MainLayoutPanel)
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        MaximizeBox = False
        MinimizeBox = False
        Name = "スプラッシュ"
        ShowInTaskbar = False
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        MainLayoutPanel.ResumeLayout(False)
        DetailsLayoutPanel.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Friend WithEvents 処理状況 As Label
End Class
