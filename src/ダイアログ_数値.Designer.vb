<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_数値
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
        Me.Ch0 = New System.Windows.Forms.CheckBox()
        Me.Ch1 = New System.Windows.Forms.CheckBox()
        Me.Ch2 = New System.Windows.Forms.CheckBox()
        Me.Ch3 = New System.Windows.Forms.CheckBox()
        Me.Ch6 = New System.Windows.Forms.CheckBox()
        Me.Ch5 = New System.Windows.Forms.CheckBox()
        Me.Ch4 = New System.Windows.Forms.CheckBox()
        Me.Ch9 = New System.Windows.Forms.CheckBox()
        Me.Ch8 = New System.Windows.Forms.CheckBox()
        Me.Ch7 = New System.Windows.Forms.CheckBox()
        Me.Ch10 = New System.Windows.Forms.CheckBox()
        Me.Ch11 = New System.Windows.Forms.CheckBox()
        Me.Ch12 = New System.Windows.Forms.CheckBox()
        Me.Ch13 = New System.Windows.Forms.CheckBox()
        Me.Ch14 = New System.Windows.Forms.CheckBox()
        Me.Ch15 = New System.Windows.Forms.CheckBox()
        Me.Ch19 = New System.Windows.Forms.CheckBox()
        Me.Ch18 = New System.Windows.Forms.CheckBox()
        Me.Ch17 = New System.Windows.Forms.CheckBox()
        Me.Ch16 = New System.Windows.Forms.CheckBox()
        Me.Ch29 = New System.Windows.Forms.CheckBox()
        Me.Ch28 = New System.Windows.Forms.CheckBox()
        Me.Ch27 = New System.Windows.Forms.CheckBox()
        Me.Ch26 = New System.Windows.Forms.CheckBox()
        Me.Ch25 = New System.Windows.Forms.CheckBox()
        Me.Ch24 = New System.Windows.Forms.CheckBox()
        Me.Ch23 = New System.Windows.Forms.CheckBox()
        Me.Ch22 = New System.Windows.Forms.CheckBox()
        Me.Ch21 = New System.Windows.Forms.CheckBox()
        Me.Ch20 = New System.Windows.Forms.CheckBox()
        Me.C9 = New System.Windows.Forms.CheckBox()
        Me.C8 = New System.Windows.Forms.CheckBox()
        Me.C7 = New System.Windows.Forms.CheckBox()
        Me.C6 = New System.Windows.Forms.CheckBox()
        Me.C5 = New System.Windows.Forms.CheckBox()
        Me.C4 = New System.Windows.Forms.CheckBox()
        Me.C3 = New System.Windows.Forms.CheckBox()
        Me.C2 = New System.Windows.Forms.CheckBox()
        Me.C1 = New System.Windows.Forms.CheckBox()
        Me.C0 = New System.Windows.Forms.CheckBox()
        Me.Cカンマ = New System.Windows.Forms.CheckBox()
        Me.L表示 = New System.Windows.Forms.Label()
        Me.BOK = New System.Windows.Forms.Button()
        Me.Bキャンセル = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Ch0
        '
        Me.Ch0.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch0.AutoCheck = False
        Me.Ch0.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch0.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch0.Location = New System.Drawing.Point(221, 9)
        Me.Ch0.Name = "Ch0"
        Me.Ch0.Size = New System.Drawing.Size(186, 45)
        Me.Ch0.TabIndex = 16
        Me.Ch0.Text = "0"
        Me.Ch0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch0.UseVisualStyleBackColor = False
        '
        'Ch1
        '
        Me.Ch1.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch1.AutoCheck = False
        Me.Ch1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch1.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch1.Location = New System.Drawing.Point(221, 60)
        Me.Ch1.Name = "Ch1"
        Me.Ch1.Size = New System.Drawing.Size(58, 75)
        Me.Ch1.TabIndex = 17
        Me.Ch1.Text = "1"
        Me.Ch1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch1.UseVisualStyleBackColor = False
        '
        'Ch2
        '
        Me.Ch2.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch2.AutoCheck = False
        Me.Ch2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch2.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch2.Location = New System.Drawing.Point(285, 60)
        Me.Ch2.Name = "Ch2"
        Me.Ch2.Size = New System.Drawing.Size(58, 75)
        Me.Ch2.TabIndex = 18
        Me.Ch2.Text = "2"
        Me.Ch2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch2.UseVisualStyleBackColor = False
        '
        'Ch3
        '
        Me.Ch3.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch3.AutoCheck = False
        Me.Ch3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch3.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch3.Location = New System.Drawing.Point(349, 60)
        Me.Ch3.Name = "Ch3"
        Me.Ch3.Size = New System.Drawing.Size(58, 75)
        Me.Ch3.TabIndex = 19
        Me.Ch3.Text = "3"
        Me.Ch3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch3.UseVisualStyleBackColor = False
        '
        'Ch6
        '
        Me.Ch6.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch6.AutoCheck = False
        Me.Ch6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch6.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch6.Location = New System.Drawing.Point(349, 141)
        Me.Ch6.Name = "Ch6"
        Me.Ch6.Size = New System.Drawing.Size(58, 75)
        Me.Ch6.TabIndex = 22
        Me.Ch6.Text = "6"
        Me.Ch6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch6.UseVisualStyleBackColor = False
        '
        'Ch5
        '
        Me.Ch5.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch5.AutoCheck = False
        Me.Ch5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch5.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch5.Location = New System.Drawing.Point(285, 141)
        Me.Ch5.Name = "Ch5"
        Me.Ch5.Size = New System.Drawing.Size(58, 75)
        Me.Ch5.TabIndex = 21
        Me.Ch5.Text = "5"
        Me.Ch5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch5.UseVisualStyleBackColor = False
        '
        'Ch4
        '
        Me.Ch4.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch4.AutoCheck = False
        Me.Ch4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch4.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch4.Location = New System.Drawing.Point(221, 141)
        Me.Ch4.Name = "Ch4"
        Me.Ch4.Size = New System.Drawing.Size(58, 75)
        Me.Ch4.TabIndex = 20
        Me.Ch4.Text = "4"
        Me.Ch4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch4.UseVisualStyleBackColor = False
        '
        'Ch9
        '
        Me.Ch9.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch9.AutoCheck = False
        Me.Ch9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch9.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch9.Location = New System.Drawing.Point(349, 222)
        Me.Ch9.Name = "Ch9"
        Me.Ch9.Size = New System.Drawing.Size(58, 75)
        Me.Ch9.TabIndex = 25
        Me.Ch9.Text = "9"
        Me.Ch9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch9.UseVisualStyleBackColor = False
        '
        'Ch8
        '
        Me.Ch8.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch8.AutoCheck = False
        Me.Ch8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch8.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch8.Location = New System.Drawing.Point(285, 222)
        Me.Ch8.Name = "Ch8"
        Me.Ch8.Size = New System.Drawing.Size(58, 75)
        Me.Ch8.TabIndex = 24
        Me.Ch8.Text = "8"
        Me.Ch8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch8.UseVisualStyleBackColor = False
        '
        'Ch7
        '
        Me.Ch7.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch7.AutoCheck = False
        Me.Ch7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch7.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch7.Location = New System.Drawing.Point(221, 222)
        Me.Ch7.Name = "Ch7"
        Me.Ch7.Size = New System.Drawing.Size(58, 75)
        Me.Ch7.TabIndex = 23
        Me.Ch7.Text = "7"
        Me.Ch7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch7.UseVisualStyleBackColor = False
        '
        'Ch10
        '
        Me.Ch10.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch10.AutoCheck = False
        Me.Ch10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch10.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch10.Location = New System.Drawing.Point(413, 9)
        Me.Ch10.Name = "Ch10"
        Me.Ch10.Size = New System.Drawing.Size(59, 45)
        Me.Ch10.TabIndex = 26
        Me.Ch10.Text = "10"
        Me.Ch10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch10.UseVisualStyleBackColor = False
        '
        'Ch11
        '
        Me.Ch11.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch11.AutoCheck = False
        Me.Ch11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch11.Location = New System.Drawing.Point(413, 60)
        Me.Ch11.Name = "Ch11"
        Me.Ch11.Size = New System.Drawing.Size(59, 21)
        Me.Ch11.TabIndex = 27
        Me.Ch11.Text = "11"
        Me.Ch11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch11.UseVisualStyleBackColor = False
        '
        'Ch12
        '
        Me.Ch12.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch12.AutoCheck = False
        Me.Ch12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch12.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch12.Location = New System.Drawing.Point(413, 87)
        Me.Ch12.Name = "Ch12"
        Me.Ch12.Size = New System.Drawing.Size(59, 21)
        Me.Ch12.TabIndex = 28
        Me.Ch12.Text = "12"
        Me.Ch12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch12.UseVisualStyleBackColor = False
        '
        'Ch13
        '
        Me.Ch13.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch13.AutoCheck = False
        Me.Ch13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch13.Location = New System.Drawing.Point(413, 114)
        Me.Ch13.Name = "Ch13"
        Me.Ch13.Size = New System.Drawing.Size(59, 21)
        Me.Ch13.TabIndex = 29
        Me.Ch13.Text = "13"
        Me.Ch13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch13.UseVisualStyleBackColor = False
        '
        'Ch14
        '
        Me.Ch14.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch14.AutoCheck = False
        Me.Ch14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch14.Location = New System.Drawing.Point(413, 141)
        Me.Ch14.Name = "Ch14"
        Me.Ch14.Size = New System.Drawing.Size(59, 21)
        Me.Ch14.TabIndex = 30
        Me.Ch14.Text = "14"
        Me.Ch14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch14.UseVisualStyleBackColor = False
        '
        'Ch15
        '
        Me.Ch15.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch15.AutoCheck = False
        Me.Ch15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch15.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch15.Location = New System.Drawing.Point(413, 168)
        Me.Ch15.Name = "Ch15"
        Me.Ch15.Size = New System.Drawing.Size(59, 21)
        Me.Ch15.TabIndex = 31
        Me.Ch15.Text = "15"
        Me.Ch15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch15.UseVisualStyleBackColor = False
        '
        'Ch19
        '
        Me.Ch19.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch19.AutoCheck = False
        Me.Ch19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch19.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch19.Location = New System.Drawing.Point(413, 276)
        Me.Ch19.Name = "Ch19"
        Me.Ch19.Size = New System.Drawing.Size(59, 21)
        Me.Ch19.TabIndex = 35
        Me.Ch19.Text = "19"
        Me.Ch19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch19.UseVisualStyleBackColor = False
        '
        'Ch18
        '
        Me.Ch18.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch18.AutoCheck = False
        Me.Ch18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch18.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch18.Location = New System.Drawing.Point(413, 249)
        Me.Ch18.Name = "Ch18"
        Me.Ch18.Size = New System.Drawing.Size(59, 21)
        Me.Ch18.TabIndex = 34
        Me.Ch18.Text = "18"
        Me.Ch18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch18.UseVisualStyleBackColor = False
        '
        'Ch17
        '
        Me.Ch17.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch17.AutoCheck = False
        Me.Ch17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch17.Location = New System.Drawing.Point(413, 222)
        Me.Ch17.Name = "Ch17"
        Me.Ch17.Size = New System.Drawing.Size(59, 21)
        Me.Ch17.TabIndex = 33
        Me.Ch17.Text = "17"
        Me.Ch17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch17.UseVisualStyleBackColor = False
        '
        'Ch16
        '
        Me.Ch16.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch16.AutoCheck = False
        Me.Ch16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch16.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch16.Location = New System.Drawing.Point(413, 195)
        Me.Ch16.Name = "Ch16"
        Me.Ch16.Size = New System.Drawing.Size(59, 21)
        Me.Ch16.TabIndex = 32
        Me.Ch16.Text = "16"
        Me.Ch16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch16.UseVisualStyleBackColor = False
        '
        'Ch29
        '
        Me.Ch29.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch29.AutoCheck = False
        Me.Ch29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch29.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch29.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch29.Location = New System.Drawing.Point(478, 276)
        Me.Ch29.Name = "Ch29"
        Me.Ch29.Size = New System.Drawing.Size(59, 21)
        Me.Ch29.TabIndex = 45
        Me.Ch29.Text = "29"
        Me.Ch29.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch29.UseVisualStyleBackColor = False
        '
        'Ch28
        '
        Me.Ch28.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch28.AutoCheck = False
        Me.Ch28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch28.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch28.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch28.Location = New System.Drawing.Point(478, 249)
        Me.Ch28.Name = "Ch28"
        Me.Ch28.Size = New System.Drawing.Size(59, 21)
        Me.Ch28.TabIndex = 44
        Me.Ch28.Text = "28"
        Me.Ch28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch28.UseVisualStyleBackColor = False
        '
        'Ch27
        '
        Me.Ch27.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch27.AutoCheck = False
        Me.Ch27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch27.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch27.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch27.Location = New System.Drawing.Point(478, 222)
        Me.Ch27.Name = "Ch27"
        Me.Ch27.Size = New System.Drawing.Size(59, 21)
        Me.Ch27.TabIndex = 43
        Me.Ch27.Text = "27"
        Me.Ch27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch27.UseVisualStyleBackColor = False
        '
        'Ch26
        '
        Me.Ch26.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch26.AutoCheck = False
        Me.Ch26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch26.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch26.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch26.Location = New System.Drawing.Point(478, 195)
        Me.Ch26.Name = "Ch26"
        Me.Ch26.Size = New System.Drawing.Size(59, 21)
        Me.Ch26.TabIndex = 42
        Me.Ch26.Text = "26"
        Me.Ch26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch26.UseVisualStyleBackColor = False
        '
        'Ch25
        '
        Me.Ch25.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch25.AutoCheck = False
        Me.Ch25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch25.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch25.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch25.Location = New System.Drawing.Point(478, 168)
        Me.Ch25.Name = "Ch25"
        Me.Ch25.Size = New System.Drawing.Size(59, 21)
        Me.Ch25.TabIndex = 41
        Me.Ch25.Text = "25"
        Me.Ch25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch25.UseVisualStyleBackColor = False
        '
        'Ch24
        '
        Me.Ch24.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch24.AutoCheck = False
        Me.Ch24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch24.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch24.Location = New System.Drawing.Point(478, 141)
        Me.Ch24.Name = "Ch24"
        Me.Ch24.Size = New System.Drawing.Size(59, 21)
        Me.Ch24.TabIndex = 40
        Me.Ch24.Text = "24"
        Me.Ch24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch24.UseVisualStyleBackColor = False
        '
        'Ch23
        '
        Me.Ch23.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch23.AutoCheck = False
        Me.Ch23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch23.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch23.Location = New System.Drawing.Point(478, 114)
        Me.Ch23.Name = "Ch23"
        Me.Ch23.Size = New System.Drawing.Size(59, 21)
        Me.Ch23.TabIndex = 39
        Me.Ch23.Text = "23"
        Me.Ch23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch23.UseVisualStyleBackColor = False
        '
        'Ch22
        '
        Me.Ch22.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch22.AutoCheck = False
        Me.Ch22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch22.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch22.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch22.Location = New System.Drawing.Point(478, 87)
        Me.Ch22.Name = "Ch22"
        Me.Ch22.Size = New System.Drawing.Size(59, 21)
        Me.Ch22.TabIndex = 38
        Me.Ch22.Text = "22"
        Me.Ch22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch22.UseVisualStyleBackColor = False
        '
        'Ch21
        '
        Me.Ch21.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch21.AutoCheck = False
        Me.Ch21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch21.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch21.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch21.Location = New System.Drawing.Point(478, 60)
        Me.Ch21.Name = "Ch21"
        Me.Ch21.Size = New System.Drawing.Size(59, 21)
        Me.Ch21.TabIndex = 37
        Me.Ch21.Text = "21"
        Me.Ch21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch21.UseVisualStyleBackColor = False
        '
        'Ch20
        '
        Me.Ch20.Appearance = System.Windows.Forms.Appearance.Button
        Me.Ch20.AutoCheck = False
        Me.Ch20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Ch20.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Ch20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Ch20.Font = New System.Drawing.Font("MS UI Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Ch20.Location = New System.Drawing.Point(478, 9)
        Me.Ch20.Name = "Ch20"
        Me.Ch20.Size = New System.Drawing.Size(59, 45)
        Me.Ch20.TabIndex = 36
        Me.Ch20.Text = "20"
        Me.Ch20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Ch20.UseVisualStyleBackColor = False
        '
        'C9
        '
        Me.C9.Appearance = System.Windows.Forms.Appearance.Button
        Me.C9.AutoCheck = False
        Me.C9.BackColor = System.Drawing.Color.White
        Me.C9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.C9.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.C9.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C9.Location = New System.Drawing.Point(134, 58)
        Me.C9.Name = "C9"
        Me.C9.Size = New System.Drawing.Size(55, 55)
        Me.C9.TabIndex = 55
        Me.C9.Text = "9"
        Me.C9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.C9.UseVisualStyleBackColor = False
        '
        'C8
        '
        Me.C8.Appearance = System.Windows.Forms.Appearance.Button
        Me.C8.AutoCheck = False
        Me.C8.BackColor = System.Drawing.Color.White
        Me.C8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.C8.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.C8.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C8.Location = New System.Drawing.Point(73, 57)
        Me.C8.Name = "C8"
        Me.C8.Size = New System.Drawing.Size(55, 55)
        Me.C8.TabIndex = 54
        Me.C8.Text = "8"
        Me.C8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.C8.UseVisualStyleBackColor = False
        '
        'C7
        '
        Me.C7.Appearance = System.Windows.Forms.Appearance.Button
        Me.C7.AutoCheck = False
        Me.C7.BackColor = System.Drawing.Color.White
        Me.C7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.C7.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.C7.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C7.Location = New System.Drawing.Point(12, 57)
        Me.C7.Name = "C7"
        Me.C7.Size = New System.Drawing.Size(55, 55)
        Me.C7.TabIndex = 53
        Me.C7.Text = "7"
        Me.C7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.C7.UseVisualStyleBackColor = False
        '
        'C6
        '
        Me.C6.Appearance = System.Windows.Forms.Appearance.Button
        Me.C6.AutoCheck = False
        Me.C6.BackColor = System.Drawing.Color.White
        Me.C6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.C6.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.C6.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C6.Location = New System.Drawing.Point(134, 118)
        Me.C6.Name = "C6"
        Me.C6.Size = New System.Drawing.Size(55, 55)
        Me.C6.TabIndex = 52
        Me.C6.Text = "6"
        Me.C6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.C6.UseVisualStyleBackColor = False
        '
        'C5
        '
        Me.C5.Appearance = System.Windows.Forms.Appearance.Button
        Me.C5.AutoCheck = False
        Me.C5.BackColor = System.Drawing.Color.White
        Me.C5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.C5.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.C5.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C5.Location = New System.Drawing.Point(73, 118)
        Me.C5.Name = "C5"
        Me.C5.Size = New System.Drawing.Size(55, 55)
        Me.C5.TabIndex = 51
        Me.C5.Text = "5"
        Me.C5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.C5.UseVisualStyleBackColor = False
        '
        'C4
        '
        Me.C4.Appearance = System.Windows.Forms.Appearance.Button
        Me.C4.AutoCheck = False
        Me.C4.BackColor = System.Drawing.Color.White
        Me.C4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.C4.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.C4.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C4.Location = New System.Drawing.Point(12, 118)
        Me.C4.Name = "C4"
        Me.C4.Size = New System.Drawing.Size(55, 55)
        Me.C4.TabIndex = 50
        Me.C4.Text = "4"
        Me.C4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.C4.UseVisualStyleBackColor = False
        '
        'C3
        '
        Me.C3.Appearance = System.Windows.Forms.Appearance.Button
        Me.C3.AutoCheck = False
        Me.C3.BackColor = System.Drawing.Color.White
        Me.C3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.C3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.C3.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C3.Location = New System.Drawing.Point(134, 179)
        Me.C3.Name = "C3"
        Me.C3.Size = New System.Drawing.Size(55, 55)
        Me.C3.TabIndex = 49
        Me.C3.Text = "3"
        Me.C3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.C3.UseVisualStyleBackColor = False
        '
        'C2
        '
        Me.C2.Appearance = System.Windows.Forms.Appearance.Button
        Me.C2.AutoCheck = False
        Me.C2.BackColor = System.Drawing.Color.White
        Me.C2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.C2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.C2.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C2.Location = New System.Drawing.Point(73, 179)
        Me.C2.Name = "C2"
        Me.C2.Size = New System.Drawing.Size(55, 55)
        Me.C2.TabIndex = 48
        Me.C2.Text = "2"
        Me.C2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.C2.UseVisualStyleBackColor = False
        '
        'C1
        '
        Me.C1.Appearance = System.Windows.Forms.Appearance.Button
        Me.C1.AutoCheck = False
        Me.C1.BackColor = System.Drawing.Color.White
        Me.C1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.C1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.C1.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C1.Location = New System.Drawing.Point(12, 179)
        Me.C1.Name = "C1"
        Me.C1.Size = New System.Drawing.Size(55, 55)
        Me.C1.TabIndex = 47
        Me.C1.Text = "1"
        Me.C1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.C1.UseVisualStyleBackColor = False
        '
        'C0
        '
        Me.C0.Appearance = System.Windows.Forms.Appearance.Button
        Me.C0.AutoCheck = False
        Me.C0.BackColor = System.Drawing.Color.White
        Me.C0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.C0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.C0.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C0.Location = New System.Drawing.Point(12, 240)
        Me.C0.Name = "C0"
        Me.C0.Size = New System.Drawing.Size(116, 55)
        Me.C0.TabIndex = 46
        Me.C0.Text = "0"
        Me.C0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.C0.UseVisualStyleBackColor = False
        '
        'Cカンマ
        '
        Me.Cカンマ.Appearance = System.Windows.Forms.Appearance.Button
        Me.Cカンマ.AutoCheck = False
        Me.Cカンマ.BackColor = System.Drawing.Color.White
        Me.Cカンマ.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Yellow
        Me.Cカンマ.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Cカンマ.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Cカンマ.Location = New System.Drawing.Point(134, 240)
        Me.Cカンマ.Name = "Cカンマ"
        Me.Cカンマ.Size = New System.Drawing.Size(55, 55)
        Me.Cカンマ.TabIndex = 56
        Me.Cカンマ.Text = "."
        Me.Cカンマ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Cカンマ.UseVisualStyleBackColor = False
        '
        'L表示
        '
        Me.L表示.BackColor = System.Drawing.Color.Gray
        Me.L表示.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L表示.Font = New System.Drawing.Font("MS UI Gothic", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.L表示.ForeColor = System.Drawing.Color.White
        Me.L表示.Location = New System.Drawing.Point(12, 9)
        Me.L表示.Name = "L表示"
        Me.L表示.Size = New System.Drawing.Size(177, 42)
        Me.L表示.TabIndex = 57
        Me.L表示.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'BOK
        '
        Me.BOK.Location = New System.Drawing.Point(12, 314)
        Me.BOK.Name = "BOK"
        Me.BOK.Size = New System.Drawing.Size(177, 41)
        Me.BOK.TabIndex = 58
        Me.BOK.Text = "OK"
        Me.BOK.UseVisualStyleBackColor = True
        '
        'Bキャンセル
        '
        Me.Bキャンセル.Location = New System.Drawing.Point(413, 316)
        Me.Bキャンセル.Name = "Bキャンセル"
        Me.Bキャンセル.Size = New System.Drawing.Size(124, 41)
        Me.Bキャンセル.TabIndex = 59
        Me.Bキャンセル.Text = "キャンセル"
        Me.Bキャンセル.UseVisualStyleBackColor = True
        '
        'ダイアログ_数値
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(548, 371)
        Me.ControlBox = False
        Me.Controls.Add(Me.Bキャンセル)
        Me.Controls.Add(Me.BOK)
        Me.Controls.Add(Me.L表示)
        Me.Controls.Add(Me.Cカンマ)
        Me.Controls.Add(Me.C9)
        Me.Controls.Add(Me.C8)
        Me.Controls.Add(Me.C7)
        Me.Controls.Add(Me.C6)
        Me.Controls.Add(Me.C5)
        Me.Controls.Add(Me.C4)
        Me.Controls.Add(Me.C3)
        Me.Controls.Add(Me.C2)
        Me.Controls.Add(Me.C1)
        Me.Controls.Add(Me.C0)
        Me.Controls.Add(Me.Ch29)
        Me.Controls.Add(Me.Ch28)
        Me.Controls.Add(Me.Ch27)
        Me.Controls.Add(Me.Ch26)
        Me.Controls.Add(Me.Ch25)
        Me.Controls.Add(Me.Ch24)
        Me.Controls.Add(Me.Ch23)
        Me.Controls.Add(Me.Ch22)
        Me.Controls.Add(Me.Ch21)
        Me.Controls.Add(Me.Ch20)
        Me.Controls.Add(Me.Ch19)
        Me.Controls.Add(Me.Ch18)
        Me.Controls.Add(Me.Ch17)
        Me.Controls.Add(Me.Ch16)
        Me.Controls.Add(Me.Ch15)
        Me.Controls.Add(Me.Ch14)
        Me.Controls.Add(Me.Ch13)
        Me.Controls.Add(Me.Ch12)
        Me.Controls.Add(Me.Ch11)
        Me.Controls.Add(Me.Ch10)
        Me.Controls.Add(Me.Ch9)
        Me.Controls.Add(Me.Ch8)
        Me.Controls.Add(Me.Ch7)
        Me.Controls.Add(Me.Ch6)
        Me.Controls.Add(Me.Ch5)
        Me.Controls.Add(Me.Ch4)
        Me.Controls.Add(Me.Ch3)
        Me.Controls.Add(Me.Ch2)
        Me.Controls.Add(Me.Ch1)
        Me.Controls.Add(Me.Ch0)
        Me.Name = "ダイアログ_数値"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "数値を入力します"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Ch0 As Windows.Forms.CheckBox
    Friend WithEvents Ch1 As Windows.Forms.CheckBox
    Friend WithEvents Ch2 As Windows.Forms.CheckBox
    Friend WithEvents Ch3 As Windows.Forms.CheckBox
    Friend WithEvents Ch6 As Windows.Forms.CheckBox
    Friend WithEvents Ch5 As Windows.Forms.CheckBox
    Friend WithEvents Ch4 As Windows.Forms.CheckBox
    Friend WithEvents Ch9 As Windows.Forms.CheckBox
    Friend WithEvents Ch8 As Windows.Forms.CheckBox
    Friend WithEvents Ch7 As Windows.Forms.CheckBox
    Friend WithEvents Ch10 As Windows.Forms.CheckBox
    Friend WithEvents Ch11 As Windows.Forms.CheckBox
    Friend WithEvents Ch12 As Windows.Forms.CheckBox
    Friend WithEvents Ch13 As Windows.Forms.CheckBox
    Friend WithEvents Ch14 As Windows.Forms.CheckBox
    Friend WithEvents Ch15 As Windows.Forms.CheckBox
    Friend WithEvents Ch19 As Windows.Forms.CheckBox
    Friend WithEvents Ch18 As Windows.Forms.CheckBox
    Friend WithEvents Ch17 As Windows.Forms.CheckBox
    Friend WithEvents Ch16 As Windows.Forms.CheckBox
    Friend WithEvents Ch29 As Windows.Forms.CheckBox
    Friend WithEvents Ch28 As Windows.Forms.CheckBox
    Friend WithEvents Ch27 As Windows.Forms.CheckBox
    Friend WithEvents Ch26 As Windows.Forms.CheckBox
    Friend WithEvents Ch25 As Windows.Forms.CheckBox
    Friend WithEvents Ch24 As Windows.Forms.CheckBox
    Friend WithEvents Ch23 As Windows.Forms.CheckBox
    Friend WithEvents Ch22 As Windows.Forms.CheckBox
    Friend WithEvents Ch21 As Windows.Forms.CheckBox
    Friend WithEvents Ch20 As Windows.Forms.CheckBox
    Friend WithEvents C9 As Windows.Forms.CheckBox
    Friend WithEvents C8 As Windows.Forms.CheckBox
    Friend WithEvents C7 As Windows.Forms.CheckBox
    Friend WithEvents C6 As Windows.Forms.CheckBox
    Friend WithEvents C5 As Windows.Forms.CheckBox
    Friend WithEvents C4 As Windows.Forms.CheckBox
    Friend WithEvents C3 As Windows.Forms.CheckBox
    Friend WithEvents C2 As Windows.Forms.CheckBox
    Friend WithEvents C1 As Windows.Forms.CheckBox
    Friend WithEvents C0 As Windows.Forms.CheckBox
    Friend WithEvents Cカンマ As Windows.Forms.CheckBox
    Friend WithEvents L表示 As Windows.Forms.Label
    Friend WithEvents BOK As Windows.Forms.Button
    Friend WithEvents Bキャンセル As Windows.Forms.Button
End Class
