<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ダイアログ_スタンプ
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
        Me.Ch白円 = New System.Windows.Forms.CheckBox()
        Me.Ch白四角 = New System.Windows.Forms.CheckBox()
        Me.Ch白菱形 = New System.Windows.Forms.CheckBox()
        Me.Ch白三角下向 = New System.Windows.Forms.CheckBox()
        Me.Ch黒円 = New System.Windows.Forms.CheckBox()
        Me.Ch黒四角 = New System.Windows.Forms.CheckBox()
        Me.Ch黒菱形 = New System.Windows.Forms.CheckBox()
        Me.Ch黒三角下向 = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.TB字 = New System.Windows.Forms.TextBox()
        Me.Ch自由白円 = New System.Windows.Forms.CheckBox()
        Me.Ch自由白四角 = New System.Windows.Forms.CheckBox()
        Me.Ch自由黒円 = New System.Windows.Forms.CheckBox()
        Me.Ch自由黒四角 = New System.Windows.Forms.CheckBox()
        Me.Ch白三角上向 = New System.Windows.Forms.CheckBox()
        Me.Ch黒三角上向 = New System.Windows.Forms.CheckBox()
        Me.Ch白星 = New System.Windows.Forms.CheckBox()
        Me.Ch黒星 = New System.Windows.Forms.CheckBox()
        Me.Ch丸17 = New System.Windows.Forms.CheckBox()
        Me.Ch丸12 = New System.Windows.Forms.CheckBox()
        Me.Ch丸07 = New System.Windows.Forms.CheckBox()
        Me.Ch丸02 = New System.Windows.Forms.CheckBox()
        Me.Ch丸19 = New System.Windows.Forms.CheckBox()
        Me.Ch丸14 = New System.Windows.Forms.CheckBox()
        Me.Ch丸09 = New System.Windows.Forms.CheckBox()
        Me.Ch丸04 = New System.Windows.Forms.CheckBox()
        Me.Ch丸18 = New System.Windows.Forms.CheckBox()
        Me.Ch丸13 = New System.Windows.Forms.CheckBox()
        Me.Ch丸08 = New System.Windows.Forms.CheckBox()
        Me.Ch丸03 = New System.Windows.Forms.CheckBox()
        Me.Ch丸20 = New System.Windows.Forms.CheckBox()
        Me.Ch丸15 = New System.Windows.Forms.CheckBox()
        Me.Ch丸10 = New System.Windows.Forms.CheckBox()
        Me.Ch丸05 = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.L履歴リスト = New System.Windows.Forms.ListBox()
        Me.Ch丸16 = New System.Windows.Forms.CheckBox()
        Me.Ch丸11 = New System.Windows.Forms.CheckBox()
        Me.Ch丸06 = New System.Windows.Forms.CheckBox()
        Me.Ch丸01 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ch白円
        '
        Me.Ch白円.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch白円.AutoCheck = False
        Me.Ch白円.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch白円.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch白円.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch白円.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch白円.Location = New System.Drawing.Point(61, 179)
        Me.Ch白円.Name = "Ch白円"
        Me.Ch白円.Size = New System.Drawing.Size(45, 45)
        Me.Ch白円.TabIndex = 20
        Me.Ch白円.Text = "○"
        Me.Ch白円.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch白円.UseVisualStyleBackColor = False
        '
        'Ch白四角
        '
        Me.Ch白四角.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch白四角.AutoCheck = False
        Me.Ch白四角.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch白四角.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch白四角.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch白四角.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch白四角.Location = New System.Drawing.Point(61, 128)
        Me.Ch白四角.Name = "Ch白四角"
        Me.Ch白四角.Size = New System.Drawing.Size(45, 45)
        Me.Ch白四角.TabIndex = 19
        Me.Ch白四角.Text = "□"
        Me.Ch白四角.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch白四角.UseVisualStyleBackColor = False
        '
        'Ch白菱形
        '
        Me.Ch白菱形.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch白菱形.AutoCheck = False
        Me.Ch白菱形.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch白菱形.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch白菱形.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch白菱形.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch白菱形.Location = New System.Drawing.Point(61, 230)
        Me.Ch白菱形.Name = "Ch白菱形"
        Me.Ch白菱形.Size = New System.Drawing.Size(45, 45)
        Me.Ch白菱形.TabIndex = 18
        Me.Ch白菱形.Text = "◇"
        Me.Ch白菱形.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch白菱形.UseVisualStyleBackColor = False
        '
        'Ch白三角下向
        '
        Me.Ch白三角下向.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch白三角下向.AutoCheck = False
        Me.Ch白三角下向.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch白三角下向.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch白三角下向.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch白三角下向.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch白三角下向.Location = New System.Drawing.Point(61, 281)
        Me.Ch白三角下向.Name = "Ch白三角下向"
        Me.Ch白三角下向.Size = New System.Drawing.Size(45, 45)
        Me.Ch白三角下向.TabIndex = 17
        Me.Ch白三角下向.Text = "▽"
        Me.Ch白三角下向.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch白三角下向.UseVisualStyleBackColor = False
        '
        'Ch黒円
        '
        Me.Ch黒円.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch黒円.AutoCheck = False
        Me.Ch黒円.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch黒円.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch黒円.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch黒円.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch黒円.Location = New System.Drawing.Point(10, 179)
        Me.Ch黒円.Name = "Ch黒円"
        Me.Ch黒円.Size = New System.Drawing.Size(45, 45)
        Me.Ch黒円.TabIndex = 16
        Me.Ch黒円.Text = "●"
        Me.Ch黒円.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch黒円.UseVisualStyleBackColor = False
        '
        'Ch黒四角
        '
        Me.Ch黒四角.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch黒四角.AutoCheck = False
        Me.Ch黒四角.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch黒四角.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch黒四角.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch黒四角.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch黒四角.Location = New System.Drawing.Point(10, 128)
        Me.Ch黒四角.Name = "Ch黒四角"
        Me.Ch黒四角.Size = New System.Drawing.Size(45, 45)
        Me.Ch黒四角.TabIndex = 15
        Me.Ch黒四角.Text = "■"
        Me.Ch黒四角.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch黒四角.UseVisualStyleBackColor = False
        '
        'Ch黒菱形
        '
        Me.Ch黒菱形.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch黒菱形.AutoCheck = False
        Me.Ch黒菱形.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch黒菱形.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch黒菱形.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch黒菱形.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch黒菱形.Location = New System.Drawing.Point(10, 230)
        Me.Ch黒菱形.Name = "Ch黒菱形"
        Me.Ch黒菱形.Size = New System.Drawing.Size(45, 45)
        Me.Ch黒菱形.TabIndex = 14
        Me.Ch黒菱形.Text = "◆"
        Me.Ch黒菱形.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch黒菱形.UseVisualStyleBackColor = False
        '
        'Ch黒三角下向
        '
        Me.Ch黒三角下向.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch黒三角下向.AutoCheck = False
        Me.Ch黒三角下向.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch黒三角下向.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch黒三角下向.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch黒三角下向.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch黒三角下向.Location = New System.Drawing.Point(10, 281)
        Me.Ch黒三角下向.Name = "Ch黒三角下向"
        Me.Ch黒三角下向.Size = New System.Drawing.Size(45, 45)
        Me.Ch黒三角下向.TabIndex = 13
        Me.Ch黒三角下向.Text = "▼"
        Me.Ch黒三角下向.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch黒三角下向.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(328, 455)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(135, 44)
        Me.Button1.TabIndex = 22
        Me.Button1.Text = "キャンセル"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'TB字
        '
        Me.TB字.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TB字.Location = New System.Drawing.Point(23, 30)
        Me.TB字.Name = "TB字"
        Me.TB字.Size = New System.Drawing.Size(71, 31)
        Me.TB字.TabIndex = 23
        Me.TB字.Text = "字"
        '
        'Ch自由白円
        '
        Me.Ch自由白円.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch自由白円.AutoCheck = False
        Me.Ch自由白円.BackColor = System.Drawing.Color.White
        Me.Ch自由白円.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch自由白円.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch自由白円.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch自由白円.Location = New System.Drawing.Point(78, 118)
        Me.Ch自由白円.Name = "Ch自由白円"
        Me.Ch自由白円.Size = New System.Drawing.Size(45, 45)
        Me.Ch自由白円.TabIndex = 24
        Me.Ch自由白円.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch自由白円.UseVisualStyleBackColor = False
        '
        'Ch自由白四角
        '
        Me.Ch自由白四角.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch自由白四角.AutoCheck = False
        Me.Ch自由白四角.BackColor = System.Drawing.Color.White
        Me.Ch自由白四角.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch自由白四角.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch自由白四角.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch自由白四角.Location = New System.Drawing.Point(78, 67)
        Me.Ch自由白四角.Name = "Ch自由白四角"
        Me.Ch自由白四角.Size = New System.Drawing.Size(45, 45)
        Me.Ch自由白四角.TabIndex = 25
        Me.Ch自由白四角.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch自由白四角.UseVisualStyleBackColor = False
        '
        'Ch自由黒円
        '
        Me.Ch自由黒円.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch自由黒円.AutoCheck = False
        Me.Ch自由黒円.BackColor = System.Drawing.Color.White
        Me.Ch自由黒円.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch自由黒円.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch自由黒円.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch自由黒円.Location = New System.Drawing.Point(27, 118)
        Me.Ch自由黒円.Name = "Ch自由黒円"
        Me.Ch自由黒円.Size = New System.Drawing.Size(45, 45)
        Me.Ch自由黒円.TabIndex = 27
        Me.Ch自由黒円.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch自由黒円.UseVisualStyleBackColor = False
        '
        'Ch自由黒四角
        '
        Me.Ch自由黒四角.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch自由黒四角.AutoCheck = False
        Me.Ch自由黒四角.BackColor = System.Drawing.Color.White
        Me.Ch自由黒四角.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch自由黒四角.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch自由黒四角.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch自由黒四角.Location = New System.Drawing.Point(27, 67)
        Me.Ch自由黒四角.Name = "Ch自由黒四角"
        Me.Ch自由黒四角.Size = New System.Drawing.Size(45, 45)
        Me.Ch自由黒四角.TabIndex = 26
        Me.Ch自由黒四角.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch自由黒四角.UseVisualStyleBackColor = False
        '
        'Ch白三角上向
        '
        Me.Ch白三角上向.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch白三角上向.AutoCheck = False
        Me.Ch白三角上向.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch白三角上向.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch白三角上向.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch白三角上向.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch白三角上向.Location = New System.Drawing.Point(61, 332)
        Me.Ch白三角上向.Name = "Ch白三角上向"
        Me.Ch白三角上向.Size = New System.Drawing.Size(45, 45)
        Me.Ch白三角上向.TabIndex = 29
        Me.Ch白三角上向.Text = "△"
        Me.Ch白三角上向.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch白三角上向.UseVisualStyleBackColor = False
        '
        'Ch黒三角上向
        '
        Me.Ch黒三角上向.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch黒三角上向.AutoCheck = False
        Me.Ch黒三角上向.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch黒三角上向.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch黒三角上向.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch黒三角上向.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch黒三角上向.Location = New System.Drawing.Point(10, 332)
        Me.Ch黒三角上向.Name = "Ch黒三角上向"
        Me.Ch黒三角上向.Size = New System.Drawing.Size(45, 45)
        Me.Ch黒三角上向.TabIndex = 28
        Me.Ch黒三角上向.Text = "▲"
        Me.Ch黒三角上向.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch黒三角上向.UseVisualStyleBackColor = False
        '
        'Ch白星
        '
        Me.Ch白星.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch白星.AutoCheck = False
        Me.Ch白星.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch白星.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch白星.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch白星.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch白星.Location = New System.Drawing.Point(61, 383)
        Me.Ch白星.Name = "Ch白星"
        Me.Ch白星.Size = New System.Drawing.Size(45, 45)
        Me.Ch白星.TabIndex = 31
        Me.Ch白星.Text = "☆"
        Me.Ch白星.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch白星.UseVisualStyleBackColor = False
        '
        'Ch黒星
        '
        Me.Ch黒星.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch黒星.AutoCheck = False
        Me.Ch黒星.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch黒星.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch黒星.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch黒星.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch黒星.Location = New System.Drawing.Point(10, 383)
        Me.Ch黒星.Name = "Ch黒星"
        Me.Ch黒星.Size = New System.Drawing.Size(45, 45)
        Me.Ch黒星.TabIndex = 30
        Me.Ch黒星.Text = "★"
        Me.Ch黒星.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch黒星.UseVisualStyleBackColor = False
        '
        'Ch丸17
        '
        Me.Ch丸17.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸17.AutoCheck = False
        Me.Ch丸17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸17.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸17.Location = New System.Drawing.Point(265, 179)
        Me.Ch丸17.Name = "Ch丸17"
        Me.Ch丸17.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸17.TabIndex = 39
        Me.Ch丸17.Text = "⑰"
        Me.Ch丸17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸17.UseVisualStyleBackColor = False
        '
        'Ch丸12
        '
        Me.Ch丸12.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸12.AutoCheck = False
        Me.Ch丸12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸12.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸12.Location = New System.Drawing.Point(214, 179)
        Me.Ch丸12.Name = "Ch丸12"
        Me.Ch丸12.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸12.TabIndex = 38
        Me.Ch丸12.Text = "⑫"
        Me.Ch丸12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸12.UseVisualStyleBackColor = False
        '
        'Ch丸07
        '
        Me.Ch丸07.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸07.AutoCheck = False
        Me.Ch丸07.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸07.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸07.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸07.Location = New System.Drawing.Point(163, 179)
        Me.Ch丸07.Name = "Ch丸07"
        Me.Ch丸07.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸07.TabIndex = 37
        Me.Ch丸07.Text = "⑦"
        Me.Ch丸07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸07.UseVisualStyleBackColor = False
        '
        'Ch丸02
        '
        Me.Ch丸02.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸02.AutoCheck = False
        Me.Ch丸02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸02.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸02.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸02.Location = New System.Drawing.Point(112, 179)
        Me.Ch丸02.Name = "Ch丸02"
        Me.Ch丸02.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸02.TabIndex = 36
        Me.Ch丸02.Text = "②"
        Me.Ch丸02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸02.UseVisualStyleBackColor = False
        '
        'Ch丸19
        '
        Me.Ch丸19.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸19.AutoCheck = False
        Me.Ch丸19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸19.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸19.Location = New System.Drawing.Point(265, 281)
        Me.Ch丸19.Name = "Ch丸19"
        Me.Ch丸19.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸19.TabIndex = 47
        Me.Ch丸19.Text = "⑲"
        Me.Ch丸19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸19.UseVisualStyleBackColor = False
        '
        'Ch丸14
        '
        Me.Ch丸14.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸14.AutoCheck = False
        Me.Ch丸14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸14.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸14.Location = New System.Drawing.Point(214, 281)
        Me.Ch丸14.Name = "Ch丸14"
        Me.Ch丸14.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸14.TabIndex = 46
        Me.Ch丸14.Text = "⑭"
        Me.Ch丸14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸14.UseVisualStyleBackColor = False
        '
        'Ch丸09
        '
        Me.Ch丸09.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸09.AutoCheck = False
        Me.Ch丸09.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸09.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸09.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸09.Location = New System.Drawing.Point(163, 281)
        Me.Ch丸09.Name = "Ch丸09"
        Me.Ch丸09.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸09.TabIndex = 45
        Me.Ch丸09.Text = "⑨"
        Me.Ch丸09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸09.UseVisualStyleBackColor = False
        '
        'Ch丸04
        '
        Me.Ch丸04.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸04.AutoCheck = False
        Me.Ch丸04.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸04.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸04.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸04.Location = New System.Drawing.Point(112, 281)
        Me.Ch丸04.Name = "Ch丸04"
        Me.Ch丸04.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸04.TabIndex = 44
        Me.Ch丸04.Text = "④"
        Me.Ch丸04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸04.UseVisualStyleBackColor = False
        '
        'Ch丸18
        '
        Me.Ch丸18.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸18.AutoCheck = False
        Me.Ch丸18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸18.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸18.Location = New System.Drawing.Point(265, 230)
        Me.Ch丸18.Name = "Ch丸18"
        Me.Ch丸18.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸18.TabIndex = 43
        Me.Ch丸18.Text = "⑱"
        Me.Ch丸18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸18.UseVisualStyleBackColor = False
        '
        'Ch丸13
        '
        Me.Ch丸13.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸13.AutoCheck = False
        Me.Ch丸13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸13.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸13.Location = New System.Drawing.Point(214, 230)
        Me.Ch丸13.Name = "Ch丸13"
        Me.Ch丸13.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸13.TabIndex = 42
        Me.Ch丸13.Text = "⑬"
        Me.Ch丸13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸13.UseVisualStyleBackColor = False
        '
        'Ch丸08
        '
        Me.Ch丸08.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸08.AutoCheck = False
        Me.Ch丸08.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸08.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸08.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸08.Location = New System.Drawing.Point(163, 230)
        Me.Ch丸08.Name = "Ch丸08"
        Me.Ch丸08.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸08.TabIndex = 41
        Me.Ch丸08.Text = "⑧"
        Me.Ch丸08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸08.UseVisualStyleBackColor = False
        '
        'Ch丸03
        '
        Me.Ch丸03.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸03.AutoCheck = False
        Me.Ch丸03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸03.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸03.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸03.Location = New System.Drawing.Point(112, 230)
        Me.Ch丸03.Name = "Ch丸03"
        Me.Ch丸03.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸03.TabIndex = 40
        Me.Ch丸03.Text = "③"
        Me.Ch丸03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸03.UseVisualStyleBackColor = False
        '
        'Ch丸20
        '
        Me.Ch丸20.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸20.AutoCheck = False
        Me.Ch丸20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸20.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸20.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸20.Location = New System.Drawing.Point(265, 332)
        Me.Ch丸20.Name = "Ch丸20"
        Me.Ch丸20.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸20.TabIndex = 51
        Me.Ch丸20.Text = "⑳"
        Me.Ch丸20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸20.UseVisualStyleBackColor = False
        '
        'Ch丸15
        '
        Me.Ch丸15.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸15.AutoCheck = False
        Me.Ch丸15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸15.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸15.Location = New System.Drawing.Point(214, 332)
        Me.Ch丸15.Name = "Ch丸15"
        Me.Ch丸15.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸15.TabIndex = 50
        Me.Ch丸15.Text = "⑮"
        Me.Ch丸15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸15.UseVisualStyleBackColor = False
        '
        'Ch丸10
        '
        Me.Ch丸10.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸10.AutoCheck = False
        Me.Ch丸10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸10.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸10.Location = New System.Drawing.Point(163, 332)
        Me.Ch丸10.Name = "Ch丸10"
        Me.Ch丸10.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸10.TabIndex = 49
        Me.Ch丸10.Text = "⑩"
        Me.Ch丸10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸10.UseVisualStyleBackColor = False
        '
        'Ch丸05
        '
        Me.Ch丸05.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸05.AutoCheck = False
        Me.Ch丸05.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸05.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸05.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸05.Location = New System.Drawing.Point(112, 332)
        Me.Ch丸05.Name = "Ch丸05"
        Me.Ch丸05.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸05.TabIndex = 48
        Me.Ch丸05.Text = "⑤"
        Me.Ch丸05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸05.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.L履歴リスト)
        Me.GroupBox1.Controls.Add(Me.TB字)
        Me.GroupBox1.Controls.Add(Me.Ch自由白円)
        Me.GroupBox1.Controls.Add(Me.Ch自由白四角)
        Me.GroupBox1.Controls.Add(Me.Ch自由黒四角)
        Me.GroupBox1.Controls.Add(Me.Ch自由黒円)
        Me.GroupBox1.Font = New System.Drawing.Font("メイリオ", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(328, 113)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(135, 315)
        Me.GroupBox1.TabIndex = 52
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "自由文字"
        '
        'L履歴リスト
        '
        Me.L履歴リスト.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.L履歴リスト.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.L履歴リスト.FormattingEnabled = True
        Me.L履歴リスト.ItemHeight = 19
        Me.L履歴リスト.Location = New System.Drawing.Point(27, 169)
        Me.L履歴リスト.Name = "L履歴リスト"
        Me.L履歴リスト.ScrollAlwaysVisible = True
        Me.L履歴リスト.Size = New System.Drawing.Size(93, 137)
        Me.L履歴リスト.TabIndex = 28
        '
        'Ch丸16
        '
        Me.Ch丸16.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸16.AutoCheck = False
        Me.Ch丸16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸16.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸16.Location = New System.Drawing.Point(265, 128)
        Me.Ch丸16.Name = "Ch丸16"
        Me.Ch丸16.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸16.TabIndex = 60
        Me.Ch丸16.Text = "⑯"
        Me.Ch丸16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸16.UseVisualStyleBackColor = False
        '
        'Ch丸11
        '
        Me.Ch丸11.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸11.AutoCheck = False
        Me.Ch丸11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸11.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸11.Location = New System.Drawing.Point(214, 128)
        Me.Ch丸11.Name = "Ch丸11"
        Me.Ch丸11.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸11.TabIndex = 59
        Me.Ch丸11.Text = "⑪"
        Me.Ch丸11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸11.UseVisualStyleBackColor = False
        '
        'Ch丸06
        '
        Me.Ch丸06.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸06.AutoCheck = False
        Me.Ch丸06.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸06.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸06.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸06.Location = New System.Drawing.Point(163, 128)
        Me.Ch丸06.Name = "Ch丸06"
        Me.Ch丸06.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸06.TabIndex = 58
        Me.Ch丸06.Text = "⑥"
        Me.Ch丸06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸06.UseVisualStyleBackColor = False
        '
        'Ch丸01
        '
        Me.Ch丸01.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch丸01.AutoCheck = False
        Me.Ch丸01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ch丸01.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch丸01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch丸01.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch丸01.Location = New System.Drawing.Point(112, 128)
        Me.Ch丸01.Name = "Ch丸01"
        Me.Ch丸01.Size = New System.Drawing.Size(45, 45)
        Me.Ch丸01.TabIndex = 57
        Me.Ch丸01.Text = "①"
        Me.Ch丸01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch丸01.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox1.AutoCheck = False
        Me.CheckBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CheckBox1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.CheckBox1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox1.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CheckBox1.Image = Global.VELLEVIK.My.Resources.Resources._015マイル下向
        Me.CheckBox1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CheckBox1.Location = New System.Drawing.Point(112, 383)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(198, 45)
        Me.CheckBox1.TabIndex = 61
        Me.CheckBox1.Text = "マイルストーン"
        Me.CheckBox1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CheckBox1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripLabel1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 53)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(475, 38)
        Me.ToolStrip1.TabIndex = 63
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = Global.VELLEVIK.My.Resources.Resources._013文字サイズ
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(99, 35)
        Me.ToolStripButton1.Text = "スタンプサイズ変更"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("メイリオ", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(0, 35)
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Navy
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label13.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Yellow
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(475, 53)
        Me.Label13.TabIndex = 147
        Me.Label13.Text = "●スタンプみたいに使えます" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "●連続操作はショートカットキー　「Ctrl+Q」　が便利"
        '
        'ダイアログ_スタンプ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(475, 540)
        Me.ControlBox = False
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Ch丸16)
        Me.Controls.Add(Me.Ch丸11)
        Me.Controls.Add(Me.Ch丸06)
        Me.Controls.Add(Me.Ch丸01)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Ch丸20)
        Me.Controls.Add(Me.Ch丸15)
        Me.Controls.Add(Me.Ch丸10)
        Me.Controls.Add(Me.Ch丸05)
        Me.Controls.Add(Me.Ch丸19)
        Me.Controls.Add(Me.Ch丸14)
        Me.Controls.Add(Me.Ch丸09)
        Me.Controls.Add(Me.Ch丸04)
        Me.Controls.Add(Me.Ch丸18)
        Me.Controls.Add(Me.Ch丸13)
        Me.Controls.Add(Me.Ch丸08)
        Me.Controls.Add(Me.Ch丸03)
        Me.Controls.Add(Me.Ch丸17)
        Me.Controls.Add(Me.Ch丸12)
        Me.Controls.Add(Me.Ch丸07)
        Me.Controls.Add(Me.Ch丸02)
        Me.Controls.Add(Me.Ch白星)
        Me.Controls.Add(Me.Ch黒星)
        Me.Controls.Add(Me.Ch白三角上向)
        Me.Controls.Add(Me.Ch黒三角上向)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Ch白円)
        Me.Controls.Add(Me.Ch白四角)
        Me.Controls.Add(Me.Ch白菱形)
        Me.Controls.Add(Me.Ch白三角下向)
        Me.Controls.Add(Me.Ch黒円)
        Me.Controls.Add(Me.Ch黒四角)
        Me.Controls.Add(Me.Ch黒菱形)
        Me.Controls.Add(Me.Ch黒三角下向)
        Me.Name = "ダイアログ_スタンプ"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "記号スタンプを作成します"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Ch白円 As CheckBox
    Friend WithEvents Ch白四角 As CheckBox
    Friend WithEvents Ch白菱形 As CheckBox
    Friend WithEvents Ch白三角下向 As CheckBox
    Friend WithEvents Ch黒円 As CheckBox
    Friend WithEvents Ch黒四角 As CheckBox
    Friend WithEvents Ch黒菱形 As CheckBox
    Friend WithEvents Ch黒三角下向 As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents TB字 As TextBox
    Friend WithEvents Ch自由白円 As CheckBox
    Friend WithEvents Ch自由白四角 As CheckBox
    Friend WithEvents Ch自由黒円 As CheckBox
    Friend WithEvents Ch自由黒四角 As CheckBox
    Friend WithEvents Ch白三角上向 As CheckBox
    Friend WithEvents Ch黒三角上向 As CheckBox
    Friend WithEvents Ch白星 As CheckBox
    Friend WithEvents Ch黒星 As CheckBox
    Friend WithEvents Ch丸17 As CheckBox
    Friend WithEvents Ch丸12 As CheckBox
    Friend WithEvents Ch丸07 As CheckBox
    Friend WithEvents Ch丸02 As CheckBox
    Friend WithEvents Ch丸19 As CheckBox
    Friend WithEvents Ch丸14 As CheckBox
    Friend WithEvents Ch丸09 As CheckBox
    Friend WithEvents Ch丸04 As CheckBox
    Friend WithEvents Ch丸18 As CheckBox
    Friend WithEvents Ch丸13 As CheckBox
    Friend WithEvents Ch丸08 As CheckBox
    Friend WithEvents Ch丸03 As CheckBox
    Friend WithEvents Ch丸20 As CheckBox
    Friend WithEvents Ch丸15 As CheckBox
    Friend WithEvents Ch丸10 As CheckBox
    Friend WithEvents Ch丸05 As CheckBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Ch丸16 As CheckBox
    Friend WithEvents Ch丸11 As CheckBox
    Friend WithEvents Ch丸06 As CheckBox
    Friend WithEvents Ch丸01 As CheckBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents L履歴リスト As ListBox
    Friend WithEvents Label13 As Label
End Class
