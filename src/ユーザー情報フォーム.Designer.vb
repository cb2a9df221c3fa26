<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ユーザー情報フォーム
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ユーザー情報フォーム))
        Me.B送信ボタン = New System.Windows.Forms.Button()
        Me.Fチェック = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.CH1 = New System.Windows.Forms.CheckBox()
        Me.CH2 = New System.Windows.Forms.CheckBox()
        Me.CH3 = New System.Windows.Forms.CheckBox()
        Me.CH5 = New System.Windows.Forms.CheckBox()
        Me.CH6 = New System.Windows.Forms.CheckBox()
        Me.CH4 = New System.Windows.Forms.CheckBox()
        Me.C同人 = New System.Windows.Forms.CheckBox()
        Me.L注意決済日 = New System.Windows.Forms.Label()
        Me.L注意金額 = New System.Windows.Forms.Label()
        Me.L注意注文番号 = New System.Windows.Forms.Label()
        Me.Lタイトル3決済番号 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Tx12ペイメール確認 = New System.Windows.Forms.TextBox()
        Me.Lタイトル5購入日 = New System.Windows.Forms.Label()
        Me.Lタイトル2購入メルアド = New System.Windows.Forms.Label()
        Me.tx11ペイメール = New System.Windows.Forms.TextBox()
        Me.Lタイトル1購入者 = New System.Windows.Forms.Label()
        Me.Lタイトル4支払い金額 = New System.Windows.Forms.Label()
        Me.G支払い方法 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.R2ペイ = New System.Windows.Forms.RadioButton()
        Me.R7ほか = New System.Windows.Forms.RadioButton()
        Me.R8固定 = New System.Windows.Forms.RadioButton()
        Me.R3アマ = New System.Windows.Forms.RadioButton()
        Me.R1銀行 = New System.Windows.Forms.RadioButton()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.tx13ペイ番号 = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Bチェックボタン = New System.Windows.Forms.Button()
        Me.Gアプリ選択 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Rアプリ３ = New System.Windows.Forms.RadioButton()
        Me.Rアプリ2 = New System.Windows.Forms.RadioButton()
        Me.Rアプリ4 = New System.Windows.Forms.RadioButton()
        Me.Lタイトルバー = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.G使う人欄 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Tx4受信可能アドレス = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Tx5受信可能アドレス確認 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.L注意タイトル = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Tx3使用メール確認 = New System.Windows.Forms.TextBox()
        Me.tx2使用メール = New System.Windows.Forms.TextBox()
        Me.tx1使用ネーム = New System.Windows.Forms.TextBox()
        Me.G支払い欄 = New System.Windows.Forms.GroupBox()
        Me.L注意メルアド = New System.Windows.Forms.Label()
        Me.L注意購入者名 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.tx9日 = New System.Windows.Forms.NumericUpDown()
        Me.tx6金額 = New System.Windows.Forms.TextBox()
        Me.tx8月 = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tx7年 = New System.Windows.Forms.NumericUpDown()
        Me.tx10ペイネーム = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PN支払情報 = New System.Windows.Forms.Panel()
        Me.Fチェック.SuspendLayout()
        Me.G支払い方法.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Gアプリ選択.SuspendLayout()
        Me.G使う人欄.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.G支払い欄.SuspendLayout()
        CType(Me.tx9日, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tx8月, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tx7年, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PN支払情報.SuspendLayout()
        Me.SuspendLayout()
        '
        'B送信ボタン
        '
        Me.B送信ボタン.BackColor = System.Drawing.Color.Silver
        Me.B送信ボタン.Cursor = System.Windows.Forms.Cursors.Hand
        Me.B送信ボタン.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.B送信ボタン.Font = New System.Drawing.Font("BIZ UDPゴシック", 14.25!, System.Drawing.FontStyle.Bold)
        Me.B送信ボタン.ForeColor = System.Drawing.Color.Black
        Me.B送信ボタン.Location = New System.Drawing.Point(477, 581)
        Me.B送信ボタン.Name = "B送信ボタン"
        Me.B送信ボタン.Size = New System.Drawing.Size(346, 118)
        Me.B送信ボタン.TabIndex = 47
        Me.B送信ボタン.Text = "ライセンスキー発行を申し込む"
        Me.B送信ボタン.UseVisualStyleBackColor = False
        '
        'Fチェック
        '
        Me.Fチェック.BackColor = System.Drawing.Color.Chartreuse
        Me.Fチェック.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Fチェック.Controls.Add(Me.Label23)
        Me.Fチェック.Controls.Add(Me.CH1)
        Me.Fチェック.Controls.Add(Me.CH2)
        Me.Fチェック.Controls.Add(Me.CH3)
        Me.Fチェック.Controls.Add(Me.CH5)
        Me.Fチェック.Controls.Add(Me.CH6)
        Me.Fチェック.Controls.Add(Me.CH4)
        Me.Fチェック.Location = New System.Drawing.Point(15, 417)
        Me.Fチェック.Name = "Fチェック"
        Me.Fチェック.Size = New System.Drawing.Size(446, 282)
        Me.Fチェック.TabIndex = 58
        Me.Fチェック.Visible = False
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("BIZ UDPゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Yellow
        Me.Label23.Location = New System.Drawing.Point(3, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(442, 39)
        Me.Label23.TabIndex = 85
        Me.Label23.Text = "すべての項目を読んでチェックしてください"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CH1
        '
        Me.CH1.BackColor = System.Drawing.Color.Transparent
        Me.CH1.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.CH1.ForeColor = System.Drawing.Color.Black
        Me.CH1.Location = New System.Drawing.Point(3, 42)
        Me.CH1.Name = "CH1"
        Me.CH1.Size = New System.Drawing.Size(430, 32)
        Me.CH1.TabIndex = 4
        Me.CH1.Text = "今お使いのパソコンに適合するライセンスキーを申込みます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "他のパソコンでは動きません。"
        Me.CH1.UseVisualStyleBackColor = False
        '
        'CH2
        '
        Me.CH2.BackColor = System.Drawing.Color.Transparent
        Me.CH2.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CH2.ForeColor = System.Drawing.Color.Black
        Me.CH2.Location = New System.Drawing.Point(3, 80)
        Me.CH2.Name = "CH2"
        Me.CH2.Size = New System.Drawing.Size(430, 32)
        Me.CH2.TabIndex = 12
        Me.CH2.Text = "このパソコンが壊れてもパソコンの変更ができない" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "パソコンが壊れたら再購入が必要であ" &
    "ることを理解している"
        Me.CH2.UseVisualStyleBackColor = False
        '
        'CH3
        '
        Me.CH3.BackColor = System.Drawing.Color.Transparent
        Me.CH3.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CH3.ForeColor = System.Drawing.Color.Black
        Me.CH3.Location = New System.Drawing.Point(3, 118)
        Me.CH3.Name = "CH3"
        Me.CH3.Size = New System.Drawing.Size(430, 32)
        Me.CH3.TabIndex = 17
        Me.CH3.Text = "ライセンスキーは再発行できません" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "なくしたら再購入が必要です"
        Me.CH3.UseVisualStyleBackColor = False
        '
        'CH5
        '
        Me.CH5.BackColor = System.Drawing.Color.Transparent
        Me.CH5.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CH5.ForeColor = System.Drawing.Color.Black
        Me.CH5.Location = New System.Drawing.Point(3, 156)
        Me.CH5.Name = "CH5"
        Me.CH5.Size = New System.Drawing.Size(430, 32)
        Me.CH5.TabIndex = 15
        Me.CH5.Text = "本ソフトの使用でいかなる損害が発生しても、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "花ソフトはその責任を負わないことを了承しま" &
    "す。"
        Me.CH5.UseVisualStyleBackColor = False
        '
        'CH6
        '
        Me.CH6.BackColor = System.Drawing.Color.Transparent
        Me.CH6.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CH6.ForeColor = System.Drawing.Color.Black
        Me.CH6.Location = New System.Drawing.Point(3, 194)
        Me.CH6.Name = "CH6"
        Me.CH6.Size = New System.Drawing.Size(430, 32)
        Me.CH6.TabIndex = 16
        Me.CH6.Text = "ウインドウズで利用します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "MACやその他の仮想OSでは使用しません。"
        Me.CH6.UseVisualStyleBackColor = False
        '
        'CH4
        '
        Me.CH4.BackColor = System.Drawing.Color.Transparent
        Me.CH4.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me.CH4.ForeColor = System.Drawing.Color.Black
        Me.CH4.Location = New System.Drawing.Point(3, 232)
        Me.CH4.Name = "CH4"
        Me.CH4.Size = New System.Drawing.Size(430, 32)
        Me.CH4.TabIndex = 11
        Me.CH4.Text = "ホームページの利用規約に同意し、花ソフトに" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ソフト利用に関するサポート義務がないこと" &
    "を承知しています"
        Me.CH4.UseVisualStyleBackColor = False
        '
        'C同人
        '
        Me.C同人.AutoSize = True
        Me.C同人.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.C同人.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.C同人.Location = New System.Drawing.Point(17, 53)
        Me.C同人.Name = "C同人"
        Me.C同人.Size = New System.Drawing.Size(128, 17)
        Me.C同人.TabIndex = 90
        Me.C同人.Text = "ソフトを使う人と同じ"
        Me.C同人.UseVisualStyleBackColor = True
        '
        'L注意決済日
        '
        Me.L注意決済日.AutoSize = True
        Me.L注意決済日.Font = New System.Drawing.Font("BIZ UDPゴシック", 8.0!)
        Me.L注意決済日.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.L注意決済日.Location = New System.Drawing.Point(24, 465)
        Me.L注意決済日.Name = "L注意決済日"
        Me.L注意決済日.Size = New System.Drawing.Size(290, 11)
        Me.L注意決済日.TabIndex = 89
        Me.L注意決済日.Text = "※「注文番号」はAmazonからのメールに記載されています"
        '
        'L注意金額
        '
        Me.L注意金額.AutoSize = True
        Me.L注意金額.Font = New System.Drawing.Font("BIZ UDPゴシック", 8.0!)
        Me.L注意金額.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.L注意金額.Location = New System.Drawing.Point(23, 378)
        Me.L注意金額.Name = "L注意金額"
        Me.L注意金額.Size = New System.Drawing.Size(290, 11)
        Me.L注意金額.TabIndex = 88
        Me.L注意金額.Text = "※「注文番号」はAmazonからのメールに記載されています"
        '
        'L注意注文番号
        '
        Me.L注意注文番号.AutoSize = True
        Me.L注意注文番号.Font = New System.Drawing.Font("BIZ UDPゴシック", 8.0!)
        Me.L注意注文番号.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.L注意注文番号.Location = New System.Drawing.Point(17, 303)
        Me.L注意注文番号.Name = "L注意注文番号"
        Me.L注意注文番号.Size = New System.Drawing.Size(290, 11)
        Me.L注意注文番号.TabIndex = 87
        Me.L注意注文番号.Text = "※「注文番号」はAmazonからのメールに記載されています"
        '
        'Lタイトル3決済番号
        '
        Me.Lタイトル3決済番号.AutoSize = True
        Me.Lタイトル3決済番号.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lタイトル3決済番号.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Lタイトル3決済番号.Location = New System.Drawing.Point(14, 260)
        Me.Lタイトル3決済番号.Name = "Lタイトル3決済番号"
        Me.Lタイトル3決済番号.Size = New System.Drawing.Size(213, 13)
        Me.Lタイトル3決済番号.TabIndex = 85
        Me.Lタイトル3決済番号.Text = "３．決済番号、注文番号、決済IDなど"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(36, 190)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 13)
        Me.Label1.TabIndex = 82
        Me.Label1.Text = "メールアドレス（確認用）"
        '
        'Tx12ペイメール確認
        '
        Me.Tx12ペイメール確認.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx12ペイメール確認.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Tx12ペイメール確認.Location = New System.Drawing.Point(38, 205)
        Me.Tx12ペイメール確認.Name = "Tx12ペイメール確認"
        Me.Tx12ペイメール確認.Size = New System.Drawing.Size(258, 22)
        Me.Tx12ペイメール確認.TabIndex = 83
        '
        'Lタイトル5購入日
        '
        Me.Lタイトル5購入日.AutoSize = True
        Me.Lタイトル5購入日.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lタイトル5購入日.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Lタイトル5購入日.Location = New System.Drawing.Point(14, 407)
        Me.Lタイトル5購入日.Name = "Lタイトル5購入日"
        Me.Lタイトル5購入日.Size = New System.Drawing.Size(170, 13)
        Me.Lタイトル5購入日.TabIndex = 81
        Me.Lタイトル5購入日.Text = "５．購入日、決済日、お振込日"
        '
        'Lタイトル2購入メルアド
        '
        Me.Lタイトル2購入メルアド.AutoSize = True
        Me.Lタイトル2購入メルアド.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lタイトル2購入メルアド.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Lタイトル2購入メルアド.Location = New System.Drawing.Point(18, 145)
        Me.Lタイトル2購入メルアド.Name = "Lタイトル2購入メルアド"
        Me.Lタイトル2購入メルアド.Size = New System.Drawing.Size(160, 13)
        Me.Lタイトル2購入メルアド.TabIndex = 72
        Me.Lタイトル2購入メルアド.Text = "２．購入者のメールアドレス"
        '
        'tx11ペイメール
        '
        Me.tx11ペイメール.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tx11ペイメール.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tx11ペイメール.Location = New System.Drawing.Point(38, 164)
        Me.tx11ペイメール.Name = "tx11ペイメール"
        Me.tx11ペイメール.Size = New System.Drawing.Size(258, 22)
        Me.tx11ペイメール.TabIndex = 73
        '
        'Lタイトル1購入者
        '
        Me.Lタイトル1購入者.AutoSize = True
        Me.Lタイトル1購入者.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lタイトル1購入者.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Lタイトル1購入者.Location = New System.Drawing.Point(18, 80)
        Me.Lタイトル1購入者.Name = "Lタイトル1購入者"
        Me.Lタイトル1購入者.Size = New System.Drawing.Size(100, 13)
        Me.Lタイトル1購入者.TabIndex = 80
        Me.Lタイトル1購入者.Text = "１．購入者の名前"
        '
        'Lタイトル4支払い金額
        '
        Me.Lタイトル4支払い金額.AutoSize = True
        Me.Lタイトル4支払い金額.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lタイトル4支払い金額.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Lタイトル4支払い金額.Location = New System.Drawing.Point(16, 329)
        Me.Lタイトル4支払い金額.Name = "Lタイトル4支払い金額"
        Me.Lタイトル4支払い金額.Size = New System.Drawing.Size(102, 13)
        Me.Lタイトル4支払い金額.TabIndex = 23
        Me.Lタイトル4支払い金額.Text = "４．お支払い金額"
        '
        'G支払い方法
        '
        Me.G支払い方法.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.G支払い方法.Controls.Add(Me.Label5)
        Me.G支払い方法.Controls.Add(Me.R2ペイ)
        Me.G支払い方法.Controls.Add(Me.R7ほか)
        Me.G支払い方法.Controls.Add(Me.R8固定)
        Me.G支払い方法.Controls.Add(Me.R3アマ)
        Me.G支払い方法.Controls.Add(Me.R1銀行)
        Me.G支払い方法.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.G支払い方法.Location = New System.Drawing.Point(477, 61)
        Me.G支払い方法.Name = "G支払い方法"
        Me.G支払い方法.Size = New System.Drawing.Size(147, 343)
        Me.G支払い方法.TabIndex = 62
        Me.G支払い方法.TabStop = False
        Me.G支払い方法.Text = "ご決済方法"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("BIZ UDPゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(8, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(113, 60)
        Me.Label5.TabIndex = 86
        Me.Label5.Text = "お手続き済みの" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "（お支払い済み）" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "決" &
    "済方法を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "選んでください"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'R2ペイ
        '
        Me.R2ペイ.AutoCheck = False
        Me.R2ペイ.AutoSize = True
        Me.R2ペイ.Location = New System.Drawing.Point(6, 148)
        Me.R2ペイ.Name = "R2ペイ"
        Me.R2ペイ.Size = New System.Drawing.Size(58, 16)
        Me.R2ペイ.TabIndex = 69
        Me.R2ペイ.TabStop = True
        Me.R2ペイ.Text = "PayPal"
        Me.R2ペイ.UseVisualStyleBackColor = True
        '
        'R7ほか
        '
        Me.R7ほか.AutoCheck = False
        Me.R7ほか.AutoSize = True
        Me.R7ほか.Location = New System.Drawing.Point(6, 173)
        Me.R7ほか.Name = "R7ほか"
        Me.R7ほか.Size = New System.Drawing.Size(112, 16)
        Me.R7ほか.TabIndex = 68
        Me.R7ほか.TabStop = True
        Me.R7ほか.Text = "その他の決済方法"
        Me.R7ほか.UseVisualStyleBackColor = True
        '
        'R8固定
        '
        Me.R8固定.AutoCheck = False
        Me.R8固定.AutoSize = True
        Me.R8固定.Enabled = False
        Me.R8固定.Location = New System.Drawing.Point(11, 314)
        Me.R8固定.Name = "R8固定"
        Me.R8固定.Size = New System.Drawing.Size(96, 16)
        Me.R8固定.TabIndex = 67
        Me.R8固定.TabStop = True
        Me.R8固定.Text = "PC固有の情報"
        Me.R8固定.UseVisualStyleBackColor = True
        '
        'R3アマ
        '
        Me.R3アマ.AutoCheck = False
        Me.R3アマ.AutoSize = True
        Me.R3アマ.Location = New System.Drawing.Point(6, 124)
        Me.R3アマ.Name = "R3アマ"
        Me.R3アマ.Size = New System.Drawing.Size(63, 16)
        Me.R3アマ.TabIndex = 61
        Me.R3アマ.TabStop = True
        Me.R3アマ.Text = "Amazon"
        Me.R3アマ.UseVisualStyleBackColor = True
        '
        'R1銀行
        '
        Me.R1銀行.AutoCheck = False
        Me.R1銀行.AutoSize = True
        Me.R1銀行.Location = New System.Drawing.Point(6, 102)
        Me.R1銀行.Name = "R1銀行"
        Me.R1銀行.Size = New System.Drawing.Size(71, 16)
        Me.R1銀行.TabIndex = 59
        Me.R1銀行.TabStop = True
        Me.R1銀行.Text = "銀行振込"
        Me.R1銀行.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("BIZ UDPゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(7, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(428, 30)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "『ソフトを使う人』 の情報を記入"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label10.Font = New System.Drawing.Font("BIZ UDPゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(11, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(299, 30)
        Me.Label10.TabIndex = 38
        Me.Label10.Text = "『お支払い情報』 を記入"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tx13ペイ番号
        '
        Me.tx13ペイ番号.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tx13ペイ番号.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tx13ペイ番号.Location = New System.Drawing.Point(20, 278)
        Me.tx13ペイ番号.Name = "tx13ペイ番号"
        Me.tx13ペイ番号.Size = New System.Drawing.Size(243, 22)
        Me.tx13ペイ番号.TabIndex = 71
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Bチェックボタン)
        Me.Panel1.Controls.Add(Me.Gアプリ選択)
        Me.Panel1.Controls.Add(Me.Lタイトルバー)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.G使う人欄)
        Me.Panel1.Controls.Add(Me.G支払い欄)
        Me.Panel1.Controls.Add(Me.B送信ボタン)
        Me.Panel1.Controls.Add(Me.Fチェック)
        Me.Panel1.Controls.Add(Me.G支払い方法)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(974, 724)
        Me.Panel1.TabIndex = 71
        '
        'Bチェックボタン
        '
        Me.Bチェックボタン.BackColor = System.Drawing.Color.Yellow
        Me.Bチェックボタン.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Bチェックボタン.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Bチェックボタン.Font = New System.Drawing.Font("BIZ UDPゴシック", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Bチェックボタン.ForeColor = System.Drawing.Color.Black
        Me.Bチェックボタン.Location = New System.Drawing.Point(477, 518)
        Me.Bチェックボタン.Name = "Bチェックボタン"
        Me.Bチェックボタン.Size = New System.Drawing.Size(147, 57)
        Me.Bチェックボタン.TabIndex = 86
        Me.Bチェックボタン.Text = "　　全部" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "◀　チェックする"
        Me.Bチェックボタン.UseVisualStyleBackColor = False
        '
        'Gアプリ選択
        '
        Me.Gアプリ選択.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Gアプリ選択.Controls.Add(Me.Label6)
        Me.Gアプリ選択.Controls.Add(Me.Rアプリ３)
        Me.Gアプリ選択.Controls.Add(Me.Rアプリ2)
        Me.Gアプリ選択.Controls.Add(Me.Rアプリ4)
        Me.Gアプリ選択.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Gアプリ選択.Location = New System.Drawing.Point(488, 454)
        Me.Gアプリ選択.Name = "Gアプリ選択"
        Me.Gアプリ選択.Size = New System.Drawing.Size(370, 216)
        Me.Gアプリ選択.TabIndex = 85
        Me.Gアプリ選択.TabStop = False
        Me.Gアプリ選択.Text = "ご利用のアプリを選ぶ"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("BIZ UDPゴシック", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(18, 32)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(315, 21)
        Me.Label6.TabIndex = 87
        Me.Label6.Text = "ご利用のアプリを選んでください"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Rアプリ３
        '
        Me.Rアプリ３.AutoCheck = False
        Me.Rアプリ３.AutoSize = True
        Me.Rアプリ３.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rアプリ３.Font = New System.Drawing.Font("Meiryo UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rアプリ３.Location = New System.Drawing.Point(49, 147)
        Me.Rアプリ３.Name = "Rアプリ３"
        Me.Rアプリ３.Size = New System.Drawing.Size(94, 28)
        Me.Rアプリ３.TabIndex = 69
        Me.Rアプリ３.TabStop = True
        Me.Rアプリ３.Text = "えびす算"
        Me.Rアプリ３.UseVisualStyleBackColor = True
        '
        'Rアプリ2
        '
        Me.Rアプリ2.AutoCheck = False
        Me.Rアプリ2.AutoSize = True
        Me.Rアプリ2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rアプリ2.Font = New System.Drawing.Font("Meiryo UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rアプリ2.Location = New System.Drawing.Point(49, 106)
        Me.Rアプリ2.Name = "Rアプリ2"
        Me.Rアプリ2.Size = New System.Drawing.Size(203, 28)
        Me.Rアプリ2.TabIndex = 61
        Me.Rアプリ2.TabStop = True
        Me.Rアプリ2.Text = "工事写真エクスプローラ"
        Me.Rアプリ2.UseVisualStyleBackColor = True
        '
        'Rアプリ4
        '
        Me.Rアプリ4.AutoCheck = False
        Me.Rアプリ4.AutoSize = True
        Me.Rアプリ4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Rアプリ4.Font = New System.Drawing.Font("Meiryo UI", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Rアプリ4.Location = New System.Drawing.Point(49, 68)
        Me.Rアプリ4.Name = "Rアプリ4"
        Me.Rアプリ4.Size = New System.Drawing.Size(95, 28)
        Me.Rアプリ4.TabIndex = 59
        Me.Rアプリ4.TabStop = True
        Me.Rアプリ4.Text = "工程さん"
        Me.Rアプリ4.UseVisualStyleBackColor = True
        '
        'Lタイトルバー
        '
        Me.Lタイトルバー.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Lタイトルバー.Dock = System.Windows.Forms.DockStyle.Top
        Me.Lタイトルバー.Font = New System.Drawing.Font("BIZ UDPゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Lタイトルバー.ForeColor = System.Drawing.Color.White
        Me.Lタイトルバー.Location = New System.Drawing.Point(0, 0)
        Me.Lタイトルバー.Name = "Lタイトルバー"
        Me.Lタイトルバー.Size = New System.Drawing.Size(970, 51)
        Me.Lタイトルバー.TabIndex = 84
        Me.Lタイトルバー.Text = "工事写真エクスプローラのライセンスキーWEB申請"
        Me.Lタイトルバー.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Silver
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Font = New System.Drawing.Font("BIZ UDPゴシック", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(833, 581)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(122, 118)
        Me.Button2.TabIndex = 57
        Me.Button2.Text = "キャンセル"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'G使う人欄
        '
        Me.G使う人欄.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.G使う人欄.Controls.Add(Me.GroupBox1)
        Me.G使う人欄.Controls.Add(Me.Label8)
        Me.G使う人欄.Controls.Add(Me.Label20)
        Me.G使う人欄.Controls.Add(Me.L注意タイトル)
        Me.G使う人欄.Controls.Add(Me.Label4)
        Me.G使う人欄.Controls.Add(Me.Tx3使用メール確認)
        Me.G使う人欄.Controls.Add(Me.Label11)
        Me.G使う人欄.Controls.Add(Me.tx2使用メール)
        Me.G使う人欄.Controls.Add(Me.tx1使用ネーム)
        Me.G使う人欄.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.G使う人欄.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.G使う人欄.ForeColor = System.Drawing.Color.Black
        Me.G使う人欄.Location = New System.Drawing.Point(15, 61)
        Me.G使う人欄.Name = "G使う人欄"
        Me.G使う人欄.Size = New System.Drawing.Size(446, 343)
        Me.G使う人欄.TabIndex = 83
        Me.G使う人欄.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Tx4受信可能アドレス)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Tx5受信可能アドレス確認)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 161)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(413, 176)
        Me.GroupBox1.TabIndex = 87
        Me.GroupBox1.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.Location = New System.Drawing.Point(28, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(357, 36)
        Me.Label9.TabIndex = 72
        Me.Label9.Text = "迷惑メールにも入らずに消滅するトラブルが発生しています。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "弊社のメールシステムの更新により大幅に" &
    "改善されましたが" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "セキュリティの厳しいメールをお使いの場合はご記入お願いしま" &
    "す。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(30, 46)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(351, 13)
        Me.Label12.TabIndex = 71
        Me.Label12.Text = "GMAIL等の届きやすいメールアドレスも併記してください。"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("BIZ UDPゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(49, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(318, 26)
        Me.Label2.TabIndex = 70
        Me.Label2.Text = "セキュリティの厳しいメールアドレスの場合"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tx4受信可能アドレス
        '
        Me.Tx4受信可能アドレス.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx4受信可能アドレス.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Tx4受信可能アドレス.Location = New System.Drawing.Point(191, 114)
        Me.Tx4受信可能アドレス.Name = "Tx4受信可能アドレス"
        Me.Tx4受信可能アドレス.Size = New System.Drawing.Size(216, 22)
        Me.Tx4受信可能アドレス.TabIndex = 66
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(38, 143)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(144, 13)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "メールアドレス（確認用）"
        '
        'Tx5受信可能アドレス確認
        '
        Me.Tx5受信可能アドレス確認.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx5受信可能アドレス確認.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Tx5受信可能アドレス確認.Location = New System.Drawing.Point(191, 137)
        Me.Tx5受信可能アドレス確認.Name = "Tx5受信可能アドレス確認"
        Me.Tx5受信可能アドレス確認.Size = New System.Drawing.Size(216, 22)
        Me.Tx5受信可能アドレス確認.TabIndex = 69
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(18, 119)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(156, 13)
        Me.Label7.TabIndex = 67
        Me.Label7.Text = "届きやすいメールアドレス"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label8.Location = New System.Drawing.Point(73, 86)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "使う人のお名前"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold)
        Me.Label20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label20.Location = New System.Drawing.Point(32, 140)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(144, 13)
        Me.Label20.TabIndex = 56
        Me.Label20.Text = "メールアドレス（確認用）"
        '
        'L注意タイトル
        '
        Me.L注意タイトル.AutoSize = True
        Me.L注意タイトル.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(238, Byte), Integer), CType(CType(249, Byte), Integer))
        Me.L注意タイトル.Font = New System.Drawing.Font("BIZ UDPゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.L注意タイトル.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.L注意タイトル.Location = New System.Drawing.Point(20, 54)
        Me.L注意タイトル.Name = "L注意タイトル"
        Me.L注意タイトル.Size = New System.Drawing.Size(399, 16)
        Me.L注意タイトル.TabIndex = 82
        Me.L注意タイトル.Text = "※必ず 「使う人のパソコン」 からWEB申請してください"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("BIZ UDPゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(55, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(81, 115)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "メールアドレス"
        '
        'Tx3使用メール確認
        '
        Me.Tx3使用メール確認.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Tx3使用メール確認.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.Tx3使用メール確認.Location = New System.Drawing.Point(196, 135)
        Me.Tx3使用メール確認.Name = "Tx3使用メール確認"
        Me.Tx3使用メール確認.Size = New System.Drawing.Size(229, 22)
        Me.Tx3使用メール確認.TabIndex = 57
        '
        'tx2使用メール
        '
        Me.tx2使用メール.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tx2使用メール.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.tx2使用メール.Location = New System.Drawing.Point(196, 110)
        Me.tx2使用メール.Name = "tx2使用メール"
        Me.tx2使用メール.Size = New System.Drawing.Size(229, 22)
        Me.tx2使用メール.TabIndex = 2
        '
        'tx1使用ネーム
        '
        Me.tx1使用ネーム.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tx1使用ネーム.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.tx1使用ネーム.Location = New System.Drawing.Point(196, 81)
        Me.tx1使用ネーム.Name = "tx1使用ネーム"
        Me.tx1使用ネーム.Size = New System.Drawing.Size(188, 22)
        Me.tx1使用ネーム.TabIndex = 1
        '
        'G支払い欄
        '
        Me.G支払い欄.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(253, Byte), Integer), CType(CType(231, Byte), Integer))
        Me.G支払い欄.Controls.Add(Me.L注意メルアド)
        Me.G支払い欄.Controls.Add(Me.L注意購入者名)
        Me.G支払い欄.Controls.Add(Me.C同人)
        Me.G支払い欄.Controls.Add(Me.L注意決済日)
        Me.G支払い欄.Controls.Add(Me.L注意金額)
        Me.G支払い欄.Controls.Add(Me.L注意注文番号)
        Me.G支払い欄.Controls.Add(Me.Lタイトル3決済番号)
        Me.G支払い欄.Controls.Add(Me.Label1)
        Me.G支払い欄.Controls.Add(Me.Tx12ペイメール確認)
        Me.G支払い欄.Controls.Add(Me.Lタイトル5購入日)
        Me.G支払い欄.Controls.Add(Me.Label10)
        Me.G支払い欄.Controls.Add(Me.Lタイトル2購入メルアド)
        Me.G支払い欄.Controls.Add(Me.tx11ペイメール)
        Me.G支払い欄.Controls.Add(Me.Lタイトル1購入者)
        Me.G支払い欄.Controls.Add(Me.Lタイトル4支払い金額)
        Me.G支払い欄.Controls.Add(Me.tx13ペイ番号)
        Me.G支払い欄.Controls.Add(Me.Label15)
        Me.G支払い欄.Controls.Add(Me.tx9日)
        Me.G支払い欄.Controls.Add(Me.tx6金額)
        Me.G支払い欄.Controls.Add(Me.tx8月)
        Me.G支払い欄.Controls.Add(Me.Label16)
        Me.G支払い欄.Controls.Add(Me.tx7年)
        Me.G支払い欄.Controls.Add(Me.tx10ペイネーム)
        Me.G支払い欄.Controls.Add(Me.Label14)
        Me.G支払い欄.Controls.Add(Me.Label17)
        Me.G支払い欄.Location = New System.Drawing.Point(639, 61)
        Me.G支払い欄.Name = "G支払い欄"
        Me.G支払い欄.Size = New System.Drawing.Size(316, 489)
        Me.G支払い欄.TabIndex = 81
        Me.G支払い欄.TabStop = False
        '
        'L注意メルアド
        '
        Me.L注意メルアド.AutoSize = True
        Me.L注意メルアド.Font = New System.Drawing.Font("BIZ UDPゴシック", 8.0!)
        Me.L注意メルアド.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.L注意メルアド.Location = New System.Drawing.Point(23, 229)
        Me.L注意メルアド.Name = "L注意メルアド"
        Me.L注意メルアド.Size = New System.Drawing.Size(290, 11)
        Me.L注意メルアド.TabIndex = 92
        Me.L注意メルアド.Text = "※「注文番号」はAmazonからのメールに記載されています"
        '
        'L注意購入者名
        '
        Me.L注意購入者名.AutoSize = True
        Me.L注意購入者名.Font = New System.Drawing.Font("BIZ UDPゴシック", 8.0!)
        Me.L注意購入者名.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.L注意購入者名.Location = New System.Drawing.Point(23, 124)
        Me.L注意購入者名.Name = "L注意購入者名"
        Me.L注意購入者名.Size = New System.Drawing.Size(290, 11)
        Me.L注意購入者名.TabIndex = 91
        Me.L注意購入者名.Text = "※「注文番号」はAmazonからのメールに記載されています"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(102, 432)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 12)
        Me.Label15.TabIndex = 44
        Me.Label15.Text = "年"
        '
        'tx9日
        '
        Me.tx9日.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tx9日.Location = New System.Drawing.Point(194, 430)
        Me.tx9日.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.tx9日.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tx9日.Name = "tx9日"
        Me.tx9日.Size = New System.Drawing.Size(50, 25)
        Me.tx9日.TabIndex = 10
        Me.tx9日.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tx9日.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'tx6金額
        '
        Me.tx6金額.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tx6金額.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.tx6金額.Location = New System.Drawing.Point(26, 346)
        Me.tx6金額.Name = "tx6金額"
        Me.tx6金額.Size = New System.Drawing.Size(159, 26)
        Me.tx6金額.TabIndex = 7
        Me.tx6金額.Text = "0"
        Me.tx6金額.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'tx8月
        '
        Me.tx8月.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tx8月.Location = New System.Drawing.Point(124, 430)
        Me.tx8月.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.tx8月.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tx8月.Name = "tx8月"
        Me.tx8月.Size = New System.Drawing.Size(50, 25)
        Me.tx8月.TabIndex = 9
        Me.tx8月.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tx8月.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(175, 432)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(17, 12)
        Me.Label16.TabIndex = 45
        Me.Label16.Text = "月"
        '
        'tx7年
        '
        Me.tx7年.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tx7年.Location = New System.Drawing.Point(20, 430)
        Me.tx7年.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.tx7年.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.tx7年.Name = "tx7年"
        Me.tx7年.Size = New System.Drawing.Size(80, 25)
        Me.tx7年.TabIndex = 8
        Me.tx7年.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tx7年.Value = New Decimal(New Integer() {2023, 0, 0, 0})
        '
        'tx10ペイネーム
        '
        Me.tx10ペイネーム.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tx10ペイネーム.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.tx10ペイネーム.Location = New System.Drawing.Point(20, 99)
        Me.tx10ペイネーム.Name = "tx10ペイネーム"
        Me.tx10ペイネーム.Size = New System.Drawing.Size(243, 22)
        Me.tx10ペイネーム.TabIndex = 5
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(192, 354)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 12)
        Me.Label14.TabIndex = 40
        Me.Label14.Text = "円（税込）"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(250, 432)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 12)
        Me.Label17.TabIndex = 46
        Me.Label17.Text = "日"
        '
        'PN支払情報
        '
        Me.PN支払情報.BackColor = System.Drawing.SystemColors.Control
        Me.PN支払情報.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PN支払情報.Controls.Add(Me.Panel1)
        Me.PN支払情報.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PN支払情報.Location = New System.Drawing.Point(0, 0)
        Me.PN支払情報.Name = "PN支払情報"
        Me.PN支払情報.Size = New System.Drawing.Size(978, 728)
        Me.PN支払情報.TabIndex = 63
        '
        'ユーザー情報フォーム
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(978, 728)
        Me.ControlBox = False
        Me.Controls.Add(Me.PN支払情報)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ユーザー情報フォーム"
        Me.Text = "花ソフトのライセンスキーＷＥＢ申請フォーム"
        Me.Fチェック.ResumeLayout(False)
        Me.G支払い方法.ResumeLayout(False)
        Me.G支払い方法.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Gアプリ選択.ResumeLayout(False)
        Me.Gアプリ選択.PerformLayout()
        Me.G使う人欄.ResumeLayout(False)
        Me.G使う人欄.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.G支払い欄.ResumeLayout(False)
        Me.G支払い欄.PerformLayout()
        CType(Me.tx9日, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tx8月, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tx7年, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PN支払情報.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents B送信ボタン As Button
    Friend WithEvents Fチェック As FlowLayoutPanel
    Friend WithEvents CH1 As CheckBox
    Friend WithEvents CH2 As CheckBox
    Friend WithEvents CH3 As CheckBox
    Friend WithEvents CH5 As CheckBox
    Friend WithEvents CH6 As CheckBox
    Friend WithEvents CH4 As CheckBox
    Friend WithEvents C同人 As CheckBox
    Friend WithEvents L注意決済日 As Label
    Friend WithEvents L注意金額 As Label
    Friend WithEvents L注意注文番号 As Label
    Friend WithEvents Lタイトル3決済番号 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Tx12ペイメール確認 As TextBox
    Friend WithEvents Lタイトル5購入日 As Label
    Friend WithEvents Lタイトル2購入メルアド As Label
    Friend WithEvents tx11ペイメール As TextBox
    Friend WithEvents Lタイトル1購入者 As Label
    Friend WithEvents Lタイトル4支払い金額 As Label
    Friend WithEvents G支払い方法 As GroupBox
    Friend WithEvents R7ほか As RadioButton
    Friend WithEvents R8固定 As RadioButton
    Friend WithEvents R3アマ As RadioButton
    Friend WithEvents R1銀行 As RadioButton
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents tx13ペイ番号 As TextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label23 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents G使う人欄 As GroupBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Tx3使用メール確認 As TextBox
    Friend WithEvents tx2使用メール As TextBox
    Friend WithEvents tx1使用ネーム As TextBox
    Friend WithEvents L注意タイトル As Label
    Friend WithEvents G支払い欄 As GroupBox
    Friend WithEvents Label15 As Label
    Friend WithEvents tx9日 As NumericUpDown
    Friend WithEvents tx6金額 As TextBox
    Friend WithEvents tx8月 As NumericUpDown
    Friend WithEvents Label16 As Label
    Friend WithEvents tx7年 As NumericUpDown
    Friend WithEvents tx10ペイネーム As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents PN支払情報 As Panel
    Friend WithEvents Label12 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Tx5受信可能アドレス確認 As TextBox
    Friend WithEvents Tx4受信可能アドレス As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Lタイトルバー As Label
    Friend WithEvents R2ペイ As RadioButton
    Friend WithEvents Gアプリ選択 As GroupBox
    Friend WithEvents Rアプリ３ As RadioButton
    Friend WithEvents Rアプリ2 As RadioButton
    Friend WithEvents Rアプリ4 As RadioButton
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Bチェックボタン As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents L注意購入者名 As Label
    Friend WithEvents L注意メルアド As Label
End Class
