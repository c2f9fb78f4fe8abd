' ModbusDevice: a stand-in for the generator controllers, for trying the program without hardware.
' It is a Modbus TCP slave on port 502 of a loopback address (127.0.0.x). It answers function 01
' (read coils), 03 (read holding registers) and 05 (write single coil) from the values in a text
' file; anything it does not hold gets a Modbus exception. A coil write is stored and printed.
'   mono ModbusDevice.exe 127.0.0.2 sample-hgm6510.txt
' File lines (# starts a comment; an address may be a range a-b; later lines win):
'   unit register value        e.g.  1 44 1234
'   unit coil N value          e.g.  1 coil 151 1
Namespace ModbusDevice
    Public Class Device
        Private ReadOnly ip As String
        Private ReadOnly registers As New Dictionary(Of Integer, UShort)  ' key unit * 65536 + address
        Private ReadOnly coils As New Dictionary(Of Integer, Boolean)
        Private ReadOnly units As New HashSet(Of Byte)
        Private ReadOnly clients As New List(Of TcpClient)
        Private listener As TcpListener

        Public Sub New(ip As String, dataFile As String)
            Me.ip = ip
            For Each raw As String In File.ReadAllLines(dataFile)
                Dim p() As String = raw.Split("#"c)(0).Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                If p.Length = 0 Then Continue For
                Dim unit As Byte = CByte(p(0))
                Dim isCoil As Boolean = p.Length = 4 AndAlso p(1).ToLower = "coil"
                If Not isCoil AndAlso p.Length <> 3 Then Throw New FormatException("bad line: " & raw)
                Dim a() As String = p(p.Length - 2).Split("-"c)
                Dim value As Integer = ParseNumber(p(p.Length - 1))
                units.Add(unit)
                For addr As Integer = CInt(a(0)) To CInt(a(a.Length - 1))
                    If isCoil Then coils(unit * 65536 + addr) = value <> 0 Else registers(unit * 65536 + addr) = CUShort(value And &HFFFF)
                Next
            Next
        End Sub

        Private Shared Function ParseNumber(s As String) As Integer
            If s.ToLower.StartsWith("0x") Then Return Convert.ToInt32(s.Substring(2), 16)
            Return CInt(s)
        End Function

        Public Sub Start()
            listener = New TcpListener(IPAddress.Parse(ip), 502)
            listener.Start()
            Dim t As New Thread(AddressOf AcceptLoop) With {.IsBackground = True}
            t.Start(listener)
        End Sub

        ''' <summary>Closes the listening socket and every open connection.</summary>
        Public Sub [Stop]()
            If listener IsNot Nothing Then listener.Stop()
            SyncLock clients
                For Each c As TcpClient In clients
                    c.Close()
                Next
                clients.Clear()
            End SyncLock
        End Sub

        Private Sub AcceptLoop(state As Object)
            Dim l As TcpListener = CType(state, TcpListener)
            Try
                While True
                    Dim c As TcpClient = l.AcceptTcpClient()
                    SyncLock clients
                        clients.Add(c)
                    End SyncLock
                    Dim t As New Thread(AddressOf Serve) With {.IsBackground = True}
                    t.Start(c)
                End While
            Catch ex As Exception   ' the listener was stopped
            End Try
        End Sub

        Private Sub Serve(state As Object)
            Dim c As TcpClient = CType(state, TcpClient)
            Try
                Dim s As NetworkStream = c.GetStream()
                While True
                    Dim head() As Byte = ReadFull(s, 7)   ' transaction id, protocol, length, unit
                    If head Is Nothing Then Exit While
                    ' The stub never checks the protocol identifier in head(2) and head(3), which
                    ' Modbus TCP fixes at 0 for Modbus, so frames with any other value are
                    ' answered too.
                    Dim pdu() As Byte = ReadFull(s, (head(4) * 256 + head(5)) - 1)
                    If pdu Is Nothing Then Exit While
                    Dim answer() As Byte = Reply(head(6), pdu)
                    Dim frame(6 + answer.Length) As Byte
                    Array.Copy(head, frame, 4)
                    frame(4) = CByte((answer.Length + 1) >> 8)
                    frame(5) = CByte((answer.Length + 1) And &HFF)
                    frame(6) = head(6)
                    Array.Copy(answer, 0, frame, 7, answer.Length)
                    s.Write(frame, 0, frame.Length)
                End While
            Catch ex As Exception   ' connection closed
            End Try
            c.Close()
            SyncLock clients
                clients.Remove(c)
            End SyncLock
        End Sub

        Private Shared Function ReadFull(s As NetworkStream, n As Integer) As Byte()
            If n < 1 Then Return Nothing
            Dim buf(n - 1) As Byte
            Dim got As Integer = 0
            While got < n
                Dim k As Integer = s.Read(buf, got, n - got)
                If k <= 0 Then Return Nothing
                got += k
            End While
            Return buf
        End Function

        ''' <summary>Builds the reply PDU (function code and data) for one request PDU.</summary>
        Private Function Reply(unit As Byte, pdu() As Byte) As Byte()
            Dim fun As Byte = pdu(0)
            If Not units.Contains(unit) Then Return New Byte() {CByte(fun Or &H80), &HB}   ' gateway target did not respond
            If pdu.Length < 5 OrElse (fun <> 1 AndAlso fun <> 3 AndAlso fun <> 5) Then Return New Byte() {CByte(fun Or &H80), 1}   ' illegal function
            Dim addr As Integer = pdu(1) * 256 + pdu(2)
            ' Modbus allows 1 to 2000 coils or 1 to 125 registers per read and answers other
            ' counts with exception code 3. This stub takes any count, so a count of 0 gets a
            ' reply with no data.
            Dim n As Integer = pdu(3) * 256 + pdu(4)
            Dim baseKey As Integer = unit * 65536 + addr
            SyncLock registers
                Select Case fun
                    Case 1
                        Dim data(1 + (n + 7) \ 8) As Byte
                        data(0) = 1
                        data(1) = CByte((n + 7) \ 8)
                        For i As Integer = 0 To n - 1
                            If Not coils.ContainsKey(baseKey + i) Then Return New Byte() {&H81, 2}
                            If coils(baseKey + i) Then data(2 + i \ 8) = data(2 + i \ 8) Or CByte(1 << (i Mod 8))
                        Next
                        Return data
                    Case 3
                        Dim data(1 + n * 2) As Byte
                        data(0) = 3
                        data(1) = CByte((n * 2) And &HFF)
                        For i As Integer = 0 To n - 1
                            If Not registers.ContainsKey(baseKey + i) Then Return New Byte() {&H83, 2}
                            data(2 + i * 2) = CByte(registers(baseKey + i) >> 8)
                            data(3 + i * 2) = CByte(registers(baseKey + i) And &HFF)
                        Next
                        Return data
                    Case Else
                        If Not coils.ContainsKey(baseKey) Then Return New Byte() {&H85, 2}
                        If n <> &HFF00 AndAlso n <> 0 Then Return New Byte() {&H85, 3}
                        coils(baseKey) = n = &HFF00
                        Console.WriteLine("unit {0} coil {1} := {2}", unit, addr, If(n = &HFF00, 1, 0))
                        Return CType(pdu.Clone(), Byte())
                End Select
            End SyncLock
        End Function
    End Class

    Module Program
        Sub Main(args() As String)
            If args.Length <> 2 Then
                Console.WriteLine("usage: ModbusDevice.exe 127.0.0.x datafile")
                Environment.Exit(2)
            End If
            Dim d As New Device(args(0), args(1))
            d.Start()
            Console.WriteLine("Modbus TCP stand-in listening on {0}:502 ({1})", args(0), args(1))
            Thread.Sleep(Timeout.Infinite)
        End Sub
    End Module
End Namespace
