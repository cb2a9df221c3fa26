<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ダイアログ_マーカー選択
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
        Me.Bボタンキャンセル = New System.Windows.Forms.Button()
        Me.Bボタン04 = New System.Windows.Forms.Button()
        Me.Bボタン14 = New System.Windows.Forms.Button()
        Me.Bボタン24 = New System.Windows.Forms.Button()
        Me.Bボタン34 = New System.Windows.Forms.Button()
        Me.Bボタン44 = New System.Windows.Forms.Button()
        Me.Bボタン54 = New System.Windows.Forms.Button()
        Me.Bボタン64 = New System.Windows.Forms.Button()
        Me.Bボタン74 = New System.Windows.Forms.Button()
        Me.Bボタン84 = New System.Windows.Forms.Button()
        Me.Bボタン01 = New System.Windows.Forms.Button()
        Me.Bボタン02 = New System.Windows.Forms.Button()
        Me.Bボタン03 = New System.Windows.Forms.Button()
        Me.Bボタン11 = New System.Windows.Forms.Button()
        Me.Bボタン12 = New System.Windows.Forms.Button()
        Me.Bボタン13 = New System.Windows.Forms.Button()
        Me.Bボタン21 = New System.Windows.Forms.Button()
        Me.Bボタン22 = New System.Windows.Forms.Button()
        Me.Bボタン23 = New System.Windows.Forms.Button()
        Me.Bボタン31 = New System.Windows.Forms.Button()
        Me.Bボタン32 = New System.Windows.Forms.Button()
        Me.Bボタン33 = New System.Windows.Forms.Button()
        Me.Bボタン41 = New System.Windows.Forms.Button()
        Me.Bボタン42 = New System.Windows.Forms.Button()
        Me.Bボタン43 = New System.Windows.Forms.Button()
        Me.Bボタン51 = New System.Windows.Forms.Button()
        Me.Bボタン52 = New System.Windows.Forms.Button()
        Me.Bボタン53 = New System.Windows.Forms.Button()
        Me.Bボタン61 = New System.Windows.Forms.Button()
        Me.Bボタン62 = New System.Windows.Forms.Button()
        Me.Bボタン63 = New System.Windows.Forms.Button()
        Me.Bボタン71 = New System.Windows.Forms.Button()
        Me.Bボタン72 = New System.Windows.Forms.Button()
        Me.Bボタン73 = New System.Windows.Forms.Button()
        Me.Bボタン81 = New System.Windows.Forms.Button()
        Me.Bボタン82 = New System.Windows.Forms.Button()
        Me.Bボタン83 = New System.Windows.Forms.Button()
        Me.Bボタン102 = New System.Windows.Forms.Button()
        Me.Bボタン103 = New System.Windows.Forms.Button()
        Me.Bボタン104 = New System.Windows.Forms.Button()
        Me.Bボタン105 = New System.Windows.Forms.Button()
        Me.Bボタン106 = New System.Windows.Forms.Button()
        Me.Bボタン107 = New System.Windows.Forms.Button()
        Me.Bボタン108 = New System.Windows.Forms.Button()
        Me.Bボタン109 = New System.Windows.Forms.Button()
        Me.Bボタン110 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Bボタン101 = New System.Windows.Forms.Button()
        Me.Bボタン111 = New System.Windows.Forms.Button()
        Me.Bボタン112 = New System.Windows.Forms.Button()
        Me.Bボタン201 = New System.Windows.Forms.Button()
        Me.Bボタン211 = New System.Windows.Forms.Button()
        Me.Bボタン212 = New System.Windows.Forms.Button()
        Me.Bボタン202 = New System.Windows.Forms.Button()
        Me.Bボタン203 = New System.Windows.Forms.Button()
        Me.Bボタン204 = New System.Windows.Forms.Button()
        Me.Bボタン205 = New System.Windows.Forms.Button()
        Me.Bボタン206 = New System.Windows.Forms.Button()
        Me.Bボタン207 = New System.Windows.Forms.Button()
        Me.Bボタン208 = New System.Windows.Forms.Button()
        Me.Bボタン209 = New System.Windows.Forms.Button()
        Me.Bボタン210 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Bボタンキャンセル
        '
        Me.Bボタンキャンセル.Location = New System.Drawing.Point(9, 502)
        Me.Bボタンキャンセル.Name = "Bボタンキャンセル"
        Me.Bボタンキャンセル.Size = New System.Drawing.Size(424, 46)
        Me.Bボタンキャンセル.TabIndex = 27
        Me.Bボタンキャンセル.Text = "キャンセル"
        Me.Bボタンキャンセル.UseVisualStyleBackColor = True
        '
        'Bボタン04
        '
        Me.Bボタン04.BackColor = System.Drawing.Color.White
        Me.Bボタン04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン04.Image = My.Resources.Resources._2209蛍光色01マゼンダ
        Me.Bボタン04.Location = New System.Drawing.Point(167, 88)
        Me.Bボタン04.Name = "Bボタン04"
        Me.Bボタン04.Size = New System.Drawing.Size(56, 39)
        Me.Bボタン04.TabIndex = 36
        Me.Bボタン04.UseVisualStyleBackColor = False
        '
        'Bボタン14
        '
        Me.Bボタン14.BackColor = System.Drawing.Color.White
        Me.Bボタン14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン14.Image = My.Resources.Resources._2209蛍光色02赤
        Me.Bボタン14.Location = New System.Drawing.Point(167, 133)
        Me.Bボタン14.Name = "Bボタン14"
        Me.Bボタン14.Size = New System.Drawing.Size(56, 39)
        Me.Bボタン14.TabIndex = 35
        Me.Bボタン14.UseVisualStyleBackColor = False
        '
        'Bボタン24
        '
        Me.Bボタン24.BackColor = System.Drawing.Color.White
        Me.Bボタン24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン24.Image = My.Resources.Resources._2209蛍光色03青
        Me.Bボタン24.Location = New System.Drawing.Point(167, 178)
        Me.Bボタン24.Name = "Bボタン24"
        Me.Bボタン24.Size = New System.Drawing.Size(56, 39)
        Me.Bボタン24.TabIndex = 34
        Me.Bボタン24.UseVisualStyleBackColor = False
        '
        'Bボタン34
        '
        Me.Bボタン34.BackColor = System.Drawing.Color.White
        Me.Bボタン34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン34.Image = My.Resources.Resources._2209蛍光色04みどり
        Me.Bボタン34.Location = New System.Drawing.Point(167, 223)
        Me.Bボタン34.Name = "Bボタン34"
        Me.Bボタン34.Size = New System.Drawing.Size(56, 39)
        Me.Bボタン34.TabIndex = 33
        Me.Bボタン34.UseVisualStyleBackColor = False
        '
        'Bボタン44
        '
        Me.Bボタン44.BackColor = System.Drawing.Color.White
        Me.Bボタン44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン44.Image = My.Resources.Resources._2209蛍光色05むらさき
        Me.Bボタン44.Location = New System.Drawing.Point(167, 268)
        Me.Bボタン44.Name = "Bボタン44"
        Me.Bボタン44.Size = New System.Drawing.Size(56, 39)
        Me.Bボタン44.TabIndex = 32
        Me.Bボタン44.UseVisualStyleBackColor = False
        '
        'Bボタン54
        '
        Me.Bボタン54.BackColor = System.Drawing.Color.White
        Me.Bボタン54.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン54.Image = My.Resources.Resources._2209蛍光色06きいろ
        Me.Bボタン54.Location = New System.Drawing.Point(167, 313)
        Me.Bボタン54.Name = "Bボタン54"
        Me.Bボタン54.Size = New System.Drawing.Size(56, 39)
        Me.Bボタン54.TabIndex = 31
        Me.Bボタン54.UseVisualStyleBackColor = False
        '
        'Bボタン64
        '
        Me.Bボタン64.BackColor = System.Drawing.Color.White
        Me.Bボタン64.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン64.Image = My.Resources.Resources._2209蛍光色07オレンジ
        Me.Bボタン64.Location = New System.Drawing.Point(167, 358)
        Me.Bボタン64.Name = "Bボタン64"
        Me.Bボタン64.Size = New System.Drawing.Size(56, 39)
        Me.Bボタン64.TabIndex = 30
        Me.Bボタン64.UseVisualStyleBackColor = False
        '
        'Bボタン74
        '
        Me.Bボタン74.BackColor = System.Drawing.Color.White
        Me.Bボタン74.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン74.Image = My.Resources.Resources._2209蛍光色08灰濃
        Me.Bボタン74.Location = New System.Drawing.Point(167, 403)
        Me.Bボタン74.Name = "Bボタン74"
        Me.Bボタン74.Size = New System.Drawing.Size(56, 39)
        Me.Bボタン74.TabIndex = 29
        Me.Bボタン74.UseVisualStyleBackColor = False
        '
        'Bボタン84
        '
        Me.Bボタン84.BackColor = System.Drawing.Color.White
        Me.Bボタン84.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン84.Image = My.Resources.Resources._2209蛍光色09灰薄
        Me.Bボタン84.Location = New System.Drawing.Point(167, 448)
        Me.Bボタン84.Name = "Bボタン84"
        Me.Bボタン84.Size = New System.Drawing.Size(56, 39)
        Me.Bボタン84.TabIndex = 28
        Me.Bボタン84.UseVisualStyleBackColor = False
        '
        'Bボタン01
        '
        Me.Bボタン01.BackColor = System.Drawing.Color.White
        Me.Bボタン01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン01.Image = My.Resources.Resources._2209マーカー種01
        Me.Bボタン01.Location = New System.Drawing.Point(10, 88)
        Me.Bボタン01.Name = "Bボタン01"
        Me.Bボタン01.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン01.TabIndex = 26
        Me.Bボタン01.UseVisualStyleBackColor = False
        '
        'Bボタン02
        '
        Me.Bボタン02.BackColor = System.Drawing.Color.White
        Me.Bボタン02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン02.Image = My.Resources.Resources._2209マーカー種02
        Me.Bボタン02.Location = New System.Drawing.Point(58, 88)
        Me.Bボタン02.Name = "Bボタン02"
        Me.Bボタン02.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン02.TabIndex = 25
        Me.Bボタン02.UseVisualStyleBackColor = False
        '
        'Bボタン03
        '
        Me.Bボタン03.BackColor = System.Drawing.Color.White
        Me.Bボタン03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン03.Image = My.Resources.Resources._2209マーカー種03
        Me.Bボタン03.Location = New System.Drawing.Point(106, 88)
        Me.Bボタン03.Name = "Bボタン03"
        Me.Bボタン03.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン03.TabIndex = 24
        Me.Bボタン03.UseVisualStyleBackColor = False
        '
        'Bボタン11
        '
        Me.Bボタン11.BackColor = System.Drawing.Color.White
        Me.Bボタン11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン11.Image = My.Resources.Resources._2209マーカー種11
        Me.Bボタン11.Location = New System.Drawing.Point(10, 133)
        Me.Bボタン11.Name = "Bボタン11"
        Me.Bボタン11.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン11.TabIndex = 23
        Me.Bボタン11.UseVisualStyleBackColor = False
        '
        'Bボタン12
        '
        Me.Bボタン12.BackColor = System.Drawing.Color.White
        Me.Bボタン12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン12.Image = My.Resources.Resources._2209マーカー種12
        Me.Bボタン12.Location = New System.Drawing.Point(58, 133)
        Me.Bボタン12.Name = "Bボタン12"
        Me.Bボタン12.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン12.TabIndex = 22
        Me.Bボタン12.UseVisualStyleBackColor = False
        '
        'Bボタン13
        '
        Me.Bボタン13.BackColor = System.Drawing.Color.White
        Me.Bボタン13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン13.Image = My.Resources.Resources._2209マーカー種13
        Me.Bボタン13.Location = New System.Drawing.Point(106, 133)
        Me.Bボタン13.Name = "Bボタン13"
        Me.Bボタン13.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン13.TabIndex = 21
        Me.Bボタン13.UseVisualStyleBackColor = False
        '
        'Bボタン21
        '
        Me.Bボタン21.BackColor = System.Drawing.Color.White
        Me.Bボタン21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン21.Image = My.Resources.Resources._2209マーカー種21
        Me.Bボタン21.Location = New System.Drawing.Point(10, 178)
        Me.Bボタン21.Name = "Bボタン21"
        Me.Bボタン21.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン21.TabIndex = 20
        Me.Bボタン21.UseVisualStyleBackColor = False
        '
        'Bボタン22
        '
        Me.Bボタン22.BackColor = System.Drawing.Color.White
        Me.Bボタン22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン22.Image = My.Resources.Resources._2209マーカー種22
        Me.Bボタン22.Location = New System.Drawing.Point(58, 178)
        Me.Bボタン22.Name = "Bボタン22"
        Me.Bボタン22.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン22.TabIndex = 19
        Me.Bボタン22.UseVisualStyleBackColor = False
        '
        'Bボタン23
        '
        Me.Bボタン23.BackColor = System.Drawing.Color.White
        Me.Bボタン23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン23.Image = My.Resources.Resources._2209マーカー種23
        Me.Bボタン23.Location = New System.Drawing.Point(106, 178)
        Me.Bボタン23.Name = "Bボタン23"
        Me.Bボタン23.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン23.TabIndex = 18
        Me.Bボタン23.UseVisualStyleBackColor = False
        '
        'Bボタン31
        '
        Me.Bボタン31.BackColor = System.Drawing.Color.White
        Me.Bボタン31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン31.Image = My.Resources.Resources._2209マーカー種31
        Me.Bボタン31.Location = New System.Drawing.Point(10, 223)
        Me.Bボタン31.Name = "Bボタン31"
        Me.Bボタン31.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン31.TabIndex = 17
        Me.Bボタン31.UseVisualStyleBackColor = False
        '
        'Bボタン32
        '
        Me.Bボタン32.BackColor = System.Drawing.Color.White
        Me.Bボタン32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン32.Image = My.Resources.Resources._2209マーカー種32
        Me.Bボタン32.Location = New System.Drawing.Point(58, 223)
        Me.Bボタン32.Name = "Bボタン32"
        Me.Bボタン32.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン32.TabIndex = 16
        Me.Bボタン32.UseVisualStyleBackColor = False
        '
        'Bボタン33
        '
        Me.Bボタン33.BackColor = System.Drawing.Color.White
        Me.Bボタン33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン33.Image = My.Resources.Resources._2209マーカー種33
        Me.Bボタン33.Location = New System.Drawing.Point(106, 223)
        Me.Bボタン33.Name = "Bボタン33"
        Me.Bボタン33.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン33.TabIndex = 15
        Me.Bボタン33.UseVisualStyleBackColor = False
        '
        'Bボタン41
        '
        Me.Bボタン41.BackColor = System.Drawing.Color.White
        Me.Bボタン41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン41.Image = My.Resources.Resources._2209マーカー種41
        Me.Bボタン41.Location = New System.Drawing.Point(10, 268)
        Me.Bボタン41.Name = "Bボタン41"
        Me.Bボタン41.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン41.TabIndex = 14
        Me.Bボタン41.UseVisualStyleBackColor = False
        '
        'Bボタン42
        '
        Me.Bボタン42.BackColor = System.Drawing.Color.White
        Me.Bボタン42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン42.Image = My.Resources.Resources._2209マーカー種42
        Me.Bボタン42.Location = New System.Drawing.Point(58, 268)
        Me.Bボタン42.Name = "Bボタン42"
        Me.Bボタン42.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン42.TabIndex = 13
        Me.Bボタン42.UseVisualStyleBackColor = False
        '
        'Bボタン43
        '
        Me.Bボタン43.BackColor = System.Drawing.Color.White
        Me.Bボタン43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン43.Image = My.Resources.Resources._2209マーカー種43
        Me.Bボタン43.Location = New System.Drawing.Point(106, 268)
        Me.Bボタン43.Name = "Bボタン43"
        Me.Bボタン43.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン43.TabIndex = 12
        Me.Bボタン43.UseVisualStyleBackColor = False
        '
        'Bボタン51
        '
        Me.Bボタン51.BackColor = System.Drawing.Color.White
        Me.Bボタン51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン51.Image = My.Resources.Resources._2209マーカー種51
        Me.Bボタン51.Location = New System.Drawing.Point(10, 313)
        Me.Bボタン51.Name = "Bボタン51"
        Me.Bボタン51.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン51.TabIndex = 11
        Me.Bボタン51.UseVisualStyleBackColor = False
        '
        'Bボタン52
        '
        Me.Bボタン52.BackColor = System.Drawing.Color.White
        Me.Bボタン52.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン52.Image = My.Resources.Resources._2209マーカー種52
        Me.Bボタン52.Location = New System.Drawing.Point(58, 313)
        Me.Bボタン52.Name = "Bボタン52"
        Me.Bボタン52.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン52.TabIndex = 10
        Me.Bボタン52.UseVisualStyleBackColor = False
        '
        'Bボタン53
        '
        Me.Bボタン53.BackColor = System.Drawing.Color.White
        Me.Bボタン53.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン53.Image = My.Resources.Resources._2209マーカー種53
        Me.Bボタン53.Location = New System.Drawing.Point(106, 313)
        Me.Bボタン53.Name = "Bボタン53"
        Me.Bボタン53.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン53.TabIndex = 9
        Me.Bボタン53.UseVisualStyleBackColor = False
        '
        'Bボタン61
        '
        Me.Bボタン61.BackColor = System.Drawing.Color.White
        Me.Bボタン61.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン61.Image = My.Resources.Resources._2209マーカー種61
        Me.Bボタン61.Location = New System.Drawing.Point(10, 358)
        Me.Bボタン61.Name = "Bボタン61"
        Me.Bボタン61.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン61.TabIndex = 8
        Me.Bボタン61.UseVisualStyleBackColor = False
        '
        'Bボタン62
        '
        Me.Bボタン62.BackColor = System.Drawing.Color.White
        Me.Bボタン62.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン62.Image = My.Resources.Resources._2209マーカー種62
        Me.Bボタン62.Location = New System.Drawing.Point(58, 358)
        Me.Bボタン62.Name = "Bボタン62"
        Me.Bボタン62.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン62.TabIndex = 7
        Me.Bボタン62.UseVisualStyleBackColor = False
        '
        'Bボタン63
        '
        Me.Bボタン63.BackColor = System.Drawing.Color.White
        Me.Bボタン63.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン63.Image = My.Resources.Resources._2209マーカー種63
        Me.Bボタン63.Location = New System.Drawing.Point(106, 358)
        Me.Bボタン63.Name = "Bボタン63"
        Me.Bボタン63.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン63.TabIndex = 6
        Me.Bボタン63.UseVisualStyleBackColor = False
        '
        'Bボタン71
        '
        Me.Bボタン71.BackColor = System.Drawing.Color.White
        Me.Bボタン71.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン71.Image = My.Resources.Resources._2209マーカー種71
        Me.Bボタン71.Location = New System.Drawing.Point(10, 403)
        Me.Bボタン71.Name = "Bボタン71"
        Me.Bボタン71.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン71.TabIndex = 5
        Me.Bボタン71.UseVisualStyleBackColor = False
        '
        'Bボタン72
        '
        Me.Bボタン72.BackColor = System.Drawing.Color.White
        Me.Bボタン72.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン72.Image = My.Resources.Resources._2209マーカー種72
        Me.Bボタン72.Location = New System.Drawing.Point(58, 403)
        Me.Bボタン72.Name = "Bボタン72"
        Me.Bボタン72.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン72.TabIndex = 4
        Me.Bボタン72.UseVisualStyleBackColor = False
        '
        'Bボタン73
        '
        Me.Bボタン73.BackColor = System.Drawing.Color.White
        Me.Bボタン73.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン73.Image = My.Resources.Resources._2209マーカー種73
        Me.Bボタン73.Location = New System.Drawing.Point(106, 403)
        Me.Bボタン73.Name = "Bボタン73"
        Me.Bボタン73.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン73.TabIndex = 3
        Me.Bボタン73.UseVisualStyleBackColor = False
        '
        'Bボタン81
        '
        Me.Bボタン81.BackColor = System.Drawing.Color.White
        Me.Bボタン81.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン81.Image = My.Resources.Resources._2209マーカー種81
        Me.Bボタン81.Location = New System.Drawing.Point(10, 448)
        Me.Bボタン81.Name = "Bボタン81"
        Me.Bボタン81.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン81.TabIndex = 2
        Me.Bボタン81.UseVisualStyleBackColor = False
        '
        'Bボタン82
        '
        Me.Bボタン82.BackColor = System.Drawing.Color.White
        Me.Bボタン82.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン82.Image = My.Resources.Resources._2209マーカー種82
        Me.Bボタン82.Location = New System.Drawing.Point(58, 448)
        Me.Bボタン82.Name = "Bボタン82"
        Me.Bボタン82.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン82.TabIndex = 1
        Me.Bボタン82.UseVisualStyleBackColor = False
        '
        'Bボタン83
        '
        Me.Bボタン83.BackColor = System.Drawing.Color.White
        Me.Bボタン83.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン83.Image = My.Resources.Resources._2209マーカー種83
        Me.Bボタン83.Location = New System.Drawing.Point(106, 448)
        Me.Bボタン83.Name = "Bボタン83"
        Me.Bボタン83.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン83.TabIndex = 0
        Me.Bボタン83.UseVisualStyleBackColor = False
        '
        'Bボタン102
        '
        Me.Bボタン102.BackColor = System.Drawing.Color.White
        Me.Bボタン102.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン102.Image = My.Resources.Resources._2209二重102
        Me.Bボタン102.Location = New System.Drawing.Point(297, 88)
        Me.Bボタン102.Name = "Bボタン102"
        Me.Bボタン102.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン102.TabIndex = 45
        Me.Bボタン102.UseVisualStyleBackColor = False
        '
        'Bボタン103
        '
        Me.Bボタン103.BackColor = System.Drawing.Color.White
        Me.Bボタン103.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン103.Image = My.Resources.Resources._2209二重103
        Me.Bボタン103.Location = New System.Drawing.Point(297, 133)
        Me.Bボタン103.Name = "Bボタン103"
        Me.Bボタン103.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン103.TabIndex = 44
        Me.Bボタン103.UseVisualStyleBackColor = False
        '
        'Bボタン104
        '
        Me.Bボタン104.BackColor = System.Drawing.Color.White
        Me.Bボタン104.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン104.Image = My.Resources.Resources._2209二重104
        Me.Bボタン104.Location = New System.Drawing.Point(297, 178)
        Me.Bボタン104.Name = "Bボタン104"
        Me.Bボタン104.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン104.TabIndex = 43
        Me.Bボタン104.UseVisualStyleBackColor = False
        '
        'Bボタン105
        '
        Me.Bボタン105.BackColor = System.Drawing.Color.White
        Me.Bボタン105.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン105.Image = My.Resources.Resources._2209二重105
        Me.Bボタン105.Location = New System.Drawing.Point(297, 223)
        Me.Bボタン105.Name = "Bボタン105"
        Me.Bボタン105.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン105.TabIndex = 42
        Me.Bボタン105.UseVisualStyleBackColor = False
        '
        'Bボタン106
        '
        Me.Bボタン106.BackColor = System.Drawing.Color.White
        Me.Bボタン106.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン106.Image = My.Resources.Resources._2209二重106
        Me.Bボタン106.Location = New System.Drawing.Point(297, 268)
        Me.Bボタン106.Name = "Bボタン106"
        Me.Bボタン106.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン106.TabIndex = 41
        Me.Bボタン106.UseVisualStyleBackColor = False
        '
        'Bボタン107
        '
        Me.Bボタン107.BackColor = System.Drawing.Color.White
        Me.Bボタン107.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン107.Image = My.Resources.Resources._2209二重107
        Me.Bボタン107.Location = New System.Drawing.Point(297, 313)
        Me.Bボタン107.Name = "Bボタン107"
        Me.Bボタン107.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン107.TabIndex = 40
        Me.Bボタン107.UseVisualStyleBackColor = False
        '
        'Bボタン108
        '
        Me.Bボタン108.BackColor = System.Drawing.Color.White
        Me.Bボタン108.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン108.Image = My.Resources.Resources._2209二重108
        Me.Bボタン108.Location = New System.Drawing.Point(297, 358)
        Me.Bボタン108.Name = "Bボタン108"
        Me.Bボタン108.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン108.TabIndex = 39
        Me.Bボタン108.UseVisualStyleBackColor = False
        '
        'Bボタン109
        '
        Me.Bボタン109.BackColor = System.Drawing.Color.White
        Me.Bボタン109.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン109.Image = My.Resources.Resources._2209二重109
        Me.Bボタン109.Location = New System.Drawing.Point(297, 403)
        Me.Bボタン109.Name = "Bボタン109"
        Me.Bボタン109.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン109.TabIndex = 38
        Me.Bボタン109.UseVisualStyleBackColor = False
        '
        'Bボタン110
        '
        Me.Bボタン110.BackColor = System.Drawing.Color.White
        Me.Bボタン110.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン110.Image = My.Resources.Resources._2209二重110
        Me.Bボタン110.Location = New System.Drawing.Point(297, 448)
        Me.Bボタン110.Name = "Bボタン110"
        Me.Bボタン110.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン110.TabIndex = 37
        Me.Bボタン110.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("BIZ UDPゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label1.Location = New System.Drawing.Point(51, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(321, 32)
        Me.Label1.TabIndex = 46
        Me.Label1.Text = "ペンを選んでください"
        '
        'Bボタン101
        '
        Me.Bボタン101.BackColor = System.Drawing.Color.White
        Me.Bボタン101.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン101.Image = My.Resources.Resources._2209二重101
        Me.Bボタン101.Location = New System.Drawing.Point(249, 88)
        Me.Bボタン101.Name = "Bボタン101"
        Me.Bボタン101.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン101.TabIndex = 49
        Me.Bボタン101.UseVisualStyleBackColor = False
        '
        'Bボタン111
        '
        Me.Bボタン111.BackColor = System.Drawing.Color.White
        Me.Bボタン111.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン111.Image = My.Resources.Resources._2209二重111
        Me.Bボタン111.Location = New System.Drawing.Point(249, 133)
        Me.Bボタン111.Name = "Bボタン111"
        Me.Bボタン111.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン111.TabIndex = 48
        Me.Bボタン111.UseVisualStyleBackColor = False
        '
        'Bボタン112
        '
        Me.Bボタン112.BackColor = System.Drawing.Color.White
        Me.Bボタン112.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン112.Image = My.Resources.Resources._2209二重112
        Me.Bボタン112.Location = New System.Drawing.Point(249, 178)
        Me.Bボタン112.Name = "Bボタン112"
        Me.Bボタン112.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン112.TabIndex = 47
        Me.Bボタン112.UseVisualStyleBackColor = False
        '
        'Bボタン201
        '
        Me.Bボタン201.BackColor = System.Drawing.Color.White
        Me.Bボタン201.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン201.Image = My.Resources.Resources._2209三重201
        Me.Bボタン201.Location = New System.Drawing.Point(345, 88)
        Me.Bボタン201.Name = "Bボタン201"
        Me.Bボタン201.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン201.TabIndex = 61
        Me.Bボタン201.UseVisualStyleBackColor = False
        '
        'Bボタン211
        '
        Me.Bボタン211.BackColor = System.Drawing.Color.White
        Me.Bボタン211.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン211.Image = My.Resources.Resources._2209三重211
        Me.Bボタン211.Location = New System.Drawing.Point(345, 133)
        Me.Bボタン211.Name = "Bボタン211"
        Me.Bボタン211.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン211.TabIndex = 60
        Me.Bボタン211.UseVisualStyleBackColor = False
        '
        'Bボタン212
        '
        Me.Bボタン212.BackColor = System.Drawing.Color.White
        Me.Bボタン212.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン212.Image = My.Resources.Resources._2209三重212
        Me.Bボタン212.Location = New System.Drawing.Point(345, 178)
        Me.Bボタン212.Name = "Bボタン212"
        Me.Bボタン212.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン212.TabIndex = 59
        Me.Bボタン212.UseVisualStyleBackColor = False
        '
        'Bボタン202
        '
        Me.Bボタン202.BackColor = System.Drawing.Color.White
        Me.Bボタン202.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン202.Image = My.Resources.Resources._2209三重202
        Me.Bボタン202.Location = New System.Drawing.Point(393, 88)
        Me.Bボタン202.Name = "Bボタン202"
        Me.Bボタン202.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン202.TabIndex = 58
        Me.Bボタン202.UseVisualStyleBackColor = False
        '
        'Bボタン203
        '
        Me.Bボタン203.BackColor = System.Drawing.Color.White
        Me.Bボタン203.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン203.Image = My.Resources.Resources._2209三重203
        Me.Bボタン203.Location = New System.Drawing.Point(393, 133)
        Me.Bボタン203.Name = "Bボタン203"
        Me.Bボタン203.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン203.TabIndex = 57
        Me.Bボタン203.UseVisualStyleBackColor = False
        '
        'Bボタン204
        '
        Me.Bボタン204.BackColor = System.Drawing.Color.White
        Me.Bボタン204.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン204.Image = My.Resources.Resources._2209三重204
        Me.Bボタン204.Location = New System.Drawing.Point(393, 178)
        Me.Bボタン204.Name = "Bボタン204"
        Me.Bボタン204.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン204.TabIndex = 56
        Me.Bボタン204.UseVisualStyleBackColor = False
        '
        'Bボタン205
        '
        Me.Bボタン205.BackColor = System.Drawing.Color.White
        Me.Bボタン205.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン205.Image = My.Resources.Resources._2209三重205
        Me.Bボタン205.Location = New System.Drawing.Point(393, 223)
        Me.Bボタン205.Name = "Bボタン205"
        Me.Bボタン205.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン205.TabIndex = 55
        Me.Bボタン205.UseVisualStyleBackColor = False
        '
        'Bボタン206
        '
        Me.Bボタン206.BackColor = System.Drawing.Color.White
        Me.Bボタン206.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン206.Image = My.Resources.Resources._2209三重206
        Me.Bボタン206.Location = New System.Drawing.Point(393, 268)
        Me.Bボタン206.Name = "Bボタン206"
        Me.Bボタン206.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン206.TabIndex = 54
        Me.Bボタン206.UseVisualStyleBackColor = False
        '
        'Bボタン207
        '
        Me.Bボタン207.BackColor = System.Drawing.Color.White
        Me.Bボタン207.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン207.Image = My.Resources.Resources._2209三重207
        Me.Bボタン207.Location = New System.Drawing.Point(393, 313)
        Me.Bボタン207.Name = "Bボタン207"
        Me.Bボタン207.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン207.TabIndex = 53
        Me.Bボタン207.UseVisualStyleBackColor = False
        '
        'Bボタン208
        '
        Me.Bボタン208.BackColor = System.Drawing.Color.White
        Me.Bボタン208.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン208.Image = My.Resources.Resources._2209三重208
        Me.Bボタン208.Location = New System.Drawing.Point(393, 358)
        Me.Bボタン208.Name = "Bボタン208"
        Me.Bボタン208.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン208.TabIndex = 52
        Me.Bボタン208.UseVisualStyleBackColor = False
        '
        'Bボタン209
        '
        Me.Bボタン209.BackColor = System.Drawing.Color.White
        Me.Bボタン209.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン209.Image = My.Resources.Resources._2209三重209
        Me.Bボタン209.Location = New System.Drawing.Point(393, 403)
        Me.Bボタン209.Name = "Bボタン209"
        Me.Bボタン209.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン209.TabIndex = 51
        Me.Bボタン209.UseVisualStyleBackColor = False
        '
        'Bボタン210
        '
        Me.Bボタン210.BackColor = System.Drawing.Color.White
        Me.Bボタン210.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Bボタン210.Image = My.Resources.Resources._2209三重210
        Me.Bボタン210.Location = New System.Drawing.Point(393, 448)
        Me.Bボタン210.Name = "Bボタン210"
        Me.Bボタン210.Size = New System.Drawing.Size(42, 39)
        Me.Bボタン210.TabIndex = 50
        Me.Bボタン210.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Font = New System.Drawing.Font("BIZ UDPゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(10, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(213, 32)
        Me.Label2.TabIndex = 62
        Me.Label2.Text = "蛍光マーカー"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Font = New System.Drawing.Font("BIZ UDPゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(249, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(186, 32)
        Me.Label3.TabIndex = 63
        Me.Label3.Text = "二重線"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ダイアログ_マーカー選択
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(456, 565)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Bボタン201)
        Me.Controls.Add(Me.Bボタン211)
        Me.Controls.Add(Me.Bボタン212)
        Me.Controls.Add(Me.Bボタン202)
        Me.Controls.Add(Me.Bボタン203)
        Me.Controls.Add(Me.Bボタン204)
        Me.Controls.Add(Me.Bボタン205)
        Me.Controls.Add(Me.Bボタン206)
        Me.Controls.Add(Me.Bボタン207)
        Me.Controls.Add(Me.Bボタン208)
        Me.Controls.Add(Me.Bボタン209)
        Me.Controls.Add(Me.Bボタン210)
        Me.Controls.Add(Me.Bボタン101)
        Me.Controls.Add(Me.Bボタン111)
        Me.Controls.Add(Me.Bボタン112)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Bボタン102)
        Me.Controls.Add(Me.Bボタン103)
        Me.Controls.Add(Me.Bボタン104)
        Me.Controls.Add(Me.Bボタン105)
        Me.Controls.Add(Me.Bボタン106)
        Me.Controls.Add(Me.Bボタン107)
        Me.Controls.Add(Me.Bボタン108)
        Me.Controls.Add(Me.Bボタン109)
        Me.Controls.Add(Me.Bボタン110)
        Me.Controls.Add(Me.Bボタン04)
        Me.Controls.Add(Me.Bボタン14)
        Me.Controls.Add(Me.Bボタン24)
        Me.Controls.Add(Me.Bボタン34)
        Me.Controls.Add(Me.Bボタン44)
        Me.Controls.Add(Me.Bボタン54)
        Me.Controls.Add(Me.Bボタン64)
        Me.Controls.Add(Me.Bボタン74)
        Me.Controls.Add(Me.Bボタン84)
        Me.Controls.Add(Me.Bボタンキャンセル)
        Me.Controls.Add(Me.Bボタン01)
        Me.Controls.Add(Me.Bボタン02)
        Me.Controls.Add(Me.Bボタン03)
        Me.Controls.Add(Me.Bボタン11)
        Me.Controls.Add(Me.Bボタン12)
        Me.Controls.Add(Me.Bボタン13)
        Me.Controls.Add(Me.Bボタン21)
        Me.Controls.Add(Me.Bボタン22)
        Me.Controls.Add(Me.Bボタン23)
        Me.Controls.Add(Me.Bボタン31)
        Me.Controls.Add(Me.Bボタン32)
        Me.Controls.Add(Me.Bボタン33)
        Me.Controls.Add(Me.Bボタン41)
        Me.Controls.Add(Me.Bボタン42)
        Me.Controls.Add(Me.Bボタン43)
        Me.Controls.Add(Me.Bボタン51)
        Me.Controls.Add(Me.Bボタン52)
        Me.Controls.Add(Me.Bボタン53)
        Me.Controls.Add(Me.Bボタン61)
        Me.Controls.Add(Me.Bボタン62)
        Me.Controls.Add(Me.Bボタン63)
        Me.Controls.Add(Me.Bボタン71)
        Me.Controls.Add(Me.Bボタン72)
        Me.Controls.Add(Me.Bボタン73)
        Me.Controls.Add(Me.Bボタン81)
        Me.Controls.Add(Me.Bボタン82)
        Me.Controls.Add(Me.Bボタン83)
        Me.Name = "ダイアログ_マーカー選択"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "ダイアログ_マーカー選択"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Bボタン83 As Button
    Friend WithEvents Bボタン82 As Button
    Friend WithEvents Bボタン81 As Button
    Friend WithEvents Bボタン71 As Button
    Friend WithEvents Bボタン72 As Button
    Friend WithEvents Bボタン73 As Button
    Friend WithEvents Bボタン61 As Button
    Friend WithEvents Bボタン62 As Button
    Friend WithEvents Bボタン63 As Button
    Friend WithEvents Bボタン51 As Button
    Friend WithEvents Bボタン52 As Button
    Friend WithEvents Bボタン53 As Button
    Friend WithEvents Bボタン41 As Button
    Friend WithEvents Bボタン42 As Button
    Friend WithEvents Bボタン43 As Button
    Friend WithEvents Bボタン31 As Button
    Friend WithEvents Bボタン32 As Button
    Friend WithEvents Bボタン33 As Button
    Friend WithEvents Bボタン21 As Button
    Friend WithEvents Bボタン22 As Button
    Friend WithEvents Bボタン23 As Button
    Friend WithEvents Bボタン11 As Button
    Friend WithEvents Bボタン12 As Button
    Friend WithEvents Bボタン13 As Button
    Friend WithEvents Bボタン01 As Button
    Friend WithEvents Bボタン02 As Button
    Friend WithEvents Bボタン03 As Button
    Friend WithEvents Bボタンキャンセル As Button
    Friend WithEvents Bボタン04 As Button
    Friend WithEvents Bボタン14 As Button
    Friend WithEvents Bボタン24 As Button
    Friend WithEvents Bボタン34 As Button
    Friend WithEvents Bボタン44 As Button
    Friend WithEvents Bボタン54 As Button
    Friend WithEvents Bボタン64 As Button
    Friend WithEvents Bボタン74 As Button
    Friend WithEvents Bボタン84 As Button
    Friend WithEvents Bボタン102 As Button
    Friend WithEvents Bボタン103 As Button
    Friend WithEvents Bボタン104 As Button
    Friend WithEvents Bボタン105 As Button
    Friend WithEvents Bボタン106 As Button
    Friend WithEvents Bボタン107 As Button
    Friend WithEvents Bボタン108 As Button
    Friend WithEvents Bボタン109 As Button
    Friend WithEvents Bボタン110 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Bボタン101 As Button
    Friend WithEvents Bボタン111 As Button
    Friend WithEvents Bボタン112 As Button
    Friend WithEvents Bボタン201 As Button
    Friend WithEvents Bボタン211 As Button
    Friend WithEvents Bボタン212 As Button
    Friend WithEvents Bボタン202 As Button
    Friend WithEvents Bボタン203 As Button
    Friend WithEvents Bボタン204 As Button
    Friend WithEvents Bボタン205 As Button
    Friend WithEvents Bボタン206 As Button
    Friend WithEvents Bボタン207 As Button
    Friend WithEvents Bボタン208 As Button
    Friend WithEvents Bボタン209 As Button
    Friend WithEvents Bボタン210 As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
End Class
