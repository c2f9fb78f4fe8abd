' Shared helpers for a generator-set monitoring desktop program: font loading, message dialogs,
' system parameters read from SQLite, building the generator list and grouping it into
' communication tasks, drawing a two-ring power gauge, and background loops that store history and
' alarm records. InitFont must run before LoadFont, and InitSystem fills InitSysPara before
' calling LoadParameter, which falls back to those defaults when the parameter table is empty.
' LoadGenList rebuilds GenList and then calls StartTask, which cancels and closes every existing
' task in TaskDic and builds new ones from the list. SaveHistoryData and SaveAlarmData1 loop
' forever with Thread.Sleep, so they have to be started off the UI thread; each pass works on a
' GenList.ToArray snapshot. Alarm saving compares each Gen's AlarmDic with its OldAlarmDic so that
' only alarm strings not seen before are written.
Imports System.Threading
Imports GME6.EnumClass
Imports System.IO
Imports Microsoft.Win32
Imports System.Collections.Concurrent
Imports System.Text
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Data.DataTable
Imports System.Data.DataRow
Imports System.Drawing

Module Common
    ''' <summary>
    ''' Font families filled by InitFont; the two PrivateFontCollection objects are module fields so
    ''' they stay alive for the program's lifetime, and FontLoadOK tells LoadFont which branch to
    ''' take.
    ''' </summary>
    Private FontFamilyEN, FontFamilyCN As FontFamily
    Private FontLoadOK As Boolean
    Private FontOPPOSB As New System.Drawing.Text.PrivateFontCollection
    Private FontSHSCNRegu As New System.Drawing.Text.PrivateFontCollection
    ''' <summary>
    ''' Bundle of pixel-sized fonts filled by LoadFont; the number in each field name matches the
    ''' pixel size passed to its constructor.
    ''' </summary>
    Public Structure _MyFont
        Public FontCN12, FontCN13, FontCN14, FontCN15, FontCN16, FontCN18, FontCN30 As Font '构建中文的字体对象
        Public FontEN12, FontEN14, FontEN15 As Font '构建英文的字体对象
    End Structure
    ''' <summary>
    ''' Loads both bundled font files from the startup folder. If either AddFontFile or Families(0)
    ''' throws, the exception is swallowed and FontLoadOK stays False, so LoadFont uses the fallback
    ''' for every field even when the first file did load.
    ''' </summary>
    Public Sub InitFont()
        FontLoadOK = False
        Try
            FontOPPOSB.AddFontFile(Application.StartupPath & "\OPPOSans-B")
            FontFamilyEN = FontOPPOSB.Families(0) '创建字体的实体
            FontSHSCNRegu.AddFontFile(Application.StartupPath & "\SourceHanSansCN-Regular")
            FontFamilyCN = FontSHSCNRegu.Families(0) '创建字体的实体
            ' The flag is only set after both families exist.
            FontLoadOK = True
        Catch ex As Exception
            FontLoadOK = False
        End Try
    End Sub

    ''' <summary>
    ''' Builds every font in MyFont with GraphicsUnit.Pixel, so sizes are pixels regardless of
    ''' screen DPI; must run after InitFont, otherwise FontLoadOK is False and the fallback branch
    ''' is taken.
    ''' </summary>
    Public Sub LoadFont()
        If FontLoadOK Then
            MyFont.FontCN12 = New Font(FontFamilyCN, 12, FontStyle.Regular, GraphicsUnit.Pixel) '构建中文的字体对象
            MyFont.FontCN13 = New Font(FontFamilyCN, 13, FontStyle.Regular, GraphicsUnit.Pixel)
            MyFont.FontCN14 = New Font(FontFamilyCN, 14, FontStyle.Regular, GraphicsUnit.Pixel)
            MyFont.FontCN15 = New Font(FontFamilyCN, 15, FontStyle.Regular, GraphicsUnit.Pixel)
            MyFont.FontCN16 = New Font(FontFamilyCN, 16, FontStyle.Regular, GraphicsUnit.Pixel)
            MyFont.FontCN18 = New Font(FontFamilyCN, 18, FontStyle.Regular, GraphicsUnit.Pixel)
            MyFont.FontCN30 = New Font(FontFamilyCN, 30, FontStyle.Regular, GraphicsUnit.Pixel)
            MyFont.FontEN12 = New Font(FontFamilyEN, 12, FontStyle.Regular, GraphicsUnit.Pixel) '构建英文的字体对象
            MyFont.FontEN14 = New Font(FontFamilyEN, 14, FontStyle.Regular, GraphicsUnit.Pixel) '构建英文的字体对象
            MyFont.FontEN15 = New Font(FontFamilyEN, 15, FontStyle.Regular, GraphicsUnit.Pixel)
        Else
            ' Fallback: one installed system font is used for both the Chinese and English slots,
            ' at the same pixel sizes, so later drawing code never meets an unset font.
            MyFont.FontCN12 = New Font("宋体", 12, FontStyle.Regular, GraphicsUnit.Pixel) '构建中文的字体对象
            MyFont.FontCN13 = New Font("宋体", 13, FontStyle.Regular, GraphicsUnit.Pixel)
            MyFont.FontCN14 = New Font("宋体", 14, FontStyle.Regular, GraphicsUnit.Pixel)
            MyFont.FontCN15 = New Font("宋体", 15, FontStyle.Regular, GraphicsUnit.Pixel)
            MyFont.FontCN16 = New Font("宋体", 16, FontStyle.Regular, GraphicsUnit.Pixel)
            MyFont.FontCN18 = New Font("宋体", 18, FontStyle.Regular, GraphicsUnit.Pixel)
            MyFont.FontCN30 = New Font("宋体", 30, FontStyle.Regular, GraphicsUnit.Pixel)
            MyFont.FontEN12 = New Font("宋体", 12, FontStyle.Regular, GraphicsUnit.Pixel) '构建英文的字体对象
            MyFont.FontEN14 = New Font("宋体", 14, FontStyle.Regular, GraphicsUnit.Pixel) '构建英文的字体对象
            MyFont.FontEN15 = New Font("宋体", 15, FontStyle.Regular, GraphicsUnit.Pixel)
        End If

    End Sub

    ''' <summary>
    ''' 显示信息
    ''' </summary>
    ''' <param name="info">提示信息</param>
    ''' <param name="btncancelshow">取消按钮显示与否</param>   
    Public Function MsgInfo(ByVal info As String, Optional ByVal btncancelshow As Boolean = False, Optional ByVal pic As picTip = picTip.警告) As System.Windows.Forms.DialogResult
        ' Shows FrmTip modally and returns its DialogResult; the result is read inside the Using
        ' block, before the form is disposed. Any pic value other than Ok, including the default,
        ' shows the alarm image.
        Using frmMsg As New FrmTip
            frmMsg.lblTip.Text = info
            frmMsg.btnCancel.Visible = btncancelshow '某些需要麻烦用户操作的提示需要可操作
            Select Case pic
                Case picTip.Ok
                    frmMsg.PictureBox1.Image = My.Resources.tipOK
                Case Else
                    frmMsg.PictureBox1.Image = My.Resources.alarm
            End Select
            frmMsg.ShowDialog()
            Return frmMsg.DialogResult
        End Using
    End Function
    ''' <summary>
    ''' 显示信息
    ''' </summary>
    ''' <param name="info">提示信息</param>
    ''' <param name="title">标题</param>   
    Public Sub MsgInfo1(ByVal info As String, Optional ByVal title As String = "")
        ' An empty title leaves the label text that FrmTip1 already has.
        Using frmMsg As New FrmTip1
            If title <> "" Then frmMsg.lblTitle.Text = title
            frmMsg.lblTip.Text = info
            frmMsg.ShowDialog()
        End Using
    End Sub

    ''' <summary>
    ''' Clears GenList and rebuilds it from tgensets in "index" order. Each row's Modtype chooses
    ''' the Gen subclass, and several model values share one class. Every GenInfo field is copied
    ''' from its column, InitDisplayData and Init run, and the Gen is added. StartTask runs last, so
    ''' the communication tasks always match the new list.
    ''' </summary>
    Public Sub LoadGenList()
        GenList.Clear()
        Dim sqlTxt As String
        ' The column name index is double-quoted because INDEX is an SQL keyword.
        sqlTxt = "select * from tgensets order by ""index"" ASC"
        Dim dt = SQLiteHelper.ExecuteQuery(sqlTxt)
        For Each dr As DataRow In dt.Rows
            Dim _gen As Gen
            Select Case dr.Item("Modtype")
                Case EnumModType.HGM9510
                    _gen = New HGM9510
                Case EnumModType.HGM9560
                    _gen = New HGM9560
                Case EnumModType.HGM9510N
                    _gen = New HGM9510N
                Case EnumModType.HGM6510
                    _gen = New HGM6510
                Case EnumModType.HGM8151
                    _gen = New HGM8151
                Case EnumModType.HGM8110V_L_CAN, EnumModType.HGM8120V_L_CAN
                    _gen = New HGM8100V_L_CAN
                Case EnumModType.HGM8140
                    _gen = New HGM8140
                Case EnumModType.HGM9420N_LT
                    _gen = New HGM9420N_LT
                Case EnumModType.HGM6110NC, EnumModType.HGM6120NC, EnumModType.HGM6110CAN, EnumModType.HGM6120CAN
                    _gen = New HGM6100NC_CAN
                Case EnumModType.HGM6110Z, EnumModType.HGM6120Z
                    _gen = New HGM6100Z
                Case EnumModType.HGM4010N_NC_CAN, EnumModType.HGM4020N_NC_CAN
                    _gen = New HGM4000N_NC_CAN
                ' Any model value not listed above is built with the same class as the first case.
                Case Else
                    _gen = New HGM9510
            End Select
            _gen.GenInfo.Id = dr.Item("id")
            _gen.GenInfo.Index = dr.Item("index")
            _gen.GenInfo.ModType = CType(dr.Item("Modtype"), EnumModType)
            _gen.GenInfo.Name = dr.Item("Name")
            _gen.GenInfo.DisplayWidth = CInt(dr.Item("DisplayWidth"))
            _gen.GenInfo.RatekW = CDbl(dr.Item("RateKw"))
            _gen.GenInfo.ComType = CType(dr.Item("ComType"), EnumComType)
            ' When the generator's communication is switched off, ComPort holds the localized
            ' "unused" text instead of the stored port, and StartTask then looks that text up as a
            ' TaskDic key.
            _gen.GenInfo.ComPort = IIf(_gen.GenInfo.ComType = EnumComType.未使用, GetLangStr(ModPara.LangStr.未使用), dr.Item("ComPort"))
            _gen.GenInfo.ModAddr = CInt(dr.Item("ModAddr"))
            _gen.GenInfo.Band = CInt(dr.Item("Band"))
            _gen.GenInfo.BitStop = CInt(dr.Item("BitStop"))
            _gen.GenInfo.IP = dr.Item("IP")
            _gen.GenInfo.MainsHandATSFlag = dr.Item("MainsHandATSFlag")
            _gen.GenInfo.BusATSHandFlag = dr.Item("BusATSHandFlag")
            _gen.GenInfo.MainsHandATSStatus = dr.Item("MainsHandATSStatus")
            _gen.GenInfo.BusATSHandStatus = dr.Item("BusATSHandStatus")
            _gen.GenInfo.ATSName = dr.Item("ATSName")
            ' Only these two columns are mapped from NULL to an empty string; the other columns
            ' are assigned as they come.
            _gen.GenInfo.MainsATS1 = IIf(IsDBNull(dr.Item("MainsATS1")), "", dr.Item("MainsATS1"))
            _gen.GenInfo.MainsATS2 = IIf(IsDBNull(dr.Item("MainsATS2")), "", dr.Item("MainsATS2"))
            _gen.GenInfo.Sensor1 = dr.Item("Sensor1")
            _gen.GenInfo.Sensor2 = dr.Item("Sensor2")
            _gen.GenInfo.Sensor1Type = dr.Item("Sensor1Type")
            _gen.GenInfo.Sensor2Type = dr.Item("Sensor2Type")
            ' Both initialisations run before the Add, so the background loops, which take
            ' GenList.ToArray snapshots, never see a half-built Gen.
            _gen.InitDisplayData()
            _gen.Init()
            GenList.Add(_gen)
        Next
        StartTask()
    End Sub

    ''' <summary>
    ''' Reads the first row of tparameter into the function's implicit return variable, which is
    ''' returned when the function ends. The logo blob becomes an Image and the alarm sound blob
    ''' becomes a MemoryStream. With no rows it returns InitSysPara, so InitSystem has to fill those
    ''' defaults before calling this.
    ''' </summary>
    Public Function LoadParameter() As _SysPara
        Dim sqlTxt As String
        sqlTxt = "select * from tparameter"
        Dim dt = SQLiteHelper.ExecuteQuery(sqlTxt)
        If dt.Rows.Count > 0 Then
            With LoadParameter
                Dim info() As Byte
                Dim infostream() As Byte
                info = dt.Rows(0).Item("logo")
                infostream = dt.Rows(0).Item("alarmstream")
                .title = dt.Rows(0).Item("title")
                ' The MemoryStream is not disposed, because Image.FromStream needs the stream for
                ' as long as the image is used.
                .logo = System.Drawing.Image.FromStream(New MemoryStream(info))
                .hisperiod = dt.Rows(0).Item("hisperiod")
                .hissavetime = dt.Rows(0).Item("hissavetime")
                .navflod = dt.Rows(0).Item("navflod")
                .autosize = dt.Rows(0).Item("autosize")
                .alarm = dt.Rows(0).Item("alarm")
                .alarmstream = New MemoryStream(infostream)
                .alarmfilename = dt.Rows(0).Item("alarmfilename")
                .language = CInt(dt.Rows(0).Item("language"))
            End With
        Else
            Return InitSysPara
        End If
    End Function

    ''' <summary>
    ''' Chooses the language from the installed UI culture. For example, "zh-CN" lowercases to
    ''' "zh-cn" and gives 简体中文, "zh-TW" gives 繁体中文, and "zh-HK" or "en-US" gives 英文. The language is
    ''' copied into SysPara before the defaults are built, so GetLanStr and AddComboItem already see
    ''' it. The stored parameters then replace SysPara as a whole.
    ''' </summary>
    Public Sub InitSystem()
        Dim curCulture As String = System.Globalization.CultureInfo.InstalledUICulture.Name
        With InitSysPara
            If curCulture.ToLower = "zh-cn" Then
                .language = EnumClass.Language.简体中文
            ElseIf curCulture.ToLower = "zh-tw" Then
                .language = EnumClass.Language.繁体中文
            Else
                .language = EnumClass.Language.英文
            End If
        End With
        SysPara.language = InitSysPara.language
        With InitSysPara
            ' Defaults used only when tparameter has no row: one-second history period, alarms
            ' enabled, and the bundled alarm_1 sound.
            .title = GetLangStr(ModPara.LangStr.发电机组集中监控系统)
            .logo = My.Resources.logo
            .hisperiod = 1
            .hissavetime = 1
            .navflod = 0
            .autosize = 0
            .alarm = 1
            .alarmfilename = "alarm_1.wav"
            ' VB array bounds are upper indexes, so this buffer holds Length + 1 bytes; Read fills
            ' at most Length of them and the extra byte stays zero.
            Dim infostream(My.Resources.alarm_1.Length) As Byte
            Dim rs = My.Resources.alarm_1
            rs.Read(infostream, 0, infostream.Length)
            .alarmstream = New MemoryStream(infostream)
        End With
        ' SysPara now holds the stored values, or the defaults when the table is empty, and the
        ' alarm sound stream from that result is handed to SDPlayer.
        SysPara = LoadParameter()
        SDPlayer.Stream = SysPara.alarmstream
    End Sub

    ''' <summary>
    ''' Rebuilds TaskDic from GenList. Existing tasks first have their cancellation sources
    ''' cancelled, then each is closed and the dictionary is cleared. Generators are then grouped by
    ''' key, the IP for TCP/IP and ComPort otherwise, so generators on one key share one ComTask.
    ''' For example, two generators on the same serial port and one on TCP/IP give two tasks. The
    ''' first generator of a key supplies the port, baud rate and stop bits and starts the task;
    ''' later ones only join its GensList, so their own settings are not applied.
    ''' </summary>
    Public Sub StartTask()
        Dim comTaskTemp As ComTask
        If TaskDic.Count > 0 Then
            Dim cancleTask As Task = Task.Factory.StartNew(
                Sub()
                    ' Looping over a copy of the keys lets the body touch and reassign entries
                    ' without enumerating the live key collection.
                    For Each key As String In TaskDic.Keys.ToArray
                        If TaskDic(key).Source IsNot Nothing Then
                            TaskDic(key).Source.Cancel()
                        End If
                    Next
                End Sub)
            ' The cancellation runs on its own task, and it has finished before Close is called
            ' below.
            cancleTask.Wait()
            ' Each task is closed only after all cancellations have been requested and the wait
            ' has returned.
            For Each key As String In TaskDic.Keys.ToArray
                TaskDic(key).Close()
                TaskDic(key) = Nothing
            Next
            TaskDic.Clear()
        End If
        For Each gn As Gen In GenList.ToArray
            If Not gn.GenInfo.ComType = EnumComType.未使用 Then
                ' taskKey is only used for the lookup; the Add below picks the same key again from
                ' the comm type.
                Dim taskKey As String = If(gn.GenInfo.ComType = EnumComType.TCPIP, gn.GenInfo.IP, gn.GenInfo.ComPort)
                If TaskDic.ContainsKey(taskKey) Then
                    TaskDic(taskKey).GensList.Add(gn)
                Else
                    comTaskTemp = New ComTask(gn.GenInfo.ComType)
                    comTaskTemp.GensList.Add(gn)
                    comTaskTemp.ComPort = gn.GenInfo.ComPort
                    comTaskTemp.ComBand = gn.GenInfo.Band
                    comTaskTemp.StopBit = gn.GenInfo.BitStop
                    comTaskTemp.StartWork()
                    If gn.GenInfo.ComType = EnumComType.TCPIP Then
                        TaskDic.Add(gn.GenInfo.IP, comTaskTemp)
                    Else
                        TaskDic.Add(gn.GenInfo.ComPort, comTaskTemp)
                    End If
                End If
            Else
                ' A generator whose communication is switched off is removed from the task found
                ' under its ComPort, and a task left with no generators is closed and removed.
                If TaskDic.ContainsKey(gn.GenInfo.ComPort) Then
                    TaskDic(gn.GenInfo.ComPort).GensList.Remove(gn)
                    If TaskDic(gn.GenInfo.ComPort).GensList.Count = 0 Then
                        TaskDic(gn.GenInfo.ComPort).Close()
                        TaskDic(gn.GenInfo.ComPort) = Nothing
                        TaskDic.Remove(gn.GenInfo.ComPort)
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Replaces the combo items with the array for the current language; any language other than
    ''' the two Chinese ones gets the English array.
    ''' </summary>
    Public Sub AddComboItem(ByRef Combo As ComboBox, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String)
        Combo.Items.Clear()
        If SysPara.language = EnumClass.Language.简体中文 Then
            Combo.Items.AddRange(Str_C)
        ElseIf SysPara.language = EnumClass.Language.繁体中文 Then
            Combo.Items.AddRange(Str_TW)
        Else
            Combo.Items.AddRange(Str_E)
        End If
    End Sub
    ''' <summary>
    ''' Picks the entry at index for the current language. Only Str_C's length is checked, so the
    ''' other two arrays must be at least as long. For example, index 5 against three-entry arrays
    ''' returns "******".
    ''' </summary>
    Public Function GetLanStr(ByVal index As Integer, ByVal Str_C() As String, ByVal Str_TW() As String, ByVal Str_E() As String) As String
        If index < Str_C.Length Then
            If SysPara.language = EnumClass.Language.简体中文 Then
                Return Str_C(index)
            ElseIf SysPara.language = EnumClass.Language.繁体中文 Then
                Return Str_TW(index)
            Else
                Return Str_E(index)
            End If
        Else
            Return "******"
        End If
    End Function

    ''' <summary>
    ''' 画发电机的实时数据表
    ''' </summary>
    ''' <param name="picCricle"></param>
    Public Sub DrawCricle(ByRef picCricle As PictureBox, ByVal _Gen As Gen)
        ' Draws a kW/kvar gauge into a new bitmap the size of the PictureBox. The outer ring shows
        ' kW and the inner ring, at 80% of the radius, shows kvar. Each ring has a grey 270-degree
        ' track and a value arc sized by |value| / RatekW * RateScale, capped at the full 270
        ' degrees. Positive values get a gradient and negative values are drawn red. The kW text
        ' sits above the centre and the kvar text below it, and the bitmap then replaces the box's
        ' image.
        Dim iLineWidth As Integer = 6  '这个画笔的宽度,在下面有设置
        ' The radius is 80% of half the shorter side, stored as Integer. For example, a 200×150
        ' box gives 75 * 0.8 = 60.
        Dim Redius As Integer = Math.Min(picCricle.Width, picCricle.Height) / 2 * 0.8
        Dim picCricle1 As New Bitmap(picCricle.Width, picCricle.Height)
        Dim picCricleGh As System.Drawing.Graphics
        ' The centre is shifted up and left by half the pen width, 3 px.
        Dim OrgPoint As New Point(picCricle.Width / 2 - iLineWidth / 2, picCricle.Height / 2 - iLineWidth / 2)  '画圆的圆心位置
        Dim pen As New Pen(Color.Black, iLineWidth)
        Dim str As String
        Dim StrSize As SizeF
        Dim StrPoint As Point
        picCricleGh = System.Drawing.Graphics.FromImage(picCricle1)
        Try
            Dim value As Double = _Gen.kWValue

            Dim value1 As Double = _Gen.kvarValue
            '设置抗锯齿
            picCricleGh.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            '画灰色的底环
            Dim Rec As New Rectangle(OrgPoint.X - Redius, OrgPoint.Y - Redius, Redius * 2, Redius * 2)
            Dim myGraphicsPat As New Drawing2D.GraphicsPath
            ' GDI+ angles run clockwise from the x-axis with y pointing down, so a start of 90 is
            ' the bottom point. A 270-degree sweep goes through left and top and ends at the
            ' right, leaving the lower-right quarter open.
            myGraphicsPat.AddArc(Rec, 90, 270)
            picCricleGh.DrawPath(pen, myGraphicsPat)
            myGraphicsPat.Dispose()

            Dim brushPercent As SolidBrush
            If value <> 0 Then '画表达真实的值数据的弧线
                ' Example: 50 kW on a 100 kW rating with RateScale 1 gives 0.5 * 270 = 135
                ' degrees. The Integer assignment rounds the result, and anything over 270 is
                ' capped on the next line.
                Dim StartAngle As Integer = ((Math.Abs(value) / _Gen.GenInfo.RatekW) * InitGenInfo.RateScale) * 270
                If StartAngle > 270 Then StartAngle = 270
                Dim myGraphicsPath As New Drawing2D.GraphicsPath
                myGraphicsPath.AddArc(Rec, 90, StartAngle)
                ' The gradient runs from the lower-left corner of the ring's bounding square to
                ' its upper-right corner.
                Dim myPoint = New Point(OrgPoint.X - Redius, OrgPoint.Y + Redius)
                Dim myPoint1 = New Point(OrgPoint.X + Redius, OrgPoint.Y - Redius)
                Dim myLinearGradientBrush As Drawing2D.LinearGradientBrush
                If value > 0 Then
                    myLinearGradientBrush = New Drawing2D.LinearGradientBrush(myPoint, myPoint1, Color.FromArgb(240, 251, 158, 37), Color.FromArgb(255, 217, 51))
                Else
                    myLinearGradientBrush = New Drawing2D.LinearGradientBrush(myPoint, myPoint1, Color.Red, Color.Red)
                End If
                Dim pen1 As New Pen(myLinearGradientBrush, iLineWidth)
                picCricleGh.DrawPath(pen1, myGraphicsPath)
                pen1.Dispose()
                myLinearGradientBrush.Dispose()
                myGraphicsPath.Dispose()
            End If
            '书写数值
            If value >= 0 Then
                brushPercent = New SolidBrush(Color.FromArgb(255, 217, 51))
            Else
                brushPercent = New SolidBrush(Color.Red)
            End If
            ' One decimal place, for example 12.345 becomes "12.3kW".
            str = Format(value, "0.0") & "kW"
            StrSize = picCricleGh.MeasureString(str, MyFont.FontEN15) '返回的大小
            ' The text is centred horizontally with its bottom edge 3 px above the centre; the
            ' kvar text below starts 3 px under it.
            StrPoint = New Point(OrgPoint.X - StrSize.Width / 2, OrgPoint.Y - StrSize.Height - 3)
            picCricleGh.DrawString(str, MyFont.FontEN15, brushPercent, StrPoint)
            brushPercent.Dispose()
            '画内部的圆环
            '画灰色的内部的圆环
            Dim Redius1 As Integer = Redius * 0.8
            ' The inner ring reuses the outer pen, so it has the same width and colour.
            Dim Rect1 As New Rectangle(OrgPoint.X - Redius1, OrgPoint.Y - Redius1, Redius1 * 2, Redius1 * 2)
            Dim myGraphicsPat1 As New Drawing2D.GraphicsPath
            myGraphicsPat1.AddArc(Rect1, 90, 270)
            picCricleGh.DrawPath(pen, myGraphicsPat1)
            myGraphicsPat1.Dispose()
            If value1 <> 0 Then
                ' The kvar arc is also scaled by RatekW, so it uses the same proportion rule as
                ' the kW arc.
                Dim StartAngle1 As Integer = ((Math.Abs(value1) / _Gen.GenInfo.RatekW) * InitGenInfo.RateScale) * 270
                If StartAngle1 > 270 Then StartAngle1 = 270
                Dim myGraphicsPath1 As New Drawing2D.GraphicsPath
                myGraphicsPath1.AddArc(Rect1, 90, StartAngle1)
                Dim myPoint2 = New Point(OrgPoint.X - Redius1, OrgPoint.Y + Redius1)
                Dim myPoint3 = New Point(OrgPoint.X + Redius1, OrgPoint.Y - Redius1)
                Dim myLinearGradientBrush1 As Drawing2D.LinearGradientBrush
                If value1 > 0 Then
                    myLinearGradientBrush1 = New Drawing2D.LinearGradientBrush(myPoint2, myPoint3, Color.FromArgb(240, 99, 170, 234), Color.FromArgb(106, 201, 236))
                Else
                    myLinearGradientBrush1 = New Drawing2D.LinearGradientBrush(myPoint2, myPoint3, Color.Red, Color.Red)
                End If
                Dim pen2 As New Pen(myLinearGradientBrush1, iLineWidth)
                picCricleGh.DrawPath(pen2, myGraphicsPath1)
                pen2.Dispose()
                myLinearGradientBrush1.Dispose()
                myGraphicsPath1.Dispose()
            End If
            '书写数值
            Dim brushPercent1 As SolidBrush
            If value1 >= 0 Then
                brushPercent1 = New SolidBrush(Color.FromArgb(104, 195, 235))
            Else
                brushPercent1 = New SolidBrush(Color.Red)
            End If
            str = Format(value1, "0.0") & "kvar"
            StrSize = picCricleGh.MeasureString(str, MyFont.FontEN15) '返回的大小
            StrPoint = New Point(OrgPoint.X - StrSize.Width / 2, OrgPoint.Y + 3)
            picCricleGh.DrawString(str, MyFont.FontEN15, brushPercent1, StrPoint)
            brushPercent1.Dispose()
            pen.Dispose()
        Finally
            If Not (picCricleGh Is Nothing) Then
                picCricleGh.Dispose()
            End If
        End Try
        ' The new image is assigned before the old one is disposed, so the PictureBox never points
        ' at a disposed image.
        Dim oldImage As Image = picCricle.Image
        picCricle.Image = picCricle1
        If oldImage IsNot Nothing Then oldImage.Dispose()
    End Sub
    ''' <summary>
    ''' 获取机组的类型
    ''' </summary>
    ''' <param name="modType"></param>
    ''' <returns></returns>
    Public Function GetGenType(ByVal modType As EnumModType) As EnumGenType
        ' The listed models map to 普通机组, two models have their own types, and every other value,
        ' including models not named here, is treated as 并机机组.
        Select Case modType
            Case _
                    EnumModType.HGM8110V_L_CAN, EnumModType.HGM8120V_L_CAN, EnumModType.HGM8140, EnumModType.HGM9420N_LT, _
                    EnumModType.HGM6110NC, EnumModType.HGM6120NC, EnumModType.HGM6110CAN, EnumModType.HGM6120CAN, EnumModType.HGM6110Z, EnumModType.HGM6120Z, _
                    EnumModType.HGM4010N_NC_CAN, EnumModType.HGM4020N_NC_CAN
                Return EnumGenType.普通机组
            Case EnumModType.HGM9560
                Return EnumGenType.HGM9560
            Case EnumModType.HGM9580
                Return EnumGenType.HGM9580
            Case Else
                Return EnumGenType.并机机组
        End Select
    End Function
    ''' <summary>
    ''' 程序处于填充父容器模式时，调整好UCGen的大小
    ''' </summary>
    ''' <param name="pnlTop"></param>
    ''' <param name="flpMain"></param>
    ''' <param name="pnlMain"></param>
    ''' <remarks></remarks>
    Public Sub SetUCGenDisplay(ByRef pnlTop As Panel, ByRef flpMain As FlowLayoutPanel, ByRef pnlMain As Panel)
        ' Lays out the UCGen controls in flow order. It sums their widths, hides the first
        ' control's left spacer, flags the last one with FLastGen and places pnlTop just after it.
        ' pnlTop then takes the width of pnlMain that the controls leave over, or is hidden. For
        ' example, an 1000-px pnlMain with controls totalling 800 px gives pnlTop 200 px. Every
        ' control in flpMain must be a UCGen, or the loop cast fails.
        pnlTop.Left = 0
        Dim i As Integer
        Dim allw As Integer
        For Each ucgn As UCGen In flpMain.Controls
            i = i + 1
            allw = allw + ucgn.Width
            ucgn.SetUCDisplay()
            If i = 1 Then ucgn.pnlEmptyLeft.Visible = False
            If i = flpMain.Controls.Count Then
                pnlTop.Left = ucgn.Left + ucgn.Width
                ucgn.FLastGen = True
            Else
                ucgn.FLastGen = False
            End If
            If i > 1 Then
                ' i counts from 1, so index i - 2 is the previous control.
                Dim ucGnTemp As UCGen = flpMain.Controls(i - 2)
                ' Spacer rule: when the current control is 普通机组, the previous control shows its
                ' right spacer; otherwise, the current control shows its left spacer when the
                ' previous one is 普通机组.
                If GetGenType(ucgn.EditGenInfo.ModType) = EnumGenType.普通机组 Then
                    ucGnTemp.pnlEmptyRight.Visible = True
                Else
                    If GetGenType(ucGnTemp.EditGenInfo.ModType) = EnumGenType.普通机组 Then ucgn.pnlEmptyLeft.Visible = True
                End If
            End If
        Next
        If pnlMain.Width - allw > 0 Then
            pnlTop.Width = pnlMain.Width - allw
            pnlTop.Visible = True
        Else
            pnlTop.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' 保存历史数据
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveHistoryData()
        ' Runs forever. In each pass, every connected generator whose GenStatus is above 0, or
        ' that is of the one listed model, gets a thisdata row with its id, an alarm blob, a
        ' monitor blob and a time stamp. The two ? placeholders are matched with the two byte
        ' arrays passed to ExecuteNonQuery.
        Dim sbSql As StringBuilder
        Do While True
            For Each gn As Gen In GenList.ToArray
                If Not gn.ComStatus Then Continue For '通信断开不保存
                If (gn.DisplayData.GenStatus > 0) Or (gn.GenInfo.ModType = EnumModType.HGM9560) Then
                    sbSql = New StringBuilder
                    sbSql.Append("insert into thisdata ('genid','alarmdata','hisdata','addtime') values (")
                    sbSql.Append(gn.GenInfo.Id & ",")
                    sbSql.Append("? ,")
                    sbSql.Append("? ,")
                    sbSql.Append(GetTimeSpan(Now) & ")")
                    Dim bytestemp As New List(Of Byte)
                    ' Each UShort is split high byte first, for example 0x1234 becomes 0x12 then
                    ' 0x34. A missing AlarmData gives an empty blob; MonitorData has no such
                    ' check.
                    If gn.AlarmData IsNot Nothing Then
                        For Each udata As UShort In gn.AlarmData
                            bytestemp.Add(udata >> 8)
                            bytestemp.Add(udata And 255)
                        Next
                    End If
                    Dim bytestemp1 As New List(Of Byte)
                    For Each udata As UShort In gn.MonitorData
                        bytestemp1.Add(udata >> 8)
                        bytestemp1.Add(udata And 255)
                    Next
                    If SQLiteHelper.ExecuteNonQuery(sbSql.ToString, bytestemp.ToArray, bytestemp1.ToArray) <= 0 Then Debug.Print("保存历史记录失败!")
                End If
            Next
            ' hisperiod is in seconds; the default of 1 gives one pass per second plus the time
            ' spent writing.
            Thread.Sleep(SysPara.hisperiod * 1000)
        Loop
    End Sub

    ''' <summary>
    '''保存报警数据到数据库
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub SaveAlarmData(ByVal gn As Gen)
        ' One comparison pass for a single generator. For each alarm type in AlarmDic, strings
        ' missing from that type's old list, or every string of a type that has no old list, are
        ' saved and AlarmPlayFlag is raised. bIsnew is True when the string is already in the old
        ' list. When anything was saved, OldAlarmDic becomes a copy of AlarmDic.
        Dim bIsnew As Boolean
        If gn.ComStatus Then
            Dim bHasData As Boolean = False
            For Each newkey As EnumAlarmType In gn.AlarmDic.Keys
                If gn.OldAlarmDic.ContainsKey(newkey) Then
                    Dim oldalarm() As String = gn.OldAlarmDic(newkey).ToArray
                    For Each t1 As String In gn.AlarmDic(newkey)
                        bIsnew = False
                        For j As Integer = 0 To oldalarm.Length - 1 '报警标识只要有一个没有数据就保留
                            If t1 = oldalarm(j) Then
                                bIsnew = True
                                Exit For
                            End If
                        Next

                        If Not bIsnew Then
                            bHasData = True
                            AlarmPlayFlag = True
                            ' The alarm type enum value is used as the index into the localized
                            ' type-name arrays.
                            SaveAlarmItem(gn.GenInfo.Id, GetLanStr(newkey, ModPara.AlarmType_C, ModPara.AlarmType_TW, ModPara.AlarmType_E), ReplaceSensor(t1, gn))

                        End If
                    Next
                Else
                    For Each t1 As String In gn.AlarmDic(newkey)
                        bHasData = True
                        AlarmPlayFlag = True
                        SaveAlarmItem(gn.GenInfo.Id, GetLanStr(newkey, ModPara.AlarmType_C, ModPara.AlarmType_TW, ModPara.AlarmType_E), ReplaceSensor(t1, gn))
                    Next
                End If
            Next
            If bHasData Then CopyDic(gn.OldAlarmDic, gn.AlarmDic)
        End If
    End Sub

    ''' <summary>
    ''' Replaces the localized generic label for programmable sensor 1 or 2 with the name set for
    ''' that generator. Sensor 1 is checked first, and only one replacement is made. A blank
    ''' configured name leaves the text unchanged.
    ''' </summary>
    Public Function ReplaceSensor(ByVal old As String, ByVal gn As Gen) As String
        Dim strNew As String
        If old.Contains(GetLangStr(ModPara.LangStr.可编程传感器1)) And gn.GenInfo.Sensor1.Trim.Length > 0 Then
            strNew = old.Replace(GetLangStr(ModPara.LangStr.可编程传感器1), gn.GenInfo.Sensor1)
        ElseIf old.Contains(GetLangStr(ModPara.LangStr.可编程传感器2)) And gn.GenInfo.Sensor2.Trim.Length > 0 Then
            strNew = old.Replace(GetLangStr(ModPara.LangStr.可编程传感器2), gn.GenInfo.Sensor2)
        Else
            strNew = old
        End If
        Return strNew
    End Function

    ''' <summary>
    ''' Counts lines written to log.csv during this run; writing stops after 200.
    ''' </summary>
    Private logCount As Integer    
    ''' <summary>
    ''' Background version of SaveAlarmData that runs every second and does not raise AlarmPlayFlag.
    ''' It first copies AlarmDic into a local dictionary, so the comparison and the later copy into
    ''' OldAlarmDic see the same contents even while AlarmDic keeps changing. A generator with more
    ''' than 10 alarm strings in total has its count, its first 12 monitor values and the time
    ''' appended to log.csv, and its alarms are not saved in that pass.
    ''' </summary>
    Public Sub SaveAlarmData1()
        Dim bIsnew As Boolean
        Dim isModify As Boolean = False
        Dim alarmDicCurtent As New ConcurrentDictionary(Of EnumAlarmType, List(Of String))
        While True
            For Each gn As Gen In GenList.ToArray
                If gn.ComStatus Then
                    isModify = False
                    CopyDic(alarmDicCurtent, gn.AlarmDic) '复制当前的报警信息
                    Dim iDebug As Integer = 0
                    Try
                        '调试信息保存
                        For Each key As EnumAlarmType In alarmDicCurtent.Keys
                            iDebug += alarmDicCurtent(key).Count
                        Next
                        '机组如果同时有10个以上的报警保存监控信息到日志中
                        If iDebug > 10 Then
                            ' The log is appended as UTF-8 in the application folder. Any
                            ' exception here, such as MonitorData having fewer than 12 values,
                            ' also skips that generator for the pass.
                            Using sw As New StreamWriter(My.Application.Info.DirectoryPath & "\log.csv", True, System.Text.Encoding.UTF8)
                                If logCount < 200 Then
                                    Dim strLog As String = CStr(iDebug) & "," & gn.MonitorData(0) & "," & gn.MonitorData(1) & "," & gn.MonitorData(2) & "," & gn.MonitorData(3) & "," & gn.MonitorData(4) & "," & gn.MonitorData(5) & "," & gn.MonitorData(6) & "," & gn.MonitorData(7) & "," & gn.MonitorData(8) & "," & gn.MonitorData(9) & "," & gn.MonitorData(10) & "," & gn.MonitorData(11) & "," & Now.ToString
                                    sw.WriteLine(strLog)
                                    logCount += 1
                                End If
                            End Using
                            Continue For
                        End If
                    Catch ex As Exception
                        Continue For
                    End Try

                    For Each NewKey As EnumAlarmType In alarmDicCurtent.Keys
                        If gn.OldAlarmDic.ContainsKey(NewKey) Then
                            Dim oldalarm() As String = gn.OldAlarmDic(NewKey).ToArray
                            For Each t1 As String In alarmDicCurtent(NewKey)
                                bIsnew = False
                                For j As Integer = 0 To oldalarm.Length - 1 '报警标识只要有一个没有数据就保留
                                    If t1 = oldalarm(j) Then
                                        bIsnew = True
                                        Exit For
                                    End If
                                Next

                                If Not bIsnew Then
                                    isModify = True
                                    SaveAlarmItem(gn.GenInfo.Id, GetLanStr(NewKey, ModPara.AlarmType_C, ModPara.AlarmType_TW, ModPara.AlarmType_E), ReplaceSensor(t1, gn))
                                End If
                            Next
                        Else
                            For Each t1 As String In alarmDicCurtent(NewKey)
                                isModify = True
                                SaveAlarmItem(gn.GenInfo.Id, GetLanStr(NewKey, ModPara.AlarmType_C, ModPara.AlarmType_TW, ModPara.AlarmType_E), ReplaceSensor(t1, gn))
                            Next
                        End If
                    Next
                    ' The snapshot, not the live AlarmDic, becomes the old state, so strings that
                    ' arrived after the snapshot still count as new in the next pass.
                    If isModify Then CopyDic(gn.OldAlarmDic, alarmDicCurtent)
                End If
            Next
            Thread.Sleep(1000)
        End While
    End Sub

    ''' <summary>
    ''' Clears the destination and adds a new list for each key (ToList), so the two dictionaries
    ''' never share list objects and later changes to the source do not reach the copy.
    ''' </summary>
    Private Sub CopyDic(ByRef Ddic As ConcurrentDictionary(Of EnumAlarmType, List(Of String)), ByRef Sdic As ConcurrentDictionary(Of EnumAlarmType, List(Of String)))
        Ddic.Clear()
        For Each key As EnumAlarmType In Sdic.Keys
            Ddic.TryAdd(key, Sdic(key).ToList)
        Next
    End Sub
    ''' <summary>
    ''' Inserts one talarm row. Single quotes in the text are doubled so they stay inside the SQL
    ''' literals, for example a'b becomes 'a''b'. A failed insert is only reported to the debug
    ''' output.
    ''' </summary>
    Private Sub SaveAlarmItem(ByVal genid As Integer, ByVal alarmType As String, ByVal alarmName As String)
        Dim sbSql As StringBuilder
        sbSql = New StringBuilder
        sbSql.Append("insert into talarm ('genid','alarmType','alarmName','addtime') values (")
        sbSql.Append(genid & ",'")
        sbSql.Append(Replace(alarmType, "'", "''") & "','")
        sbSql.Append(Replace(alarmName, "'", "''") & "',")
        sbSql.Append(GetTimeSpan(Now) & ")")
        If SQLiteHelper.ExecuteNonQuery(sbSql.ToString, Nothing, Nothing) <= 0 Then Debug.Print("保存报警记录失败!")
    End Sub
    ''' <summary>
    ''' 注销
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub InitUser()
        ' Logs the user out: the User record is reset to id 0 with empty texts, and the main form
        ' shows the offline icon with only Login enabled.
        With User
            .loginOK = False
            .id = 0
            .name = ""
            .password = ""
            .role = Enum_role.管理员
            .addtime = ""
        End With
        FrmMain.picUserName.Image = My.Resources.user_offline
        FrmMain.lblUserName.Text = ""
        FrmMain.tsmLogin.Enabled = True
        FrmMain.tsmExit.Enabled = False
        FrmMain.tsmEditPassword.Enabled = False
        FrmMain.tsmEditUsername.Enabled = False
    End Sub

    ''' <summary>
    ''' 保存用户操作记录
    ''' </summary>
    ''' <param name="genid"></param>
    ''' <param name="item"></param>
    ''' <remarks></remarks>
    Public Sub SaveOperLog(ByVal genid As Integer, ByVal item As String)
        ' Inserts one toperlog row for the current User.id, which is 0 after InitUser; the item
        ' text has its quotes doubled, and a failure is only printed to the debug output.
        Dim sbSql As StringBuilder
        sbSql = New StringBuilder
        sbSql.Append("insert into toperlog ('userid','genid','item','addtime') values (")
        sbSql.Append(User.id & ",'")
        sbSql.Append(genid & "','")
        sbSql.Append(Replace(item, "'", "''") & "',")
        sbSql.Append(GetTimeSpan(Now) & ")")
        If SQLiteHelper.ExecuteNonQuery(sbSql.ToString, Nothing, Nothing) <= 0 Then Debug.Print("保存操作记录失败!")
    End Sub

    ''' <summary>
    ''' 获取注册密钥
    ''' </summary>
    ''' <returns></returns>
    Public Function GetRegKey() As String
        ' Reads the serial number for drive C:\ through Mod_RegisterKey.GetSerialNumber, passes it
        ' with the fixed key text and mode "E" to Mod_RegisterKey.crypt, and returns that result.
        Dim strKey As String = "REGISTER_KEY_PLACEHOLDER"
        Dim strValue As String = Mod_RegisterKey.GetSerialNumber("C:\")
        Dim strUserPath As String = Mod_RegisterKey.crypt("E", strKey, strValue)
        Return strUserPath
    End Function


End Module
