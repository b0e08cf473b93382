Namespace 幕クル編集用
Partial Class hyoji
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.haikei = New System.Windows.Forms.PictureBox
        Me.syubetsu0 = New System.Windows.Forms.PictureBox
        Me.ikisaki0 = New System.Windows.Forms.PictureBox
        Me.Llist1 = New System.Windows.Forms.ListBox
        Me.Llist2 = New System.Windows.Forms.ListBox
        Me.syuima = New System.Windows.Forms.TextBox
        Me.ikiima = New System.Windows.Forms.TextBox
        Me.syuzoka = New System.Windows.Forms.TextBox
        Me.ikizoka = New System.Windows.Forms.TextBox
        Me.LEDflg1 = New System.Windows.Forms.TextBox
        Me.makudoflg = New System.Windows.Forms.TextBox
        Me.ANflg = New System.Windows.Forms.TextBox
        Me.log = New System.Windows.Forms.TextBox
        Me.zahyoS = New System.Windows.Forms.TextBox
        Me.zahyoI = New System.Windows.Forms.TextBox
        Me.haikeiPic = New System.Windows.Forms.PictureBox
        Me.haikei2 = New System.Windows.Forms.PictureBox
        Me.log2 = New System.Windows.Forms.TextBox
        Me.Llist3 = New System.Windows.Forms.ListBox
        Me.makudoflg2 = New System.Windows.Forms.TextBox
        Me.log00 = New System.Windows.Forms.TextBox
        Me.haikeiA = New System.Windows.Forms.PictureBox
        Me.haikeiB = New System.Windows.Forms.PictureBox
        Me.LEDflg2 = New System.Windows.Forms.TextBox
        Me.flgzido = New System.Windows.Forms.TextBox
        Me.dataL = New System.Windows.Forms.ListBox
        Me.namaeH = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.uset = New System.Windows.Forms.Button
        Me.dset = New System.Windows.Forms.Button
        Me.oset = New System.Windows.Forms.Button
        Me.nset = New System.Windows.Forms.Button
        Me.fset = New System.Windows.Forms.Button
        Me.log1 = New System.Windows.Forms.TextBox
        Me.select1 = New System.Windows.Forms.TextBox
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.koko = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Button26 = New System.Windows.Forms.Button
        Me.Button25 = New System.Windows.Forms.Button
        Me.Label24 = New System.Windows.Forms.Label
        Me.Button23 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.Button24 = New System.Windows.Forms.Button
        Me.eiwa = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.ikihen = New System.Windows.Forms.Button
        Me.syuhen = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.Button19 = New System.Windows.Forms.Button
        Me.Button18 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.yoko2 = New System.Windows.Forms.TextBox
        Me.tate2 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.sukima1 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.yoko1 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.tate1 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.komai = New System.Windows.Forms.TextBox
        Me.komai2 = New System.Windows.Forms.TextBox
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.samu = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Button15 = New System.Windows.Forms.Button
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.datanamae = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.samga = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Button27 = New System.Windows.Forms.Button
        CType(Me.haikei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.syubetsu0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ikisaki0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.haikeiPic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.haikei2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.haikeiA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.haikeiB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.samga, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'haikei
        '
        Me.haikei.BackColor = System.Drawing.SystemColors.Window
        Me.haikei.Location = New System.Drawing.Point(382, 12)
        Me.haikei.Name = "haikei"
        Me.haikei.Size = New System.Drawing.Size(140, 59)
        Me.haikei.TabIndex = 0
        Me.haikei.TabStop = False
        '
        'syubetsu0
        '
        Me.syubetsu0.Location = New System.Drawing.Point(0, 0)
        Me.syubetsu0.Name = "syubetsu0"
        Me.syubetsu0.Size = New System.Drawing.Size(160, 50)
        Me.syubetsu0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.syubetsu0.TabIndex = 1
        Me.syubetsu0.TabStop = False
        '
        'ikisaki0
        '
        Me.ikisaki0.Location = New System.Drawing.Point(0, 0)
        Me.ikisaki0.Name = "ikisaki0"
        Me.ikisaki0.Size = New System.Drawing.Size(152, 49)
        Me.ikisaki0.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ikisaki0.TabIndex = 2
        Me.ikisaki0.TabStop = False
        '
        'Llist1
        '
        Me.Llist1.FormattingEnabled = True
        Me.Llist1.ItemHeight = 12
        Me.Llist1.Location = New System.Drawing.Point(12, 587)
        Me.Llist1.Name = "Llist1"
        Me.Llist1.Size = New System.Drawing.Size(464, 28)
        Me.Llist1.TabIndex = 6
        '
        'Llist2
        '
        Me.Llist2.FormattingEnabled = True
        Me.Llist2.ItemHeight = 12
        Me.Llist2.Location = New System.Drawing.Point(11, 621)
        Me.Llist2.Name = "Llist2"
        Me.Llist2.Size = New System.Drawing.Size(464, 28)
        Me.Llist2.TabIndex = 7
        '
        'syuima
        '
        Me.syuima.Location = New System.Drawing.Point(14, 562)
        Me.syuima.Name = "syuima"
        Me.syuima.Size = New System.Drawing.Size(55, 19)
        Me.syuima.TabIndex = 8
        '
        'ikiima
        '
        Me.ikiima.Location = New System.Drawing.Point(75, 562)
        Me.ikiima.Name = "ikiima"
        Me.ikiima.Size = New System.Drawing.Size(55, 19)
        Me.ikiima.TabIndex = 9
        '
        'syuzoka
        '
        Me.syuzoka.Location = New System.Drawing.Point(147, 562)
        Me.syuzoka.Name = "syuzoka"
        Me.syuzoka.Size = New System.Drawing.Size(84, 19)
        Me.syuzoka.TabIndex = 10
        '
        'ikizoka
        '
        Me.ikizoka.Location = New System.Drawing.Point(237, 562)
        Me.ikizoka.Name = "ikizoka"
        Me.ikizoka.Size = New System.Drawing.Size(86, 19)
        Me.ikizoka.TabIndex = 11
        '
        'LEDflg1
        '
        Me.LEDflg1.Location = New System.Drawing.Point(329, 562)
        Me.LEDflg1.Name = "LEDflg1"
        Me.LEDflg1.Size = New System.Drawing.Size(30, 19)
        Me.LEDflg1.TabIndex = 12
        '
        'makudoflg
        '
        Me.makudoflg.Location = New System.Drawing.Point(365, 562)
        Me.makudoflg.Name = "makudoflg"
        Me.makudoflg.Size = New System.Drawing.Size(35, 19)
        Me.makudoflg.TabIndex = 13
        '
        'ANflg
        '
        Me.ANflg.Location = New System.Drawing.Point(147, 537)
        Me.ANflg.Name = "ANflg"
        Me.ANflg.Size = New System.Drawing.Size(83, 19)
        Me.ANflg.TabIndex = 14
        '
        'log
        '
        Me.log.Location = New System.Drawing.Point(240, 537)
        Me.log.Name = "log"
        Me.log.Size = New System.Drawing.Size(77, 19)
        Me.log.TabIndex = 15
        '
        'zahyoS
        '
        Me.zahyoS.Location = New System.Drawing.Point(147, 512)
        Me.zahyoS.Name = "zahyoS"
        Me.zahyoS.Size = New System.Drawing.Size(83, 19)
        Me.zahyoS.TabIndex = 16
        '
        'zahyoI
        '
        Me.zahyoI.Location = New System.Drawing.Point(237, 512)
        Me.zahyoI.Name = "zahyoI"
        Me.zahyoI.Size = New System.Drawing.Size(83, 19)
        Me.zahyoI.TabIndex = 17
        '
        'haikeiPic
        '
        Me.haikeiPic.BackColor = System.Drawing.Color.Transparent
        Me.haikeiPic.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.haikeiPic.Location = New System.Drawing.Point(0, 0)
        Me.haikeiPic.Name = "haikeiPic"
        Me.haikeiPic.Size = New System.Drawing.Size(400, 140)
        Me.haikeiPic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.haikeiPic.TabIndex = 18
        Me.haikeiPic.TabStop = False
        Me.haikeiPic.Visible = False
        '
        'haikei2
        '
        Me.haikei2.BackColor = System.Drawing.SystemColors.Window
        Me.haikei2.Location = New System.Drawing.Point(382, 146)
        Me.haikei2.Name = "haikei2"
        Me.haikei2.Size = New System.Drawing.Size(160, 50)
        Me.haikei2.TabIndex = 19
        Me.haikei2.TabStop = False
        '
        'log2
        '
        Me.log2.Location = New System.Drawing.Point(506, 537)
        Me.log2.Name = "log2"
        Me.log2.Size = New System.Drawing.Size(88, 19)
        Me.log2.TabIndex = 20
        '
        'Llist3
        '
        Me.Llist3.FormattingEnabled = True
        Me.Llist3.ItemHeight = 12
        Me.Llist3.Location = New System.Drawing.Point(11, 655)
        Me.Llist3.Name = "Llist3"
        Me.Llist3.Size = New System.Drawing.Size(464, 16)
        Me.Llist3.TabIndex = 21
        '
        'makudoflg2
        '
        Me.makudoflg2.Location = New System.Drawing.Point(366, 537)
        Me.makudoflg2.Name = "makudoflg2"
        Me.makudoflg2.Size = New System.Drawing.Size(34, 19)
        Me.makudoflg2.TabIndex = 22
        '
        'log00
        '
        Me.log00.Location = New System.Drawing.Point(415, 537)
        Me.log00.Name = "log00"
        Me.log00.Size = New System.Drawing.Size(88, 19)
        Me.log00.TabIndex = 23
        '
        'haikeiA
        '
        Me.haikeiA.BackColor = System.Drawing.Color.Transparent
        Me.haikeiA.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.haikeiA.InitialImage = Nothing
        Me.haikeiA.Location = New System.Drawing.Point(445, 156)
        Me.haikeiA.Name = "haikeiA"
        Me.haikeiA.Size = New System.Drawing.Size(146, 41)
        Me.haikeiA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.haikeiA.TabIndex = 25
        Me.haikeiA.TabStop = False
        '
        'haikeiB
        '
        Me.haikeiB.BackColor = System.Drawing.Color.Transparent
        Me.haikeiB.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.haikeiB.InitialImage = Nothing
        Me.haikeiB.Location = New System.Drawing.Point(0, 0)
        Me.haikeiB.Name = "haikeiB"
        Me.haikeiB.Size = New System.Drawing.Size(146, 41)
        Me.haikeiB.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.haikeiB.TabIndex = 26
        Me.haikeiB.TabStop = False
        '
        'LEDflg2
        '
        Me.LEDflg2.Location = New System.Drawing.Point(329, 537)
        Me.LEDflg2.Name = "LEDflg2"
        Me.LEDflg2.Size = New System.Drawing.Size(30, 19)
        Me.LEDflg2.TabIndex = 27
        '
        'flgzido
        '
        Me.flgzido.Location = New System.Drawing.Point(17, 537)
        Me.flgzido.Name = "flgzido"
        Me.flgzido.Size = New System.Drawing.Size(52, 19)
        Me.flgzido.TabIndex = 28
        '
        'dataL
        '
        Me.dataL.FormattingEnabled = True
        Me.dataL.ItemHeight = 12
        Me.dataL.Location = New System.Drawing.Point(11, 7)
        Me.dataL.Name = "dataL"
        Me.dataL.Size = New System.Drawing.Size(226, 196)
        Me.dataL.TabIndex = 29
        '
        'namaeH
        '
        Me.namaeH.Location = New System.Drawing.Point(11, 209)
        Me.namaeH.Name = "namaeH"
        Me.namaeH.Size = New System.Drawing.Size(226, 19)
        Me.namaeH.TabIndex = 30
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(237, 208)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(73, 20)
        Me.Button1.TabIndex = 31
        Me.Button1.Text = "決定"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(249, 6)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(110, 29)
        Me.Button2.TabIndex = 32
        Me.Button2.Text = "画像再読み込み"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(249, 44)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(110, 29)
        Me.Button3.TabIndex = 33
        Me.Button3.Text = "位置調整"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(249, 82)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(110, 28)
        Me.Button4.TabIndex = 34
        Me.Button4.Text = "新規追加"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'uset
        '
        Me.uset.Location = New System.Drawing.Point(11, 234)
        Me.uset.Name = "uset"
        Me.uset.Size = New System.Drawing.Size(48, 21)
        Me.uset.TabIndex = 35
        Me.uset.Text = "上り"
        Me.uset.UseVisualStyleBackColor = True
        '
        'dset
        '
        Me.dset.Location = New System.Drawing.Point(58, 234)
        Me.dset.Name = "dset"
        Me.dset.Size = New System.Drawing.Size(47, 21)
        Me.dset.TabIndex = 36
        Me.dset.Text = "下り"
        Me.dset.UseVisualStyleBackColor = True
        '
        'oset
        '
        Me.oset.Location = New System.Drawing.Point(173, 234)
        Me.oset.Name = "oset"
        Me.oset.Size = New System.Drawing.Size(70, 21)
        Me.oset.TabIndex = 37
        Me.oset.Text = "非営業"
        Me.oset.UseVisualStyleBackColor = True
        '
        'nset
        '
        Me.nset.Location = New System.Drawing.Point(242, 234)
        Me.nset.Name = "nset"
        Me.nset.Size = New System.Drawing.Size(68, 21)
        Me.nset.TabIndex = 38
        Me.nset.Text = "無効"
        Me.nset.UseVisualStyleBackColor = True
        '
        'fset
        '
        Me.fset.Location = New System.Drawing.Point(104, 234)
        Me.fset.Name = "fset"
        Me.fset.Size = New System.Drawing.Size(70, 21)
        Me.fset.TabIndex = 39
        Me.fset.Text = "上下共通"
        Me.fset.UseVisualStyleBackColor = True
        '
        'log1
        '
        Me.log1.Location = New System.Drawing.Point(365, 512)
        Me.log1.Name = "log1"
        Me.log1.Size = New System.Drawing.Size(219, 19)
        Me.log1.TabIndex = 40
        '
        'select1
        '
        Me.select1.Location = New System.Drawing.Point(382, 492)
        Me.select1.Name = "select1"
        Me.select1.Size = New System.Drawing.Size(79, 19)
        Me.select1.TabIndex = 41
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(249, 176)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(110, 28)
        Me.Button10.TabIndex = 42
        Me.Button10.Text = "データ選択画面"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(249, 149)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(110, 28)
        Me.Button11.TabIndex = 43
        Me.Button11.Text = "保存"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'koko
        '
        Me.koko.BackColor = System.Drawing.SystemColors.Control
        Me.koko.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.koko.Font = New System.Drawing.Font("MS UI Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.koko.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.koko.Location = New System.Drawing.Point(359, 23)
        Me.koko.Name = "koko"
        Me.koko.Size = New System.Drawing.Size(20, 19)
        Me.koko.TabIndex = 44
        Me.koko.Text = "●"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(112, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "データ名称"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button26)
        Me.GroupBox1.Controls.Add(Me.Button25)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Button23)
        Me.GroupBox1.Controls.Add(Me.Button22)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Button24)
        Me.GroupBox1.Controls.Add(Me.eiwa)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.ikihen)
        Me.GroupBox1.Controls.Add(Me.syuhen)
        Me.GroupBox1.Controls.Add(Me.Button21)
        Me.GroupBox1.Controls.Add(Me.Button20)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Button19)
        Me.GroupBox1.Controls.Add(Me.Button18)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.yoko2)
        Me.GroupBox1.Controls.Add(Me.tate2)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.sukima1)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.yoko1)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.tate1)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.komai)
        Me.GroupBox1.Controls.Add(Me.komai2)
        Me.GroupBox1.Controls.Add(Me.Button17)
        Me.GroupBox1.Controls.Add(Me.Button16)
        Me.GroupBox1.Controls.Add(Me.samu)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Button15)
        Me.GroupBox1.Controls.Add(Me.Button14)
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.Button12)
        Me.GroupBox1.Controls.Add(Me.Button9)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.Button6)
        Me.GroupBox1.Controls.Add(Me.Button5)
        Me.GroupBox1.Controls.Add(Me.datanamae)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.samga)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 261)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(611, 225)
        Me.GroupBox1.TabIndex = 46
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "全体の設定"
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(562, 34)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(40, 20)
        Me.Button26.TabIndex = 102
        Me.Button26.Text = "不可"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(562, 15)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(40, 20)
        Me.Button25.TabIndex = 101
        Me.Button25.Text = "可"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(513, 19)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(53, 12)
        Me.Label24.TabIndex = 100
        Me.Label24.Text = "自動動作"
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(462, 16)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(31, 20)
        Me.Button23.TabIndex = 99
        Me.Button23.Text = "無"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(432, 16)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(31, 20)
        Me.Button22.TabIndex = 98
        Me.Button22.Text = "有"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(383, 20)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(53, 12)
        Me.Label23.TabIndex = 97
        Me.Label23.Text = "背景画像"
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(99, 196)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(68, 19)
        Me.Button24.TabIndex = 96
        Me.Button24.Text = "入力確定"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'eiwa
        '
        Me.eiwa.Location = New System.Drawing.Point(6, 196)
        Me.eiwa.Name = "eiwa"
        Me.eiwa.Size = New System.Drawing.Size(87, 19)
        Me.eiwa.TabIndex = 95
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(4, 169)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(158, 24)
        Me.Label22.TabIndex = 94
        Me.Label22.Text = "交互表示切替時間" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "表示種類「交互切替」のみ有効"
        '
        'ikihen
        '
        Me.ikihen.Location = New System.Drawing.Point(534, 199)
        Me.ikihen.Name = "ikihen"
        Me.ikihen.Size = New System.Drawing.Size(68, 20)
        Me.ikihen.TabIndex = 93
        Me.ikihen.TabStop = False
        Me.ikihen.Text = "入力確定"
        Me.ikihen.UseVisualStyleBackColor = True
        '
        'syuhen
        '
        Me.syuhen.Location = New System.Drawing.Point(310, 199)
        Me.syuhen.Name = "syuhen"
        Me.syuhen.Size = New System.Drawing.Size(68, 20)
        Me.syuhen.TabIndex = 92
        Me.syuhen.TabStop = False
        Me.syuhen.Text = "入力確定"
        Me.syuhen.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(571, 153)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(31, 20)
        Me.Button21.TabIndex = 91
        Me.Button21.TabStop = False
        Me.Button21.Text = "無"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(541, 153)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(31, 20)
        Me.Button20.TabIndex = 90
        Me.Button20.TabStop = False
        Me.Button20.Text = "有"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(541, 142)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(41, 12)
        Me.Label21.TabIndex = 89
        Me.Label21.Text = "窓画像"
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(347, 153)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(31, 20)
        Me.Button19.TabIndex = 88
        Me.Button19.TabStop = False
        Me.Button19.Text = "無"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(317, 153)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(31, 20)
        Me.Button18.TabIndex = 87
        Me.Button18.TabStop = False
        Me.Button18.Text = "有"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(317, 142)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 12)
        Me.Label20.TabIndex = 86
        Me.Label20.Text = "窓画像"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(519, 202)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(11, 12)
        Me.Label19.TabIndex = 85
        Me.Label19.Text = "0"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'yoko2
        '
        Me.yoko2.Location = New System.Drawing.Point(561, 179)
        Me.yoko2.Name = "yoko2"
        Me.yoko2.Size = New System.Drawing.Size(41, 19)
        Me.yoko2.TabIndex = 84
        Me.yoko2.TabStop = False
        '
        'tate2
        '
        Me.tate2.Location = New System.Drawing.Point(489, 179)
        Me.tate2.Name = "tate2"
        Me.tate2.Size = New System.Drawing.Size(41, 19)
        Me.tate2.TabIndex = 82
        Me.tate2.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(430, 202)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 12)
        Me.Label18.TabIndex = 81
        Me.Label18.Text = "サイズ隙間"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(531, 182)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(29, 12)
        Me.Label17.TabIndex = 80
        Me.Label17.Text = "×横"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(436, 182)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 12)
        Me.Label16.TabIndex = 79
        Me.Label16.Text = "サイズ・縦"
        '
        'sukima1
        '
        Me.sukima1.Location = New System.Drawing.Point(265, 199)
        Me.sukima1.Name = "sukima1"
        Me.sukima1.Size = New System.Drawing.Size(41, 19)
        Me.sukima1.TabIndex = 78
        Me.sukima1.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(200, 202)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 12)
        Me.Label15.TabIndex = 77
        Me.Label15.Text = "サイズ・隙間"
        '
        'yoko1
        '
        Me.yoko1.Location = New System.Drawing.Point(337, 179)
        Me.yoko1.Name = "yoko1"
        Me.yoko1.Size = New System.Drawing.Size(41, 19)
        Me.yoko1.TabIndex = 76
        Me.yoko1.TabStop = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(308, 182)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 75
        Me.Label14.Text = "×横"
        '
        'tate1
        '
        Me.tate1.Location = New System.Drawing.Point(265, 179)
        Me.tate1.Name = "tate1"
        Me.tate1.Size = New System.Drawing.Size(41, 19)
        Me.tate1.TabIndex = 74
        Me.tate1.TabStop = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(212, 182)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 12)
        Me.Label13.TabIndex = 73
        Me.Label13.Text = "サイズ・縦"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(519, 142)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(11, 12)
        Me.Label12.TabIndex = 72
        Me.Label12.Text = "0"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(295, 142)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(11, 12)
        Me.Label11.TabIndex = 71
        Me.Label11.Text = "0"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(412, 163)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(77, 12)
        Me.Label10.TabIndex = 70
        Me.Label10.Text = "初期表示番号"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(441, 142)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 12)
        Me.Label9.TabIndex = 69
        Me.Label9.Text = "最大コマ"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(439, 121)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(91, 14)
        Me.Label8.TabIndex = 68
        Me.Label8.Text = "行先表示側情報"
        '
        'komai
        '
        Me.komai.Location = New System.Drawing.Point(265, 159)
        Me.komai.Name = "komai"
        Me.komai.Size = New System.Drawing.Size(41, 19)
        Me.komai.TabIndex = 67
        Me.komai.TabStop = False
        '
        'komai2
        '
        Me.komai2.Location = New System.Drawing.Point(489, 159)
        Me.komai2.Name = "komai2"
        Me.komai2.Size = New System.Drawing.Size(41, 19)
        Me.komai2.TabIndex = 66
        Me.komai2.TabStop = False
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(324, 16)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(44, 20)
        Me.Button17.TabIndex = 65
        Me.Button17.TabStop = False
        Me.Button17.Text = "確定"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(102, 119)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(65, 20)
        Me.Button16.TabIndex = 64
        Me.Button16.TabStop = False
        Me.Button16.Text = "入力確定"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'samu
        '
        Me.samu.Location = New System.Drawing.Point(6, 139)
        Me.samu.Name = "samu"
        Me.samu.Size = New System.Drawing.Size(160, 19)
        Me.samu.TabIndex = 63
        Me.samu.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(188, 163)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 12)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "初期表示番号"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(217, 142)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(46, 12)
        Me.Label6.TabIndex = 61
        Me.Label6.Text = "最大コマ"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Location = New System.Drawing.Point(215, 121)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 14)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "種別表示側情報"
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(476, 82)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(74, 20)
        Me.Button15.TabIndex = 59
        Me.Button15.TabStop = False
        Me.Button15.Text = "発車標風"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(400, 82)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(75, 20)
        Me.Button14.TabIndex = 58
        Me.Button14.TabStop = False
        Me.Button14.Text = "高速回転"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(476, 63)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(74, 20)
        Me.Button13.TabIndex = 57
        Me.Button13.TabStop = False
        Me.Button13.Text = "１コマ停止"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(400, 63)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(75, 20)
        Me.Button12.TabIndex = 56
        Me.Button12.TabStop = False
        Me.Button12.Text = "ノーマル"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button9.Location = New System.Drawing.Point(400, 44)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(151, 20)
        Me.Button9.TabIndex = 55
        Me.Button9.TabStop = False
        Me.Button9.Text = "巻き上げｽﾀｰﾄ"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(172, 82)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(151, 20)
        Me.Button8.TabIndex = 54
        Me.Button8.TabStop = False
        Me.Button8.Text = "分割・行先LED・交互切替"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(172, 63)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(151, 20)
        Me.Button7.TabIndex = 53
        Me.Button7.TabStop = False
        Me.Button7.Text = "分割・行先LED"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(248, 44)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 20)
        Me.Button6.TabIndex = 52
        Me.Button6.TabStop = False
        Me.Button6.Text = "分割表示"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(172, 44)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 20)
        Me.Button5.TabIndex = 51
        Me.Button5.TabStop = False
        Me.Button5.Text = "単体表示"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'datanamae
        '
        Me.datanamae.Location = New System.Drawing.Point(173, 16)
        Me.datanamae.Name = "datanamae"
        Me.datanamae.Size = New System.Drawing.Size(149, 19)
        Me.datanamae.TabIndex = 50
        Me.datanamae.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(341, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 12)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "動作タイプ"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(113, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "表示種類"
        '
        'samga
        '
        Me.samga.Location = New System.Drawing.Point(6, 18)
        Me.samga.Name = "samga"
        Me.samga.Size = New System.Drawing.Size(100, 100)
        Me.samga.TabIndex = 47
        Me.samga.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 124)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 12)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "サムネイル画像名"
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(249, 109)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(110, 28)
        Me.Button27.TabIndex = 47
        Me.Button27.Text = "削除"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'hyoji
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(626, 488)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.koko)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.select1)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.log1)
        Me.Controls.Add(Me.fset)
        Me.Controls.Add(Me.nset)
        Me.Controls.Add(Me.oset)
        Me.Controls.Add(Me.dset)
        Me.Controls.Add(Me.uset)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.namaeH)
        Me.Controls.Add(Me.dataL)
        Me.Controls.Add(Me.flgzido)
        Me.Controls.Add(Me.LEDflg2)
        Me.ikisaki0.Controls.Add(Me.haikeiB)
        Me.haikei2.Controls.Add(Me.ikisaki0)
        Me.syubetsu0.Controls.Add(Me.haikeiA)
        Me.Controls.Add(Me.haikei)
        Me.Controls.Add(Me.haikei2)
        Me.Controls.Add(Me.log00)
        Me.Controls.Add(Me.makudoflg2)
        Me.Controls.Add(Me.Llist3)
        Me.Controls.Add(Me.log2)
        Me.Controls.Add(Me.zahyoI)
        Me.Controls.Add(Me.zahyoS)
        Me.Controls.Add(Me.log)
        Me.Controls.Add(Me.ANflg)
        Me.Controls.Add(Me.makudoflg)
        Me.Controls.Add(Me.LEDflg1)
        Me.Controls.Add(Me.ikizoka)
        Me.Controls.Add(Me.syuzoka)
        Me.Controls.Add(Me.ikiima)
        Me.Controls.Add(Me.syuima)
        Me.Controls.Add(Me.Llist2)
        Me.Controls.Add(Me.Llist1)
        Me.haikei.Controls.Add(Me.syubetsu0)
        Me.Controls.Add(Me.haikeiPic)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "hyoji"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "編集メイン画面"
        CType(Me.haikei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.syubetsu0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ikisaki0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.haikeiPic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.haikei2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.haikeiA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.haikeiB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.samga, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
