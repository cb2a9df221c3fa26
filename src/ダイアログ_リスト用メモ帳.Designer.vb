<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_リスト用メモ帳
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BOK = New System.Windows.Forms.Button()
        Me.Bキャンセル = New System.Windows.Forms.Button()
        Me.Tx1 = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BOK)
        Me.Panel1.Controls.Add(Me.Bキャンセル)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 318)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(398, 57)
        Me.Panel1.TabIndex = 64
        '
        'BOK
        '
        Me.BOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BOK.Location = New System.Drawing.Point(153, 9)
        Me.BOK.Name = "BOK"
        Me.BOK.Size = New System.Drawing.Size(111, 41)
        Me.BOK.TabIndex = 62
        Me.BOK.Text = "OK"
        Me.BOK.UseVisualStyleBackColor = True
        '
        'Bキャンセル
        '
        Me.Bキャンセル.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Bキャンセル.Location = New System.Drawing.Point(280, 9)
        Me.Bキャンセル.Name = "Bキャンセル"
        Me.Bキャンセル.Size = New System.Drawing.Size(107, 41)
        Me.Bキャンセル.TabIndex = 61
        Me.Bキャンセル.Text = "キャンセル"
        Me.Bキャンセル.UseVisualStyleBackColor = True
        '
        'Tx1
        '
        Me.Tx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tx1.Location = New System.Drawing.Point(0, 0)
        Me.Tx1.Multiline = True
        Me.Tx1.Name = "Tx1"
        Me.Tx1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Tx1.Size = New System.Drawing.Size(398, 318)
        Me.Tx1.TabIndex = 66
        '
        'ダイアログ_リスト用メモ帳
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(398, 375)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tx1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "ダイアログ_リスト用メモ帳"
        Me.ShowIcon = False
        Me.Text = "文字リスト登録フォーム"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents BOK As Button
    Friend WithEvents Bキャンセル As Button
    Friend WithEvents Tx1 As TextBox
End Class
