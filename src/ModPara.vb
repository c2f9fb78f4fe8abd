' Holds display-text tables that the program reads by index. They cover port, baud, role,
' language, sensor and alarm-type choices, three families of 45 curve labels, and one general
' message and label table. Most tables come as three parallel arrays: the _C, _TW and _E suffixes
' hold Simplified Chinese, Traditional Chinese and English text for the same slot, so one index
' reads the matching entry in whichever array is picked. Two enums name the slots: CureName for
' the curve tables and LangStr for the Lang_* tables, both numbered implicitly from zero in
' declaration order. Every table is a Public array field, so any code can read or overwrite its
' elements.
Option Explicit On
Option Strict On
''' <summary>
''' Members of a Module are shared and can be named without the module prefix, so other code can
''' write Lang_E(...) or ComBaud(...) directly.
''' </summary>
Module ModPara
    ''' <summary>
    ''' Index 0 is the "not used" entry and index 1 is TCP/IP in all three language arrays, so a new
    ''' port type has to be added at the same position in each of them.
    ''' </summary>
    Public ComPort_C() As String = {"未使用", "TCP/IP"}
    Public ComPort_TW() As String = {"未使用", "TCP/IP"}
    Public ComPort_E() As String = {"Not used", "TCP/IP"}
    ''' <summary>
    ''' One table serves every language because the entries are plain digits that parse as Integers.
    ''' They run from fastest to slowest, so index 0 is 115200 and index 5 is 1200.
    ''' </summary>
    Public ComBaud() As String = {"115200", "19200", "9600", "4800", "2400", "1200"}
    ''' <summary>
    ''' Roles run administrator (0), engineer (1), operator (2), and the _TW and _E arrays keep that
    ''' order, so a stored role index means the same role whichever language is shown.
    ''' </summary>
    Public Role_C() As String = {"管理员", "工程师", "操作员"}
    Public Role_TW() As String = {"管理員", "工程師", "操作員"}
    Public Role_E() As String = {"Administrator", "Engineer", "Operator"}
    ''' <summary>
    ''' Only this one array exists. Each entry names its language in that language, in the order
    ''' Simplified, Traditional, English.
    ''' </summary>
    Public Language_C() As String = {"简体中文", "繁體中文", "English"}
    ''' <summary>
    ''' The three sensor-type arrays are identical and hold the digits 0 to 2, so the entry at index
    ''' n reads as n in every language.
    ''' </summary>
    Public SensorType_C() As String = {"0", "1", "2"}
    Public SensorType_TW() As String = {"0", "1", "2"}
    Public SensorType_E() As String = {"0", "1", "2"}
    ''' <summary>
    ''' Eight alarm categories, indexes 0 to 7, tied to the _TW and _E arrays by position rather
    ''' than text. For example, index 2 is 跳闸报警 here, 跳閘報警 in _TW and "Trip" in _E.
    ''' </summary>
    Public AlarmType_C() As String = {"停机报警", "跳闸停机报警", "跳闸报警", "安全跳闸停机报警", "安全跳闸报警", "警告报警", "闭锁", "指示"}
    Public AlarmType_TW() As String = {"停機報警", "跳閘停機報警", "跳閘報警", "安全跳閘停機報警", "安全跳閘報警", "警告報警", "閉鎖", "指示"}
    Public AlarmType_E() As String = {"Shutdown", "Trip and Stop", "Trip", "Safety Stop", "Safety Trip", "Warn", "Block", "Indication"}

    ''' <summary>
    ''' Curve labels for the generator-and-bus layout: 45 entries whose two-digit prefix is the
    ''' one-based position. CureName value v sits at index v and is labelled v+1; for example,
    ''' CureName.电池电压 is 19 and reads "20 电池电压".
    ''' </summary>
    Public CureName_C() As String = {"01 发电UAB", "02 发电UBC", "03 发电UCA", "04 发电UA", "05 发电UB", "06 发电UC", "07 发电UA相位", "08 发电UB相位", "09 发电UC相位", "10 发电频率", "11 发电IA", "12 发电IB", "13 发电IC",
        "14 转速", "15 温度", "16 机油压力", "17 燃油位", "18 可编程传感器1", "19 可编程传感器2", "20 电池电压", "21 母排UAB", "22 母排UBC", "23 母排UCA", "24 母排UA", "25 母排UB", "26 母排UC", "27 母排UA相位",
        "28 母排UB相位", "29 母排UC相位", "30 母排频率", "31 A相有功功率", "32 B相有功功率", "33 C相有功功率", "34 A相无功功率", "35 B相无功功率", "36 C相无功功率", "37 A相视在功率", "38 B相视在功率", "39 C相视在功率",
         "40 A相功率因数", "41 B相功率因数", "42 C相功率因数", "43 总有功功率", "44 总无功功率", "45 总视在功率"}
    ''' <summary>
    ''' Traditional Chinese copy of the previous table, entry for entry, with the same numbering.
    ''' </summary>
    Public CureName_TW() As String = {"01 發電UAB", "02 發電UBC", "03 發電UCA", "04 發電UA", "05 發電UB", "06 發電UC", "07 發電UA相位", "08 發電UB相位", "09 發電UC相位", "10 發電頻率", "11 發電IA", "12 發電IB", "13 發電IC",
        "14 轉速", "15 溫度", "16 機油壓力", "17 燃油位", "18 可編程傳感器1", "19 可編程傳感器2", "20 電池電壓", "21 母排UAB", "22 母排UBC", "23 母排UCA", "24 母排UA", "25 母排UB", "26 母排UC", "27 母排UA相位",
        "28 母排UB相位", "29 母排UC相位", "30 母排頻率", "31 A相有功功率", "32 B相有功功率", "33 C相有功功率", "34 A相無功功率", "35 B相無功功率", "36 C相無功功率", "37 A相視在功率", "38 B相視在功率", "39 C相視在功率",
     "40 A相功率因數", "41 B相功率因數", "42 C相功率因數", "43 總有功功率", "44 總無功功率", "45 總視在功率"}
    ''' <summary>
    ''' English counterpart with the same 45 slots. Index 13 is "14 Speed" and index 19 is "20
    ''' Battery Voltage", just as in the Chinese tables.
    ''' </summary>
    Public CureName_E() As String = {"01 Generation UAB", "02 Generation UBC", "03 Generation UCA", "04 Generation UA", "05 Generation UB", "06 Generation UC",
        "07 Generation Phase A", "08 Generation Phase B", "09 Generation Phase C", "10 Generation Frequency", "11 Generation IA",
        "12 Generation IB", "13 Generation IC", "14 Speed", "15 Temperature", "16 Oil Pressure", "17 Fuel Level ",
        "18 Flexible Sensor 1", "19 Flexible Sensor 2", "20 Battery Voltage", "21 Bus UAB",
        "22 Bus UBC", "23 Bus UCA", "24 Bus UA", "25 Bus UB", "26 Bus UC", "27 Bus Phase A", "28 Bus Phase B", "29 Bus Phase C", "30 Bus Frequency",
        "31 Active Power A", "32 Active Power B", "33 Active Power C", "34 Reactive Power A", "35 Reactive Power B", "36 Reactive Power C",
        "37 Apparent Power A", "38 Apparent Power B", "39 Apparent Power C", "40 Power Factor A", "41 Power Factor B", "42 Power Factor C",
        "43 Total Active Power", "44 Total Reactive Power", "45 Total Apparent Power"}
    ''' <summary>
    ''' Slot names shared by every curve table in this module. Members run from 0 to 44, and 总数 ends
    ''' at 45, the entry count of each CureName* array, so it can serve as their length or loop
    ''' bound. The 发电_市电 and 母排_市电 prefixes fit both generator and mains wordings because the
    ''' layouts differ only in labels, not in positions.
    ''' </summary>
    Enum CureName As Integer
        发电_市电UAB
        发电_市电UBC
        发电_市电UCA
        发电_市电UA
        发电_市电UB
        发电_市电UC
        发电_市电UA相位
        发电_市电UB相位
        发电_市电UC相位
        发电_市电频率
        ''' <summary>
        ''' Slots 10 to 12 carry no prefix: they hold generator current in the generator tables and
        ''' mains current in the mains-and-bus table.
        ''' </summary>
        IA
        IB
        IC
        转速
        温度
        机油压力
        燃油位
        可编程传感器1
        可编程传感器2
        电池电压
        母排_市电UAB
        母排_市电UBC
        母排_市电UCA
        母排_市电UA
        母排_市电UB
        母排_市电UC
        母排_市电UA相位
        母排_市电UB相位
        母排_市电UC相位
        母排_市电频率
        ''' <summary>
        ''' Per-phase power quantities occupy 30 to 41, grouped by quantity and then by phase A, B,
        ''' C. The three totals that follow take 42 to 44.
        ''' </summary>
        A相有功功率
        B相有功功率
        C相有功功率
        A相无功功率
        B相无功功率
        C相无功功率
        A相视在功率
        B相视在功率
        C相视在功率
        ''' <summary>
        ''' Power factor per phase is 39 to 41, displayed as "40" to "42" because the visible
        ''' prefixes are one-based.
        ''' </summary>
        A相功率因数
        B相功率因数
        C相功率因数
        总有功功率
        总无功功率
        总视在功率
        总数
    End Enum

    ''' <summary>
    ''' Mains-and-bus layout with the same 45 positions. Mains replaces generator in slots 0 to 12,
    ''' and slots 13 to 18 read 保留 (reserved). From slot 19 onward it matches the other tables, so
    ''' CureName still indexes it correctly.
    ''' </summary>
    Public CureName9560_C() As String = {"01 市电UAB", "02 市电UBC", "03 市电UCA", "04 市电UA", "05 市电UB", "06 市电UC", "07 市电UA相位", "08 市电UB相位", "09 市电UC相位", "10 市电频率", "11 市电IA", "12 市电IB", "13 市电IC",
        "14 保留", "15 保留", "16 保留", "17 保留", "18 保留", "19 保留", "20 电池电压", "21 母排UAB", "22 母排UBC", "23 母排UCA", "24 母排UA", "25 母排UB", "26 母排UC", "27 母排UA相位",
        "28 母排UB相位", "29 母排UC相位", "30 母排频率", "31 A相有功功率", "32 B相有功功率", "33 C相有功功率", "34 A相无功功率", "35 B相无功功率", "36 C相无功功率", "37 A相视在功率", "38 B相视在功率", "39 C相视在功率",
         "40 A相功率因数", "41 B相功率因数", "42 C相功率因数", "43 总有功功率", "44 总无功功率", "45 总视在功率"}
    ''' <summary>
    ''' Traditional Chinese copy of the previous table; slots 13 to 18 read 保留 here as well.
    ''' </summary>
    Public CureName9560_TW() As String = {"01 市電UAB", "02 市電UBC", "03 市電UCA", "04 市電UA", "05 市電UB", "06 市電UC", "07 市電UA相位", "08 市電UB相位", "09 市電UC相位", "10 市電頻率", "11 市電IA", "12 市電IB", "13 市電IC",
        "14 保留", "15 保留", "16 保留", "17 保留", "18 保留", "19 保留", "20 電池電壓", "21 母排UAB", "22 母排UBC", "23 母排UCA", "24 母排UA", "25 母排UB", "26 母排UC", "27 母排UA相位",
        "28 母排UB相位", "29 母排UC相位", "30 母排頻率", "31 A相有功功率", "32 B相有功功率", "33 C相有功功率", "34 A相無功功率", "35 B相無功功率", "36 C相無功功率", "37 A相視在功率", "38 B相視在功率", "39 C相視在功率",
     "40 A相功率因數", "41 B相功率因數", "42 C相功率因數", "43 總有功功率", "44 總無功功率", "45 總視在功率"}
    ''' <summary>
    ''' English version, with "Reserved" filling slots 13 to 18 so that Battery Voltage stays at
    ''' index 19.
    ''' </summary>
    Public CureName9560_E() As String = {"01 Mains UAB", "02 Mains UBC", "03 Mains UCA", "04 Mains UA", "05 Mains UB", "06 Mains UC",
        "07 Mains Phase A", "08 Mains Phase B", "09 Mains Phase C", "10 Mains Frequency", "11 Mains IA",
        "12 Mains IB", "13 Mains IC", "14 Reserved", "15 Reserved", "16 Reserved", "17 Reserved",
        "18 Reserved", "19 Reserved", "20 Battery Voltage", "21 Bus UAB",
        "22 Bus UBC", "23 Bus UCA", "24 Bus UA", "25 Bus UB", "26 Bus UC", "27 Bus Phase A", "28 Bus Phase B", "29 Bus Phase C", "30 Bus Frequency",
        "31 Active Power A", "32 Active Power B", "33 Active Power C", "34 Reactive Power A", "35 Reactive Power B", "36 Reactive Power C",
        "37 Apparent Power A", "38 Apparent Power B", "39 Apparent Power C", "40 Power Factor A", "41 Power Factor B", "42 Power Factor C",
        "43 Total Active Power", "44 Total Reactive Power", "45 Total Apparent Power"}

    ''' <summary>
    ''' Generator-and-mains layout. It matches the CureName tables in slots 0 to 19 and 30 to 44,
    ''' but slots 20 to 29 are labelled 市电 (mains) instead of 母排 (bus).
    ''' </summary>
    Public CureName_Gen_Main_C() As String = {"01 发电UAB", "02 发电UBC", "03 发电UCA", "04 发电UA", "05 发电UB", "06 发电UC", "07 发电UA相位", "08 发电UB相位", "09 发电UC相位", "10 发电频率", "11 发电IA", "12 发电IB", "13 发电IC",
        "14 转速", "15 温度", "16 机油压力", "17 燃油位", "18 可编程传感器1", "19 可编程传感器2", "20 电池电压", "21 市电UAB", "22 市电UBC", "23 市电UCA", "24 市电UA", "25 市电UB", "26 市电UC", "27 市电UA相位",
        "28 市电UB相位", "29 市电UC相位", "30 市电频率", "31 A相有功功率", "32 B相有功功率", "33 C相有功功率", "34 A相无功功率", "35 B相无功功率", "36 C相无功功率", "37 A相视在功率", "38 B相视在功率", "39 C相视在功率",
         "40 A相功率因数", "41 B相功率因数", "42 C相功率因数", "43 总有功功率", "44 总无功功率", "45 总视在功率"}
    ''' <summary>
    ''' Traditional Chinese counterpart, with 市電 in slots 20 to 29.
    ''' </summary>
    Public CureName_Gen_Main_TW() As String = {"01 發電UAB", "02 發電UBC", "03 發電UCA", "04 發電UA", "05 發電UB", "06 發電UC", "07 發電UA相位", "08 發電UB相位", "09 發電UC相位", "10 發電頻率", "11 發電IA", "12 發電IB", "13 發電IC",
        "14 轉速", "15 溫度", "16 機油壓力", "17 燃油位", "18 可編程傳感器1", "19 可編程傳感器2", "20 電池電壓", "21 市電UAB", "22 市電UBC", "23 市電UCA", "24 市電UA", "25 市電UB", "26 市電UC", "27 市電UA相位",
        "28 市電UB相位", "29 市電UC相位", "30 市電頻率", "31 A相有功功率", "32 B相有功功率", "33 C相有功功率", "34 A相無功功率", "35 B相無功功率", "36 C相無功功率", "37 A相視在功率", "38 B相視在功率", "39 C相視在功率",
     "40 A相功率因數", "41 B相功率因數", "42 C相功率因數", "43 總有功功率", "44 總無功功率", "45 總視在功率"}
    ''' <summary>
    ''' English counterpart whose slots 20 to 29 read Mains; for example, index 29 is "30 Mains
    ''' Frequency".
    ''' </summary>
    Public CureName_Gen_Main_E() As String = {"01 Generation UAB", "02 Generation UBC", "03 Generation UCA", "04 Generation UA", "05 Generation UB", "06 Generation UC",
        "07 Generation Phase A", "08 Generation Phase B", "09 Generation Phase C", "10 Generation Frequency", "11 Generation IA",
        "12 Generation IB", "13 Generation IC", "14 Speed", "15 Temperature", "16 Oil Pressure", "17 Fuel Level ",
        "18 Flexible Sensor 1", "19 Flexible Sensor 2", "20 Battery Voltage", "21 Mains UAB",
        "22 Mains UBC", "23 Mains UCA", "24 Mains UA", "25 Mains UB", "26 Mains UC", "27 Mains Phase UA", "28 Mains Phase UB", "29 Mains Phase UC", "30 Mains Frequency",
        "31 Active Power A", "32 Active Power B", "33 Active Power C", "34 Reactive Power A", "35 Reactive Power B", "36 Reactive Power C",
        "37 Apparent Power A", "38 Apparent Power B", "39 Apparent Power C", "40 Power Factor A", "41 Power Factor B", "42 Power Factor C",
        "43 Total Active Power", "44 Total Reactive Power", "45 Total Apparent Power"}
    ''' <summary>
    ''' Names every slot of Lang_C, Lang_TW and Lang_E, numbered from zero: 回放 is 0 and the last
    ''' member, 发电合分闸键, is 264. Lookups only work while each Lang_* array keeps exactly this order.
    ''' A new member therefore goes here and at the same position in all three arrays; inserting it
    ''' anywhere else shifts every later slot by one. Some members are sentence fragments rather
    ''' than whole messages, such as 该IP地址已经被 (10), 使用 (12) and 和 (13).
    ''' </summary>
    Enum LangStr As Integer
        回放
        暂停
        文件保存成功
        提示
        错误
        无记录
        共查到
        条
        时间
        报警
        该IP地址已经被
        该COM口和模块地址已经被
        使用
        和
        ''' <summary>
        ''' Values 14 and 15 select the two conflict messages. LangStr.IP地址冲突 is 14, and Lang_E(14)
        ''' is " IP address conflict", with the leading space stored as part of the text.
        ''' </summary>
        IP地址冲突
        模块地址冲突
        发电机组集中监控系统
        该系统不支持导出图片
        显示器分辨率过小
        用户名不能为空
        该用户名已存在
        保存成功
        保存失败
        密码不能为空
        用户名或密码不正确
        密码不一致
        密码不正确
        密码格式不正确
        修改成功
        修改失败
        是否重置密码
        确定删除
        删除成功
        删除失败
        增加成功
        增加失败
        没有权限
        试听
        结束试听
        播放失败
        关于
        版本
        请添加机组
        确定操作
        首页
        通讯设置
        设计模式
        历史记录
        报警记录
        操作日志
        参数设置
        用户管理
        母排总有功功率
        母排总无功功率
        保存
        通讯端口
        刷新端口
        波特率
        停止位
        模块地址
        报警信息
        添加机组
        保存设计
        负载
        市电
        线电压
        电流
        频率
        机油压力
        电池电压
        更多
        优先级
        母排手动开关_分闸
        母排手动开关_合闸
        市电手动开关_分闸
        市电手动开关_合闸
        号机组
        未使用
        选择机组
        日期
        查询
        还原Y轴
        保存数据
        导入数据
        保存图片
        选择曲线
        详细信息
        曲线
        转速
        温度
        燃油位
        可编程传感器
        可编程传感器1
        可编程传感器2
        ''' <summary>
        ''' These names repeat CureName members but live in a separate enum with other values.
        ''' LangStr.A相有功功率 is 94 while CureName.A相有功功率 is 30, so a value taken from one enum reads
        ''' an unrelated entry in the other's tables; Lang_C(30), for instance, is the
        ''' reset-password prompt.
        ''' </summary>
        A相有功功率
        B相有功功率
        C相有功功率
        A相无功功率
        B相无功功率
        C相无功功率
        A相视在功率
        B相视在功率
        C相视在功率
        A相功率因数
        B相功率因数
        C相功率因数
        总有功功率
        总无功功率
        总视在功率
        市电UAB
        市电UBC
        市电UCA
        市电UA
        市电UB
        市电UC
        市电UA相位
        市电UB相位
        市电UC相位
        市电频率
        市电IA
        市电IB
        市电IC
        母排UAB
        母排UBC
        母排UCA
        母排UA
        母排UB
        母排UC
        母排UA相位
        母排UB相位
        母排UC相位
        母排频率
        发电UAB
        发电UBC
        发电UCA
        发电UA
        发电UB
        发电UC
        发电UA相位
        发电UB相位
        发电UC相位
        发电频率
        发电IA
        发电IB
        发电IC
        全部
        序号
        机组
        报警类型
        报警项目
        报警时间
        用户
        项目
        恢复默认设置
        标题
        建议图片尺寸
        语言
        历史记录保存间隔
        历史记录保存时间
        个月
        首页机组自适应宽度
        左侧导航默认收起
        音响报警使能
        选择报警音效
        添加
        用户名
        角色
        添加时间
        重置密码
        修改角色
        删除
        登录
        退出登录
        修改密码
        修改用户名
        参数已修改
        您确定要退出吗
        取消
        确定
        添加用户
        初始密码
        添加1
        新用户名
        修改
        提示密码
        旧密码
        新密码
        确认密码
        您确定要退出登录
        相同的COM口波特率和停止位必须一致
        发动机
        运行时间
        开机次数
        母排
        相电压
        相序
        远程控制
        发电
        合闸键
        分闸键
        停机键
        自动键
        手动键
        消音键
        开机键
        其他
        燃油温度
        燃油消耗
        进气口温度
        排气口温度
        冷却液位
        冷却液压力
        机油温度
        燃油压力
        进气歧管压力
        累计燃油消耗
        控制器型号
        软件版本号
        硬件版本号
        发电机
        有功功率
        无功功率
        视在功率
        功率因数
        累计有功电能
        累计无功电能
        累计视在电能
        密码
        无报警
        平均功率因数
        差值
        电压差
        频率差
        相位差
        当前有功百分比
        目标有功百分比
        当前无功百分比
        目标无功百分比
        母排合分闸键
        市电合分闸键
        市电频率变化率
        市电矢量漂移
        市电不平衡电流
        接地故障电流
        市电有功百分比
        市电无功百分比
        ''' <summary>
        ''' Slots 246 to 264 hold settings and registration labels, which Lang_E abbreviates. For
        ''' example, 249 (模块型号) is "Model" and 250 (显示宽度) is "Width".
        ''' </summary>
        HGM9510个数
        基本设置
        机组名称
        模块型号
        显示宽度
        额定功率
        显示市电隔离开关
        母排开关手动控制
        ''' <summary>
        ''' IP地址 (254) is a field label, separate from the conflict message IP地址冲突 at 14; Lang_E
        ''' gives just "IP" here.
        ''' </summary>
        IP地址
        母排开关名称
        市电开关名称
        隔离开关名称
        注册
        序列号
        注册码
        注册码错误
        涡轮压力
        合分闸键
        发电合分闸键
    End Enum

    ''' <summary>
    ''' Simplified Chinese texts, one per LangStr value in declaration order. Some words need two
    ''' enum names: LangStr.添加 (164) is " 添加" with a leading space, while LangStr.添加1 (181) is plain
    ''' "添加". Real entries end at index 264, and the 40 empty strings after it lie beyond every
    ''' LangStr value.
    ''' </summary>
    Public Lang_C() As String = {"回放", "暂停", "文件保存成功", "提示", "错误", "无记录", "共查到", "条", "时间", "报警", "该IP地址已经被", "该COM口和模块地址已经被", "使用!", "和", "IP地址冲突", "模块地址冲突",
                                 "发电机组集中监控系统", "该系统不支持导出图片", "当前显示器分辨率太小，推荐使用1440*970以上显示器", "用户名不能为空!", "该用户名已存在!", "保存成功!", "保存失败!", "密码不能为空!", "用户名或密码不正确!",
                                  "密码不一致!", "密码不正确!", "密码格式不正确!", "修改成功!", "修改失败!", "确定重置密码(默认密码:123456)？", "确定删除?", "删除成功!", "删除失败!", "增加成功!", "增加失败!", "没有权限！", "试听", "结束试听", "播放失败",
                                  "关于", "版  本：", "提示:还没有机组,请到设计模式添加机组...(初始密码为：123456)", "确定操作?", "首页", "通讯设置", "设计模式", "历史记录", "报警记录", "操作日志", "参数设置", "用户管理", "母排总有功功率",
                                   "母排总无功功率", " 保存", "通讯端口", "刷新端口", "波特率", "停止位", "模块地址", "报警信息", "添加机组", "保存设计", "负载", "市电", "线电压", "电流", "频率", "机油压力", "电池电压", "更多", "优先级",
                                   "母排手动开关-分闸", "母排手动开关-合闸", "市电手动开关-分闸", "市电手动开关-合闸",
                                   "号机组", "未使用", "选择机组", "日期", "查询", "还原Y轴", "保存数据", "导入数据", "保存图片(当前页面)", "选择曲线", "详细信息", "曲线",
                                   "转速", "温度", "燃油位", "可编程传感器", "可编程传感器1", "可编程传感器2",
                                   "A相有功功率", "B相有功功率", "C相有功功率", "A相无功功率", "B相无功功率", "C相无功功率",
                                   "A相视在功率", "B相视在功率", "C相视在功率", "A相功率因数", "B相功率因数", "C相功率因数", "总有功功率", "总无功功率", "总视在功率",
                                   "市电UAB", "市电UBC", "市电UCA", "市电UA", "市电UB", "市电UC", "市电UA相位", "市电UB相位", "市电UC相位", "市电频率", "市电IA", "市电IB", "市电IC",
                                   "母排UAB", "母排UBC", "母排UCA", "母排UA", "母排UB", "母排UC", "母排UA相位", "母排UB相位", "母排UC相位", "母排频率",
                                   "发电UAB", "发电UBC", "发电UCA", "发电UA", "发电UB", "发电UC", "发电UA相位", "发电UB相位", "发电UC相位", "发电频率", "发电IA", "发电IB", "发电IC",
                                   "全部", "序号", "机组", "报警类型", "报警项目", "报警时间", "用户", "项目", "  恢复默认设置", "标题", "*建议图片尺寸232*64", "语言",
                                   "历史记录保存间隔", "历史记录保存时间", "个月", "首页机组自适应宽度(最小宽度为150px)", "左侧导航默认收起", "音响报警使能", " 选择报警音效...", " 添加",
                                   "用户名", "角色", "添加时间", "重置密码", "修改角色", "删除", "登录", "退出登录", "修改密码", "修改用户名",
                                   "参数已修改，是否保存参数?", "您确定要退出吗?", "取消", "确定", "添加用户", "提示:初始密码为123456", "添加", "新用户名", "修改", "提示:密码为3-16位数字、字母或数字和字母组合", "旧密码", "新密码", "确认密码", "您确定要退出登录?",
                                   "相同的COM口,波特率和停止位必须一致!", "发动机", "运行时间", "开机次数",
                                   "母排", "相电压", "相序",
                                    "远程控制", "发电", "合闸键", "分闸键", "停机键", "自动键", "手动键", "消音键", "开机键",
                                    "其他", "燃油温度", "燃油消耗", "进气口温度", "排气口温度", "冷却液位", "冷却液压力", "机油温度", "燃油压力", "进气歧管压力", "累计燃油消耗",
                                    "控制器型号", "软件版本号", "硬件版本号", "发电机", "有功功率", "无功功率", "视在功率", "功率因数", "累计有功电能", "累计无功电能", "累计视在电能", "密码", "无报警", "平均功率因数", "差值", "电压差", "频率差", "相位差", "当前有功百分比", "目标有功百分比", "当前无功百分比", "目标无功百分比",
                                    "母排合分闸键", "市电合分闸键", "市电频率变化率", "市电矢量漂移", "市电不平衡电流", "接地故障电流", "市电有功百分比", "市电无功百分比", "HGM9510个数",
                                    "基本设置", "机组名称", "模块型号", "显示宽度", "额定功率", "显示市电隔离开关", "母排开关手动控制", "IP地址",
                                       "母排开关名称", "市电开关名称", "隔离开关名称", "注册", "序列号", "注册码", "注册码错误", "涡轮压力", "合/分闸键", "发电合分闸键",
                                         "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                                         "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", ""}
    ''' <summary>
    ''' Traditional Chinese texts in the Lang_C order, with the same leading spaces at the same
    ''' slots, such as " 保存" at 54. Its blank tail is 49 entries long, against 40 in Lang_C.
    ''' </summary>
    Public Lang_TW() As String = {"回放", "暫停", "文件保存成功", "提示", "錯誤", "無記錄", "共查到", "條", "時間", "報警", "該IP地址已經被", "該COM口和模塊地址已經被", "使用!", "和", "IP地址衝突", "模塊地址衝突",
                                "發電機組集中監控系統", "該系統不支持導出圖片", "當前顯示器分辨率太小，推薦使用1440*970以上顯示器", "用戶名不能為空!", "該用戶名已存在!", "保存成功!", "保存失敗!", "密碼不能為空!", "用戶名或密碼不正確!",
                               "密碼不一致!", "密碼不正確!", "密碼格式不正確!", "修改成功!", "修改失敗!", "確定重置密碼(默認密碼:123456)？", "確定刪除?", "刪除成功!", "刪除失敗!", "增加成功!", "增加失敗!", "沒有權限！", "試聽", "結束試聽", "播放失敗",
                               "關於", "版  本：", "提示:還沒有機組,請到設計模式添加機組...(初始密碼為：123456)", "確定操作?", "首頁", "通訊設置", "設計模式", "歷史記錄", "報警記錄", "操作日誌", "參數設置", "用戶管理", "母排總有功功率",
                                "母排總無功功率", " 保存", "通訊端口", "刷新端口", "波特率", "停止位", "模塊地址", "報警信息", "添加機組", "保存設計", "負載", "市電", "線電壓", "電流", "頻率", "機油壓力", "電池電壓", "更多", "優先級",
                                   "母排手動開關-分閘", "母排手動開關-合閘", "市電手動開關-分閘", "市電手動開關-合閘",
                                   "號機組", "未使用", "選擇機組", "日期", "查詢", "還原Y軸", "保存數據", "導入數據", "保存圖片(當前頁面)", "選擇曲線", "詳細信息", "曲線",
                                   "轉速", "溫度", "燃油位", "可編程傳感器", "可編程傳感器1", "可編程傳感器2",
                                   "A相有功功率", "B相有功功率", "C相有功功率", "A相無功功率", "B相無功功率", "C相無功功率",
                                   "A相視在功率", "B相視在功率", "C相視在功率", "A相功率因數", "B相功率因數", "C相功率因數", "總有功功率", "總無功功率", "總視在功率",
                                   "市電UAB", "市電UBC", "市電UCA", "市電UA", "市電UB", "市電UC", "市電UA相位", "市電UB相位", "市電UC相位", "市電頻率", "市電IA", "市電IB", "市電IC",
                                   "母排UAB", "母排UBC", "母排UCA", "母排UA", "母排UB", "母排UC", "母排UA相位", "母排UB相位", "母排UC相位", "母排頻率",
                                   "發電UAB", "發電UBC", "發電UCA", "發電UA", "發電UB", "發電UC", "發電UA相位", "發電UB相位", "發電UC相位", "發電頻率", "發電IA", "發電IB", "發電IC",
                                   "全部", "序號", "機組", "報警類型", "報警項目", "報警時間", "用戶", "項目", "  恢復默認設置", "標題", "*建議圖片尺寸232*64", "語言",
                                    "歷史記錄保存間隔", "歷史記錄保存時間", "個月", "首頁機組自適應寬度(最小寬度為150px)", "左側導航默認收起", "音響報警使能", " 選擇報警音效...", " 添加",
                                "用戶名", "角色", "添加時間", "重置密碼", "修改角色", "刪除", "登錄", "退出登錄", "修改密碼", "修改用戶名",
                               "參數已修改，是否保存參數?", "您確定要退出嗎?", "取消", "確定", "添加用戶", "提示:初始密碼為123456", "添加", "新用戶名", "修改", "提示:密碼為3-16位數字、字母或數字和字母組合", "舊密碼", "新密碼", "確認密碼", "您確定要退出登錄?",
                               "相同的COM口,波特率和停止位必須一致!", "發動機", "運行時間", "開機次數",
                               "母排", "相電壓", "相序", "遠程控制", "發電", "合閘鍵", "分閘鍵", "停機鍵", "自動鍵", "手動鍵", "消音鍵", "開機鍵",
                                "其他", "燃油溫度", "燃油消耗", "進氣口溫度", "排氣口溫度", "冷卻液位", "冷卻液壓力", "機油溫度", "燃油壓力", "進氣歧管壓力", "累計燃油消耗",
                                "控制器型號", "軟件版本號", "硬件版本號", "發電機", "有功功率", "無功功率", "視在功率", "功率因數", "累計有功電能", "累計無功電能", "累計視在電能", "密碼", "無報警", "平均功率因數", "差值", "電壓差", "頻率差", "相位差", "當前有功百分比", "目標有功百分比", "當前無功百分比", "目標無功百分比",
                                    "母排合分閘鍵", "市電合分閘鍵", "市電頻率變化率", "市電矢量漂移", "市電不平衡電流", "接地故障電流", "市電有功百分比", "市電無功百分比", "HGM9510個數",
                                    "基本設置", "機組名稱", "模塊型號", "顯示寬度", "額定功率", "顯示市電隔離開關", "母排開關手動控制", "IP地址",
                                       "母排開關名稱", "市電開關名稱", "隔離開關名稱", "註冊", "序列號", "註冊碼", "註冊碼錯誤", "渦輪壓力", "合/分閘鍵", "發電合分閘鍵",
                                         "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                                         "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                                         "", "", "", "", "", "", "", "", ""}

    ''' <summary>
    ''' English texts by LangStr position. Several carry leading or trailing spaces that the Chinese
    ''' entries at the same positions lack, such as " Use!" at 12, " And " at 13 and " #" at 76, so
    ''' English text assembled from adjacent fragments keeps its word breaks. Different slots can
    ''' share one English text: 62 and 82 are both "Save" although their Chinese differs. Entries
    ''' must therefore be looked up by index, not matched by text.
    ''' </summary>
    Public Lang_E() As String = {"Play", "Pause", "File saved successfully", "Tip", "Error", "No record", "Total found ", " Piece", "Time",
         "Alarm", "This IP address has been ", "The COM port and module address have been ", " Use!", " And ", " IP address conflict", " Module address conflict",
                                "Centralized monitoring system of genset", "This system does not support exporting pictures",
                                "The resolution of the current display is too small. It is recommended to use a display above 1440*970", "User name cannot be empty!",
                                 "The user name already exists!", "Save success!", "Save failure!", "Password cannot be empty!", "Incorrect username or password!",
                                  "Passwords don't match!", "The password is incorrect!", "The password format is incorrect!", "Modify success!", "Modify failure!",
                                   "Confirm to reset password (default password: 123456)?", "Confirm to delete?", "Delete success!", "Delete failure!", "Add success!", "Add failure!", "No permission！", "Audition", "End", "Play failure",
                                 "About", "Version：", "Tip: There is no unit yet, please add it in design mode... (Initial password: 123456)", "Confirm the operation?", "Home", "Communication", "Design mode",
                                 "Event log", "Alarm log", "Operation log", "Parameter setting", "User management", "Bus total active power", "Bus total reactive power", " Save", "Port", "Refresh", "Baud Rate", "Stop Bit",
                                  "Address", "Alarm information", "Add", "Save", "Load", "Mains", "L-L", "Current", "Frequency", "Oil Press.", "Battery Voltage", "More", "Priority",
                                     "Bus manual switch-opening", "Bus manual switch-closing", "Mains manual switch-opening", "Mains manual switch-closing",
                                " #", "Not used", "Select", "Date", " Query", "Restore", "Save",
                                     "Import", "Save picture", "Select", "Details", "Curve",
                                     "Speed", "Temp.", "Fuel Level", "Flex.Sensor ", "Flex. Sensor 1", "Flex. Sensor 2",
                                     "kW A", "kW B", "kW C", "kvar A", "kvar B", "kvar C",
                                     "kVA A", "kVA B", "kVA C", "PF A", "PF B", "PF C", "Total Active Power", "Total Reactive Power", "Total Apparent Power",
                                     "Mains UAB", "Mains UBC", "Mains UCA", "Mains UA", "Mains UB", "Mains UC", "Mains UA Phase", "Mains UB Phase", "Mains UC Phase", "Mains Freq.", "Mains IA", "Mains IB", "Mains IC",
                                     "Bus UAB", "Bus UBC", "Bus UCA", "Bus UA", "Bus UB", "Bus UC", "Bus UA phase", "Bus UB phase", "Bus UC phase", "Bus Freq.",
                                    "Gen UAB", "Gen UBC", "Gen UCA", "Gen UA", "Gen UB", "Gen UC", "Gen UA phase", "Gen UB phase", "Gen UC phase", "Gen Freq.", "Gen IA", "Gen IB", "Gen IC",
                               "All", "ID", "Genset ", "Alarm Types", "Alarm Item ", "Time", "User", "Item", "  Default", "Title", "*Recommended picture size 232*64", "Language",
                                "Saving interval of event log", "Saving time of event log", "Month", "Adaptive width of home unit (minimum width is 150px)", "Left navigation is folded by default", "Audio alarm enabled", " Select sound ...", " Add",
                               "User name", "Role", "Add time", "Reset password", "Modify roles", "Del", "Login", "Log out ", "Modify password", "Modify user name",
                               "Parameter has been modified. Do you want to save the parameter?", "Confirm to exit?", "Cancel", "OK", "Add user", "Tip: The initial password is 123456", "Add", "New name", "Edit",
                                   "Tip:Passwords are 3-16 digits, letters or combinations of numbers and letters", "Old pwd", "New pwd", "Confirm pwd", "Confirm to log out?",
                               "Baud rate and stop bit must be consistent for same COM port!", "Engine", "Running Time", "Start Times",
                               "Bus", "L-N", "Phase",
                                "Remote Control", "Gen", "Close", "Open", "Stop", "Auto", "Manual ", "Mute", "Start",
                                "Other", "Fuel Temp.", "Fuel Consum. ", "Inlet Temp.", "Exhaust Port Temp.", "Coolant Level", "Coolant Press.", "Oil Temp.", "Fuel Press.", "Intake manifold pressure", "Accum. Fuel Consumption",
                                 "Controller Model", "Software Version", "Hardware Version", "Generator", "Active Power", "Reactive Power", "Apparent Power", " Power Factor ", "Accumulated kWh", "Accumulated kvarh", "Accumulated kVAh", "Password",
                                 "No Alarm", "Average Power Factor", "Difference Value", "Voltage Diff.", "Frequency Diff.", "Phase Diff.",
                                   "Current Active Power Percentage", "Target Active Percentage", "Current Reactive Power Percentage", "Target Reactive Power Percentage",
                                    "Bus C/O", "Mains C/O", "Mains ROCOF", "M. vector drift", "M. unbalanced cur.", "Earth fault cur.", "M. active(%)", "M. reactive(%)", "Total HGM9510",
                                   "Basic settings", "Gen Name", "Model", "Width", "Rated Power", "Display mains isolating switch", "Manaul control of bus switch", "IP",
                                      "Bus Switch", "Mains Switch", "Disc. Switch", "Register", "Serial number", "Unlock key", "Registration code error", "Turbo Press.", "Close/Open", "Gen C/O",
                                        "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                                        "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "",
                                        "", "", "", "", "", "", "", "", ""}


End Module
