Module Avr_mod

    Public ftHandle As Integer
    Public ftConnectStatus, avrConnectStatus As Byte
    Public comErr As Byte                           '0 = last exchange ok, 1 = answer missing or wrong
    Public AvrDeviceVerTxt, AvrBootVer, AvrSoftwareVer, AvrDataVer As String

    ''' <summary>
    ''' Sends a command and its argument byte, one character a byte, then reads rxCount answer
    ''' bytes. comErr is 1 unless all of them came.
    ''' </summary>
    Private Function AVR_Exchange(ByVal txStr As String, ByVal rxCount As UInteger) As Byte()
        Dim rxData(CInt(rxCount) - 1) As Byte
        Dim bW, bR As UInteger

        comErr = 1
        If D2XX_mod.FT_Write(ftHandle, txStr, CUInt(txStr.Length), bW) <> D2XX_mod.FT_STATUS.FT_OK Then Return rxData
        If D2XX_mod.FT_Read(ftHandle, rxData, rxCount, bR) <> D2XX_mod.FT_STATUS.FT_OK Then Return rxData
        If bR = rxCount Then comErr = 0

        Return rxData
    End Function

    'Commands that the module answers with "K"
    Private Sub AVR_Command(ByVal txStr As String)
        If AVR_Exchange(txStr, 1)(0) <> AscW("K"c) Then comErr = 1
    End Sub

    Public Sub AVR_FT_Connect()
        If D2XX_mod.FT_Open(0, ftHandle) = D2XX_mod.FT_STATUS.FT_OK Then
            ftConnectStatus = 1
            comErr = 0
        Else
            comErr = 1
        End If
    End Sub

    ' 0 clears RTS, 1 sets it.
    Public Sub AVR_SetRTS(ByVal state As Byte)
        Dim ftStatus As D2XX_mod.FT_STATUS

        If state = 0 Then ftStatus = D2XX_mod.FT_ClrRts(ftHandle) Else ftStatus = D2XX_mod.FT_SetRts(ftHandle)
        comErr = If(ftStatus = D2XX_mod.FT_STATUS.FT_OK, 0, 1)
    End Sub

    ' Returns 1 while CTS is high, that is while the module is there, else 0.
    Public Function AVR_GetCTS() As Byte
        Dim modemStatus As UInteger

        If D2XX_mod.FT_GetModemStatus(ftHandle, modemStatus) <> D2XX_mod.FT_STATUS.FT_OK Then
            comErr = 1
            Return 0
        End If
        comErr = 0
        If (modemStatus And D2XX_mod.FT_CTS) <> 0 Then Return 1
        Return 0
    End Function

    ''' <summary>
    ''' "I" answers device code high and low, then boot, software and data version, each major and
    ''' minor: software 23.0 gives AvrSoftwareVer "2300".
    ''' </summary>
    Public Sub AVR_ReadDeviceIdent()
        Dim ident() As Byte = AVR_Exchange("I", 8)
        If comErr = 1 Then Exit Sub

        AvrDeviceVerTxt = GetDeviceName(ident(0) * 256 + ident(1))
        AvrBootVer = ConvertDecToDecStr(ident(2)) & ConvertDecToDecStr(ident(3))
        AvrSoftwareVer = ConvertDecToDecStr(ident(4)) & ConvertDecToDecStr(ident(5))
        AvrDataVer = ConvertDecToDecStr(ident(6)) & ConvertDecToDecStr(ident(7))
    End Sub

    Public Sub AVR_SetAddress(ByVal address As Byte)
        AVR_Command("A" & ChrW(address))
    End Sub

    ' Writes one EEPROM byte at the address pointer, which then moves on.
    Public Sub AVR_WriteEeprom(ByVal data As Byte)
        AVR_Command("W" & ChrW(data))
    End Sub

    ' Reads the EEPROM byte at the address pointer, which then moves on.
    Public Function AVR_ReadEeprom() As Byte
        Return AVR_Exchange("R", 1)(0)
    End Function

    ' Reads the live data byte at the address pointer as two hex digits.
    Public Function Avr_ReadData() As String
        Return ConvertDecToStr(AVR_Exchange("D", 1)(0))
    End Function

    ' The module takes its settings anew from EEPROM.
    Public Sub AVR_ApplyNewSettings()
        AVR_Command("S")
    End Sub

    Public Sub AVR_TestCom()
        AVR_Command("T")
    End Sub

End Module
