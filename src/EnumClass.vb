''' <summary>
''' Groups all the program's enumerations as public members of one class, so other code names them
''' through it, as in EnumClass.EnumGenType; every member has an explicit integer value, and each
''' enumeration counts up from 0 without gaps.
''' </summary>
Public Class EnumClass
    Public Enum EnumGenType
        并机机组 = 0
        ''' <summary>
        ''' HGM9560 is 1 here and in EnumModType, so converting its value between the two enums
        ''' keeps the same model; HGM9580 does not match this way.
        ''' </summary>
        HGM9560 = 1
        HGM9580 = 2
        普通机组 = 3
    End Enum
    ''' <summary>
    ''' Renumbering these members changes the integer each command converts to.
    ''' </summary>
    Public Enum EnumWriteCMD
        停机 = 0
        自动 = 1
        手动 = 2
        静音 = 3
        开机 = 4
        合闸 = 5
        分闸 = 6
    End Enum
    Public Enum EnumRunStatus
        正常停机 = 0
        正常运行 = 1
        警告报警 = 2
        停机报警 = 3
    End Enum
    ''' <summary>
    ''' 未使用 makes ComTask.StartWork start no worker.
    ''' </summary>
    Public Enum EnumComType
        未使用 = 0
        TCPIP = 1
        COM = 2
    End Enum
    Public Enum EnumAlarmType
        停机报警 = 0
        跳闸停机报警 = 1
        跳闸报警 = 2
        安全跳闸停机报警 = 3
        安全跳闸报警 = 4
        警告 = 5
        闭锁 = 6
        指示 = 7
    End Enum

    ''' <summary>
    ''' These values are numbered apart from EnumGenType: HGM9580 is 2 there and 17 here.
    ''' </summary>
    Public Enum EnumModType
        ''' <summary>
        ''' Blank lines split the members into groups of five, four, four and five, and the
        ''' numbering runs on unbroken across the groups.
        ''' </summary>
        HGM9510 = 0
        HGM9560 = 1
        HGM9510N = 2
        HGM6510 = 3
        HGM8151 = 4

        HGM8110V_L_CAN = 5
        HGM8120V_L_CAN = 6
        HGM8140 = 7
        HGM9420N_LT = 8

        HGM6110NC = 9
        HGM6120NC = 10
        HGM6110CAN = 11
        HGM6120CAN = 12

        HGM6110Z = 13
        HGM6120Z = 14
        HGM4010N_NC_CAN = 15
        HGM4020N_NC_CAN = 16
        HGM9580 = 17
    End Enum

    Public Enum Language
        简体中文 = 0
        繁体中文 = 1
        英文 = 2
    End Enum
    Public Enum EnumYesOrNo
        否 = 0
        是 = 1
    End Enum
    Public Enum picTip
        Ok = 0
        警告 = 1
    End Enum
End Class
