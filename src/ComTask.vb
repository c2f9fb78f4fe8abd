' Polls a list of generator units over a serial port or Modbus TCP on a background task: pending
' write commands go first, then each unit's read commands, and decoded words are stored back into
' the unit through SetData. StartWork creates the cancellation source and starts COMWork or
' TCPIPWork according to ComType. Each exchange goes through RWData_COM or RWData_TCPIP, which
' build request frames with GetSendData; on serial, the CRC is computed by Calc_CRC and ShiftR
' into the shared CRCL and CRCH fields. A per-unit RetyNum counter, compared with ReTryNum,
' decides when ComStatus is cleared. OpenCom and OpenTCPIP read source, so StartWork must run
' before them, and Close cancels it.
Imports System.IO.Ports
Imports System.Threading
Imports System.Threading.Tasks

''' <summary>
''' 读取机组数据
''' </summary>
Public Class ComTask
    ''' <summary>
    ''' Units are polled in list order; the serial loop snapshots the list each pass, while the TCP
    ''' path and OpenTCPIP use only the first entry, so an empty list fails there.
    ''' </summary>
    Public GensList As New List(Of Gen)
    Public ComType As EnumClass.EnumComType '/通信类型
    Public ComPort As String    '/通信端口号 
    ''' <summary>
    ''' Applied to the port only in OpenCom, so a change takes effect at the next reopen.
    ''' </summary>
    Public ComBand As Integer = 9600    '/通信波特率
    ''' <summary>
    ''' Converted to the StopBits enumeration when the port opens, where 1 means one stop bit.
    ''' </summary>
    Public StopBit As Byte = 1
    Dim IP As String    'ip地址
    Public source As CancellationTokenSource
    Dim COM As SerialPort
    ''' <summary>
    ''' Running CRC low and high bytes, shared by Calc_CRC; GetSendData and RWData_COM reset both to
    ''' &amp;HFF before each frame, so two CRC computations must never interleave.
    ''' </summary>
    Dim CRCL As Byte
    Dim CRCH As Byte
    ''' <summary>
    ''' Set by OpenCom; while False, COMWork tries to reopen the port instead of exchanging data.
    ''' </summary>
    Dim COMOK As Boolean = True
    Dim TCPClient As ModbusTCP
    ''' <summary>
    ''' Failures tolerated per unit: RetyNum climbs 0 to 3 on three consecutive failures, and the
    ''' fourth clears ComStatus.
    ''' </summary>
    Dim ReTryNum As Integer = 3
    ''' <summary>
    ''' 创建参数通信类
    ''' </summary>
    ''' <param name="comTy">通信类型：以太网通信（TCPIP）、串口通信（COM）</param>
    Public Sub New(comTy As EnumClass.EnumComType)
        ComType = comTy
    End Sub
    ''' <summary>
    ''' 创建默认通信类
    ''' </summary>
    Public Sub New()

    End Sub
    ''' <summary>
    ''' 开始通信
    ''' </summary>
    Public Sub StartWork()
        ' Each start gets a fresh source; the token passed to StartNew only prevents a task that
        ' has not yet begun, so the loops themselves poll IsCancellationRequested.
        source = New CancellationTokenSource
        If ComType = EnumClass.EnumComType.COM Then
            ' Only the object is created here; OpenCom sets its name, baud rate and stop bits and
            ' opens it.
            COM = New SerialPort
            Task.Factory.StartNew(AddressOf COMWork, source.Token)
        ElseIf ComType = EnumClass.EnumComType.TCPIP Then
            Task.Factory.StartNew(AddressOf TCPIPWork, source.Token)
        End If
    End Sub
    ''' <summary>
    ''' 串口通信
    ''' </summary>
    Private Sub COMWork()
        OpenCom()
        While source.IsCancellationRequested = False
            ' The loop works on a snapshot, so the pass covers a fixed set of units.
            Dim tmpArray() As Gen = GensList.ToArray
            For index As Integer = 0 To tmpArray.Length - 1
                Dim mGen As Gen = tmpArray(index)
                Dim MData() As UShort
                ' While the port is down, every unit in the pass is marked offline after a reopen
                ' attempt and a 100 ms pause.
                If COMOK = False Then
                    OpenCom()
                    Thread.Sleep(100)
                    mGen.ComStatus = False
                Else
                    If source.IsCancellationRequested = True Then Exit Sub
                    ' Writes run before reads; the flag is cleared after one attempt at each
                    ' entry, whether or not it succeeded.
                    If mGen.CmdWriteFlag Then
                        If mGen.CmdWriteDataDic.Count > 0 Then
                            For Each item In mGen.CmdWriteDataDic.Keys
                                MData = RWData_COM(mGen.CmdWriteDataDic(item))
                                If MData IsNot Nothing Then
                                    mGen.RetyNum = 0
                                    mGen.ComStatus = True
                                    ' For functions 9 and 10, MData is the empty array RWData_COM
                                    ' returns to mark a finished write.
                                    mGen.SetData(item, MData)
                                Else
                                    If mGen.RetyNum < ReTryNum Then
                                        mGen.RetyNum += 1
                                    Else
                                        mGen.ComStatus = False
                                        mGen.CmdWriteFlag = False
                                    End If
                                End If
                            Next
                        End If
                        mGen.CmdWriteFlag = False
                    End If

                    ' The read commands use the same integer keys that SetData receives with the
                    ' decoded words.
                    Dim dic As Dictionary(Of Integer, Gen._CmdData) = mGen.GetCmd
                    For Each key As Integer In dic.Keys
                        If source.IsCancellationRequested = True Then Exit Sub
                        MData = RWData_COM(dic(key))
                        If MData IsNot Nothing Then
                            mGen.RetyNum = 0
                            mGen.ComStatus = True
                            mGen.SetData(key, MData)
                        Else
                            ' Gives the bus 100 ms to settle after a failed read before the next
                            ' command.
                            Thread.Sleep(100)
                            If mGen.RetyNum < ReTryNum Then
                                mGen.RetyNum += 1
                            Else
                                mGen.ComStatus = False
                            End If
                        End If
                        Thread.Sleep(1)
                    Next

                End If
            Next
        End While
    End Sub
    ''' <summary>
    ''' 以太网通信
    ''' </summary>
    Private Sub TCPIPWork()
        OpenTCPIP()
        While source.IsCancellationRequested = False
            ' A TCP task serves a single unit, the same one OpenTCPIP connects to.
            Dim mGen As Gen = GensList(0)
            Dim MData() As UShort
            If mGen.CmdWriteFlag Then
                If mGen.CmdWriteDataDic.Count > 0 Then
                    For Each item In mGen.CmdWriteDataDic.Keys
                        MData = RWData_TCPIP(mGen.CmdWriteDataDic(item))
                        If MData IsNot Nothing Then
                            mGen.RetyNum = 0
                            mGen.ComStatus = True
                            mGen.SetData(item, MData)
                        Else
                            If mGen.RetyNum < ReTryNum Then
                                mGen.RetyNum += 1
                            Else
                                mGen.ComStatus = False
                                mGen.CmdWriteFlag = False
                            End If
                            ' Every failed write reconnects, so the next entry uses a new client.
                            OpenTCPIP()
                        End If
                        Thread.Sleep(1)
                    Next
                End If
                mGen.CmdWriteFlag = False
            End If

            Dim dic As Dictionary(Of Integer, Gen._CmdData) = mGen.GetCmd
            For Each key As Integer In dic.Keys
                If source.IsCancellationRequested = True Then Exit Sub
                MData = RWData_TCPIP(dic(key))
                ' Waits 50 ms after each request, whether it succeeded or failed.
                Thread.Sleep(50)
                If MData IsNot Nothing Then
                    mGen.RetyNum = 0
                    mGen.ComStatus = True
                    mGen.SetData(key, MData)
                Else
                    ' With no client or a lost connection, ComStatus is cleared at once without
                    ' counting retries.
                    If TCPClient Is Nothing Then
                        mGen.ComStatus = False
                    Else
                        If TCPClient.Connected = False Then
                            mGen.ComStatus = False
                        Else
                            If mGen.RetyNum < ReTryNum Then
                                mGen.RetyNum += 1
                            Else
                                Thread.Sleep(100)
                                mGen.ComStatus = False
                            End If
                        End If

                    End If
                    ' Any failed read reconnects before the next key.
                    OpenTCPIP()
                End If
                Thread.Sleep(2)
            Next
        End While
    End Sub
    ''' <summary>
    ''' 打开通信端口
    ''' </summary>
    Public Sub OpenCom()
        ' After Close the port stays closed, even when a failed exchange asks for it again.
        If source.IsCancellationRequested Then Return
        Try
            ' Opens only a port that is currently listed; otherwise COMOK goes False so COMWork
            ' retries on later passes.
            If SerialPort.GetPortNames.Contains(ComPort) Then
                ' Closing first lets the new name, baud rate and stop bits apply.
                If COM.IsOpen Then
                    COM.Close()

                End If
                COM.PortName = ComPort
                COM.BaudRate = ComBand
                COM.StopBits = StopBit
                COM.Open()
                COMOK = True
            Else
                COMOK = False
            End If
        Catch ex As Exception
            ' Exceptions are only printed; COMOK keeps its previous value.
            Debug.Print(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' 打开TCPIP通讯端口
    ''' </summary>
    Public Sub OpenTCPIP()
        ' Port 502 is the standard Modbus TCP port. Any previous client is disconnected first, so
        ' only one connection is held. After Close no connection is made again.
        If source.IsCancellationRequested Then Return
        Dim mGen As Gen = GensList(0)
        If TCPClient IsNot Nothing Then
            TCPClient.DisConnect()
            TCPClient = Nothing
        End If
        IP = mGen.GenInfo.IP
        TCPClient = New ModbusTCP(IP, 502)
        TCPClient.Connect()
    End Sub
    ''' <summary>
    ''' Cancels before releasing the port and client, so the worker loops stop at their next token
    ''' check.
    ''' </summary>
    Public Sub Close()
        If source IsNot Nothing Then
            source.Cancel()
        End If
        If COM IsNot Nothing Then
            If COM.IsOpen Then COM.Close()
            COM = Nothing
        End If
        If TCPClient IsNot Nothing Then
            TCPClient.DisConnect()
            TCPClient = Nothing
        End If
    End Sub
    ''' <summary>
    ''' 通过串口读写数据
    ''' </summary>
    Private Function RWData_COM(cmd As Gen._CmdData) As UShort()
        ' Nothing means a failed exchange; an empty array means a completed write; otherwise one
        ' word per two data bytes.
        RWData_COM = Nothing
        Dim DataBuf(7) As Byte
        ' Largest DL per request; longer function 3 or 10 commands are split into chunks of this
        ' size, and other functions are sent whole.
        Dim MaxLeng As UShort = 120       '一次读取的最大的字节数
        Dim TmpNum As UShort = 0
        Dim ByteNum As UShort       '发送的命令的字节数
        Dim DataByteNum As UShort   '读取数据的字节数
        Dim StartByte As Byte = 3   '命令所占的起始通道
        Dim DataLeng As UShort = cmd.DataLeng   '一共要读取的数据的字节数
        Dim TmpLeng As UShort    '第一次要读取的数据的字节数

        Try
            While True
                ' Example for function 3 with DataLeng 250: chunks of 120 at offset 0, 120 at
                ' offset 120, then 10 at offset 240, giving words 0 to 249.
                If DataLeng > MaxLeng Then
                    If cmd.FunNum = 3 Or cmd.FunNum = 10 Then   '9010和0310支持多次读写
                        TmpLeng = MaxLeng
                    Else
                        TmpLeng = DataLeng  'DataLeng超过一次能读取的数量，但不是0310或者9010的命令：则跳过
                    End If
                Else
                    TmpLeng = DataLeng
                End If

                '获取待发送的数据
                GetSendData(cmd, TmpLeng, DataBuf, ByteNum, DataByteNum, StartByte, TmpNum)
                COM.WriteTimeout = 1000             '写入超时
                COM.ReadTimeout = 2000              '读取超时
                COM.DiscardOutBuffer()              '清空发送缓冲区
                COM.DiscardInBuffer()               '清空接收缓冲区
                ' Sends the request frame; the buffer is then resized to receive a reply of
                ' exactly ByteNum bytes.
                COM.Write(DataBuf, 0, DataBuf.Length)   '发送读取命令
                ReDim DataBuf(ByteNum - 1)          '重设数据大小
                Dim Time1 As DateTime = Date.Now    '记录时间
                Dim Time2 As DateTime
                ' Polls about every millisecond for up to 2 s (20,000,000 ticks of 100 ns); a
                ' reply of any other length ends as a timeout and returns Nothing.
                Do
                    Thread.Sleep(1)
                    If source.IsCancellationRequested = True Then Return Nothing
                    If COM.BytesToRead = ByteNum Then Exit Do       '接收缓冲区的字节数等于发送命令的返回字节数
                    Time2 = Date.Now                                '接收完毕的当前时间
                Loop While Time2.Ticks - Time1.Ticks < 20000000 '超过2s没有收到数据则判定超时
                If COM.BytesToRead = ByteNum Then COM.Read(DataBuf, 0, ByteNum) Else Return Nothing     '读取全部接收到的数据
                ' Replies to 9 and 10 are neither CRC-checked nor unpacked: an empty result marks
                ' the write as done.
                If cmd.FunNum = 9 Or cmd.FunNum = 10 Then
                    RWData_COM = New UShort() {}
                Else
                    ' Function 1 can return an odd byte count; for example, 3 coils give ByteNum 6
                    ' and DataByteNum 1, which is padded to 2.
                    If DataByteNum Mod 2 = 1 Then DataByteNum += 1      '数据字节数量如果为奇数，则加1，按偶数处理                 

                    ' Grows the result by DataByteNum / 2 words and keeps the words from earlier
                    ' chunks below index TmpNum.
                    ReDim Preserve RWData_COM(DataByteNum / 2 - 1 + TmpNum)     '把数据向上取整
                    Dim Words() As UShort = RWData_COM   ' the result array itself: indexing the function's name would call it
                    '计算CRC校验的高低字节
                    CRCH = &HFF
                    CRCL = &HFF
                    ' The CRC covers every reply byte except the last two, which carry the CRC low
                    ' byte and then the high byte.
                    For i As Integer = 0 To ByteNum - 3 '除掉校验位
                        Calc_CRC(DataBuf(i))
                    Next
                    If DataBuf(ByteNum - 2) = CRCL And DataBuf(ByteNum - 1) = CRCH Then      '如果校验通过
                        If cmd.FunNum = 1 Then
                            For i As Integer = 0 To DataByteNum - 1 Step 2
                                ' Words are big-endian; bytes &H12 and &H34 at StartByte give
                                ' &H1234. StartByte is 3 after the address, function and count
                                ' bytes, or 4 for the echoed value of functions 5 and 6.
                                Words(i / 2 + TmpNum) = DataBuf(i + StartByte)
                                Words(i / 2 + TmpNum) = (Words(i / 2 + TmpNum) << 8) + DataBuf(i + StartByte + 1)
                            Next
                        Else
                            For i As Integer = 0 To DataByteNum - 1 Step 2                             '01，02，03，04命令返回值
                                Words(i / 2 + TmpNum) = DataBuf(i + StartByte)
                                Words(i / 2 + TmpNum) = (Words(i / 2 + TmpNum) << 8) + DataBuf(i + StartByte + 1)
                            Next
                        End If
                    Else
                        Return Nothing
                    End If
                End If
                If DataLeng > MaxLeng And (cmd.FunNum = 3 Or cmd.FunNum = 10) Then  'DataLeng大于一次能读取的最大数量，的0310和9010命令：则继续读取
                    TmpNum += MaxLeng               '下一轮实际地址
                    DataLeng -= MaxLeng             '还需读取的字节数
                    ' Cleared so that GetSendData recomputes it for the next chunk.
                    ByteNum = 0
                Else                    'DataLeng不到一次能读取的数量，或0310，9010或者其他命令：则跳出。
                    Exit While
                End If

            End While

        Catch ex As Exception
            ' Any exception, such as a read timeout or a closed port, yields Nothing and reopens
            ' the port.
            RWData_COM = Nothing
            OpenCom()
        End Try
    End Function
    ''' <summary>
    ''' 通过以太网通讯读写数据
    ''' </summary>
    Private Function RWData_TCPIP(cmd As Gen._CmdData) As UShort()
        RWData_TCPIP = Nothing
        Dim DataBuf(7) As Byte
        Dim DataBuf2() As Byte
        Dim MaxLeng As UShort = 120       '一次读取的最大的字节数
        Dim TmpNum As UShort = 0
        Dim ByteNum As UShort       '发送的命令的字节数
        Dim DataByteNum As UShort   '读取数据的字节数
        Dim StartByte As Byte = 3   '命令所占的起始通道
        Dim DataLeng As UShort = cmd.DataLeng   '一共要读取的数据的字节数
        Dim TmpLeng As UShort    '第一次要读取的数据的字节数

        Try
            While True
                If DataLeng > MaxLeng Then
                    If cmd.FunNum = 3 Or cmd.FunNum = 10 Then   '9010和0310支持多次读写
                        TmpLeng = MaxLeng
                    Else
                        TmpLeng = DataLeng  'DataLeng超过一次能读取的数量，但不是0310或者9010的命令：则跳过
                    End If
                Else
                    TmpLeng = DataLeng
                End If
                ' Checked before every chunk, so a multi-chunk command stops as soon as the
                ' connection drops.
                If source.IsCancellationRequested = True Then Return Nothing
                If TCPClient Is Nothing Then
                    Return Nothing
                Else
                    If TCPClient.Connected = False Then
                        Return Nothing
                    End If
                End If

                '获取待发送的数据
                GetSendData(cmd, TmpLeng, DataBuf, ByteNum, DataByteNum, StartByte, TmpNum)
                ' The frame built by GetSendData goes to the client along with the chunk's start
                ' address, length and function.
                DataBuf2 = DataBuf
                ReDim DataBuf(ByteNum - 1)
                If TCPClient.SyncReadWriteData(cmd.StartAddr + TmpNum, TmpLeng, cmd.FunNum, DataBuf2) Then
                    ' Unpacking below starts at index 0 with no CRC check, so ReadData is taken as
                    ' the data bytes alone.
                    DataBuf = TCPClient.ReadData
                Else
                    Return Nothing
                End If

                If cmd.FunNum = 9 Or cmd.FunNum = 10 Then
                    RWData_TCPIP = New UShort() {}   ' the write is done; there are no words to unpack
                Else
                    If DataByteNum Mod 2 = 1 Then DataByteNum += 1 : ReDim Preserve DataBuf(DataByteNum - 1) ' odd byte count (01 replies): pad to a whole word, as RWData_COM does
                    '把数据向上取整
                    ReDim Preserve RWData_TCPIP(DataByteNum / 2 - 1 + TmpNum)
                    Dim Words() As UShort = RWData_TCPIP   ' the result array itself: indexing the function's name would call it
                    For i As Integer = 0 To DataByteNum - 1 Step 2
                        ' Same big-endian pairing as the serial path, using integer division for
                        ' the word index.
                        Words(i \ 2 + TmpNum) = DataBuf(i)
                        Words(i \ 2 + TmpNum) = (Words(i \ 2 + TmpNum) << 8) + DataBuf(i + 1)
                    Next
                End If

                If DataLeng > MaxLeng And (cmd.FunNum = 3 Or cmd.FunNum = 10) Then  'DataLeng大于一次能读取的最大数量，的0310和9010命令：则继续读取
                    TmpNum += MaxLeng               '下一轮实际地址
                    DataLeng -= MaxLeng             '还需读取的字节数
                    ByteNum = 0

                Else                    'DataLeng不到一次能读取的数量，或0310，9010或者其他命令：则跳出。
                    Exit While

                End If
                ' Pauses 20 ms between chunks of one command.
                Thread.Sleep(20)
            End While
        Catch ex As Exception
            RWData_TCPIP = Nothing
            ' Any exception yields Nothing and replaces the connection.
            OpenTCPIP()
        End Try
    End Function

    ''' <summary>
    ''' Builds the request frame for one chunk of DL items at offset N, and sets through ByRef the
    ''' expected reply length ByteNum, the data byte count DataByteNum and the reply index StartByte
    ''' where data begins.
    ''' </summary>
    Private Sub GetSendData(cmd As Gen._CmdData, DL As UShort, ByRef DataBuf() As Byte, ByRef ByteNum As UShort, ByRef DataByteNum As UShort, ByRef StartByte As Byte, ByRef N As UShort)
        If cmd.FunNum = 1 Then

            If DL <= 8 Then     '计算01命令发送的字节数量
                ByteNum = 6
            Else
                ' Example with DL 20 coils: 20 \ 8 = 2, plus 1 for the remainder of 4, plus 5
                ' framing bytes gives 8, which holds 3 data bytes.
                ByteNum = DL \ 8 + (IIf(DL Mod 8 <> 0, 1, 0)) + 5
            End If
            DataByteNum = ByteNum - 5       '计算数据长度
            StartByte = 3       '数据起始通道
        ElseIf cmd.FunNum = 3 Or cmd.FunNum = 4 Then
            ' Each register is 2 bytes plus 5 framing bytes; DL 10 gives a 25-byte reply.
            ByteNum = DL * 2 + 5        '计算发送的字节数
            DataByteNum = ByteNum - 5   '计算数据长度
            StartByte = 3       '数据起始通道
        ElseIf cmd.FunNum = 5 Or cmd.FunNum = 6 Then
            ' The reply to 5 or 6 echoes the 8-byte request, with the value at bytes 4 and 5.
            ByteNum = 8
            DataByteNum = ByteNum - 6
            StartByte = 4

        ElseIf cmd.FunNum = 9 Then
            ' Functions 9 and 10 leave DataByteNum and StartByte unchanged, since their replies
            ' are not unpacked.
            ByteNum = 10
        ElseIf cmd.FunNum = 10 Then
            ByteNum = 8 + DL * 2

        End If
        '组合发送的数据
        If cmd.FunNum = 9 Then
            ' Function 9 sends a 32-bit start address in bytes 2 to 5, a 16-bit count in bytes 6
            ' and 7, then the CRC.
            ReDim DataBuf(9)

            DataBuf(0) = cmd.Addr
            DataBuf(1) = cmd.FunNum
            DataBuf(2) = cmd.StartAddr >> 24
            DataBuf(3) = (cmd.StartAddr >> 16) And &HFF
            DataBuf(4) = (cmd.StartAddr >> 8) And &HFF
            DataBuf(5) = cmd.StartAddr And &HFF
            DataBuf(6) = DL >> 8
            DataBuf(7) = DL And &HFF

            '计算校验
            CRCH = &HFF
            CRCL = &HFF
            For i As Integer = 0 To 7
                Calc_CRC(DataBuf(i))
            Next
            DataBuf(8) = CRCL
            DataBuf(9) = CRCH

        ElseIf cmd.FunNum = 10 Then
            ' Function 10 sends 7 header bytes (32-bit address plus N, then a one-byte count), DL
            ' bytes from ByteDatas starting at N, then the CRC; chunking at 120 keeps DL within
            ' that count byte.
            ReDim DataBuf(6 + DL + 2)
            DataBuf(0) = cmd.Addr
            DataBuf(1) = cmd.FunNum
            DataBuf(2) = (cmd.StartAddr + N) >> 24
            DataBuf(3) = ((cmd.StartAddr + N) >> 16) And &HFF
            DataBuf(4) = ((cmd.StartAddr + N) >> 8) And &HFF
            DataBuf(5) = (cmd.StartAddr + N) And &HFF
            DataBuf(6) = DL
            For i As Integer = 0 To DL - 1
                DataBuf(7 + i) = cmd.ByteDatas(i + N)


            Next
            CRCH = &HFF
            CRCL = &HFF
            For i As Integer = 0 To 6 + DL
                Calc_CRC(DataBuf(i))
            Next
            DataBuf(7 + DL) = CRCL
            DataBuf(8 + DL) = CRCH
        Else
            ' Standard 8-byte frame: address, function, 16-bit start address plus N, 16-bit count
            ' or value, then the CRC low byte and high byte.
            ReDim DataBuf(7)
            DataBuf(0) = cmd.Addr
            DataBuf(1) = cmd.FunNum
            DataBuf(2) = (cmd.StartAddr + N) >> 8
            DataBuf(3) = (cmd.StartAddr + N) And &HFF
            DataBuf(4) = DL >> 8
            DataBuf(5) = DL And &HFF

            '计算校验
            CRCH = &HFF
            CRCL = &HFF
            Calc_CRC(DataBuf(0))
            Calc_CRC(DataBuf(1))
            Calc_CRC(DataBuf(2))
            Calc_CRC(DataBuf(3))
            Calc_CRC(DataBuf(4))
            Calc_CRC(DataBuf(5))
            DataBuf(6) = CRCL
            DataBuf(7) = CRCH
        End If

    End Sub

    ''' <summary>
    ''' One Modbus CRC-16 step: XOR the byte into the low half, then eight times shift the 16-bit
    ''' CRCH:CRCL right and XOR with &amp;HA001 whenever the bit shifted out was 1.
    ''' </summary>
    Private Sub Calc_CRC(Va As Byte)
        CRCL = CRCL Xor Va
        For i As Integer = 0 To 7
            If (CRCL And &H1) = 1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor 1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shifts the 16-bit VH:VL right by one bit and carries VH's low bit into VL's top bit; VH
    ''' &amp;H01, VL &amp;H00 become &amp;H00, &amp;H80.
    ''' </summary>
    Private Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ 2
        If (VH And &H1) = 1 Then VL = VL Or &H80
        VH = VH \ 2
    End Sub

End Class
