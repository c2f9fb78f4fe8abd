''' <summary>
''' Decodes a generator controller's polled replies into display fields and language-specific alarm
''' lists, and builds the command entries sent to it. Init registers three reads keyed 1 to 3: the
''' status bits, the 98-word monitor block and the 12-word current/power block; SetData dispatches
''' replies by those same ids. Status words are split into bytes that SetBitData turns into run
''' state, mode, LEDs and rebuilt shutdown and warning lists. Monitor and current words share the
''' 110-word MonitorData array that SetDisplayData formats. SetBitData's RunStatus reads GenStatus,
''' which only SetDisplayData sets, so it reflects the latest monitor reply.
''' </summary>
Public Class HGM6100Z
    Inherits Gen
    ''' <summary>
    ''' Holds the status words split into bytes: slot 2k gets the high byte of word k and slot 2k+1
    ''' the low byte. Seven words fill slots 0 to 13, which match JianKong0 to JianKong13.
    ''' </summary>
    Dim RealTimeByteData As UInt16() = New UInt16(14) {}
    Dim GenNormalFlag As Boolean = False
    Public Addr_JianKong As UInt16 = 0
    Public Addr_Monitor As UInt16 = 0
    ''' <summary>
    ''' Start register of the current/power block read by command 3. Its words land in MonitorData
    ''' from offset 98 onward.
    ''' </summary>
    Public Addr_Current As UInt16 = &H9C4
    ''' <summary>
    ''' In each shutdown and alarm table, the entry at position b is the text for bit b of the
    ''' status byte it is paired with in SetBitData. The _C, _TW and _E copies are picked by
    ''' SysPara.language values 0, 1 and anything else.
    ''' </summary>
    Public ShutDown1_C() As String = New String() {"紧急停机报警", "超速报警停机", "欠速报警停机", "速度信号丢失报警停机", "发电过频报警停机", "发电欠频报警停机 ", "发电过压报警停机 ", "发电欠压报警停机"}
    Public ShutDown1_TW() As String = New String() {"緊急停機報警", "超速報警停機", "欠速報警停機", "速度信號丟失報警停機", "發電過頻報警停機", "發電欠頻報警停機 ", "發電過壓報警停機 ", "發電欠壓報警停機"}
    Public ShutDown1_E() As String = New String() {"Emergency Stop Alarm", "Over Speed Alarm ", "Under Speed Alarm", "Lost Speed Alarm ", "Gens Over Freq Alarm", "Gens Under Freq Alarm", "Gens Over Volt Alarm", "Gens Under Volt Alarm"}  'E

    Public ShutDown2_C() As String = New String() {"发电过流报警停机", "起动失败报警停机", "高温报警停机", "低油压报警停机", "无发电报警停机", "输入口报警停机", "低燃油位报警停机", "低冷却液位报警停机"}
    Public ShutDown2_TW() As String = New String() {"發電過流報警停機", "起動失敗報警停機", "高溫報警停機", "低油壓報警停機", "無發電報警停機", "輸入口報警停機", "低燃油位報警停機", "低冷却液位報警停機"}
    Public ShutDown2_E() As String = New String() {"Gens Over Current Alarm ", "Failed to Start Alarm", "High Temp Alarm", "Low Pressure Alarm", "No Gens Freq Alarm", "Input Shutdown Alarm", "Fuel Level Alarm", "Coolant Level Alarm"}  'E

    Public ShutDown3_C() As String = New String() {"系统在测试模式", "系统在自动模式", "系统在手动模式", "系统在停机模式", "温度传感器开路停机", "油压传感器开路停机", "维护时间到停机", "过功率停机报警"}
    Public ShutDown3_TW() As String = New String() {"系統在測試模式", "系統在自動模式", "系統在手動模式", "系統在停機模式", "溫度傳感器開路停機", "油壓傳感器開路停機", "維護時間到停機", "過功率停機報警"}
    Public ShutDown3_E() As String = New String() {"Test Mode", "Auto Mode", "Manual Mode", "Stop Mode", "TempSensor Open Alarm", "Oil Sensor Open Alarm", "Maintenance Shutdown", "Over Power Shutdown"}  'E

    Public ShutDown4_C() As String = New String() {"ECU报警停机", "ECU通信失败报警停机", "短路报警停机", "用户自定义2报警", "用户自定义3报警", "用户自定义4报警", "用户自定义5报警", "保留"}
    Public ShutDown4_TW() As String = New String() {"ECU報警停機", "ECU通信失敗報警停機", "短路報警停機", "用戶自定義2報警", "用戶自定義3報警", "用戶自定義4報警", "用戶自定義5報警", "保留"}
    Public ShutDown4_E() As String = New String() {"ECU Shutdown", "ECU Com Fail Shutdown", "SC Shutdown", "Input 2 Alarm", "Input 3 Alarm", "Input 4 Alarm", "Input 5 Alarm", "保留"}  'E

    Public ShutDown5_C() As String = New String() {"起动继电器输出", "燃油继电器输出", "可编程输出口1", "可编程输出口2", "可编程输出口3", "可编程输出口4", "过流故障停机报警", "超速停机输入报警"}
    Public ShutDown5_TW() As String = New String() {"起動繼電器輸出", "燃油繼電器輸出", "可編程輸出口1", "可編程輸出口2", "可編程輸出口3", "可編程輸出口4", "過流故障停機報警", "超速停機輸入報警"}
    Public ShutDown5_E() As String = New String() {"起动继电器输出", "燃油继电器输出", "可编程输出口1", "可编程输出口2", "可编程输出口3", "可编程输出口4", "IDMT Fault Shutdown", "Mech.Over Speed Shut."}  'E

    Public ShutDown6_C() As String = New String() {"用户自定义1报警停机", "用户自定义2报警停机", "用户自定义3报警停机", "用户自定义4报警停机", "用户自定义5报警停机", "保留", "保留", "保留"}
    Public ShutDown6_TW() As String = New String() {"用戶自定義1報警停機", "用戶自定義2報警停機", "用戶自定義3報警停機", "用戶自定義4報警停機", "用戶自定義5報警停機", "保留", "保留", "保留"}
    Public ShutDown6_E() As String = New String() {"Input 1 Shutdown", "Input 2 Shutdown", "Input 3 Shutdown", "Input 4 Shutdown", "Input 5 Shutdown", "保留", "保留", "保留"}  'E

    Public Alarm1_C() As String = New String() {"高温警告", "低油压警告", "发电过流警告", "停机失败警告", "燃油位低警告", "充电失败警告", "电池欠压警告", "电池过压警告"}
    Public Alarm1_TW() As String = New String() {"高溫警告", "低油壓警告", "發電過流警告", "停機失敗警告", "燃油位低警告", "充電失敗警告", "電池欠壓警告", "電池過壓警告"}
    Public Alarm1_E() As String = New String() {"High Temperature Warn", "Low Pressure Warn", "Gens Over Current Warn", "Failed to Stop Warn", "Fuel Level Warn", "Failed to Charge Warn", "Under Battery Warn", "Over Battery Warn"}  'E

    Public Alarm2_C() As String = New String() {"输入口警告", "速度信号丢失警告", "低冷却液位警告", "温度传感器开路警告", "油压传感器开路警告", "维护时间到警告", "充电器充电失败警告", "过功率警告"}
    Public Alarm2_TW() As String = New String() {"輸入口警告", "速度信號丟失警告", "低冷卻液位警告", "溫度傳感器開路警告", "油壓傳感器開路警告", "維護時間到警告", "充電器充電失敗警告", "過功率警告"}
    Public Alarm2_E() As String = New String() {"Input Warn", "Lost Speed Warn", "Coolant Level Warn", "Temp Sensor Open Warn", "Oil Sensor  Open Warn", "Maintenance Warn", "Failed to Charge IN", "Over Power Warn"}  'E

    Public Alarm3_C() As String = New String() {"发电正常", "发电过压", "发电欠压", "发电过频", "发电欠频", "发电过流警告", "定时不开机时间内", "ECU警告"}
    Public Alarm3_TW() As String = New String() {"發電正常", "發電過壓", "發電欠壓", "發電過頻", "發電欠頻", "發電過流警告", "定時不開機時間內", "ECU警告"}
    Public Alarm3_E() As String = New String() {"发电正常", "发电过压", "发电欠压", "发电过频", "发电欠频", "OverCurrent Warn", "定时不开机时间内", "ECU Warn"}  'E

    Public Alarm4_C() As String = New String() {"发电正常", "发电过压", "发电欠压", "发电过频", "发电欠频", "发电过流警告", "短路报警", "用户自定义1报警"}
    Public Alarm4_TW() As String = New String() {"发电正常", "发电过压", "发电欠压", "发电过频", "发电欠频", "發電過流警告", "短路報警", "用戶自定義1報警"}
    Public Alarm4_E() As String = New String() {"发电正常", "发电过压", "发电欠压", "发电过频", "发电欠频", "OverCurrent Warn", "SC Warm", "Input 1 Alarm"}  'E

    Public Alarm5_C() As String = New String() {"驾驶员警告", "油中含水", "SYS", "DPF积碳量", "DPF再生", "DPF禁止再生", "排气高温警告", "DPF再生提醒"}
    Public Alarm5_TW() As String = New String() {"駕駛員警告", "油中含水", "SYS", "DPF積碳量", "DPF再生", "DPF禁止再生", "排氣高溫警告", "DPF再生提醒"}
    Public Alarm5_E() As String = New String() {"DNOX", "Water In Oil", "SYS", "DPF Carbon", "DPF Regen", "DPF Inhibit", "HEST Alarm", "DPF Instrucciones"}  'E

    Public Alarm6_C() As String = New String() {"再生勿合闸带载", "保留1", "保留2", "保留3", "保留4", "保留5", "保留6", "保留7"}
    Public Alarm6_TW() As String = New String() {"再生勿合閘帶載", "保留1", "保留2", "保留3", "保留4", "保留5", "保留6", "保留7"}
    Public Alarm6_E() As String = New String() {"Regen Do Not Close", "保留1", "保留2", "保留3", "保留4", "保留5", "保留6", "保留7"}  'E



    ''' <summary>
    ''' Indexed directly by the generator state word (Monitor.发电机状态), so the 15 entries cover states
    ''' 0 to 14. State 9 is the one SetBitData treats as normal running.
    ''' </summary>
    Public GensStatus_C() As String = New String() {"待机", "开机预热延时", "燃油输出延时", "正在起动", "起动间隔延时", "安全运行延时", "开机怠速延时", "开机暖机延时", "机组等待带载", "机组正常运行", "停机散热延时", "停机怠速延时", "得电停机延时", "等待机组停稳", "机组停机失败"}
    Public GensStatus_TW() As String = New String() {"待機", "開機預熱延時", "燃油輸出延時", "正在起動", "起動間隔延時", "安全運行延時", "開機怠速延時", "開機暖機延時", "機組等待帶載", "機組正常運行", "停機散熱延時", "停機怠速延時", "得電停機延時", "等待機組停穩", "機組停機失敗"}
    Public GensStatus_E() As String = New String() {"At Rest", "Preheat Time", "Fuel Output", "Cranking", "Crank Rest", "Safe Time", "Start Idle", "Start Warm Up", "Gens Waiting Load", "Gens Normal Running", "Cooling Time", "Stop Idle", "ETS Hold Time", "Wait Stop", "Failed to Stop"}  'E

    ''' <summary>
    ''' Index 0, 1 and 2 are chosen in SetBitData from byte 5 bits 1, 2 and 3 respectively.
    ''' </summary>
    Public SytemMode_C() As String = New String() {"系统在自动模式", "系统在手动模式", "系统在停机模式"}
    Public SytemMode_TW() As String = New String() {"系統在自動模式", "系統在手動模式", "系統在停機模式"}
    Public SytemMode_E() As String = New String() {"Auto Mode", "Manual Mode", "Stop Mode"}  'E


    ''' <summary>
    ''' Byte positions in RealTimeByteData. Byte n is decoded with the bit enum JianKongn, and the
    ''' final member equals 14, the number of status bytes.
    ''' </summary>
    Public Enum JianKong As Integer
        JianKong0 = 0
        JianKong1 = 1
        JianKong2 = 2
        JianKong3 = 3
        JianKong4 = 4
        JianKong5 = 5
        JianKong6 = 6
        JianKong7 = 7
        JianKong8 = 8
        JianKong9 = 9
        JianKong10 = 10
        JianKong11 = 11
        JianKong12 = 12
        JianKong13 = 13
        总数
    End Enum
    ''' <summary>
    ''' Bit positions in status byte 0. This byte is the high byte of the first status word because
    ''' of how SetData splits the words.
    ''' </summary>
    Public Enum JianKong0
        公共报警 = 0
        公共警告报警 = 1
        公共停机报警 = 2
        远程模式 = 3
        保留 = 4
        保留1 = 5
        市电带负载 = 6
        发电带负载 = 7
        总数
    End Enum
    ''' <summary>
    ''' Bits of byte 1. All eight are reported as shutdowns through ShutDown1.
    ''' </summary>
    Public Enum JianKong1
        紧急停机 = 0
        超速报警停机 = 1
        欠速报警停机 = 2
        速度信号丢失停机 = 3
        过频报警停机 = 4
        欠频报警停机 = 5
        过压报警停机 = 6
        欠压报警停机 = 7
        总数
    End Enum
    Public Enum JianKong2
        发电过流停机 = 0
        起动失败 = 1
        水温高报警停机 = 2
        油压低报警停机 = 3
        频率丢失报警 = 4
        输入口停机报警 = 5
        燃油位低停机报警 = 6
        冷却液低停机报警 = 7
        总数
    End Enum
    ''' <summary>
    ''' Bits of byte 3. All eight become warnings through the Alarm1 tables.
    ''' </summary>
    Public Enum JianKong3
        水温高警告报警 = 0
        油压低警告报警 = 1
        发电过流警告报警 = 2
        停机失败警告报警 = 3
        油位低警告 = 4
        充电失败警告 = 5
        电池电压过低警告报警 = 6
        电池电压过高警告报警 = 7
        总数
    End Enum
    Public Enum JianKong4
        输入口警告报警 = 0
        速度信号丢失警告 = 1
        冷却液低警告 = 2
        温度传感器开路警告 = 3
        油压传感器开路警告 = 4
        维护时间到警告 = 5
        充电器充电失败警告 = 6
        过功率警告 = 7
        总数
    End Enum
    ''' <summary>
    ''' Byte 5 mixes the mode flags in bits 0 to 3 with shutdown causes in bits 4 to 7. Only bits 4
    ''' to 7 go to the shutdown list, via ShutDown3.
    ''' </summary>
    Public Enum JianKong5
        系统在测试模式 = 0
        系统在自动模式 = 1
        系统在手动模式 = 2
        系统在停机模式 = 3
        温度传感器器开路停机 = 4
        油压传感器开路停机 = 5
        维护时间到停机报警 = 6
        过功率停机报警 = 7
        总数
    End Enum
    Public Enum JianKong6
        紧急停机输入 = 0
        可编程输入口1 = 1
        可编程输入口2 = 2
        可编程输入口3 = 3
        可编程输入口4 = 4
        可编程输入口5 = 5
        短路报警 = 6
        可编程输入口1报警 = 7
        总数
    End Enum
    ''' <summary>
    ''' Bits of byte 7. Only bits 6 and 7 are reported, as shutdowns through ShutDown5 positions 6
    ''' and 7.
    ''' </summary>
    Public Enum JianKong7
        起动继电器输出 = 0
        燃油继电器输出 = 1
        可编程输出口1 = 2
        可编程输出口2 = 3
        可编程输出口3 = 4
        可编程输出口4 = 5
        过流故障停机输入 = 6
        超速停机输入 = 7
        总数
    End Enum
    Public Enum JianKong8
        市电故障 = 0
        市电正常 = 1
        市电过压 = 2
        市电欠压 = 3
        市电缺相 = 4
        保留1 = 5
        保留2 = 6
        保留3 = 7
        总数
    End Enum
    ''' <summary>
    ''' Bits of byte 9. Only bit 7 is reported, as a single warning from Alarm3.
    ''' </summary>
    Public Enum JianKong9
        发电正常 = 0
        发电过压 = 1
        发电欠压 = 2
        发电过频 = 3
        发电欠频 = 4
        发电过流警告 = 5
        定时不开机时间内 = 6
        ECU警告 = 7
        总数
    End Enum
    ''' <summary>
    ''' Byte 10 is split between the two lists: bits 0 to 2 are shutdowns and bits 3 to 6 are
    ''' warnings. Both halves draw text from the ShutDown4 tables.
    ''' </summary>
    Public Enum JianKong10
        ECU停机报警 = 0
        ECU通信失败报警 = 1
        短路报警停机 = 2
        可编程输入口2报警 = 3
        可编程输入口3报警 = 4
        可编程输入口4报警 = 5
        可编程输入口5报警 = 6
        保留6 = 7
        总数
    End Enum
    Public Enum JianKong11
        可编程输入口1报警停机 = 0
        可编程输入口2报警停机 = 1
        可编程输入口3报警停机 = 2
        可编程输入口4报警停机 = 3
        可编程输入口5报警停机 = 4
        保留6 = 5
        保留7 = 6
        保留8 = 7
        总数
    End Enum
    Public Enum JianKong12
        驾驶员警告 = 0
        油中含水 = 1
        SYS = 2
        DPF积碳量 = 3
        DPF再生 = 4
        DPF禁止再生 = 5
        排气高温警告 = 6
        DPF再生提醒 = 7
        总数
    End Enum
    Public Enum JianKong13
        再生勿合闸带载 = 0
        保留2 = 1
        保留3 = 2
        保留4 = 3
        保留5 = 4
        保留6 = 5
        保留7 = 6
        保留8 = 7
        总数
    End Enum
    ''' <summary>
    ''' Word offsets inside the monitor block read by command 2. The final member is 98, which
    ''' equals the &amp;H62 read length and is the offset where the current block is stored.
    ''' </summary>
    Public Enum Monitor                '基本参数组
        市电UA = 0
        市电UB = 1
        市电UC = 2
        市电UAB = 3
        市电UBC = 4
        市电UCA = 5
        市电频率 = 6
        发电UA = 7
        发电UB = 8
        发电UC = 9
        发电UAB = 10
        发电UBC = 11
        发电UCA = 12
        发电频率 = 13
        A相电流 = 14
        B相电流 = 15
        C相电流 = 16
        水温温度值 = 17
        水温电阻值 = 18
        油压值 = 19
        油压电阻值 = 20
        液位值 = 21
        液位电阻值 = 22
        转速 = 23
        电池电压 = 24
        D正电压 = 25
        有功功率 = 26
        无功功率 = 27
        视在功率 = 28
        功率因数 = 29
        维护倒计时小时 = 30
        维护倒计时分 = 31
        保留1 = 32
        保留2 = 33
        发电机状态 = 34
        发电机状态延时 = 35
        自动运行状态 = 36
        自动运行状态延时 = 37
        ATS运行状态 = 38
        ATS运行状态延时 = 39
        市电状态 = 40
        市电状态延时 = 41
        油机运行累计小时高位 = 42
        油机运行累计小时低位 = 43
        油机运行累计分钟 = 44
        油机运行累计秒种 = 45
        累计开机次数高位 = 46
        累计开机次数低位 = 47
        累计电能高位 = 48
        累计电能低位 = 49
        软件版本 = 50
        控制器硬件版本 = 51
        A相有功功率 = 52
        B相有功功率 = 53
        C相有功功率 = 54
        负载输出百分比 = 55
        保留3 = 56
        保留4 = 57
        冷却液位 = 58
        机油温度 = 59
        冷却液压力 = 60
        燃油压力 = 61
        燃油温度 = 62
        进气口温度 = 63
        排气口温度 = 64
        涡轮压力 = 65
        燃油消耗 = 66
        保留5 = 67
        累计燃油消耗低位 = 68
        累计燃油消耗高位 = 69
        单片机内部温度 = 70
        控制器型号 = 71
        控制器时间年 = 72
        控制器时间月 = 73
        控制器时间日 = 74
        控制器时间星期 = 75
        控制器时间时 = 76
        控制器时间分 = 77
        控制器时间秒 = 78
        发布年 = 79
        发布月 = 80
        发布日 = 81
        保留6 = 82
        保留7 = 83
        保留8 = 84
        保留9 = 85
        保留10 = 86
        保留11 = 87
        保留12 = 88
        保留13 = 89
        保留14 = 90
        保留15 = 91
        发电UA相序 = 92
        发电UB相序 = 93
        发电UC相序 = 94
        市电UA相序 = 95
        市电UB相序 = 96
        市电UC相序 = 97
        总数
    End Enum

    ''' <summary>
    ''' Bit addresses written with function 5. SetWriteCMD uses every member except 试机.
    ''' </summary>
    Public Enum Fun05
        开机 = 0
        停机 = 1
        试机 = 2
        自动 = 3
        手动 = 4
        发电 = 5
        市电 = 6
    End Enum

    ''' <summary>
    ''' Word offsets inside the current/power block. Each quantity spans a word pair, and the final
    ''' member, 12, is the read length. Offset k is kept at MonitorData(98 + k), so Ia1 sits at 98
    ''' and 视在功率2 at 109.
    ''' </summary>
    Public Enum Current
        Ia1 = 0
        Ia2 = 1
        Ib1 = 2                '电流
        Ib2 = 3
        Ic1 = 4
        Ic2 = 5
        有功功率1 = 6                '功率
        有功功率2 = 7
        无功功率1 = 8
        无功功率2 = 9
        视在功率1 = 10
        视在功率2 = 11
        总数
    End Enum

    ''' <summary>
    ''' Sizes the buffers to match the reads. Seven words hold the 112 (&amp;H70) status bits, and
    ''' 110 words hold the 98 monitor words plus the 12 current words.
    ''' </summary>
    Public Overrides Sub Init()
        AlarmData = New UInt16(6) {}
        MonitorData = New UInt16(109) {}
        CmdReadDataDic = New Dictionary(Of Integer, _CmdData)
        CmdWriteDataDic = New Dictionary(Of Integer, _CmdData)

        ' Function 1 reads 112 bits from Addr_JianKong, function 3 reads 98 words from
        ' Addr_Monitor, and a second function 3 read fetches the 12-word current block. The keys
        ' are the ids that SetData switches on.
        CmdReadDataDic.Add(1, New _CmdData(GenInfo.ModAddr, 1, Addr_JianKong, &H70))
        CmdReadDataDic.Add(2, New _CmdData(GenInfo.ModAddr, 3, Addr_Monitor, &H62))
        CmdReadDataDic.Add(3, New _CmdData(GenInfo.ModAddr, 3, Addr_Current, CType(Current.总数, UInt16)))


        ' TryAdd leaves any existing list in place. The two keys must exist before SetBitData
        ' indexes and clears them.
        AlarmDic.TryAdd(EnumAlarmType.停机报警, New List(Of String))
        AlarmDic.TryAdd(EnumAlarmType.警告, New List(Of String))

    End Sub

    ''' <summary>
    ''' Returns the dictionary itself, not a copy, so a caller sees the same three read entries that
    ''' Init added.
    ''' </summary>
    Public Overrides Function GetCmd() As Dictionary(Of Integer, _CmdData)
        GetCmd = CmdReadDataDic
    End Function

    ''' <summary>
    ''' Rebuilds CmdWriteDataDic on every call. Key 10 carries one function 5 write of &amp;HFF00,
    ''' the standard Modbus coil-on value, to the coil for the command. An unmatched cmd leaves only
    ''' the status re-read.
    ''' </summary>
    Public Overrides Sub SetWriteCMD(cmd As EnumWriteCMD, Optional datas() As UInt16 = Nothing)
        CmdWriteDataDic.Clear()
        Select Case cmd
            Case EnumWriteCMD.停机
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.停机, &HFF00))
            Case EnumWriteCMD.自动
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.自动, &HFF00))
            Case EnumWriteCMD.手动
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.手动, &HFF00))
            Case EnumWriteCMD.开机
                CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.开机, &HFF00))
            Case EnumWriteCMD.合闸
                ' On HGM6110Z, close and open are swapped relative to other models. 合闸 writes the
                ' 市电 coil (6) and 分闸 writes the 发电 coil (5), while other types do the reverse.
                If GenInfo.ModType = EnumModType.HGM6110Z Then
                    CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.市电, &HFF00))
                Else
                    CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.发电, &HFF00))
                End If

            Case EnumWriteCMD.分闸
                If GenInfo.ModType = EnumModType.HGM6110Z Then
                    CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.发电, &HFF00))
                Else
                    CmdWriteDataDic.Add(10, New _CmdData(GenInfo.ModAddr, &H5, Fun05.市电, &HFF00))
                End If

        End Select
        ' Always appends the status-bit read under key 1, so a status reply follows the command
        ' and SetData refreshes the state through id 1.
        CmdWriteDataDic.Add(1, New _CmdData(GenInfo.ModAddr, 1, Addr_JianKong, &H70))
    End Sub

    ''' <summary>
    ''' Stores a reply by command id and refreshes the display. A null reply is ignored. Replies
    ''' must fit their targets: at most 7 words for id 1, because AlarmData holds 7, and at most 110
    ''' for id 2.
    ''' </summary>
    Public Overrides Sub SetData(ByVal id As Integer, ByVal ReDatas As UInt16())
        If ReDatas Is Nothing Then Exit Sub
        Select Case id
            Case 1
                ' Splits each status word into two bytes. For example, word &H0504 gives slot 0
                ' the value 5 and slot 1 the value 4. SetBitData then tests bits within single
                ' bytes.
                Dim tmpD(ReDatas.Length - 1) As UInt16
                Dim i As Integer
                Array.Copy(ReDatas, tmpD, ReDatas.Length)
                Array.Copy(ReDatas, AlarmData, ReDatas.Length)
                For i = 0 To tmpD.Length - 1
                    RealTimeByteData(i * 2) = tmpD(i) >> 8
                    RealTimeByteData(i * 2 + 1) = tmpD(i) And 255
                Next
                SetBitData(RealTimeByteData, DisplayData, AlarmDic)
            Case 2
                Array.Copy(ReDatas, MonitorData, ReDatas.Length)
                SetDisplayData(MonitorData, DisplayData, AlarmDic)
            Case 3
                ' kW is read from words 6 and 7 and kvar from words 8 and 9 of the current block.
                ' Each pair is joined into one integer, and AddPoint's text is turned back into a
                ' number by Val, so values above 1000 lose their tenths.
                kWValue = Val(AddPoint(ModToolFun.CU16toInt32(ReDatas(7), ReDatas(6), False, -1)))
                kvarValue = Val(AddPoint(ModToolFun.CU16toInt32(ReDatas(9), ReDatas(8), False, -1)))
                ' Copies the block to MonitorData offset 98, after the monitor words.
                ' SetDisplayData then reads currents and totals from indices 98 to 109.
                Array.Copy(ReDatas, 0, MonitorData, Monitor.总数, ReDatas.Length)
                SetDisplayData(MonitorData, DisplayData, AlarmDic)
        End Select

    End Sub


    ''' <summary>
    ''' Decodes the 14 status bytes into flags and rebuilds both alarm lists from scratch on each
    ''' call. The same list can hold texts from several bytes, added in call order.
    ''' </summary>
    Public Overrides Sub SetBitData(_monitorData As UInt16(), ByRef DpyData As _DisplayData, ByRef AlmDic As Concurrent.ConcurrentDictionary(Of EnumAlarmType, List(Of String)))
        DpyData.CommAlarm = ModToolFun.BitDataN(_monitorData(0), JianKong0.公共报警)
        DpyData.GenCloseStatus = ModToolFun.BitDataN(_monitorData(0), JianKong0.发电带负载)

        ' A shutdown flag outranks a warning flag. With neither set, generator state 9 means
        ' running and anything else means stopped.
        If ModToolFun.BitDataN(_monitorData(0), JianKong0.公共停机报警) Then
            DpyData.RunStatus = EnumRunStatus.停机报警
        ElseIf ModToolFun.BitDataN(_monitorData(0), JianKong0.公共警告报警) Then
            DpyData.RunStatus = EnumRunStatus.警告报警
        Else
            If DpyData.GenStatus = 9 Then
                DpyData.RunStatus = EnumRunStatus.正常运行
            Else
                DpyData.RunStatus = EnumRunStatus.正常停机
            End If
        End If
        ' When several mode bits are set, auto wins over manual and manual over stop. With none
        ' set, the mode text is empty.
        If ModToolFun.BitDataN(_monitorData(5), JianKong5.系统在自动模式) Then
            DpyData.SystemMode = Common.GetLanStr(0, SytemMode_C, SytemMode_TW, SytemMode_E)
        ElseIf ModToolFun.BitDataN(_monitorData(5), JianKong5.系统在手动模式) Then
            DpyData.SystemMode = Common.GetLanStr(1, SytemMode_C, SytemMode_TW, SytemMode_E)
        ElseIf ModToolFun.BitDataN(_monitorData(5), JianKong5.系统在停机模式) Then
            DpyData.SystemMode = Common.GetLanStr(2, SytemMode_C, SytemMode_TW, SytemMode_E)
        Else
            DpyData.SystemMode = ""
        End If

        If DpyData.GenStatus = 9 Then
            DpyData.GenNormal = True
        Else
            DpyData.GenNormal = False
        End If

        DpyData.MainNormal = ModToolFun.BitDataN(_monitorData(8), JianKong8.市电正常)
        DpyData.MainCloseStatus = ModToolFun.BitDataN(_monitorData(0), JianKong0.市电带负载)
        DpyData.LedStop = ModToolFun.BitDataN(_monitorData(5), JianKong5.系统在停机模式)
        DpyData.LedAuto = ModToolFun.BitDataN(_monitorData(5), JianKong5.系统在自动模式)
        DpyData.LedManual = ModToolFun.BitDataN(_monitorData(5), JianKong5.系统在手动模式)
        DpyData.LedAlarmMute = False

        ' Shutdown texts come from bytes 1, 2, 5, 7, 10 and 11. Each call gives a bit range, and
        ' bit b takes entry b of its table, so byte 5 bits 4 to 7 use ShutDown3 positions 4 to 7.
        AlmDic(EnumAlarmType.停机报警).Clear()
        GetAlarmStr(AlmDic, EnumAlarmType.停机报警, _monitorData(JianKong.JianKong1), JianKong1.紧急停机, JianKong1.欠压报警停机, ShutDown1_C, ShutDown1_TW, ShutDown1_E)
        GetAlarmStr(AlmDic, EnumAlarmType.停机报警, _monitorData(JianKong.JianKong2), JianKong2.发电过流停机, JianKong2.冷却液低停机报警, ShutDown2_C, ShutDown2_TW, ShutDown2_E)
        GetAlarmStr(AlmDic, EnumAlarmType.停机报警, _monitorData(JianKong.JianKong5), JianKong5.温度传感器器开路停机, JianKong5.过功率停机报警, ShutDown3_C, ShutDown3_TW, ShutDown3_E)
        GetAlarmStr(AlmDic, EnumAlarmType.停机报警, _monitorData(JianKong.JianKong7), JianKong7.过流故障停机输入, JianKong7.超速停机输入, ShutDown5_C, ShutDown5_TW, ShutDown5_E)
        GetAlarmStr(AlmDic, EnumAlarmType.停机报警, _monitorData(JianKong.JianKong10), JianKong10.ECU停机报警, JianKong10.短路报警停机, ShutDown4_C, ShutDown4_TW, ShutDown4_E)
        GetAlarmStr(AlmDic, EnumAlarmType.停机报警, _monitorData(JianKong.JianKong11), JianKong11.可编程输入口1报警停机, JianKong11.可编程输入口5报警停机, ShutDown6_C, ShutDown6_TW, ShutDown6_E)

        ' Warning texts come from bytes 3, 4, 6, 9, 10, 12 and 13. Byte 10 bits 3 to 6 reuse the
        ' ShutDown4 tables.
        AlmDic(EnumAlarmType.警告).Clear()
        GetAlarmStr(AlmDic, EnumAlarmType.警告, _monitorData(JianKong.JianKong3), JianKong3.水温高警告报警, JianKong3.电池电压过高警告报警, Alarm1_C, Alarm1_TW, Alarm1_E)
        GetAlarmStr(AlmDic, EnumAlarmType.警告, _monitorData(JianKong.JianKong4), JianKong4.输入口警告报警, JianKong4.过功率警告, Alarm2_C, Alarm2_TW, Alarm2_E)
        GetAlarmStr(AlmDic, EnumAlarmType.警告, _monitorData(JianKong.JianKong6), JianKong6.短路报警, JianKong6.可编程输入口1报警, Alarm4_C, Alarm4_TW, Alarm4_E)
        GetAlarmStr(AlmDic, EnumAlarmType.警告, _monitorData(JianKong.JianKong9), JianKong9.ECU警告, JianKong9.ECU警告, Alarm3_C, Alarm3_TW, Alarm3_E)
        GetAlarmStr(AlmDic, EnumAlarmType.警告, _monitorData(JianKong.JianKong10), JianKong10.可编程输入口2报警, JianKong10.可编程输入口5报警, ShutDown4_C, ShutDown4_TW, ShutDown4_E)
        GetAlarmStr(AlmDic, EnumAlarmType.警告, _monitorData(JianKong.JianKong12), JianKong12.驾驶员警告, JianKong12.DPF再生提醒, Alarm5_C, Alarm5_TW, Alarm5_E)
        GetAlarmStr(AlmDic, EnumAlarmType.警告, _monitorData(JianKong.JianKong13), JianKong13.再生勿合闸带载, JianKong13.保留2, Alarm6_C, Alarm6_TW, Alarm6_E)

        ' Runs after both lists are rebuilt, so it always receives the complete alarm state for
        ' this reply.
        Common.SaveAlarmData(Me)

    End Sub
    ''' <summary>
    ''' Adds one text for each set bit from startID to endID inclusive, in ascending bit order. The
    ''' text is chosen by language: 0 gives simplified Chinese, 1 gives traditional Chinese, and any
    ''' other value gives English. The UInt16 argument becomes a Byte; the bytes from SetData always
    ''' fit.
    ''' </summary>
    Private Sub GetAlarmStr(ByRef AlmDic As Concurrent.ConcurrentDictionary(Of EnumAlarmType, List(Of String)), key As EnumAlarmType, DataB As Byte, startID As Byte, endID As Byte, Str_C() As String, Str_TW() As String, Str_E() As String)
        Dim byt As Byte
        For byt = startID To endID
            If (ModToolFun.BitDataN(DataB, byt)) Then
                If SysPara.language = 0 Then
                    AlmDic(key).Add(Str_C(byt))
                ElseIf SysPara.language = 1 Then
                    AlmDic(key).Add(Str_TW(byt))
                Else
                    AlmDic(key).Add(Str_E(byt))
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Formats the merged monitor and current words into display strings, units included. It also
    ''' sets GenStatus, which SetBitData uses to decide whether the generator is running.
    ''' </summary>
    Public Overrides Sub SetDisplayData(_monitorData As UInt16(), ByRef DpyData As _DisplayData, ByRef AlmDic As Concurrent.ConcurrentDictionary(Of EnumAlarmType, List(Of String)))
        DpyData.GenStatus = _monitorData(Monitor.发电机状态)

        ' Stable states get no timer. In the other states a nonzero delay is appended, so state 3
        ' with delay 5 shows "Cranking 5s" in English.
        Select Case _monitorData(Monitor.发电机状态)
            Case 0, 8, 9, 14
                DpyData.GenStatusStr = Common.GetLanStr(_monitorData(Monitor.发电机状态), GensStatus_C, GensStatus_TW, GensStatus_E)

            Case Else
                If _monitorData(Monitor.发电机状态延时) <> 0 Then
                    DpyData.GenStatusStr = Common.GetLanStr(_monitorData(Monitor.发电机状态), GensStatus_C, GensStatus_TW, GensStatus_E) & " " & _monitorData(Monitor.发电机状态延时) & "s"
                Else
                    DpyData.GenStatusStr = Common.GetLanStr(_monitorData(Monitor.发电机状态), GensStatus_C, GensStatus_TW, GensStatus_E)
                End If

        End Select

        DpyData.ATSStatusStr = ""
        DpyData.平均功率因数 = ModToolFun.GetMonitorValue(_monitorData(Monitor.功率因数), 2, True)
        DpyData.转速 = ModToolFun.GetMonitorValue(_monitorData(Monitor.转速), -1) & "r/min"
        DpyData.温度 = ModToolFun.GetMonitorValue(_monitorData(Monitor.水温温度值), -1) & "°C"
        DpyData.机油压力 = ModToolFun.GetMonitorValue(_monitorData(Monitor.油压值), -1) & "kPa"
        DpyData.燃油位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.液位值), -1) & "%"
        DpyData.电池电压 = ModToolFun.GetMonitorValue(_monitorData(Monitor.电池电压), 1) & "V"
        ' Hours are stored as high×10000 + low. High 1 and low 2345 gives 12345, so the text is
        ' "12345:30:5", with minutes and seconds not zero-padded.
        DpyData.运行时间 = (_monitorData(Monitor.油机运行累计小时高位) * 10000 + _monitorData(Monitor.油机运行累计小时低位)) & ":" & _monitorData(Monitor.油机运行累计分钟) & ":" & _monitorData(Monitor.油机运行累计秒种)
        DpyData.开机次数 = (_monitorData(Monitor.累计开机次数高位) * 10000 + _monitorData(Monitor.累计开机次数低位))

        ' Mains and generator voltages are shown as raw register values with no scaling.
        DpyData.母排UAB = _monitorData(Monitor.市电UAB) & "V"
        DpyData.母排UBC = _monitorData(Monitor.市电UBC) & "V"
        DpyData.母排UCA = _monitorData(Monitor.市电UCA) & "V"
        DpyData.母排UA = _monitorData(Monitor.市电UA) & "V"
        DpyData.母排UB = _monitorData(Monitor.市电UB) & "V"
        DpyData.母排UC = _monitorData(Monitor.市电UC) & "V"
        DpyData.母排UA相位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.市电UA相序), -1) & "°"
        DpyData.母排UB相位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.市电UB相序), -1) & "°"
        DpyData.母排UC相位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.市电UC相序), -1) & "°"
        DpyData.母排频率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.市电频率), 1, True) & "Hz"

        DpyData.发电UAB = _monitorData(Monitor.发电UAB) & "V"
        DpyData.发电UBC = _monitorData(Monitor.发电UBC) & "V"
        DpyData.发电UCA = _monitorData(Monitor.发电UCA) & "V"
        DpyData.发电UA = _monitorData(Monitor.发电UA) & "V"
        DpyData.发电UB = _monitorData(Monitor.发电UB) & "V"
        DpyData.发电UC = _monitorData(Monitor.发电UC) & "V"
        DpyData.发电UA相位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.发电UA相序), -1) & "°"
        DpyData.发电UB相位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.发电UB相序), -1) & "°"
        DpyData.发电UC相位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.发电UC相序), -1) & "°"
        DpyData.发电频率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.发电频率), 1, True) & "Hz"

        DpyData.A相有功功率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.A相有功功率), -1, True) & "kW"
        DpyData.B相有功功率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.B相有功功率), -1, True) & "kW"
        DpyData.C相有功功率 = ModToolFun.GetMonitorValue(_monitorData(Monitor.C相有功功率), -1, True) & "kW"
        DpyData.A相无功功率 = "-"
        DpyData.B相无功功率 = "-"
        DpyData.C相无功功率 = "-"
        DpyData.A相视在功率 = "-"
        DpyData.B相视在功率 = "-"
        DpyData.C相视在功率 = "-"
        DpyData.A相功率因数 = "-"
        DpyData.B相功率因数 = "-"
        DpyData.C相功率因数 = "-"
        ' Energy uses the same high×10000 + low split as the run hours and start count.
        DpyData.累计有功电能 = (_monitorData(Monitor.累计电能高位) * 10000 + _monitorData(Monitor.累计电能低位)) & "kWh"
        DpyData.累计无功电能 = "-"
        DpyData.累计视在电能 = "-"
        DpyData.可编程传感器1 = "-"
        DpyData.可编程传感器2 = "-"

        ' The model name comes from ModNames at the configured ModType, not from the
        ' controller-model word in the monitor block.
        DpyData.控制器型号 = ModNames(CType(GenInfo.ModType, Integer))
        ' Version words are stored ×10. A value of 23 shows as "V 2.3".
        DpyData.软件版本号 = "V " & String.Format("{0:0.0}", _monitorData(Monitor.软件版本) / 10)
        DpyData.硬件版本号 = "V " & String.Format("{0:0.0}", _monitorData(Monitor.控制器硬件版本) / 10)

        DpyData.燃油温度 = ModToolFun.GetMonitorValue(_monitorData(Monitor.燃油温度), -1) & "°C"
        DpyData.燃油消耗 = ModToolFun.GetMonitorValue(_monitorData(Monitor.燃油消耗), 1) & "L/h"

        DpyData.进气口温度 = ModToolFun.GetMonitorValue(_monitorData(Monitor.进气口温度), -1) & "°C"
        DpyData.排气口温度 = ModToolFun.GetMonitorValue(_monitorData(Monitor.排气口温度), -1) & "°C"
        DpyData.冷却液位 = ModToolFun.GetMonitorValue(_monitorData(Monitor.冷却液位), -1) & "%"
        DpyData.冷却液压力 = ModToolFun.GetMonitorValue(_monitorData(Monitor.冷却液压力), -1) & "kPa"
        DpyData.机油温度 = ModToolFun.GetMonitorValue(_monitorData(Monitor.机油温度), -1) & "°C"
        DpyData.燃油压力 = ModToolFun.GetMonitorValue(_monitorData(Monitor.燃油压力), -1) & "kPa"
        DpyData.涡轮压力 = ModToolFun.GetMonitorValue(_monitorData(Monitor.涡轮压力), -1) & "kPa"
        ' Total fuel is built from words 69 and 68 of the monitor block and shown without
        ' AddPoint.
        DpyData.累计燃油消耗 = ModToolFun.CU16toInt32(_monitorData(Monitor.累计燃油消耗高位), _monitorData(Monitor.累计燃油消耗低位), False, -1) & "L"

        DpyData.多机组总有功功率 = "-"
        DpyData.多机组总无功功率 = "-"
        ' These totals and currents come from the current block at MonitorData 98 to 109. Each one
        ' joins a word pair with the higher index passed first, then AddPoint scales it by ten.
        DpyData.总有功功率 = AddPoint(ModToolFun.CU16toInt32(_monitorData(105), _monitorData(104), False, -1)) & "kW"
        DpyData.总无功功率 = AddPoint(ModToolFun.CU16toInt32(_monitorData(107), _monitorData(106), False, -1)) & "kvar"
        DpyData.总视在功率 = AddPoint(ModToolFun.CU16toInt32(_monitorData(109), _monitorData(108), False, -1)) & "kVA"
        DpyData.IA = AddPoint(ModToolFun.CU16toInt32(_monitorData(99), _monitorData(98), False, -1)) & "A"
        DpyData.IB = AddPoint(ModToolFun.CU16toInt32(_monitorData(101), _monitorData(100), False, -1)) & "A"
        DpyData.IC = AddPoint(ModToolFun.CU16toInt32(_monitorData(103), _monitorData(102), False, -1)) & "A"
    End Sub

    ''' <summary>
    ''' 添加小数点
    ''' </summary>
    ''' <param name="str"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function AddPoint(ByVal str As Int32) As String
        ' Values above 1000 in magnitude are divided by ten with integer division and shown with
        ' no decimal. For example, 12345 gives "1234" and -12345 gives "-1234". Smaller values
        ' keep one decimal: 456 gives "45.6".
        If Math.Abs(str) > 1000 Then
            Return str \ 10
        Else
            Return String.Format("{0:0.0}", str / 10)
        End If
    End Function

    ''' <summary>
    ''' Values above 10000 in magnitude are divided by 10000 with an M suffix, so 25000 gives
    ''' "2.5M". Values above 1000 are divided by ten with integer division and get k, so 5000 gives
    ''' "500k". Everything else, including all negatives from -10000 up, keeps one decimal, so 500
    ''' gives "50.0k".
    ''' </summary>
    Function AddPoint1(ByVal str As Int32) As String
        If Math.Abs(str) > 10000 Then
            Return String.Format("{0:0.0}", str / 10000) & "M"

        ElseIf str > 1000 Then
            Return String.Format("{0:0}", str \ 10) & "k"
        Else
            Return String.Format("{0:0.0}", str / 10) & "k"
        End If
    End Function

End Class
