'STAND-IN: the adapter's Windows D2XX driver DLL, the USB serial adapter and the ignition module
'behind it cannot be had here, so this module stands for all three. It holds only the D2XX calls
'that Avr_mod and the forms make, in D2XX's form (status results, FT_OK = 0). Bytes written go to
'an emulated module whose answers queue for the next read; a read returns what is queued, and
'fewer bytes than asked is a timeout.
'
'Settings, read from environment variables each time the adapter is opened:
'  DALVELIN_NO_ADAPTER=1    no adapter: opening it fails
'  DALVELIN_NO_MODULE=1     no module: CTS stays low and nothing answers
'  DALVELIN_DEVICE=hex      device code, default 213 (PSR-X-T)
'  DALVELIN_SOFTWARE=n      software major version, default 23
'  DALVELIN_RPM=n           engine rpm in the live data, default 3000
'  DALVELIN_ANGLE=n         ignition angle in the live data, tenths of a degree, default 125
'  DALVELIN_EEPROM=path     file holding the module's 512-byte EEPROM, loaded on open and written
'                           after each 'W'; without it the EEPROM starts erased (all &HFF)
Module D2XX_mod

    Public Enum FT_STATUS
        FT_OK = 0
        FT_INVALID_HANDLE = 1
        FT_DEVICE_NOT_FOUND = 2
    End Enum

    Public Const FT_PURGE_RX As UInteger = 1
    Public Const FT_PURGE_TX As UInteger = 2

    ' FT_GetModemStatus sets this bit while CTS is high.
    Public Const FT_CTS As UInteger = &H10

    Dim openHandle As Integer
    Dim rxQueue As New System.Collections.Generic.Queue(Of Byte)
    Dim txCommand As New System.Collections.Generic.List(Of Byte)
    Dim modulePresent As Boolean
    Dim rtsHigh As Boolean
    Dim deviceCode, softwareVer, rpm, angle As Integer
    Dim eepromFile As String
    Dim eeprom(511) As Byte
    Dim pointer As Integer

    Private Function Setting(ByVal name As String, ByVal defaultValue As String) As String
        Dim value As String = Environment.GetEnvironmentVariable(name)
        If String.IsNullOrEmpty(value) Then Return defaultValue
        Return value
    End Function

    ' True for the handle of the adapter as last opened.
    Private Function Opened(ByVal handle As Integer) As Boolean
        Return handle <> 0 And handle = openHandle
    End Function

    Public Function FT_Open(ByVal index As Integer, ByRef handle As Integer) As FT_STATUS
        If index <> 0 Or Setting("DALVELIN_NO_ADAPTER", "0") = "1" Then Return FT_STATUS.FT_DEVICE_NOT_FOUND

        modulePresent = Setting("DALVELIN_NO_MODULE", "0") <> "1"
        deviceCode = Convert.ToInt32(Setting("DALVELIN_DEVICE", "213"), 16)
        softwareVer = CInt(Setting("DALVELIN_SOFTWARE", "23"))
        rpm = CInt(Setting("DALVELIN_RPM", "3000"))
        angle = CInt(Setting("DALVELIN_ANGLE", "125"))
        eepromFile = Setting("DALVELIN_EEPROM", "")

        For i As Integer = 0 To 511
            eeprom(i) = &HFF
        Next
        If eepromFile <> "" AndAlso System.IO.File.Exists(eepromFile) Then
            Dim stored() As Byte = System.IO.File.ReadAllBytes(eepromFile)
            Array.Copy(stored, eeprom, Math.Min(stored.Length, 512))
        End If

        ' The adapter raises RTS when it is opened, which holds the module off the line.
        rtsHigh = True
        pointer = 0
        rxQueue.Clear()
        txCommand.Clear()
        openHandle += 1
        handle = openHandle
        Return FT_STATUS.FT_OK
    End Function

    Public Function FT_GetStatus(ByVal handle As Integer, ByRef rxBytes As UInteger, ByRef txBytes As UInteger, ByRef eventStatus As UInteger) As FT_STATUS
        If Not Opened(handle) Then Return FT_STATUS.FT_INVALID_HANDLE
        rxBytes = CUInt(rxQueue.Count)
        txBytes = 0
        eventStatus = 0
        Return FT_STATUS.FT_OK
    End Function

    Public Function FT_SetRts(ByVal handle As Integer) As FT_STATUS
        If Not Opened(handle) Then Return FT_STATUS.FT_INVALID_HANDLE
        rtsHigh = True
        Return FT_STATUS.FT_OK
    End Function

    Public Function FT_ClrRts(ByVal handle As Integer) As FT_STATUS
        If Not Opened(handle) Then Return FT_STATUS.FT_INVALID_HANDLE
        rtsHigh = False
        Return FT_STATUS.FT_OK
    End Function

    Public Function FT_GetModemStatus(ByVal handle As Integer, ByRef modemStatus As UInteger) As FT_STATUS
        If Not Opened(handle) Then Return FT_STATUS.FT_INVALID_HANDLE
        modemStatus = 0
        If ModuleOnLine() Then modemStatus = FT_CTS
        Return FT_STATUS.FT_OK
    End Function

    Public Function FT_Purge(ByVal handle As Integer, ByVal mask As UInteger) As FT_STATUS
        If Not Opened(handle) Then Return FT_STATUS.FT_INVALID_HANDLE
        If (mask And FT_PURGE_RX) <> 0 Then rxQueue.Clear()
        If (mask And FT_PURGE_TX) <> 0 Then txCommand.Clear()
        Return FT_STATUS.FT_OK
    End Function

    ''' <summary>
    ''' Each character of buffer is one byte, 0 to 255.
    ''' </summary>
    Public Function FT_Write(ByVal handle As Integer, ByVal buffer As String, ByVal count As UInteger, ByRef written As UInteger) As FT_STATUS
        If Not Opened(handle) Then Return FT_STATUS.FT_INVALID_HANDLE
        For i As Integer = 0 To CInt(count) - 1
            If ModuleOnLine() Then ModuleReceive(CByte(AscW(buffer.Chars(i))))
        Next
        written = count
        Return FT_STATUS.FT_OK
    End Function

    Public Function FT_Read(ByVal handle As Integer, ByVal buffer() As Byte, ByVal count As UInteger, ByRef bytesRead As UInteger) As FT_STATUS
        If Not Opened(handle) Then Return FT_STATUS.FT_INVALID_HANDLE
        bytesRead = 0
        While bytesRead < count And rxQueue.Count > 0
            buffer(CInt(bytesRead)) = rxQueue.Dequeue()
            bytesRead += 1UI
        End While
        Return FT_STATUS.FT_OK
    End Function

#Region "emulated module"
    Private Function ModuleOnLine() As Boolean
        Return modulePresent And Not rtsHigh
    End Function

    ''' <summary>
    ''' Collects a command and its argument byte, then queues the answer.
    ''' </summary>
    Private Sub ModuleReceive(ByVal b As Byte)
        txCommand.Add(b)
        Dim cmd As Char = ChrW(txCommand(0))
        If (cmd = "A"c Or cmd = "W"c) And txCommand.Count < 2 Then Exit Sub

        Select Case cmd
            Case "A"c
                pointer = txCommand(1)
                Answer(AscW("K"c))
            Case "W"c
                eeprom(pointer Mod 512) = txCommand(1)
                pointer += 1
                If eepromFile <> "" Then System.IO.File.WriteAllBytes(eepromFile, eeprom)
                Answer(AscW("K"c))
            Case "R"c
                Answer(eeprom(pointer Mod 512))
                pointer += 1
            Case "D"c
                Answer(LiveData(pointer))
                pointer += 1
            Case "I"c
                Answer(deviceCode >> 8, deviceCode And 255, 1, 0, softwareVer, 0, 1, 0)
            Case "S"c, "T"c
                Answer(AscW("K"c))
        End Select
        txCommand.Clear()
    End Sub

    Private Sub Answer(ByVal ParamArray bytes() As Integer)
        For Each b As Integer In bytes
            rxQueue.Enqueue(CByte(b))
        Next
    End Sub

    ''' <summary>
    ''' Bytes 0-1 rpm and 2-3 angle in tenths, low byte first; 6 the active map from EEPROM byte
    ''' 14; 13 the rev limiter, on while rpm reaches 100 times EEPROM byte 11.
    ''' </summary>
    Private Function LiveData(ByVal index As Integer) As Integer
        Select Case index
            Case 0 : Return rpm And 255
            Case 1 : Return (rpm >> 8) And 255
            Case 2 : Return angle And 255
            Case 3 : Return (angle >> 8) And 255
            Case 6 : Return eeprom(14)
            Case 13 : Return If(rpm >= 100 * eeprom(11), 1, 0)
            Case Else : Return 0
        End Select
    End Function
#End Region

End Module
