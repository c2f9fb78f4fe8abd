' Modbus TCP client built on one Socket per instance. Connect creates the socket, starts an
' asynchronous connect and blocks up to three seconds on connectDone, which ConnectCallback sets.
' CreateReadHeader builds each request, which is kept in write_data. The reply readers take its
' function code to set ReadByteLen, StartByte and DataByteLen, then copy the payload out of
' tcpSyncClBuffer. Three exchange styles share that state: WriteSyncData followed by ReadSyncData,
' WriteAsyncData whose OnReceive fills ReadData and ReadSuccess for polling, and the blocking
' SyncReadWriteData.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public Class ModbusTCP
    Private tcpAsyCl As Socket  ' TCP异步通讯的客户端
    Private tcpSyncBuffer As Byte()
    Private _connected As Boolean = False
    Private _ip As String
    Private _port As UInt16 = 502
    ''' <summary>
    ''' This value is shared by all instances, so setting Timeout on one client changes it for every
    ''' one. It only takes effect, in milliseconds, on sockets made by later Connect calls.
    ''' </summary>
    Private Shared _timeout As UInt16 = 3000
    Public AsynConnecting As Boolean = False
    Public ReadData As Byte()
    Public ReadSuccess As Boolean = False
    Public RecTimes As Byte = 0
    Public ifChangeIP As Boolean = False
    '状态信息代号
    Public Enum InfoNum
        Ok_Connect = 0           'OK的连接
        Err_IP = 1               'Ip设置错误
        Err_ConTimeout = 2          '连接超时
        Err_ConErr = 3              '连接错误
        Err_SendFail = 4           '发送失败
        Err_ReadFail = 5           '接收失败
    End Enum
    Private write_data() As Byte
    Private tcpSyncClBuffer() As Byte = New Byte(256) {}
    ''' <summary>
    ''' These hold the reply layout for the current request: total bytes expected, offset of the
    ''' payload and payload length. Every exchange overwrites them, so an instance runs one exchange
    ''' at a time.
    ''' </summary>
    Private ReadByteLen As UInt16 = 2
    Private StartByte As UInt16 = 9
    Private DataByteLen As UInt16 = 2

    Private tclAR As IAsyncResult
    ''' <summary>
    ''' One per instance, so a Connect wait is released only by this instance's own callback.
    ''' </summary>
    Private connectDone As New ManualResetEvent(False)
    ''' <summary>
    ''' Handlers receive an id, a function code and an InfoNum value. The ids are fixed per call
    ''' site; for example, a successful connect raises 255, 255, 0.
    ''' </summary>
    Public Delegate Sub RetrunInfo(ByVal id As UInt16, ByVal funNum As Byte, ByVal ErrorNum As Byte)
    Public Event OnRetrunInfo As RetrunInfo
    ''' <summary>
    ''' Socket.Connected reflects the last completed operation, so a silently dropped peer can read
    ''' True until a send or receive fails.
    ''' </summary>
    Public ReadOnly Property Connected() As Boolean
        Get
            If tcpAsyCl Is Nothing Then
                Return False
            Else
                Return tcpAsyCl.Connected
            End If
        End Get
    End Property
    Public Property Timeout() As UInt16
        Get
            Return _timeout
        End Get
        Set(ByVal value As UInt16)
            _timeout = value
        End Set
    End Property

    Public Sub New(ByVal ip As String, ByVal port As UInt16)
        _ip = ip
        _port = port
    End Sub
    ' ***************************建立与TCP服务器的连接********************************************
    Public Sub Connect()
        Try
            Dim ipAddr As IPAddress = Nothing
            ' An address that does not parse returns without an event and leaves tcpAsyCl as it
            ' was.
            If Not IPAddress.TryParse(_ip, ipAddr) Then Return
            tcpAsyCl = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            '设置超时时间
            tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.SendTimeout, _timeout)
            tcpAsyCl.SetSocketOption(SocketOptionLevel.Socket, SocketOptionName.ReceiveTimeout, _timeout)
            Dim remoteEP As IPEndPoint = New IPEndPoint(ipAddr, _port)
            AsynConnecting = True
            '异步连接,这里是主线程继续执行，异步线程去执行连接，连接成功与否并不知道，等待
            connectDone.Reset() ' before BeginConnect, so a quick callback's Set is not wiped out
            tclAR = tcpAsyCl.BeginConnect(remoteEP, AddressOf ConnectCallback, tcpAsyCl)
            ' Waits a fixed 3000 ms whatever Timeout holds, and does not report whether the
            ' connect worked. Callers check Connected or the OnRetrunInfo event.
            connectDone.WaitOne(3000, False) '阻塞或者超时
        Catch ex As Exception
            _connected = False
        Finally
            AsynConnecting = False
        End Try
    End Sub
    Private Sub ConnectCallback(ByVal ar As IAsyncResult)
        Try
            AsynConnecting = False
            Dim handler As Socket = CType(ar.AsyncState, Socket)
            ' Success is announced before EndConnect is called.
            If handler.Connected Then
                CallReturnInfo(255, 255, InfoNum.Ok_Connect)
                handler.EndConnect(ar)
            Else
                CallReturnInfo(1, 255, InfoNum.Err_ConErr)
                Try
                    If handler IsNot Nothing Then
                    End If
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        Finally
            ' This runs in Finally so Connect's wait is released even if the code above throws.
            connectDone.Set()
        End Try
    End Sub
    Protected Overridable Sub CallReturnInfo(ByVal id As UInt16, ByVal funNum As Byte, ByVal InfoNum As Byte)
        RaiseEvent OnRetrunInfo(id, funNum, InfoNum)
    End Sub
    ''' <summary>
    ''' Transaction counter, incremented before use and wrapped at 250, so ids run 1 to 249, then 0,
    ''' 1 and on.
    ''' </summary>
    Dim headId As Integer
    Private Function CreateReadHeader(ByVal id As UInt16, ByVal startAddress As ULong, ByVal length As UInt16,
                                  ByVal FunNum As Byte, Optional ByVal dataBuf() As Byte = Nothing) As Byte()
        Dim Data As Byte()
        headId += 1
        If headId >= 250 Then headId = 0
        ' The counter replaces the id argument, so the FunNum value callers pass as id never
        ' reaches the frame.
        id = headId
        If dataBuf Is Nothing Then
            ' Builds a twelve-byte frame: transaction id, protocol id 0, length 6, unit id 0,
            ' function code, start address and quantity, all big-endian. startAddress must stay
            ' below 65536 for its high byte to fit.
            Data = New Byte() {id >> 8, id And &HFF, 0, 0, 0, &H6, 0, FunNum,
                               startAddress >> 8, startAddress And &HFF, length >> 8, length And &HFF}
        Else
            ' With dataBuf, every byte but the last two is copied after the first six, and the
            ' length field counts them. A 10-byte dataBuf gives a 14-byte frame with length 8.
            ' startAddress, length and FunNum are ignored, so dataBuf(1) must hold the function
            ' code the readers look up at index 7.
            Data = New Byte(6 + dataBuf.Length - 2 - 1) {}
            Data(0) = (id >> 8)
            Data(1) = (id And &HFF)
            Data(2) = (0)
            Data(3) = (0)
            Data(4) = (0)
            Data(5) = (dataBuf.Length - 2)
            For i As Integer = 0 To dataBuf.Length - 2 - 1 Step 1
                Data(6 + i) = (dataBuf(i))
            Next
        End If
        Return Data
    End Function

    ''' <summary>
    ''' Sends without draining stale input. ReadSyncData must follow to collect the reply.
    ''' </summary>
    Public Function WriteSyncData(ByVal startAddress As UInt16, ByVal length As UInt16, ByVal FunNum As Byte) As Boolean
        If tcpAsyCl IsNot Nothing AndAlso tcpAsyCl.Connected Then
            write_data = CreateReadHeader(FunNum, startAddress, length, FunNum)
            Try
                tcpAsyCl.Send(write_data, write_data.Length, SocketFlags.None)
                Return True
            Catch ex As Exception
                WriteSyncData = False
                CallReturnInfo(FunNum, FunNum, InfoNum.Err_SendFail)
            End Try
        Else
            _connected = False
            WriteSyncData = False
            CallReturnInfo(2, FunNum, InfoNum.Err_ConErr)
        End If
    End Function
    Public Function ReadSyncData(ByRef inData() As Byte) As Boolean
        ' Depends on write_data from an earlier WriteSyncData, since this line throws while
        ' write_data is Nothing. The quantity comes from its low byte at index 11.
        Select Case write_data(7)
            Case 1
                ' One byte per 8 coils: 20 coils give 3 data bytes and a 12-byte reply.
                DataByteLen = (write_data(11) + 7) \ 8
                ReadByteLen = DataByteLen + 9
                StartByte = 9
            Case 3
                ' For a register read, 10 registers give 20 data bytes and a 29-byte reply. The
                ' payload follows the 7-byte header, the function code and the byte count.
                ReadByteLen = write_data(11) * 2 + 9
                StartByte = 9
                DataByteLen = write_data(11) * 2
            Case 6
                ' Single writes are echoed back as a 12-byte reply whose last two bytes, from
                ' offset 10, hold the value.
                ReadByteLen = 12
                StartByte = 10
                DataByteLen = 2
            Case 5
                ReadByteLen = 12
                StartByte = 10
                DataByteLen = 2

            Case Else
                ReadByteLen = write_data(11) * 2 + 9
                StartByte = 9
                DataByteLen = write_data(11) * 2
        End Select
        If tcpAsyCl IsNot Nothing AndAlso tcpAsyCl.Connected Then
            Try
                ReDim tcpSyncClBuffer(ReadByteLen - 1)
                ' The whole reply must arrive in one Receive. A short or split reply, or a 9-byte
                ' exception reply, returns False with no event, and the transaction id is not
                ' compared.
                If tcpAsyCl.Receive(tcpSyncClBuffer, tcpSyncClBuffer.Length, SocketFlags.None) <> ReadByteLen Then Return False
                ReDim inData(DataByteLen - 1)
                Array.Copy(tcpSyncClBuffer, StartByte, inData, 0, inData.Length)
                Return True
            Catch ex As Exception
                ReadSyncData = False
                CallReturnInfo(write_data(7), write_data(7), InfoNum.Err_ReadFail)
            End Try
        Else
            _connected = False
            ReadSyncData = False
            CallReturnInfo(&H21, write_data(7), InfoNum.Err_ConErr)
        End If
    End Function
    Public Sub WriteAsyncData(ByVal startAddress As ULong, ByVal length As UInt16,
                         ByVal FunNum As Byte, Optional ByVal dataBuf() As Byte = Nothing)
        ' Cleared first so a caller polling ReadSuccess sees False until OnReceive accepts this
        ' request's reply.
        ReadSuccess = False
        If tcpAsyCl IsNot Nothing AndAlso tcpAsyCl.Connected Then
            write_data = CreateReadHeader(FunNum, startAddress, length, FunNum, dataBuf)
            Try
                ' Discards bytes already waiting, such as a late reply to an earlier request, so
                ' they are not taken as this reply.
                While tcpAsyCl.Available() <> 0
                    Dim bytes(tcpAsyCl.Available() - 1) As Byte
                    tcpAsyCl.Receive(bytes)
                End While
                tcpAsyCl.BeginSend(write_data, 0, write_data.Length, SocketFlags.None, AddressOf OnSend, Nothing)

                Select Case write_data(7)
                    Case 1
                        DataByteLen = (write_data(11) + 7) \ 8
                        ReadByteLen = DataByteLen + 9
                        StartByte = 9
                    Case 3, 4
                        ReadByteLen = write_data(11) * 2 + 9
                        StartByte = 9
                        DataByteLen = write_data(11) * 2
                    Case 5, 6
                        ReadByteLen = 12
                        StartByte = 10
                        DataByteLen = 2
                    Case 9
                        ReadByteLen = 14
                        StartByte = 12
                        DataByteLen = 2
                    Case 10
                        ' The reply is sized from byte 12 of the request. If that byte is 4, the
                        ' reply is 17 bytes, and the 11 bytes from offset 6 onward are copied.
                        ReadByteLen = write_data(12) + 13
                        StartByte = 6
                        DataByteLen = write_data(12) + 7

                    Case Else
                        ReadByteLen = write_data(11) * 2 + 9
                        StartByte = 9
                        DataByteLen = write_data(11) * 2
                End Select
                ' The layout is set before BeginReceive so OnReceive sees the sizes for this
                ' request.
                ReDim tcpSyncClBuffer(ReadByteLen - 1)
                For i As Integer = 0 To ReadByteLen - 1 Step 1
                    tcpSyncClBuffer(i) = 0
                Next
                RecTimes = 0
                tcpAsyCl.BeginReceive(tcpSyncClBuffer, 0, tcpSyncClBuffer.Length, SocketFlags.None, AddressOf OnReceive, tcpAsyCl)
            Catch ex As Exception
                ' Failures raise no event. The client reconnects only if the socket reports itself
                ' disconnected, and ReadSuccess stays False.
                If Not tcpAsyCl.Connected Then Connect()
            End Try
        End If
    End Sub

    Private Sub OnSend(ByVal result As IAsyncResult)
        If Not result.IsCompleted Then
            CallReturnInfo(255, 255, InfoNum.Err_SendFail)
        End If
    End Sub
    Private Sub OnReceive(ByVal result As IAsyncResult)
        Dim tryGet As Socket = CType(result.AsyncState, Socket)
        If Not tryGet.Connected Then
            ReadSuccess = False
            CallReturnInfo(255, 255, InfoNum.Err_ReadFail)
            Exit Sub
        End If
        If Not result.IsCompleted Then
            ReadSuccess = False
            CallReturnInfo(255, 255, InfoNum.Err_ReadFail)
            Exit Sub
        End If

        Dim num As Integer
        Try
            num = tryGet.EndReceive(result)
        Catch ex As Exception
            num = 0   ' a reset or closed connection fails the read instead of ending the process
        End Try
        ' The reply must arrive whole in this single receive, as in SyncReadWriteData.
        If num = ReadByteLen Then

            ' Matching transaction id bytes tie the reply to this request, so a leftover reply to
            ' an earlier one fails here.
            If write_data(0) <> tcpSyncClBuffer(0) Or write_data(1) <> tcpSyncClBuffer(1) Then
                ReadSuccess = False
                CallReturnInfo(255, 255, InfoNum.Err_ReadFail)
                Return
            End If
            ' ReadData gets a new array, and ReadSuccess is set only after that array is filled.
            ReDim ReadData(DataByteLen - 1)
            Array.Copy(tcpSyncClBuffer, StartByte, ReadData, 0, ReadData.Length)
            ReadSuccess = True
        Else
            ReadSuccess = False
        End If
    End Sub

    ''' <summary>
    ''' This is a blocking exchange with the same sizing and id check as WriteAsyncData. The payload
    ''' lands in ReadData, and every failure returns False without an event.
    ''' </summary>
    Public Function SyncReadWriteData(ByVal startAddress As ULong, ByVal length As UInt16,
                         ByVal FunNum As Byte, Optional ByVal dataBuf() As Byte = Nothing) As Boolean

        If tcpAsyCl IsNot Nothing AndAlso tcpAsyCl.Connected Then
            write_data = CreateReadHeader(FunNum, startAddress, length, FunNum, dataBuf)
            Try
                While tcpAsyCl.Available() <> 0
                    Dim bytes(tcpAsyCl.Available() - 1) As Byte
                    tcpAsyCl.Receive(bytes)
                End While
                tcpAsyCl.Send(write_data, write_data.Length, SocketFlags.None)
                Select Case write_data(7)
                    Case 1
                        Dim size As Integer
                        ' Rounds the coil byte count up, so 20 coils give 2 + 1 = 3 bytes. Unlike
                        ' the (n + 7) \ 8 used elsewhere, a count of 0 gives 1 here.
                        If write_data(11) <= 8 Then
                            size = 1
                        ElseIf write_data(11) > 8 And write_data(11) <= 16 Then
                            size = 2
                        Else
                            size = write_data(11) \ 8 + IIf(write_data(11) Mod 8 <> 0, 1, 0)
                        End If
                        ReadByteLen = size + 9
                        StartByte = 9
                        DataByteLen = size
                    Case 3, 4
                        ReadByteLen = write_data(11) * 2 + 9
                        StartByte = 9
                        DataByteLen = write_data(11) * 2
                    Case 5, 6
                        ReadByteLen = 12
                        StartByte = 10
                        DataByteLen = 2
                    Case 9
                        ReadByteLen = 14
                        StartByte = 12
                        DataByteLen = 2
                    Case 10
                        ReadByteLen = write_data(12) + 13
                        StartByte = 6
                        DataByteLen = write_data(12) + 7

                    Case Else
                        ReadByteLen = write_data(11) * 2 + 9
                        StartByte = 9
                        DataByteLen = write_data(11) * 2
                End Select
                ReDim tcpSyncClBuffer(ReadByteLen - 1)
                ' Bounded by ReceiveTimeout; a timeout throws, and the Catch turns it into False.
                Dim num As Integer = tcpAsyCl.Receive(tcpSyncClBuffer, tcpSyncClBuffer.Length, SocketFlags.None)
                If num <> ReadByteLen Then
                    Return False
                End If
                If write_data(0) <> tcpSyncClBuffer(0) Or write_data(1) <> tcpSyncClBuffer(1) Then
                    Return False
                End If

                ReDim ReadData(DataByteLen - 1)

                Array.Copy(tcpSyncClBuffer, StartByte, ReadData, 0, ReadData.Length)
                Return True
            Catch ex As Exception
                Return False

            End Try
        Else

            Return False
        End If
    End Function

    Public Sub DisConnect()
        Dispose()
    End Sub
    ''' <summary>
    ''' Shuts down both directions while ignoring errors, then closes and clears the socket. After
    ''' that, Connected reads False and the exchange methods send nothing until Connect runs again.
    ''' </summary>
    Protected Sub Dispose()
        If tcpAsyCl IsNot Nothing Then
            If tcpAsyCl.Connected Then
                Try
                    tcpAsyCl.Shutdown(SocketShutdown.Both)
                Catch ex As Exception
                End Try
            End If
            tcpAsyCl.Close()
            tcpAsyCl = Nothing
        End If
    End Sub

End Class
