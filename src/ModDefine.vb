''' <summary>
''' Module-level fields hold state the whole program reads and writes directly: the generator list,
''' communication tasks keyed by string, alarm sound playback, system parameters, the logged-in user
''' and font settings. InitGenInfo exposes default values only through Shared fields, so they are
''' read through the structure name, not through an instance.
''' </summary>
Module ModDefine

    Public EditUCGen As UCGen
    Public ParaIFEdit As Boolean = False
    Public ModNames As String() = {"HGM9510", "HGM9560", "HGM9510N", "HGM6510",
                                   "HGM8151", "HGM8110V/L/CAN", "HGM8120V/L/CAN", "HGM8140",
                                   "HGM9420N/LT", "HGM6110NC", "HGM6120NC", "HGM6110CAN",
                                   "HGM6120CAN", "HGM6110Z", "HGM6120Z", "HGM4010N/NC/CAN",
                                   "HGM4020N/NC/CAN"}

    Public GenList As New List(Of Gen)
    '机组参数
    Structure InitGenInfo
        ''' <summary>
        ''' Name and ComPort are filled by GetLangStr once, when the structure's shared fields are
        ''' initialized, so a later language change does not update these defaults.
        ''' </summary>
        Public Shared Name As String = GetLangStr(ModPara.LangStr.号机组)
        Public Shared DisplayWidth As Integer = 200
        Public Shared ModType As Integer = 0
        Public Shared RatekW As Double = 1000
        Public Shared RateScale As Double = 1.2
        Public Shared ComType As Integer = 0
        Public Shared ComPort As String = GetLangStr(ModPara.LangStr.未使用)
        Public Shared ModAddr As Integer = 1
        Public Shared Band As Integer = 9600
        Public Shared BitStop As Integer = 2
        Public Shared IP As String = "192.168.0.144"

        Public Shared MainsHandATSFlag As Integer = 1
        Public Shared MainsHandATSStatus As Integer = 1

        Public Shared MainsBusATSHandFlag As Integer = 0
        Public Shared MainsBusATSHandStatus As Integer = 1

        Public Shared ATSName As String = ""
        Public Shared MainsATS1 As String = ""
        Public Shared MainsATS2 As String = ""

        Public Shared Sensor1 As String = ""
        Public Shared Sensor2 As String = ""
        Public Shared Sensor1Type As String = ""
        Public Shared Sensor2Type As String = ""
    End Structure

    ''' <summary>
    ''' Entries are looked up by string key, and adding a key that already exists throws from
    ''' Dictionary.Add.
    ''' </summary>
    Public TaskDic As New Dictionary(Of String, ComTask)
    ''' <summary>
    ''' This single player is shared by every caller, so starting a new sound replaces whatever it
    ''' was playing.
    ''' </summary>
    Public SDPlayer As New System.Media.SoundPlayer()
    Public AlarmPlayFlag As Boolean = False
    Public AlarmPlaying As Boolean = False
    ''' <summary>
    ''' PDRole tests these by equality. 管理员 passes every check it handles, and 工程师 passes only the
    ''' 工程师 check.
    ''' </summary>
    Enum Enum_role
        管理员 = 0
        工程师 = 1
        操作员 = 2
    End Enum
    Structure _SysPara
        Public title As String
        Public logo As Image
        Public hisperiod As Integer
        Public hissavetime As Integer
        Public autosize As Integer
        Public navflod As Integer
        Public alarm As Integer
        Public alarmstream As IO.MemoryStream
        Public alarmfilename As String
        Public language As Integer
    End Structure
    ''' <summary>
    ''' _User is a Structure, so assigning User to a local copies it, and changes to that copy never
    ''' reach the module-level User.
    ''' </summary>
    Structure _User
        Public loginOK As Boolean
        Public id As Integer
        Public name As String
        Public password As String
        Public role As Enum_role
        Public addtime As String
    End Structure
    Structure alarmData
        Public gn As Gen
        Public alarmStr As String
    End Structure
    ''' <summary>
    ''' _SysPara is a Structure, so copying it between SysPara and InitSysPara copies the value
    ''' fields, but logo and alarmstream still refer to the same Image and MemoryStream objects.
    ''' </summary>
    Public SysPara As _SysPara
    Public InitSysPara As _SysPara
    Public User As _User
    Public AlarmList As New List(Of alarmData)
    ''' <summary>
    ''' This array stays Nothing until it is assigned, so reads of it need a null check before that.
    ''' </summary>
    Public oldAlarmArr() As alarmData
    Public MyFont As Common._MyFont
    Public SizeHlow970 As Boolean = False
End Module
