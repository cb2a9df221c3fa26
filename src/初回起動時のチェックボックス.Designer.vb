<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 初回起動時のチェックボックス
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
        Me.Ch5 = New System.Windows.Forms.CheckBox()
        Me.Btn = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Ch2 = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Ch1 = New System.Windows.Forms.CheckBox()
        Me.Ch4 = New System.Windows.Forms.CheckBox()
        Me.Ch3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'Ch5
        '
        Me.Ch5.AutoSize = True
        Me.Ch5.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch5.Location = New System.Drawing.Point(96, 129)
        Me.Ch5.Name = "Ch5"
        Me.Ch5.Size = New System.Drawing.Size(365, 28)
        Me.Ch5.TabIndex = 21
        Me.Ch5.Text = "「工程さん」だけで本格的な工程表が作れます"
        Me.Ch5.UseVisualStyleBackColor = True
        '
        'Btn
        '
        Me.Btn.Enabled = False
        Me.Btn.Font = New System.Drawing.Font("メイリオ", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Btn.Location = New System.Drawing.Point(377, 527)
        Me.Btn.Name = "Btn"
        Me.Btn.Size = New System.Drawing.Size(288, 38)
        Me.Btn.TabIndex = 20
        Me.Btn.Text = "全てチェックしたら次へ"
        Me.Btn.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Black
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(92, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 24)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "本アプリでできること"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Red
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(92, 269)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 24)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "大切なご連絡"
        '
        'Ch2
        '
        Me.Ch2.AutoSize = True
        Me.Ch2.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Ch2.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch2.ForeColor = System.Drawing.Color.Blue
        Me.Ch2.Location = New System.Drawing.Point(96, 405)
        Me.Ch2.Name = "Ch2"
        Me.Ch2.Size = New System.Drawing.Size(445, 76)
        Me.Ch2.TabIndex = 15
        Me.Ch2.Text = "万が一のファイル破損に備え" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "常時、ファイルの変更履歴をバックアップ保存" & _
    "しています" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（ドキュメントの「工程さん」フォルダ内）"
        Me.Ch2.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("メイリオ", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(31, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(654, 72)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "ご利用の前にご確認ください"
        '
        'Ch1
        '
        Me.Ch1.AutoSize = True
        Me.Ch1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Ch1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch1.Location = New System.Drawing.Point(96, 163)
        Me.Ch1.Name = "Ch1"
        Me.Ch1.Size = New System.Drawing.Size(269, 28)
        Me.Ch1.TabIndex = 13
        Me.Ch1.Text = "エクセルみたいな操作で動きます"
        Me.Ch1.UseVisualStyleBackColor = True
        '
        'Ch4
        '
        Me.Ch4.AutoSize = True
        Me.Ch4.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Ch4.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch4.Location = New System.Drawing.Point(96, 197)
        Me.Ch4.Name = "Ch4"
        Me.Ch4.Size = New System.Drawing.Size(285, 52)
        Me.Ch4.TabIndex = 22
        Me.Ch4.Text = "６０日間は全機能が無料で使えます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "週間工程表はずっと無料で使えます"
        Me.Ch4.UseVisualStyleBackColor = True
        '
        'Ch3
        '
        Me.Ch3.AutoSize = True
        Me.Ch3.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Ch3.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch3.Location = New System.Drawing.Point(96, 313)
        Me.Ch3.Name = "Ch3"
        Me.Ch3.Size = New System.Drawing.Size(525, 52)
        Me.Ch3.TabIndex = 18
        Me.Ch3.Text = "一部のユーザー様より、下記の操作での不具合事例の報告があります" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（アンドゥ機能、行削除）"
        Me.Ch3.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CheckBox1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(96, 371)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(557, 28)
        Me.CheckBox1.TabIndex = 23
        Me.CheckBox1.Text = "積極的なバグ改善に取り組んでいます。バグの連絡をお待ちしております"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        '初回起動時のチェックボックス
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(737, 577)
        Me.ControlBox = False
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Ch4)
        Me.Controls.Add(Me.Ch5)
        Me.Controls.Add(Me.Btn)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Ch3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Ch2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Ch1)
        Me.Name = "初回起動時のチェックボックス"
        Me.Text = "初回起動時のチェックボックス"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Ch5 As CheckBox
    Friend WithEvents Btn As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Ch2 As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Ch1 As CheckBox
    Friend WithEvents Ch4 As CheckBox
    Friend WithEvents Ch3 As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
End Class
