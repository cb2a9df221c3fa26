<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ選択_既定線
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
        Me.線B極細 = New System.Windows.Forms.Button()
        Me.線C細線 = New System.Windows.Forms.Button()
        Me.線D中線 = New System.Windows.Forms.Button()
        Me.線E太線 = New System.Windows.Forms.Button()
        Me.線F極太 = New System.Windows.Forms.Button()
        Me.線G薄い点線 = New System.Windows.Forms.Button()
        Me.線H細い点線 = New System.Windows.Forms.Button()
        Me.線I太い点線 = New System.Windows.Forms.Button()
        Me.線J破線 = New System.Windows.Forms.Button()
        Me.線K長い破線 = New System.Windows.Forms.Button()
        Me.線L一点鎖線 = New System.Windows.Forms.Button()
        Me.線M二点鎖線 = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.P編集 = New System.Windows.Forms.Panel()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.P編集.SuspendLayout()
        Me.SuspendLayout()
        '
        '線B極細
        '
        Me.線B極細.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.線B極細.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.線B極細.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.線B極細.Name = "線B極細"
        Me.線B極細.Size = New System.Drawing.Size(170, 32)
        Me.線B極細.TabIndex = 0
        Me.線B極細.Text = "極細"
        Me.線B極細.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.線B極細.UseVisualStyleBackColor = True
        '
        '線C細線
        '
        Me.線C細線.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.線C細線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.線C細線.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.線C細線.Name = "線C細線"
        Me.線C細線.Size = New System.Drawing.Size(170, 32)
        Me.線C細線.TabIndex = 1
        Me.線C細線.Text = "細線"
        Me.線C細線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.線C細線.UseVisualStyleBackColor = True
        '
        '線D中線
        '
        Me.線D中線.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.線D中線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.線D中線.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.線D中線.Name = "線D中線"
        Me.線D中線.Size = New System.Drawing.Size(170, 32)
        Me.線D中線.TabIndex = 2
        Me.線D中線.Text = "中線"
        Me.線D中線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.線D中線.UseVisualStyleBackColor = True
        '
        '線E太線
        '
        Me.線E太線.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.線E太線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.線E太線.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.線E太線.Name = "線E太線"
        Me.線E太線.Size = New System.Drawing.Size(170, 32)
        Me.線E太線.TabIndex = 3
        Me.線E太線.Text = "太線"
        Me.線E太線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.線E太線.UseVisualStyleBackColor = True
        '
        '線F極太
        '
        Me.線F極太.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.線F極太.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.線F極太.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.線F極太.Name = "線F極太"
        Me.線F極太.Size = New System.Drawing.Size(170, 32)
        Me.線F極太.TabIndex = 4
        Me.線F極太.Text = "極太"
        Me.線F極太.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.線F極太.UseVisualStyleBackColor = True
        '
        '線G薄い点線
        '
        Me.線G薄い点線.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.線G薄い点線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.線G薄い点線.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.線G薄い点線.Name = "線G薄い点線"
        Me.線G薄い点線.Size = New System.Drawing.Size(170, 32)
        Me.線G薄い点線.TabIndex = 5
        Me.線G薄い点線.Text = "薄い点線"
        Me.線G薄い点線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.線G薄い点線.UseVisualStyleBackColor = True
        '
        '線H細い点線
        '
        Me.線H細い点線.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.線H細い点線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.線H細い点線.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.線H細い点線.Name = "線H細い点線"
        Me.線H細い点線.Size = New System.Drawing.Size(170, 32)
        Me.線H細い点線.TabIndex = 6
        Me.線H細い点線.Text = "細い点線"
        Me.線H細い点線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.線H細い点線.UseVisualStyleBackColor = True
        '
        '線I太い点線
        '
        Me.線I太い点線.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.線I太い点線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.線I太い点線.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.線I太い点線.Name = "線I太い点線"
        Me.線I太い点線.Size = New System.Drawing.Size(170, 32)
        Me.線I太い点線.TabIndex = 7
        Me.線I太い点線.Text = "太い点線"
        Me.線I太い点線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.線I太い点線.UseVisualStyleBackColor = True
        '
        '線J破線
        '
        Me.線J破線.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.線J破線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.線J破線.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.線J破線.Name = "線J破線"
        Me.線J破線.Size = New System.Drawing.Size(170, 32)
        Me.線J破線.TabIndex = 8
        Me.線J破線.Text = "破線"
        Me.線J破線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.線J破線.UseVisualStyleBackColor = True
        '
        '線K長い破線
        '
        Me.線K長い破線.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.線K長い破線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.線K長い破線.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.線K長い破線.Name = "線K長い破線"
        Me.線K長い破線.Size = New System.Drawing.Size(170, 32)
        Me.線K長い破線.TabIndex = 9
        Me.線K長い破線.Text = "長い破線"
        Me.線K長い破線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.線K長い破線.UseVisualStyleBackColor = True
        '
        '線L一点鎖線
        '
        Me.線L一点鎖線.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.線L一点鎖線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.線L一点鎖線.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.線L一点鎖線.Name = "線L一点鎖線"
        Me.線L一点鎖線.Size = New System.Drawing.Size(170, 32)
        Me.線L一点鎖線.TabIndex = 10
        Me.線L一点鎖線.Text = "一点鎖線"
        Me.線L一点鎖線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.線L一点鎖線.UseVisualStyleBackColor = True
        '
        '線M二点鎖線
        '
        Me.線M二点鎖線.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.線M二点鎖線.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.線M二点鎖線.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.線M二点鎖線.Name = "線M二点鎖線"
        Me.線M二点鎖線.Size = New System.Drawing.Size(170, 32)
        Me.線M二点鎖線.TabIndex = 11
        Me.線M二点鎖線.Text = "二点鎖線"
        Me.線M二点鎖線.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.線M二点鎖線.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.線B極細)
        Me.FlowLayoutPanel2.Controls.Add(Me.線C細線)
        Me.FlowLayoutPanel2.Controls.Add(Me.線D中線)
        Me.FlowLayoutPanel2.Controls.Add(Me.線E太線)
        Me.FlowLayoutPanel2.Controls.Add(Me.線F極太)
        Me.FlowLayoutPanel2.Controls.Add(Me.線G薄い点線)
        Me.FlowLayoutPanel2.Controls.Add(Me.線H細い点線)
        Me.FlowLayoutPanel2.Controls.Add(Me.線I太い点線)
        Me.FlowLayoutPanel2.Controls.Add(Me.線J破線)
        Me.FlowLayoutPanel2.Controls.Add(Me.線K長い破線)
        Me.FlowLayoutPanel2.Controls.Add(Me.線L一点鎖線)
        Me.FlowLayoutPanel2.Controls.Add(Me.線M二点鎖線)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Padding = New System.Windows.Forms.Padding(8)
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(370, 240)
        Me.FlowLayoutPanel2.TabIndex = 20
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(12, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(200, 29)
        Me.Button2.TabIndex = 21
        Me.Button2.Text = "線の印刷太さを設定する"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(230, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(128, 29)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "ｷｬﾝｾﾙ"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'P編集
        '
        Me.P編集.Controls.Add(Me.Button2)
        Me.P編集.Controls.Add(Me.Button1)
        Me.P編集.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.P編集.Location = New System.Drawing.Point(0, 240)
        Me.P編集.Name = "P編集"
        Me.P編集.Size = New System.Drawing.Size(370, 38)
        Me.P編集.TabIndex = 23
        '
        'ダイアログ選択_既定線
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(370, 278)
        Me.ControlBox = False
        Me.Controls.Add(Me.FlowLayoutPanel2)
        Me.Controls.Add(Me.P編集)
        Me.Name = "ダイアログ選択_既定線"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "線をえらぶ"
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.P編集.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents 線B極細 As Button
    Friend WithEvents 線C細線 As Button
    Friend WithEvents 線D中線 As Button
    Friend WithEvents 線E太線 As Button
    Friend WithEvents 線F極太 As Button
    Friend WithEvents 線G薄い点線 As Button
    Friend WithEvents 線H細い点線 As Button
    Friend WithEvents 線I太い点線 As Button
    Friend WithEvents 線J破線 As Button
    Friend WithEvents 線K長い破線 As Button
    Friend WithEvents 線L一点鎖線 As Button
    Friend WithEvents 線M二点鎖線 As Button
    Friend WithEvents FlowLayoutPanel2 As FlowLayoutPanel
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents P編集 As Panel
End Class
