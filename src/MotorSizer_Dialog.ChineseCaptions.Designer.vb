Partial Class MotorSizer_Dialog
    Inherits System.Windows.Forms.Form

    Private Sub InitializeComponent_CN()
        Me.GroupBox1.Text = "运动曲线"
        Me.save_Label.Text = "已保存"
        Me.Label24.Text = "图2： 推力 / 时间图"
        Me.Label23.Text = "图1： 速度 / 时间图"

        Me.TabPage19.Text = "推荐的电机"
        Me.cbSCurve.Text = "S-曲线"
        Me.GroupBox23.Text = "安全余量"
        Me.CheckBox16.Text = "加上限"
        Me.Label81.Text = "上限"
        Me.Label80.Text = "下限"
        If Not languageSwitched Then Me.Label_Window_down.Text = "30 %"
        If Not languageSwitched Then Me.Label_Window.Text = "300 %"
        If Not languageSwitched Then Me.profileNo.Text = "1"
        If Not languageSwitched Then Me.Motor_Type_ComboBox.Text = "ALL"

        Me.btnEditProfile.Text = "查看轨迹"
        Me.new_Button.Text = "新建曲线"
        Me.save_Button.Text = "保存曲线"
        Me.GroupBox11.Text = "加速时间比运行时间"
        If Not languageSwitched Then Me.TextBox8.Text = "3"
        Me.GroupBox10.Text = "轴信息"
        Me.Label205.Text = "日期（日-月-年）："
        Me.Label177.Text = "轴名称 :"
        If Not languageSwitched Then Me.MachineName_TextBox.Text = "常规机器"
        Me.Label27.Text = "机器名称 :"
        Me.Up_RadioButton.Text = "上"
        Me.Down_RadioButton.Text = "下"
        Me.ClearData_Button.Text = "删除曲线"
        Me.GroupBox5.Text = "运动图形状"
        Me.Trapezoid_RadioButton.Text = "梯形"

        Me.Triangle_RadioButton.Text = "三角形"
        Me.GroupBox4.Text = "运动模式"
        Me.applicationtype_radio.Text = "点对点"
        Me.RadioButton2.Text = "自定义"
        Me.Label10.Text = "减速时间 ："
        Me.Label8.Text = "匀速运动时间："
        Me.Label7.Text = "加速时间 ："
        Me.Label22.Text = "总循环周期 ："
        Me.Label1.Text = "用户输入"
        Me.Label88.Text = "持续推力 ："
        Me.Label87.Text = "峰值推力 ："
        Me.GroupBox8.Text = "理论计算结果"
        Me.GroupBox9.Text = "曲线"
        Me.Label12.Text = "运动时间："
        Me.Label117.Text = "最大速度："
        Me.Label163.Text = "电机惯量："
        Me.Label18.Text = "移动质量 :"
        Me.Label116.Text = "最大加速度："
        Me.Label13.Text = "运动距离："
        Me.Label30.Text = "阻    力："
        Me.Label32.Text = "环境温度："
        Me.Label109.Text = "反 作 用力："
        Me.Label15.Text = "停顿时间："
        Me.Label96.Text = "倾斜角度："
        Me.Label31.Text = "方向："
        Me.Stroke_Label.Text = "行程："
        Me.GroupBox20.Text = "计算结果"
        Me.rdbtnAUM.Text = "无铁芯"
        Me.rdbtnALL.Text = "有铁芯与无铁芯电机"
        Me.rdbtnACM.Text = "有铁芯"
        Me.cbCircleVoice.Text = "圆柱形"
        Me.rdbtnVOICE.Text = "音圈电机"
        Me.rbSuperSonic.Text = "超声波电机"
        Me.cbSquareVoice.Text = "方形"
        Me.cbARCVoice.Text = "圆弧形"
        Me.GroupBox27.Text = "冷却方式"
        Me.CheckBox5.Text = "气冷"
        Me.CheckBox4.Text = "水冷"
        Me.CheckBox3.Text = "普通"
        Me.GroupBox12.Text = "中孔直径"
        Me.CheckBox2.Text = "特殊"
        Me.CheckBox1.Text = "标准"
        Me.RadioButton17.Text = "超声波力矩电机"
        Me.GroupBox2.Text = "入选电机数据"
        Me.Label44.Text = "电机 : "
        Me.CoilLengthB_Label.Text = "线圈长度："
        Me.CoilWeightB_Label.Text = "线圈重量："
        Me.Label41.Text = "热阻抗："
        Me.Label42.Text = "热耗散常数："
        Me.Label55.Text = "最大功率："
        Me.Label54.Text = "额定功率："
        Me.Label53.Text = "电阻："
        Me.Label52.Text = "电感："
        Me.Label51.Text = "峰值电流："
        Me.Label50.Text = "连续电流："
        Me.Label49.Text = "反电动势常数："
        Me.Label48.Text = "推力常数："
        Me.Label47.Text = "电机常数："
        Me.Label46.Text = "峰值推力："
        Me.Label45.Text = "持续推力："
        Me.CoilLengthA_Label.Text = "行程："
        Me.CoilWeightA_Label.Text = "动子质量："
        Me.TabPage18.Text = "电机实际应用值"
        Me.Label236.Text = "安全系数："
        Me.Label78.Text = "直流母线电压："
        Me.Label76.Text = "峰值电流："
        Me.Label43.Text = "连续电流："
        Me.Label40.Text = "线圈温度："
        Me.Label159.Text = "推荐的电机"
        Me.rdbtnAUM_ALL.Text = "无铁芯"
        Me.rdbtnVOICE_ALL.Text = "音圈电机"
        Me.rdbtnACM_ALL.Text = "有铁芯"
        Me.cbCircleVoice_all.Text = "圆柱形"
        Me.rdbtnALL_All.Text = "无铁芯与有铁芯电机"

        Me.rbSuperSonic_all.Text = "超声波电机"
        Me.cbSquareVoice_all.Text = "方形"
        Me.cbARCVoice_all.Text = "圆弧形"
        Me.GroupBox17.Text = "冷却方式"
        Me.CheckBox7.Text = "水冷"
        Me.CheckBox10.Text = "普通"
        Me.GroupBox28.Text = "中孔直径"
        Me.CheckBox11.Text = "特殊"
        Me.CheckBox12.Text = "标准"
        Me.RadioButton18.Text = "超声波力矩电机"
        Me.RadioButton19.Text = "无铁芯"
        Me.RadioButton20.Text = "有铁芯"

        Me.TabPage2.Text = "应用信息"
        Me.GroupBox15.Text = "时间表"
        Me.Label33.Text = "送货时间 :"
        Me.Label29.Text = "预计数量 :"
        Me.Label207.Text = "概述"
        Me.GroupBox14.Text = "机器"
        Me.New_RadioButton.Text = "组装新机器"
        Me.Existing_RadioButton.Text = "升级现有机器"

        Me.TabPage3.Text = "电机预览"
        Me.GroupBox24.Text = "安全余量"
        Me.CheckBox17.Text = "加上限"
        Me.Label37.Text = "上限"
        Me.Label82.Text = "下限"

        Me.GroupBox13.Text = "轴信息"
        Me.Label72.Text = "日期（日-月-年） :"
        Me.Label58.Text = "轴名称 :"
        If Not languageSwitched Then Me.TextBox14.Text = "General Machine"
        Me.Label71.Text = "机器名称 :"
        Me.GenSimpleReport_Button.Text = "Gen Report"

        Me.GroupBox6.Text = "入选电机数据"
        Me.GroupBox7.Text = "其他"
        Me.Label238.Text = "安全系数："
        Me.Label100.Text = "直流母线电压："
        Me.Label102.Text = "峰值电流："
        Me.Label104.Text = "连续电流："
        Me.Label106.Text = "线圈温度："
        Me.Label108.Text = "电机 : "
        Me.CoilLengthBAll_Label.Text = "线圈长度："
        Me.CoilWeightBAll_Label.Text = "线圈重量："
        Me.Label112.Text = "热阻抗："
        Me.Label113.Text = "热耗散常数："
        Me.Label130.Text = "最大功率："
        Me.Label131.Text = "额定功率："
        Me.Label132.Text = "电阻："
        Me.Label133.Text = "电感："
        Me.Label134.Text = "峰值电流："
        Me.Label135.Text = "连续电流："
        Me.Label136.Text = "反电动势常数："
        Me.Label137.Text = "推力常数："
        Me.Label138.Text = "电机常数："
        Me.Label139.Text = "峰值推力："
        Me.Label140.Text = "持续推力："
        Me.GroupBox21.Text = "综合运动曲线-理论计算结果"
        Me.CheckBox8.Text = "加入线圈重量"
        Me.Label211.Text = "最大加速度 :"
        Me.StrokeAll_Label.Text = "行程 :"
        Me.Label92.Text = "最高环境温度 :"
        Me.MavVelAll_Label.Text = "最大速度 :"
        Me.Label147.Text = "安全指数 :"
        Me.Label94.Text = "停留时间 :"
        Me.Label93.Text = "运动周期 :"
        Me.Label90.Text = "峰值推力 :"
        Me.Label89.Text = "持续推力 :"
        Me.Label86.Text = "运动距离 :"

        Me.TabPage11.Text = "用户联系方式"
        Me.GroupBox19.Text = "联系人信息"
        Me.Label189.Text = "*必填"
        Me.Label188.Text = "*必填"
        Me.Label215.Text = "职务 :"
        Me.Label11.Text = "姓名 :"
        Me.Label14.Text = "联系电话 :"
        Me.Label20.Text = "电子邮箱  :"

        Me.GroupBox18.Text = "公司信息"
        Me.Label187.Text = "*必填"
        If Me.CompanyCountry_ComboBox.Items.Count = 0 Then Me.CompanyCountry_ComboBox.Items.AddRange(New Object() {"Unspecified 未知", "Angola 安哥拉", "Afghanistan 阿富汗", "Albania 阿尔巴尼亚", "Algeria 阿尔及利亚",
                                           "Andorra 安道尔共和国", "Anguilla 安圭拉岛", "Antigua and Barbuda 安提瓜和巴布达", "Argentina 阿根廷",
                                           "Armenia 亚美尼亚", "Ascension 阿森松", "Australia 澳大利亚", "Austria 奥地利", "Azerbaijan 阿塞拜疆", "Bahamas 巴哈马",
                                           "Bahrain 巴林", "Bangladesh 孟加拉国", "Barbados 巴巴多斯", "Belarus 白俄罗斯", "Belgium 比利时", "Belize 伯利兹",
                                           "Benin 贝宁", "Bermuda Is. 百慕大群岛", "Bolivia 玻利维亚", "Botswana 博茨瓦纳", "Brazil 巴西", "Brunei 文莱",
                                           "Bulgaria 保加利亚", "Burkina-faso 布基纳法索", "Burma 缅甸", "Burundi 布隆迪", "Cameroon 喀麦隆", "Canada 加拿大",
                                           "Cayman Is. 开曼群岛", "Central African Republic 中非共和国", "Chad 乍得", "Chile 智利", "China 中国", "Colombia 哥伦比亚",
                                           "Congo 刚果", "Cook Is. 库克群岛", "Costa Rica 哥斯达黎加", "Cuba 古巴", "Cyprus 塞浦路斯", "Czech Republic 捷克", "Denmark 丹麦",
                                           "Djibouti 吉布提", "Dominica Rep. 多米尼加共和国", "Ecuador 厄瓜多尔", "Egypt 埃及", "EI Salvador 萨尔瓦多", "Estonia 爱沙尼亚",
                                           "Ethiopia 埃塞俄比亚", "Fiji 斐济", "Finland 芬兰", "France 法国", "French Guiana 法属圭亚那", "Gabon 加蓬", "Gambia 冈比亚",
                                           "Georgia 格鲁吉亚", "Germany 德国", "Ghana 加纳", "Gibraltar 直布罗陀", "Greece 希腊", "Grenada 格林纳达", "Guam 关岛",
                                           "Guatemala 危地马拉", "Guinea 几内亚", "Guyana 圭亚那", "Haiti 海地", "Honduras 洪都拉斯", "Hongkong 香港", "Hungary 匈牙利",
                                           "Iceland 冰岛", "India 印度", "Indonesia 印度尼西亚", "Iran 伊朗", "Iraq 伊拉克", "Ireland 爱尔兰", "Israel 以色列",
                                           "Italy 意大利", "Ivory Coast 科特迪瓦", "Jamaica 牙买加", "Japan 日本", "Jordan 约旦", "Kampuchea (Cambodia ) 柬埔寨", "Kazakstan 哈萨克斯坦",
                                           "Kenya 肯尼亚", "Korea 韩国", "Kuwait 科威特", "Kyrgyzstan 吉尔吉斯坦", "Laos 老挝", "Latvia 拉脱维亚", "Lebanon 黎巴嫩",
                                           "Lesotho 莱索托", "Liberia 利比里亚", "Libya 利比亚", "Liechtenstein 列支敦士登", "Lithuania 立陶宛", "Luxembourg 卢森堡",
                                           "Macao 澳门", "Madagascar 马达加斯加", "Malawi 马拉维", "Malaysia 马来西亚", "Maldives 马尔代夫", "Mali 马里", "Malta 马耳他",
                                           "Mariana Is 马里亚那群岛", "Martinique 马提尼克", "Mauritius 毛里求斯", "Mexico 墨西哥", "Moldova, Republic of 摩尔多瓦", "Monaco 摩纳哥",
                                           "Mongolia 蒙古", "Montserrat Is 蒙特塞拉特岛", "Morocco 摩洛哥", "Mozambique 莫桑比克", "Namibia 纳米比亚", "Nauru 瑙鲁",
                                           "Nepal 尼泊尔", "Netheriands Antilles 荷属安的列斯", "Netherlands 荷兰", "New Zealand 新西兰", "Nicaragua 尼加拉瓜", "Niger 尼日尔",
                                           "Nigeria 尼日利亚", "North Korea 朝鲜", "Norway 挪威", "Oman 阿曼", "Pakistan 巴基斯坦", "Panama 巴拿马", "Papua New Cuinea 巴布亚新几内亚",
                                           "Paraguay 巴拉圭", "Peru 秘鲁", "Philippines 菲律宾", "Poland 波兰", "French Polynesia 法属玻利尼西亚", "Portugal 葡萄牙", "Puerto Rico 波多黎各",
                                           "Qatar 卡塔尔", "Reunion 留尼旺", "Romania 罗马尼亚", "Russia 俄罗斯", "Saint Lueia 圣卢西亚", "Saint Vincent 圣文森特岛", "Samoa Eastern 东萨摩亚(美)",
                                           "Samoa Western 西萨摩亚", "San Marino 圣马力诺", "Sao Tome and Principe 圣多美和普林西比", "Saudi Arabia 沙特阿拉伯", "Senegal 塞内加尔",
                                           "Seychelles 塞舌尔", "Sierra Leone 塞拉利昂", "Singapore 新加坡", "Slovakia 斯洛伐克", "Slovenia 斯洛文尼亚", "Solomon Is 所罗门群岛", "Somali 索马里",
                                           "South Africa 南非", "Spain 西班牙", "Sri Lanka 斯里兰卡", "St.Lucia 圣卢西亚", "St.Vincent 圣文森特", "Sudan 苏丹", "Suriname 苏里南",
                                           "Swaziland 斯威士兰", "Sweden 瑞典", "Switzerland 瑞士", "Syria 叙利亚", "Taiwan 台湾省", "Tajikstan 塔吉克斯坦", "Tanzania 坦桑尼亚",
                                           "Thailand 泰国", "Togo 多哥", "Tonga 汤加", "Trinidad and Tobago 特立尼达和多巴哥", "Tunisia 突尼斯", "Turkey 土耳其", "Turkmenistan 土库曼斯坦", "Uganda 乌干达",
                                           "Ukraine 乌克兰", "United Arab Emirates 阿拉伯联合酋长国", "United Kiongdom 英国", "United States of America 美国", "Uruguay 乌拉圭", "Uzbekistan 乌兹别克斯坦",
                                           "Venezuela 委内瑞拉", "Vietnam 越南", "Yemen 也门", "Yugoslavia 南斯拉夫", "Zimbabwe 津巴布韦", "Zaire 扎伊尔", "Zambia 赞比亚"})
        Me.Label19.Text = "国家 :"
        Me.Label9.Text = "公司名称 :"
        If Me.Bearing_Type_ComboBox.Items.Count = 0 Then Me.Bearing_Type_ComboBox.Items.AddRange(New Object() {"未选择", "滚珠轴承 (轨道式)", "滚珠轴承 (套管式)", "交叉滚子轴承", "空气轴承", "液压轴承", "其他"})

        Me.TabPage1.Text = "当前选定电机"
        Me.Label151.Text = "控制器用户手册 URL :"
        Me.Label150.Text = "入选电机 :"
        Me.RadioButton6.Text = "其他(联系我们)"
        Me.Label149.Text = "应用描述："
        Me.TabPage15.Text = "驱动器"

        Me.Label56.Text = "控制器用户手册 URL :"
        Me.Label152.Text = "驱动器:"
        Me.RadioButton7.Text = "其他(联系我们)"
        Me.Label153.Text = "应用描述："
        Me.Label115.Text = "伺服驱动器推荐 :"
        Me.Label141.Text = "用户手册 :"
        Me.Label119.Text = "峰值电流 :"
        Me.Label142.Text = "快速启动向导 :"
        Me.Label208.Text = "电源 :"
        Me.Label118.Text = "连续电流 :"
        Me.TabPage17.Text = "控制器"
        Me.RadioButton4.Text = "其他(联系我们)"
        Me.Label85.Text = "应用描述："
        Me.Label35.Text = "入选控制器 :"
        Me.Label69.Text = "控制器用户手册 URL :"
        Me.TabPage16.Text = "编码器"
        Me.RadioButton5.Text = "其他(联系我们)"
        Me.Label148.Text = "应用描述："
        Me.Label57.Text = "编码器 :"
        Me.Label197.Text = "编码器用户手册 URL :"
        Me.TabPage10.Text = "单轴模组"
        Me.RadioButton1.Text = "其他(联系我们)"
        Me.Label83.Text = "应用描述："
        Me.Label190.Text = "单轴模组用户手册："
        Me.TabPage12.Text = "精密运动平台"
        Me.RadioButton3.Text = "其他(联系我们)"
        Me.Label84.Text = "应用描述："
        Me.Label191.Text = "精密运动平台用户手册："

        Me.GroupBox22.Text = "需要示例科技提供以下产品"
        Me.RadioButton24.Text = "其他(联系我们)"
        Me.RadioButton23.Text = "绝对值式"
        Me.RadioButton22.Text = "模拟量增量式"
        Me.RadioButton21.Text = "数字量增量式"
        Me.multiStage_CheckBox.Text = "精密运动平台"
        Me.singleStage_CheckBox.Text = "单轴模组"
        Me.RFQServodrive_CheckBox.Text = "驱动器"
        Me.RFQMC_CheckBox.Text = "控制器"
        Me.RFQEncoder_CheckBox.Text = "编码器"
        Me.lblCurrentMotor.Text = "当前电机型号"
        Me.RFQres3_RadioButton.Text = "其他（联系我们）"
        Me.Label222.Text = "微米"
        Me.RFQres1_RadioButton.Text = "1 微米"
        Me.Label221.Text = "分辨率 :"
        Me.RFQPower_CheckBox.Text = "电源"
        Me.Label209.Text = "包括:"
        Me.RFQCables_CheckBox.Text = "电缆"
        Me.RFQMC1_RadioButton.Text = "厂家推荐"
        Me.RFQMC2_RadioButton.Text = "脉冲和方向"
        Me.RFQMC4_RadioButton.Text = "网络模式"
        Me.RFQMC3_RadioButton.Text = "模拟电流 / 速度"
        Me.RFQMotor_CheckBox.Text = "电机"

        Me.ToolStripButton7.ToolTipText = "打开"
        Me.ToolStripButton6.ToolTipText = "另存为"
        Me.ToolStripButton8.ToolTipText = "生成报告(PDF)"
        Me.ToolStripButton10.ToolTipText = "截图"

        Me.RadioButton8.Text = "Position Command (Pulse and Direction)"
        Me.RadioButton9.Text = "Both Position and Current/Velocity Command (on a single card)"
        Me.RadioButton10.Text = "Velocity Command (Analog +/- 10V)"
        Me.RadioButton11.Text = "Current Command (Analog +/- 10V)"
        Me.RadioButton12.Text = "Packet Command (CANopen)"
        Me.RadioButton13.Text = "Packet Command (EtherCAT)"

        Me.ToolStripButton1.Text = "ToolStripButton_open"
        Me.ToolStripButton1.ToolTipText = "Open File"
        Me.ToolStripButton2.Text = "ToolStripButton_save"
        Me.ToolStripButton2.ToolTipText = "Save As"
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.ToolTipText = "Generate Report"
        Me.ToolStripButton4.Text = "Capture ScreenShot"
        Me.ToolStripButton5.Text = "ToolStripButton5"

        Me.MechMicrons_RadioButton.Text = "微米"
        Me.MechMils_RadioButton.Text = "密耳"

        Me.Text = "示例科技-直驱电机选型软件 " & versionNumber
        Me.delete_Button.Text = "删除曲线"

        Me.Label74.Text = "序号"
        Me.Label165.Text = "数量"
        Me.btnRepeAdd.Text = "添加相同曲线"
        Me.btnDeleAll.Text = "删除所有曲线"

        Me.btnRotaryInertia.Text = "负载惯量估算"

        Me.Label167.Text = "持续力负载系数："
        Me.Label169.Text = "峰值力负载系数："

        Me.Label174.Text = "持续力负载系数："
        Me.Label173.Text = "峰值力负载系数："
        Me.cbIron.Text = "有铁芯"
        Me.cbIronless.Text = "无铁芯"
        Me.cbVoice.Text = "音圈电机"
        Me.cbSuperSonic.Text = "超声波电机"
        Me.Label154.Text = "线圈长度"
        Me.cbConmomCool.Text = "自然冷却"
        Me.cbWaterCool.Text = "水冷却"
        Me.cbAirCool.Text = "空气冷却"

        Me.cbIron_all.Text = "有铁芯"
        Me.cbIronless_all.Text = "无铁芯"
        Me.cbVoice_all.Text = "音圈电机"
        Me.cbSuperSonic_all.Text = "超声波电机"
        Me.Label155.Text = "线圈长度"
        Me.cbConmomCool_all.Text = "自然冷却"
        Me.cbWaterCool_all.Text = "水冷却"
        Me.cbAirCool_all.Text = "空气冷却"

        Me.LanguageToolStripBtn.Text = "English Version"

        Me.Panel11.BackgroundImage = Image.FromFile((picPath & "\112" & ".png").Replace("\", "/"))

        Me.TableLayoutPanel2.BackgroundImage = Image.FromFile((picPath & "\3.1.1" & ".jpg").Replace("\", "/"))
        Me.Prof_tab.SelectedIndex = 0

        If curMotor = 1 Then
            Me.TableLayoutPanel4.BackgroundImage = Image.FromFile((picPath & "\2.1.png").Replace("\", "/"))
        ElseIf curMotor = 2 Then
            Me.TableLayoutPanel4.BackgroundImage = Image.FromFile((picPath & "\2.2.png").Replace("\", "/"))
        End If

        Dim f_cn As New Font("宋体", 9)
        Me.LanguageToolStripBtn.Font = f_cn
        Me.GroupBox1.Font = f_cn
        Me.save_Label.Font = f_cn
        Me.Label24.Font = f_cn
        Me.Label23.Font = f_cn

        Me.TabPage19.Font = f_cn
        Me.cbSCurve.Font = f_cn
        Me.GroupBox23.Font = f_cn
        Me.CheckBox16.Font = f_cn
        Me.Label81.Font = f_cn
        Me.Label80.Font = f_cn
        Me.Label_Window_down.Font = f_cn
        Me.Label_Window.Font = f_cn
        Me.profileNo.Font = f_cn
        Me.Motor_Type_ComboBox.Font = f_cn

        Me.btnEditProfile.Font = f_cn
        Me.new_Button.Font = f_cn
        Me.save_Button.Font = f_cn
        Me.GroupBox11.Font = f_cn

        Me.GroupBox10.Font = f_cn
        Me.Label205.Font = f_cn
        Me.Label177.Font = f_cn
        Me.MachineName_TextBox.Font = f_cn
        Me.Label27.Font = f_cn
        Me.Up_RadioButton.Font = f_cn
        Me.Down_RadioButton.Font = f_cn
        Me.ClearData_Button.Font = f_cn
        Me.GroupBox5.Font = f_cn
        Me.Trapezoid_RadioButton.Font = f_cn
        Me.Triangle_RadioButton.Font = f_cn
        Me.GroupBox4.Font = f_cn
        Me.applicationtype_radio.Font = f_cn
        Me.RadioButton2.Font = f_cn
        Me.Label10.Font = f_cn
        Me.Label8.Font = f_cn
        Me.Label7.Font = f_cn
        Me.Label22.Font = f_cn
        Me.Label1.Font = f_cn
        Me.Label88.Font = f_cn
        Me.Label87.Font = f_cn
        Me.GroupBox8.Font = f_cn
        Me.GroupBox9.Font = f_cn
        Me.Label12.Font = f_cn
        Me.Label117.Font = f_cn
        Me.Label163.Font = f_cn
        Me.Label18.Font = f_cn
        Me.Label116.Font = f_cn
        Me.Label13.Font = f_cn
        Me.Label30.Font = f_cn
        Me.Label32.Font = f_cn
        Me.Label109.Font = f_cn
        Me.Label15.Font = f_cn
        Me.Label96.Font = f_cn
        Me.Label31.Font = f_cn
        Me.Stroke_Label.Font = f_cn
        Me.GroupBox20.Font = f_cn
        Me.rdbtnAUM.Font = f_cn
        Me.rdbtnALL.Font = f_cn
        Me.rdbtnACM.Font = f_cn
        Me.cbCircleVoice.Font = f_cn
        Me.rdbtnVOICE.Font = f_cn
        Me.rbSuperSonic.Font = f_cn
        Me.cbSquareVoice.Font = f_cn
        Me.cbARCVoice.Font = f_cn
        Me.GroupBox27.Font = f_cn
        Me.CheckBox5.Font = f_cn
        Me.CheckBox4.Font = f_cn
        Me.CheckBox3.Font = f_cn
        Me.GroupBox12.Font = f_cn
        Me.CheckBox2.Font = f_cn
        Me.CheckBox1.Font = f_cn
        Me.RadioButton17.Font = f_cn
        Me.GroupBox2.Font = f_cn
        Me.Label44.Font = f_cn
        Me.CoilLengthB_Label.Font = f_cn
        Me.CoilWeightB_Label.Font = f_cn
        Me.Label41.Font = f_cn
        Me.Label42.Font = f_cn
        Me.Label55.Font = f_cn
        Me.Label54.Font = f_cn
        Me.Label53.Font = f_cn
        Me.Label52.Font = f_cn
        Me.Label51.Font = f_cn
        Me.Label50.Font = f_cn
        Me.Label49.Font = f_cn
        Me.Label48.Font = f_cn
        Me.Label47.Font = f_cn
        Me.Label46.Font = f_cn
        Me.Label45.Font = f_cn
        Me.CoilLengthA_Label.Font = f_cn
        Me.CoilWeightA_Label.Font = f_cn
        Me.TabPage18.Font = f_cn
        Me.Label236.Font = f_cn
        Me.Label78.Font = f_cn
        Me.Label76.Font = f_cn
        Me.Label43.Font = f_cn
        Me.Label40.Font = f_cn
        Me.Label159.Font = f_cn
        Me.rdbtnAUM_ALL.Font = f_cn
        Me.rdbtnVOICE_ALL.Font = f_cn
        Me.rdbtnACM_ALL.Font = f_cn
        Me.cbCircleVoice_all.Font = f_cn
        Me.rdbtnALL_All.Font = f_cn
        Me.rbSuperSonic_all.Font = f_cn
        Me.cbSquareVoice_all.Font = f_cn
        Me.cbARCVoice_all.Font = f_cn
        Me.GroupBox17.Font = f_cn
        Me.CheckBox7.Font = f_cn
        Me.CheckBox10.Font = f_cn
        Me.GroupBox28.Font = f_cn
        Me.CheckBox11.Font = f_cn
        Me.CheckBox12.Font = f_cn
        Me.RadioButton18.Font = f_cn
        Me.RadioButton19.Font = f_cn
        Me.RadioButton20.Font = f_cn
        Me.TabPage2.Font = f_cn
        Me.GroupBox15.Font = f_cn
        Me.Label33.Font = f_cn
        Me.Label29.Font = f_cn
        Me.Label207.Font = f_cn
        Me.GroupBox14.Font = f_cn
        Me.New_RadioButton.Font = f_cn
        Me.Existing_RadioButton.Font = f_cn
        Me.TabPage3.Font = f_cn
        Me.GroupBox24.Font = f_cn
        Me.CheckBox17.Font = f_cn
        Me.Label37.Font = f_cn
        Me.Label82.Font = f_cn
        Me.GroupBox13.Font = f_cn
        Me.Label72.Font = f_cn
        Me.Label58.Font = f_cn
        Me.Label71.Font = f_cn
        Me.GenSimpleReport_Button.Font = f_cn
        Me.GroupBox6.Font = f_cn
        Me.GroupBox7.Font = f_cn
        Me.Label238.Font = f_cn
        Me.Label100.Font = f_cn
        Me.Label102.Font = f_cn
        Me.Label104.Font = f_cn
        Me.Label106.Font = f_cn
        Me.Label108.Font = f_cn
        Me.CoilLengthBAll_Label.Font = f_cn
        Me.CoilWeightBAll_Label.Font = f_cn
        Me.Label112.Font = f_cn
        Me.Label113.Font = f_cn
        Me.Label130.Font = f_cn
        Me.Label131.Font = f_cn
        Me.Label132.Font = f_cn
        Me.Label133.Font = f_cn
        Me.Label134.Font = f_cn
        Me.Label135.Font = f_cn
        Me.Label136.Font = f_cn
        Me.Label137.Font = f_cn
        Me.Label138.Font = f_cn
        Me.Label139.Font = f_cn
        Me.Label140.Font = f_cn
        Me.GroupBox21.Font = f_cn
        Me.CheckBox8.Font = f_cn
        Me.Label211.Font = f_cn
        Me.StrokeAll_Label.Font = f_cn
        Me.Label92.Font = f_cn
        Me.MavVelAll_Label.Font = f_cn
        Me.Label147.Font = f_cn
        Me.Label94.Font = f_cn
        Me.Label93.Font = f_cn
        Me.Label90.Font = f_cn
        Me.Label89.Font = f_cn
        Me.Label86.Font = f_cn
        Me.TabPage11.Font = f_cn
        Me.GroupBox19.Font = f_cn
        Me.Label189.Font = f_cn
        Me.Label188.Font = f_cn
        Me.Label215.Font = f_cn
        Me.Label11.Font = f_cn
        Me.Label14.Font = f_cn
        Me.Label20.Font = f_cn
        Me.GroupBox18.Font = f_cn
        Me.Label187.Font = f_cn
        Me.Label19.Font = f_cn
        Me.Label9.Font = f_cn
        Me.TabPage1.Font = f_cn
        Me.Label151.Font = f_cn
        Me.Label150.Font = f_cn
        Me.RadioButton6.Font = f_cn
        Me.Label149.Font = f_cn
        Me.TabPage15.Font = f_cn
        Me.Label56.Font = f_cn
        Me.Label152.Font = f_cn
        Me.RadioButton7.Font = f_cn
        Me.Label153.Font = f_cn
        Me.Label115.Font = f_cn
        Me.Label141.Font = f_cn
        Me.Label119.Font = f_cn
        Me.Label142.Font = f_cn
        Me.Label208.Font = f_cn
        Me.Label118.Font = f_cn
        Me.TabPage17.Font = f_cn
        Me.RadioButton4.Font = f_cn
        Me.Label85.Font = f_cn
        Me.Label35.Font = f_cn
        Me.Label69.Font = f_cn
        Me.TabPage16.Font = f_cn
        Me.RadioButton5.Font = f_cn
        Me.Label148.Font = f_cn
        Me.Label57.Font = f_cn
        Me.Label197.Font = f_cn
        Me.TabPage10.Font = f_cn
        Me.RadioButton1.Font = f_cn
        Me.Label83.Font = f_cn
        Me.Label190.Font = f_cn
        Me.TabPage12.Font = f_cn
        Me.RadioButton3.Font = f_cn
        Me.Label84.Font = f_cn
        Me.Label191.Font = f_cn
        Me.GroupBox22.Font = f_cn
        Me.RadioButton24.Font = f_cn
        Me.RadioButton23.Font = f_cn
        Me.RadioButton22.Font = f_cn
        Me.RadioButton21.Font = f_cn
        Me.multiStage_CheckBox.Font = f_cn
        Me.singleStage_CheckBox.Font = f_cn
        Me.RFQServodrive_CheckBox.Font = f_cn
        Me.RFQMC_CheckBox.Font = f_cn
        Me.RFQEncoder_CheckBox.Font = f_cn
        Me.lblCurrentMotor.Font = f_cn
        Me.RFQres3_RadioButton.Font = f_cn
        Me.Label222.Font = f_cn
        Me.RFQres1_RadioButton.Font = f_cn
        Me.Label221.Font = f_cn
        Me.RFQPower_CheckBox.Font = f_cn
        Me.Label209.Font = f_cn
        Me.RFQCables_CheckBox.Font = f_cn
        Me.RFQMC1_RadioButton.Font = f_cn
        Me.RFQMC2_RadioButton.Font = f_cn
        Me.RFQMC4_RadioButton.Font = f_cn
        Me.RFQMC3_RadioButton.Font = f_cn
        Me.RFQMotor_CheckBox.Font = f_cn

        Me.ToolStripButton7.Font = f_cn
        Me.ToolStripButton6.Font = f_cn
        Me.ToolStripButton8.Font = f_cn
        Me.ToolStripButton10.Font = f_cn

        Me.RadioButton8.Font = f_cn
        Me.RadioButton9.Font = f_cn
        Me.RadioButton10.Font = f_cn
        Me.RadioButton11.Font = f_cn
        Me.RadioButton12.Font = f_cn
        Me.RadioButton13.Font = f_cn

        Me.ToolStripButton1.Font = f_cn
        Me.ToolStripButton1.Font = f_cn
        Me.ToolStripButton2.Font = f_cn
        Me.ToolStripButton2.Font = f_cn

        Me.ToolStripButton3.Font = f_cn
        Me.ToolStripButton3.Font = f_cn
        Me.ToolStripButton4.Font = f_cn
        Me.ToolStripButton5.Font = f_cn

        Me.MechMicrons_RadioButton.Font = f_cn
        Me.MechMils_RadioButton.Font = f_cn

        Me.delete_Button.Font = f_cn

        Me.Label74.Font = f_cn
        Me.Label165.Font = f_cn
        Me.btnRepeAdd.Font = f_cn
        Me.btnDeleAll.Font = f_cn

        Me.Label167.Font = f_cn
        Me.Label169.Font = f_cn
        Me.Label174.Font = f_cn
        Me.Label173.Font = f_cn
        Me.cbIron.Font = f_cn
        Me.cbIronless.Font = f_cn
        Me.cbVoice.Font = f_cn
        Me.cbSuperSonic.Font = f_cn
        Me.Label154.Font = f_cn
        Me.cbConmomCool.Font = f_cn
        Me.cbWaterCool.Font = f_cn
        Me.cbAirCool.Font = f_cn


        Me.cbIron_all.Font = f_cn
        Me.cbIronless_all.Font = f_cn
        Me.cbVoice_all.Font = f_cn
        Me.cbSuperSonic_all.Font = f_cn
        Me.Label155.Font = f_cn
        Me.cbConmomCool_all.Font = f_cn
        Me.cbWaterCool_all.Font = f_cn
        Me.cbAirCool_all.Font = f_cn


    End Sub

End Class
