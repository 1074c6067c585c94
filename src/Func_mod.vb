''' <summary>
''' Converts between bytes and two-character uppercase hex text, reads the device EEPROM into one
''' hex string, manages the FTDI and AVR connection flags, and finds space-separated fields in text
''' records. Reads and connection checks report failure through the shared comErr flag. The text
''' parsers report failure through dataError instead, which this module only ever sets to 1.
''' ConvertStrToDec is the base conversion that the signed and 16-bit converters build on.
''' </summary>
Module Func_mod

    Public eepDataString, avrFlashDataString, flashDataString As String
    Public zpgChipIdent As UInteger
    Public zpgChipIdentTxt As String
    Public pageSize, nrPages As UInteger
    ''' <summary>
    ''' The parsers set this to 1 on any failure, and nothing here resets it, so callers must clear
    ''' it before parsing.
    ''' </summary>
    Public dataError As Byte

    ''' <summary>
    ''' Receive FT_GetStatus outputs; only its return code is used.
    ''' </summary>
    Dim rxSize, txSize, bW As UInteger

    ''' <summary>
    ''' Formats a byte as two uppercase hex digits by splitting it into nibbles, e.g. 0x3C gives
    ''' upper 3 and lower 12, so the result is "3C".
    ''' </summary>
    Public Function ConvertDecToStr(ByVal data As Byte) As String
        Dim convStr As String = ""
        Dim lowerByte, upperByte As Byte

        upperByte = CByte((data And &HF0) / 16)
        lowerByte = CByte(data And &HF)
        If upperByte < 10 Then convStr = CStr(upperByte)
        If upperByte = 10 Then convStr = "A"
        If upperByte = 11 Then convStr = "B"
        If upperByte = 12 Then convStr = "C"
        If upperByte = 13 Then convStr = "D"
        If upperByte = 14 Then convStr = "E"
        If upperByte = 15 Then convStr = "F"
        If lowerByte < 10 Then convStr = convStr & CStr(lowerByte)
        If lowerByte = 10 Then convStr = convStr & "A"
        If lowerByte = 11 Then convStr = convStr & "B"
        If lowerByte = 12 Then convStr = convStr & "C"
        If lowerByte = 13 Then convStr = convStr & "D"
        If lowerByte = 14 Then convStr = convStr & "E"
        If lowerByte = 15 Then convStr = convStr & "F"

        Return convStr
    End Function

    ''' <summary>
    ''' Needs at least two characters. Val gives 0 for letters, so A-F are added separately. For
    ''' example, "3C" gives 3*16 = 48, then 48 + 0 + 12 = 60.
    ''' </summary>
    Public Function ConvertStrToDec(ByVal Str As String) As Byte
        Dim lowerByte, upperByte As Byte

        upperByte = CByte(Val(Str.Substring(0, 1)) * 16)
        If Str.Substring(0, 1) = "A" Then upperByte = 160
        If Str.Substring(0, 1) = "B" Then upperByte = 176
        If Str.Substring(0, 1) = "C" Then upperByte = 192
        If Str.Substring(0, 1) = "D" Then upperByte = 208
        If Str.Substring(0, 1) = "E" Then upperByte = 224
        If Str.Substring(0, 1) = "F" Then upperByte = 240
        lowerByte = CByte(upperByte + Val(Str.Substring(1, 1)))
        If Str.Substring(1, 1) = "A" Then lowerByte = CByte(lowerByte + 10)
        If Str.Substring(1, 1) = "B" Then lowerByte = CByte(lowerByte + 11)
        If Str.Substring(1, 1) = "C" Then lowerByte = CByte(lowerByte + 12)
        If Str.Substring(1, 1) = "D" Then lowerByte = CByte(lowerByte + 13)
        If Str.Substring(1, 1) = "E" Then lowerByte = CByte(lowerByte + 14)
        If Str.Substring(1, 1) = "F" Then lowerByte = CByte(lowerByte + 15)

        Return lowerByte
    End Function

    ''' <summary>
    ''' Two's complement: "FF" gives 255, Not 255 = 0, +1 = 1, negated to -1; "80" gives -128.
    ''' </summary>
    Public Function ConvertStrToSignedDec(ByVal Str As String) As SByte
        Dim DecData As Byte = ConvertStrToDec(Str)
        Dim SignedDecData As SByte

        If DecData < 128 Then SignedDecData = CSByte(DecData)
        If DecData >= 128 Then SignedDecData = CSByte(((Not DecData) + 1) * -1)

        Return SignedDecData
    End Function

    ''' <summary>
    ''' Little-endian: the first pair is the low byte, e.g. "3412" gives 0x34 + 0x12*256 = 4660
    ''' (0x1234).
    ''' </summary>
    Public Function Convert16StrToDec(ByVal Str As String) As UInteger
        Dim lowerByte, upperByte As Byte

        lowerByte = ConvertStrToDec(Str.Substring(0, 2))
        upperByte = ConvertStrToDec(Str.Substring(2, 2))

        Return CUInt(lowerByte + upperByte * 256)
    End Function

    ''' <summary>
    ''' Pads single digits to two, e.g. 7 gives "07"; 10 and above are unpadded, so 123 gives "123".
    ''' </summary>
    Public Function ConvertDecToDecStr(ByVal data As Byte) As String
        Dim convStr As String = ""

        If data = 0 Then convStr = "00"
        If data < 10 Then convStr = "0" & CStr(data)
        If data >= 10 Then convStr = CStr(data)

        Return convStr
    End Function

    ''' <summary>
    ''' Starts at address 9, so EepSize-9 bytes are read, each appended as two hex characters.
    ''' </summary>
    Public Function ReadAllEep(ByVal EepSize As UInteger) As String
        Dim AllEepData As String = ""
        Dim eepData As Byte
        Dim ind As Integer

        Call AVR_SetAddress(9)

        For ind = 9 To EepSize - 1
            eepData = AVR_ReadEeprom()
            ' A communication error stops the loop and returns the partial string.
            If comErr = 1 Then Exit For
            AllEepData = AllEepData & ConvertDecToStr(eepData)
            Form1.ProgressBar.Value = CInt((ind / EepSize) * 100)
        Next

        Return AllEepData
    End Function

    ''' <summary>
    ''' A failed first connect returns with both flags unchanged. A failed status check on an open
    ''' handle clears both flags.
    ''' </summary>
    Public Sub ConnectToAvr()

        If ftConnectStatus = 0 Then
            Call AVR_FT_Connect()
            If comErr = 1 Then Exit Sub
            ftConnectStatus = 1
        Else
            If D2XX_mod.FT_GetStatus(ftHandle, rxSize, txSize, bW) <> D2XX_mod.FT_STATUS.FT_OK Then
                ftConnectStatus = 0
                avrConnectStatus = 0
                Exit Sub
            End If
        End If
        Call AVR_TestCom()
        If comErr = 1 Then
            avrConnectStatus = 0
        Else
            avrConnectStatus = 1
        End If
    End Sub

    ''' <summary>
    ''' Finds the first occurrence of the three-character key anywhere in data, then skips
    ''' position+1 space-delimited tokens. For "L01 12 34", position 0 returns 4 and position 1
    ''' returns 7.
    ''' </summary>
    Public Function GetDataPosition(ByVal data As String, ByVal line As String, ByVal position As Byte) As UInteger
        Dim ind As UInteger = 0

        On Error GoTo Err

        While data.Substring(ind, 3) <> line
            ind += 1
        End While

        position += 1
        While position > 0
            While data.Substring(ind, 1) <> " "
                ind += 1
            End While
            While data.Substring(ind, 1) = " "
                ind += 1
            End While
            position -= 1
        End While

        Return ind

' Reached when Substring runs past the end, such as when the key is missing; the index reached so
' far is returned.
Err:
        dataError = 1
        Return ind
    End Function

    ''' <summary>
    ''' A final token without a trailing space runs past the end, so its length is still returned
    ''' but dataError is set.
    ''' </summary>
    Public Function GetDataLength(ByVal data As String, ByVal start As UInteger) As Byte
        Dim length As UInteger = 0

        On Error GoTo Err

        While data.Substring(start + length, 1) <> " "
            length += 1
        End While
        Return CByte(length)
Err:
        dataError = 1
        Return CByte(length)
    End Function
End Module
