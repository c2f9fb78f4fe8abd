''' <summary>
''' Helpers that turn raw 16- and 32-bit register words into display text, convert bit patterns
''' between signed and unsigned types, read single bits, convert between DateTime and Unix seconds,
''' choose text for the current language and check user roles. The display formatters treat the two
''' values just below the type's maximum as markers, unless OnlyValue is set. Otherwise they scale
''' by the number of decimals given in Point. GetMonitorValue depends on Cint16 for its signed
''' reading, and PDRole uses GetLangStr for its refusal message.
''' </summary>
Module ModToolFun
    ''' <summary>
    ''' Joins the two words as high:low into one Integer, so a high word of &amp;H8000 or more gives
    ''' a negative value. 2147483647 shows as "++++" and 2147483646 as "####". Point 1 to 3 sets the
    ''' decimals, e.g. H16=0, L16=1234, Point=2 gives "12.34". Any other Point returns the plain
    ''' integer as text.
    ''' </summary>
    Public Function CU16toInt32(ByVal H16 As UInt16, ByVal L16 As UInt16, Optional OnlyValue As Boolean = False, Optional Point As Integer = -1) As String
        If ((CInt(H16) << 16) + L16) = Int32.MaxValue And Not OnlyValue Then
            Return "++++"
        ElseIf ((CInt(H16) << 16) + L16) = Int32.MaxValue - 1 And Not OnlyValue Then
            Return "####"
        Else
            If Point = 1 Then
                Return Format(((CInt(H16) << 16) + L16) / 10, "0.0")
            ElseIf Point = 2 Then
                Return Format(((CInt(H16) << 16) + L16) / 100, "0.00")
            ElseIf Point = 3 Then
                Return Format(((CInt(H16) << 16) + L16) / 1000, "0.000")
            Else
                Return (CInt(H16) << 16) + L16
            End If

        End If
    End Function
    ''' <summary>
    ''' Here the markers are 32767 and 32766. Other words are read as signed through Cint16, so
    ''' 65535 with Point=1 gives "-0.1".
    ''' </summary>
    Public Function GetMonitorValue(ByVal monitorValue As UInt16, Optional Point As Integer = -1, Optional OnlyValue As Boolean = False) As String
        If monitorValue = Int16.MaxValue And Not OnlyValue Then
            Return "++++"
        ElseIf monitorValue = Int16.MaxValue - 1 And Not OnlyValue Then
            Return "####"
        Else
            If Point = 1 Then
                Return Format(Cint16(monitorValue) / 10, "0.0")
            ElseIf Point = 2 Then
                Return Format(Cint16(monitorValue) / 100, "0.00")
            ElseIf Point = 3 Then
                Return Format(Cint16(monitorValue) / 1000, "0.000")
            Else
                Return CInt(Cint16(monitorValue))
            End If

        End If

    End Function

    ''' <summary>
    ''' Uses the same markers, but the word stays unsigned, so 40000 with Point=1 gives "4000.0".
    ''' Showing 32767 or 32766 as numbers needs OnlyValue.
    ''' </summary>
    Public Function GetMonitorValueU(ByVal monitorValue As UInt16, Optional Point As Integer = -1, Optional OnlyValue As Boolean = False) As String
        If monitorValue = Int16.MaxValue And Not OnlyValue Then
            Return "++++"
        ElseIf monitorValue = Int16.MaxValue - 1 And Not OnlyValue Then
            Return "####"
        Else
            If Point = 1 Then
                Return Format(monitorValue / 10, "0.0")
            ElseIf Point = 2 Then
                Return Format(monitorValue / 100, "0.00")
            ElseIf Point = 3 Then
                Return Format(monitorValue / 1000, "0.000")
            Else
                Return CUInt(monitorValue)
            End If

        End If

    End Function
    ''' <summary>
    ''' Reinterprets the bit pattern: 0 to 32767 pass through, and higher values lose 65536, so
    ''' 65535 becomes -1. Cuint16 reverses this.
    ''' </summary>
    Public Function Cint16(ByVal Data As UInt16) As Int16
        If Data < 32768 Then
            Return Data
        Else
            Return Data - 65536
        End If
    End Function
    Public Function Cuint16(ByVal Data As Int16) As UInt16
        If Data < 0 Then
            Return 65536 + Data
        Else
            Return Data
        End If
    End Function
    ''' <summary>
    ''' Does the same at 32 bits, so 4294967295 becomes -1. CUint32 reverses it by adding 2^32 as a
    ''' Double.
    ''' </summary>
    Public Function Cint32(ByVal Data As UInt32) As Int32
        If Data < 2147483648L Then
            Return Data
        Else
            Return Data - 4294967296L
        End If
    End Function
    Public Function CUint32(ByVal Data As Int32) As UInt32
        If Data < 0 Then
            Return System.Math.Pow(2, 32) + Data
        Else
            Return Data
        End If
    End Function

    Public Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        ' The bit index is masked to 0..15, so d1=17 tests bit 1. D=&H0004 with d1=2 returns True.
        Return IIf(((D >> (d1 And 15)) And 1) = 1, True, False)
    End Function
    Public Function GetTimeSpan(ByVal dtm As DateTime) As UInt64
        ' Returns whole seconds since the Unix epoch after converting dtm to UTC. Earlier times
        ' give a negative count, which Convert.ToUInt64 rejects with an OverflowException.
        Return Convert.ToUInt64((dtm.ToUniversalTime() - New DateTime(1970, 1, 1, 0, 0, 0, 0, DateTimeKind.Utc)).TotalSeconds)
    End Function
    Public Function TimeSpanToDateTime(ByVal ut As UInt64) As System.DateTime
        Dim Result As New DateTime(1970, 1, 1, 0, 0, 0, 0, DateTimeKind.Utc)
        ' Reverses GetTimeSpan and returns local time.
        Result = Result.AddSeconds(ut).ToLocalTime
        Return Result
    End Function
    Public Function GetLangStr(ByVal str As ModPara.LangStr) As String
        ' Values 0 and 1 pick the first two tables, and any other value falls back to Lang_E.
        If SysPara.language = 0 Then
            Return ModPara.Lang_C(str)
        ElseIf SysPara.language = 1 Then
            Return ModPara.Lang_TW(str)
        Else
            Return ModPara.Lang_E(str)
        End If
    End Function

    Public Function GetStrByIndex(ByVal index As Integer, ByVal str_C() As String, ByVal str_TW() As String, ByVal str_E() As String) As String
        If SysPara.language = 0 Then
            Return str_C(index)
        ElseIf SysPara.language = 1 Then
            Return str_TW(index)
        Else
            Return str_E(index)
        End If
    End Function

    Public Function PDRole(ByVal roleType As Enum_role) As Boolean
        ' A user who is not logged in is prompted first. Leaving the login without OK returns
        ' False with no message.
        If Not User.loginOK Then
            Dim LoginOK As DialogResult = FrmLogin.ShowDialog()
            If LoginOK <> Windows.Forms.DialogResult.OK Then
                Return False
            End If
        End If
        Select Case roleType
            Case Enum_role.管理员
                If User.role = Enum_role.管理员 Then
                    Return True
                Else
                    Common.MsgInfo(GetLangStr(ModPara.LangStr.没有权限), False, EnumClass.picTip.警告)
                    Return False
                End If
            Case Enum_role.工程师
                ' The 工程师 level also admits 管理员.
                If User.role = Enum_role.管理员 Or User.role = Enum_role.工程师 Then
                    Return True
                Else
                    Common.MsgInfo(GetLangStr(ModPara.LangStr.没有权限), False, EnumClass.picTip.警告)
                    Return False
                End If
        End Select
        ' Any other roleType reaches here and is refused.
        Common.MsgInfo(GetLangStr(ModPara.LangStr.没有权限), False, EnumClass.picTip.警告)
        Return False

    End Function

End Module
