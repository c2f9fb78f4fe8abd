''' <summary>
''' Registration helpers: the volume serial number of a drive and a keyed text cipher. Only
''' Common.GetRegKey calls them; the program makes no registration check.
''' </summary>
Module Mod_RegisterKey
    Private Declare Auto Function GetVolumeInformation Lib "kernel32" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As System.Text.StringBuilder, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As UInteger, ByRef lpMaximumComponentLength As UInteger, ByRef lpFileSystemFlags As UInteger, ByVal lpFileSystemNameBuffer As System.Text.StringBuilder, ByVal nFileSystemNameSize As Integer) As Boolean

    ''' <summary>
    ''' The serial number of the volume at drive (e.g. "C:\") as 8 hex digits; "" where it can't be read.
    ''' </summary>
    Public Function GetSerialNumber(ByVal drive As String) As String
        Dim serial As UInteger
        Try
            If GetVolumeInformation(drive, Nothing, 0, serial, 0, 0, Nothing, 0) Then Return serial.ToString("X8")
        Catch ex As Exception
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' mode "E" (the one GetRegKey asks for) encrypts text with key: each byte XORed with the key's
    ''' bytes in turn, written as hex digits.
    ''' </summary>
    Public Function crypt(ByVal mode As String, ByVal key As String, ByVal text As String) As String
        Dim k() As Byte = System.Text.Encoding.UTF8.GetBytes(key)
        Dim b() As Byte = System.Text.Encoding.UTF8.GetBytes(text)
        Dim sb As New System.Text.StringBuilder
        For i As Integer = 0 To b.Length - 1
            sb.Append((b(i) Xor k(i Mod k.Length)).ToString("X2"))
        Next
        Return sb.ToString
    End Function
End Module
