Partial Class 印刷神算指
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.labP数 = New System.Windows.Forms.Label
        Me.txtP数 = New System.Windows.Forms.TextBox
        Me.lab尺寸 = New System.Windows.Forms.Label
        Me.txt宽 = New System.Windows.Forms.TextBox
        Me.lab宽 = New System.Windows.Forms.Label
        Me.txt高 = New System.Windows.Forms.TextBox
        Me.lab高 = New System.Windows.Forms.Label
        Me.txt数量 = New System.Windows.Forms.TextBox
        Me.lab乘号 = New System.Windows.Forms.Label
        Me.lab数量 = New System.Windows.Forms.Label
        Me.lab本 = New System.Windows.Forms.Label
        Me.CBx击凸 = New System.Windows.Forms.CheckBox
        Me.CBx烫金 = New System.Windows.Forms.CheckBox
        Me.CBx骑马订 = New System.Windows.Forms.CheckBox
        Me.CBx过胶 = New System.Windows.Forms.CheckBox
        Me.CBxUV油 = New System.Windows.Forms.CheckBox
        Me.CBx锁线胶装 = New System.Windows.Forms.CheckBox
        Me.CBx压纹 = New System.Windows.Forms.CheckBox
        Me.lab单价 = New System.Windows.Forms.Label
        Me.lab总价 = New System.Windows.Forms.Label
        Me.txt单价 = New System.Windows.Forms.TextBox
        Me.txt总价 = New System.Windows.Forms.TextBox
        Me.lab元 = New System.Windows.Forms.Label
        Me.lab元总价 = New System.Windows.Forms.Label
        Me.btn计算 = New System.Windows.Forms.Button
        Me.txt清空 = New System.Windows.Forms.Button
        Me.lab封面 = New System.Windows.Forms.Label
        Me.txt封面 = New System.Windows.Forms.TextBox
        Me.lab克 = New System.Windows.Forms.Label
        Me.txt内页 = New System.Windows.Forms.TextBox
        Me.lab内页 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txt版费 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txt封面纸费 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txt工艺 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txt注册码 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.btn自定义版费纸费 = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.txt自定义版费 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txt自定义封面 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txt自定义内页 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txt内页纸费 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txt骑订或锁线费 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.txt自定义锁线 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.txt自定义工艺 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'labP数
        '
        Me.labP数.AutoSize = True
        Me.labP数.Location = New System.Drawing.Point(22, 37)
        Me.labP数.Name = "labP数"
        Me.labP数.Size = New System.Drawing.Size(35, 12)
        Me.labP数.TabIndex = 0
        Me.labP数.Text = "P数："
        '
        'txtP数
        '
        Me.txtP数.AutoCompleteCustomSource.AddRange(New String() {"12", "16", "20", "24", "28", "32", "36", "40", "44", "48", "52", "56", "60", "64", "68", "72", "76", "80", "84", "88", "92", "96", "100", "104", "108", "112", "116", "120", "124", "128", "132", "136", "140", "144", "148", "152", "156", "160", "164", "168", "172", "176", "180", "184", "188", "192", "196", "200"})
        Me.txtP数.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtP数.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtP数.Location = New System.Drawing.Point(60, 31)
        Me.txtP数.Name = "txtP数"
        Me.txtP数.Size = New System.Drawing.Size(151, 21)
        Me.txtP数.TabIndex = 1
        '
        'lab尺寸
        '
        Me.lab尺寸.AutoSize = True
        Me.lab尺寸.Location = New System.Drawing.Point(15, 69)
        Me.lab尺寸.Name = "lab尺寸"
        Me.lab尺寸.Size = New System.Drawing.Size(41, 12)
        Me.lab尺寸.TabIndex = 2
        Me.lab尺寸.Text = "尺寸："
        '
        'txt宽
        '
        Me.txt宽.AutoCompleteCustomSource.AddRange(New String() {"19", "25", "21", "28.5", "23", "30.5", "24", "34", "42"})
        Me.txt宽.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txt宽.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txt宽.Location = New System.Drawing.Point(60, 62)
        Me.txt宽.Name = "txt宽"
        Me.txt宽.Size = New System.Drawing.Size(49, 21)
        Me.txt宽.TabIndex = 3
        '
        'lab宽
        '
        Me.lab宽.AutoSize = True
        Me.lab宽.Location = New System.Drawing.Point(109, 67)
        Me.lab宽.Name = "lab宽"
        Me.lab宽.Size = New System.Drawing.Size(17, 12)
        Me.lab宽.TabIndex = 4
        Me.lab宽.Text = "宽"
        '
        'txt高
        '
        Me.txt高.AutoCompleteCustomSource.AddRange(New String() {"19", "25", "21", "28.5", "23", "30.5", "24", "32", "34"})
        Me.txt高.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txt高.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txt高.Location = New System.Drawing.Point(169, 62)
        Me.txt高.Name = "txt高"
        Me.txt高.Size = New System.Drawing.Size(49, 21)
        Me.txt高.TabIndex = 5
        '
        'lab高
        '
        Me.lab高.AutoSize = True
        Me.lab高.Location = New System.Drawing.Point(221, 68)
        Me.lab高.Name = "lab高"
        Me.lab高.Size = New System.Drawing.Size(17, 12)
        Me.lab高.TabIndex = 6
        Me.lab高.Text = "高"
        '
        'txt数量
        '
        Me.txt数量.AutoCompleteCustomSource.AddRange(New String() {"500", "1000", "1500", "2000", "2500", "3000", "3500", "4000", "4500", "5000"})
        Me.txt数量.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txt数量.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txt数量.Location = New System.Drawing.Point(60, 124)
        Me.txt数量.Name = "txt数量"
        Me.txt数量.Size = New System.Drawing.Size(158, 21)
        Me.txt数量.TabIndex = 7
        '
        'lab乘号
        '
        Me.lab乘号.AutoSize = True
        Me.lab乘号.Location = New System.Drawing.Point(138, 69)
        Me.lab乘号.Name = "lab乘号"
        Me.lab乘号.Size = New System.Drawing.Size(11, 12)
        Me.lab乘号.TabIndex = 8
        Me.lab乘号.Text = "*"
        '
        'lab数量
        '
        Me.lab数量.AutoSize = True
        Me.lab数量.Location = New System.Drawing.Point(14, 130)
        Me.lab数量.Name = "lab数量"
        Me.lab数量.Size = New System.Drawing.Size(41, 12)
        Me.lab数量.TabIndex = 9
        Me.lab数量.Text = "数量："
        '
        'lab本
        '
        Me.lab本.AutoSize = True
        Me.lab本.Location = New System.Drawing.Point(221, 127)
        Me.lab本.Name = "lab本"
        Me.lab本.Size = New System.Drawing.Size(17, 12)
        Me.lab本.TabIndex = 10
        Me.lab本.Text = "本"
        '
        'CBx击凸
        '
        Me.CBx击凸.AutoSize = True
        Me.CBx击凸.Location = New System.Drawing.Point(38, 218)
        Me.CBx击凸.Name = "CBx击凸"
        Me.CBx击凸.Size = New System.Drawing.Size(48, 16)
        Me.CBx击凸.TabIndex = 12
        Me.CBx击凸.Text = "击凸"
        Me.CBx击凸.UseVisualStyleBackColor = True
        '
        'CBx烫金
        '
        Me.CBx烫金.AutoSize = True
        Me.CBx烫金.Location = New System.Drawing.Point(38, 252)
        Me.CBx烫金.Name = "CBx烫金"
        Me.CBx烫金.Size = New System.Drawing.Size(48, 16)
        Me.CBx烫金.TabIndex = 13
        Me.CBx烫金.Text = "烫金"
        Me.CBx烫金.UseVisualStyleBackColor = True
        '
        'CBx骑马订
        '
        Me.CBx骑马订.AutoSize = True
        Me.CBx骑马订.Location = New System.Drawing.Point(38, 288)
        Me.CBx骑马订.Name = "CBx骑马订"
        Me.CBx骑马订.Size = New System.Drawing.Size(60, 16)
        Me.CBx骑马订.TabIndex = 16
        Me.CBx骑马订.Text = "骑马订"
        Me.CBx骑马订.UseVisualStyleBackColor = True
        '
        'CBx过胶
        '
        Me.CBx过胶.AutoSize = True
        Me.CBx过胶.Location = New System.Drawing.Point(38, 181)
        Me.CBx过胶.Name = "CBx过胶"
        Me.CBx过胶.Size = New System.Drawing.Size(48, 16)
        Me.CBx过胶.TabIndex = 18
        Me.CBx过胶.Text = "过胶"
        Me.CBx过胶.UseVisualStyleBackColor = True
        '
        'CBxUV油
        '
        Me.CBxUV油.AutoSize = True
        Me.CBxUV油.Location = New System.Drawing.Point(161, 218)
        Me.CBxUV油.Name = "CBxUV油"
        Me.CBxUV油.Size = New System.Drawing.Size(48, 16)
        Me.CBxUV油.TabIndex = 20
        Me.CBxUV油.Text = "UV油"
        Me.CBxUV油.UseVisualStyleBackColor = True
        '
        'CBx锁线胶装
        '
        Me.CBx锁线胶装.AutoSize = True
        Me.CBx锁线胶装.Location = New System.Drawing.Point(161, 252)
        Me.CBx锁线胶装.Name = "CBx锁线胶装"
        Me.CBx锁线胶装.Size = New System.Drawing.Size(72, 16)
        Me.CBx锁线胶装.TabIndex = 23
        Me.CBx锁线胶装.Text = "锁线胶装"
        Me.CBx锁线胶装.UseVisualStyleBackColor = True
        '
        'CBx压纹
        '
        Me.CBx压纹.AutoSize = True
        Me.CBx压纹.Location = New System.Drawing.Point(161, 181)
        Me.CBx压纹.Name = "CBx压纹"
        Me.CBx压纹.Size = New System.Drawing.Size(48, 16)
        Me.CBx压纹.TabIndex = 26
        Me.CBx压纹.Text = "压纹"
        Me.CBx压纹.UseVisualStyleBackColor = True
        '
        'lab单价
        '
        Me.lab单价.AutoSize = True
        Me.lab单价.Location = New System.Drawing.Point(321, 30)
        Me.lab单价.Name = "lab单价"
        Me.lab单价.Size = New System.Drawing.Size(41, 12)
        Me.lab单价.TabIndex = 29
        Me.lab单价.Text = "单价："
        '
        'lab总价
        '
        Me.lab总价.AutoSize = True
        Me.lab总价.Location = New System.Drawing.Point(321, 57)
        Me.lab总价.Name = "lab总价"
        Me.lab总价.Size = New System.Drawing.Size(41, 12)
        Me.lab总价.TabIndex = 30
        Me.lab总价.Text = "总价："
        '
        'txt单价
        '
        Me.txt单价.Location = New System.Drawing.Point(375, 27)
        Me.txt单价.Name = "txt单价"
        Me.txt单价.Size = New System.Drawing.Size(122, 21)
        Me.txt单价.TabIndex = 31
        '
        'txt总价
        '
        Me.txt总价.Location = New System.Drawing.Point(375, 54)
        Me.txt总价.Name = "txt总价"
        Me.txt总价.Size = New System.Drawing.Size(122, 21)
        Me.txt总价.TabIndex = 32
        '
        'lab元
        '
        Me.lab元.AutoSize = True
        Me.lab元.Location = New System.Drawing.Point(503, 30)
        Me.lab元.Name = "lab元"
        Me.lab元.Size = New System.Drawing.Size(35, 12)
        Me.lab元.TabIndex = 33
        Me.lab元.Text = "元/本"
        '
        'lab元总价
        '
        Me.lab元总价.AutoSize = True
        Me.lab元总价.Location = New System.Drawing.Point(503, 60)
        Me.lab元总价.Name = "lab元总价"
        Me.lab元总价.Size = New System.Drawing.Size(17, 12)
        Me.lab元总价.TabIndex = 34
        Me.lab元总价.Text = "元"
        '
        'btn计算
        '
        Me.btn计算.Location = New System.Drawing.Point(287, 407)
        Me.btn计算.Name = "btn计算"
        Me.btn计算.Size = New System.Drawing.Size(251, 23)
        Me.btn计算.TabIndex = 35
        Me.btn计算.Text = "计算结果"
        Me.btn计算.UseVisualStyleBackColor = True
        Me.btn计算.Visible = False
        '
        'txt清空
        '
        Me.txt清空.Location = New System.Drawing.Point(289, 484)
        Me.txt清空.Name = "txt清空"
        Me.txt清空.Size = New System.Drawing.Size(250, 23)
        Me.txt清空.TabIndex = 36
        Me.txt清空.Text = "清空"
        Me.txt清空.UseVisualStyleBackColor = True
        '
        'lab封面
        '
        Me.lab封面.AutoSize = True
        Me.lab封面.Location = New System.Drawing.Point(16, 95)
        Me.lab封面.Name = "lab封面"
        Me.lab封面.Size = New System.Drawing.Size(41, 12)
        Me.lab封面.TabIndex = 37
        Me.lab封面.Text = "封面："
        '
        'txt封面
        '
        Me.txt封面.AutoCompleteCustomSource.AddRange(New String() {"300", "250", "200"})
        Me.txt封面.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txt封面.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txt封面.Location = New System.Drawing.Point(60, 89)
        Me.txt封面.Name = "txt封面"
        Me.txt封面.Size = New System.Drawing.Size(49, 21)
        Me.txt封面.TabIndex = 38
        '
        'lab克
        '
        Me.lab克.AutoSize = True
        Me.lab克.Location = New System.Drawing.Point(109, 91)
        Me.lab克.Name = "lab克"
        Me.lab克.Size = New System.Drawing.Size(17, 12)
        Me.lab克.TabIndex = 39
        Me.lab克.Text = "克"
        '
        'txt内页
        '
        Me.txt内页.AutoCompleteCustomSource.AddRange(New String() {"250", "200", "157"})
        Me.txt内页.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txt内页.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txt内页.Location = New System.Drawing.Point(169, 86)
        Me.txt内页.Name = "txt内页"
        Me.txt内页.Size = New System.Drawing.Size(49, 21)
        Me.txt内页.TabIndex = 40
        '
        'lab内页
        '
        Me.lab内页.AutoSize = True
        Me.lab内页.Location = New System.Drawing.Point(130, 91)
        Me.lab内页.Name = "lab内页"
        Me.lab内页.Size = New System.Drawing.Size(29, 12)
        Me.lab内页.TabIndex = 41
        Me.lab内页.Text = "内页"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(221, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 12)
        Me.Label1.TabIndex = 42
        Me.Label1.Text = "克"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(216, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(11, 12)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "P"
        '
        'txt版费
        '
        Me.txt版费.Location = New System.Drawing.Point(375, 85)
        Me.txt版费.Name = "txt版费"
        Me.txt版费.Size = New System.Drawing.Size(122, 21)
        Me.txt版费.TabIndex = 44
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(321, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(41, 12)
        Me.Label3.TabIndex = 45
        Me.Label3.Text = "版费："
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(298, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 12)
        Me.Label4.TabIndex = 46
        Me.Label4.Text = "封面纸费："
        '
        'txt封面纸费
        '
        Me.txt封面纸费.Location = New System.Drawing.Point(375, 114)
        Me.txt封面纸费.Name = "txt封面纸费"
        Me.txt封面纸费.Size = New System.Drawing.Size(122, 21)
        Me.txt封面纸费.TabIndex = 47
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(309, 198)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "工艺费："
        '
        'txt工艺
        '
        Me.txt工艺.Location = New System.Drawing.Point(375, 194)
        Me.txt工艺.Name = "txt工艺"
        Me.txt工艺.Size = New System.Drawing.Size(122, 21)
        Me.txt工艺.TabIndex = 51
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 375)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 12)
        Me.Label6.TabIndex = 53
        Me.Label6.Text = "注册码："
        '
        'txt注册码
        '
        Me.txt注册码.Location = New System.Drawing.Point(67, 372)
        Me.txt注册码.Name = "txt注册码"
        Me.txt注册码.Size = New System.Drawing.Size(189, 21)
        Me.txt注册码.TabIndex = 54
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(67, 445)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(189, 23)
        Me.Button2.TabIndex = 55
        Me.Button2.Text = "输入注册码使用软件"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'btn自定义版费纸费
        '
        Me.btn自定义版费纸费.Location = New System.Drawing.Point(289, 445)
        Me.btn自定义版费纸费.Name = "btn自定义版费纸费"
        Me.btn自定义版费纸费.Size = New System.Drawing.Size(250, 23)
        Me.btn自定义版费纸费.TabIndex = 56
        Me.btn自定义版费纸费.Text = "自定义费用"
        Me.btn自定义版费纸费.UseVisualStyleBackColor = True
        Me.btn自定义版费纸费.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(286, 231)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(77, 12)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "自定义版费："
        Me.Label7.Visible = False
        '
        'txt自定义版费
        '
        Me.txt自定义版费.Location = New System.Drawing.Point(375, 225)
        Me.txt自定义版费.Name = "txt自定义版费"
        Me.txt自定义版费.Size = New System.Drawing.Size(122, 21)
        Me.txt自定义版费.TabIndex = 58
        Me.txt自定义版费.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(503, 228)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 12)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "元/套："
        Me.Label8.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(286, 260)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(77, 12)
        Me.Label9.TabIndex = 60
        Me.Label9.Text = "自定义封面："
        Me.Label9.Visible = False
        '
        'txt自定义封面
        '
        Me.txt自定义封面.Location = New System.Drawing.Point(375, 257)
        Me.txt自定义封面.Name = "txt自定义封面"
        Me.txt自定义封面.Size = New System.Drawing.Size(122, 21)
        Me.txt自定义封面.TabIndex = 61
        Me.txt自定义封面.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(503, 260)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 12)
        Me.Label10.TabIndex = 62
        Me.Label10.Text = "元/张："
        Me.Label10.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(286, 289)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(77, 12)
        Me.Label11.TabIndex = 63
        Me.Label11.Text = "自定义内页："
        Me.Label11.Visible = False
        '
        'txt自定义内页
        '
        Me.txt自定义内页.Location = New System.Drawing.Point(375, 287)
        Me.txt自定义内页.Name = "txt自定义内页"
        Me.txt自定义内页.Size = New System.Drawing.Size(122, 21)
        Me.txt自定义内页.TabIndex = 64
        Me.txt自定义内页.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(503, 291)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 12)
        Me.Label12.TabIndex = 65
        Me.Label12.Text = "元/张："
        Me.Label12.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(503, 92)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(17, 12)
        Me.Label13.TabIndex = 66
        Me.Label13.Text = "元"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(503, 117)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(17, 12)
        Me.Label14.TabIndex = 67
        Me.Label14.Text = "元"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(503, 196)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(17, 12)
        Me.Label15.TabIndex = 68
        Me.Label15.Text = "元"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(298, 145)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 12)
        Me.Label16.TabIndex = 69
        Me.Label16.Text = "内页纸费："
        '
        'txt内页纸费
        '
        Me.txt内页纸费.Location = New System.Drawing.Point(376, 142)
        Me.txt内页纸费.Name = "txt内页纸费"
        Me.txt内页纸费.Size = New System.Drawing.Size(122, 21)
        Me.txt内页纸费.TabIndex = 70
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(504, 145)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(17, 12)
        Me.Label17.TabIndex = 71
        Me.Label17.Text = "元"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(273, 173)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(89, 12)
        Me.Label18.TabIndex = 72
        Me.Label18.Text = "骑订或锁线费："
        '
        'txt骑订或锁线费
        '
        Me.txt骑订或锁线费.Location = New System.Drawing.Point(376, 168)
        Me.txt骑订或锁线费.Name = "txt骑订或锁线费"
        Me.txt骑订或锁线费.Size = New System.Drawing.Size(122, 21)
        Me.txt骑订或锁线费.TabIndex = 73
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(504, 173)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(17, 12)
        Me.Label19.TabIndex = 74
        Me.Label19.Text = "元"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(67, 407)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(189, 23)
        Me.Button3.TabIndex = 75
        Me.Button3.Text = "提取验证码"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(67, 484)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(189, 23)
        Me.Button4.TabIndex = 76
        Me.Button4.Text = "快速，高额贷款业务"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(286, 321)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(77, 12)
        Me.Label20.TabIndex = 77
        Me.Label20.Text = "自定义锁线："
        Me.Label20.Visible = False
        '
        'txt自定义锁线
        '
        Me.txt自定义锁线.Location = New System.Drawing.Point(376, 316)
        Me.txt自定义锁线.Name = "txt自定义锁线"
        Me.txt自定义锁线.Size = New System.Drawing.Size(122, 21)
        Me.txt自定义锁线.TabIndex = 78
        Me.txt自定义锁线.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(504, 321)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(47, 12)
        Me.Label21.TabIndex = 79
        Me.Label21.Text = "元/手："
        Me.Label21.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(285, 350)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 12)
        Me.Label22.TabIndex = 80
        Me.Label22.Text = "自定义工艺："
        Me.Label22.Visible = False
        '
        'txt自定义工艺
        '
        Me.txt自定义工艺.Location = New System.Drawing.Point(376, 347)
        Me.txt自定义工艺.Name = "txt自定义工艺"
        Me.txt自定义工艺.Size = New System.Drawing.Size(122, 21)
        Me.txt自定义工艺.TabIndex = 81
        Me.txt自定义工艺.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(504, 350)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(47, 12)
        Me.Label23.TabIndex = 82
        Me.Label23.Text = "元/本："
        Me.Label23.Visible = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(286, 373)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(259, 14)
        Me.Label24.TabIndex = 83
        Me.Label24.Text = "若要自定义工艺费，只勾选装钉方式就行"
        Me.Label24.Visible = False
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(201, 9)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(161, 14)
        Me.Label25.TabIndex = 84
        Me.Label25.Text = "软件购买QQ：1234567890"
        '
        '印刷神算指
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(579, 517)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txt自定义工艺)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txt自定义锁线)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txt骑订或锁线费)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txt内页纸费)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txt自定义内页)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txt自定义封面)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txt自定义版费)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.btn自定义版费纸费)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txt注册码)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txt工艺)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txt封面纸费)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txt版费)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lab内页)
        Me.Controls.Add(Me.txt内页)
        Me.Controls.Add(Me.lab克)
        Me.Controls.Add(Me.txt封面)
        Me.Controls.Add(Me.lab封面)
        Me.Controls.Add(Me.txt清空)
        Me.Controls.Add(Me.btn计算)
        Me.Controls.Add(Me.lab元总价)
        Me.Controls.Add(Me.lab元)
        Me.Controls.Add(Me.txt总价)
        Me.Controls.Add(Me.txt单价)
        Me.Controls.Add(Me.lab总价)
        Me.Controls.Add(Me.lab单价)
        Me.Controls.Add(Me.CBx压纹)
        Me.Controls.Add(Me.CBx锁线胶装)
        Me.Controls.Add(Me.CBxUV油)
        Me.Controls.Add(Me.CBx过胶)
        Me.Controls.Add(Me.CBx骑马订)
        Me.Controls.Add(Me.CBx烫金)
        Me.Controls.Add(Me.CBx击凸)
        Me.Controls.Add(Me.lab本)
        Me.Controls.Add(Me.lab数量)
        Me.Controls.Add(Me.lab乘号)
        Me.Controls.Add(Me.txt数量)
        Me.Controls.Add(Me.lab高)
        Me.Controls.Add(Me.txt高)
        Me.Controls.Add(Me.lab宽)
        Me.Controls.Add(Me.txt宽)
        Me.Controls.Add(Me.lab尺寸)
        Me.Controls.Add(Me.txtP数)
        Me.Controls.Add(Me.labP数)
        Me.Name = "印刷神算指"
        Me.Text = "印刷神算指"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
