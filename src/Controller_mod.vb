' Converts controller settings between three forms: the EEPROM text read from the AVR (two
' characters per byte), a tagged text with one "NN: values <label>" line per setting, and the byte
' image in dataArray. ConvertAvrEepDataToString and CollectData both produce the tagged text, one
' from device data and the other from Form1's controls. ConvertAvrStringToEepData parses that text
' into dataArray and sets dataArraySize, and ShowDataString copies avrDataString back onto the
' form. The scaling matches in both directions: angles are kept in tenths of a degree, rev limit
' and map rpm in hundreds, and delay comp and start rpm in tens. GetDeviceName and EnablePoints
' are small helpers for labelling the device and enabling only the map points in use.
Imports System.Reflection.Assembly

Module Controller_mod
    ''' <summary>
    ''' Byte image built by ConvertAvrStringToEepData. The bound 2048 gives 2049 elements, but this
    ''' module fills only indexes 0 to 106.
    ''' </summary>
    Public dataArray(2048) As Byte
    Public avrEepDataString As String   'Data from AVR, after copy from EEPROM
    ''' <summary>
    ''' CollectData writes this and ShowDataString reads it. Both expect the tagged-line layout.
    ''' </summary>
    Public avrDataString As String      'Data from user intervention
    ''' <summary>
    ''' Number of valid bytes at the front of dataArray. ConvertAvrStringToEepData sets it to 107
    ''' after filling indexes 0 through 106.
    ''' </summary>
    Public dataArraySize As UInt32

#Region "data conversion AVR <-> string"
    ''' <summary>
    ''' Formats raw EEPROM text as tagged text. StringIn holds two characters per byte starting at
    ''' image byte 2, so character offset k is dataArray index k/2+2; for example, offset 52 is byte
    ''' 28, the first map-1 angle. Offsets 12-51, 132-151 and 192-193 are never read, because the
    ''' writer fills those bytes with fixed values. StringIn must be at least 210 characters long or
    ''' Substring throws.
    ''' </summary>
    Public Function ConvertAvrEepDataToString(ByVal StringIn As String) As String
        Dim value As String
        Dim rtnString As String
        rtnString = "00: " + vbCrLf

        rtnString = rtnString + "01: " + AvrDeviceVerTxt + " <device ver>" + vbCrLf
        rtnString = rtnString + "02: " + AvrBootVer + " <boot ver>" + vbCrLf
        rtnString = rtnString + "03: " + AvrSoftwareVer + " <software ver>" + vbCrLf
        rtnString = rtnString + "04: " + AvrDataVer + " <data ver>" + vbCrLf

        ' Static angle is a four-character (two-byte) field in tenths of a degree, so a decoded
        ' 125 shows as 12.5.
        value = CStr(Convert16StrToDec(StringIn.Substring(0, 4)) / 10)
        rtnString = rtnString + "05: " + value + " <static angle>" + vbCrLf
        ' Rev limit is stored in hundreds of rpm: a byte of 120 reads as 12000, the inverse of the
        ' /100 in ConvertAvrStringToEepData.
        value = CStr(ConvertStrToDec(StringIn.Substring(4, 2)) * 100)
        rtnString = rtnString + "06: " + value + " <rev limit>" + vbCrLf
        ' Delay comp is stored in tens, so 15 shows as 150.
        value = CStr(ConvertStrToDec(StringIn.Substring(6, 2)) * 10)
        rtnString = rtnString + "07: " + value + " <delay comp>" + vbCrLf
        value = CStr(ConvertStrToDec(StringIn.Substring(8, 2)))
        rtnString = rtnString + "08: " + value + " <pulse per rev>" + vbCrLf
        value = CStr(ConvertStrToDec(StringIn.Substring(10, 2)))
        rtnString = rtnString + "09: " + value + " <ign setting nr>" + vbCrLf

        Dim ign2, ign3, ign4, ign5, ign6, ign7, ign8, ign9, ign10 As String
        ' These are the ten two-byte angles of map 1 in tenths of a degree, at offsets 52, 56, ...
        ' 88 (image bytes 28 to 47). They are joined with single spaces so the parser can pick
        ' them out by position.
        value = CStr(Convert16StrToDec(StringIn.Substring(52, 4)) / 10)
        ign2 = CStr(Convert16StrToDec(StringIn.Substring(56, 4)) / 10)
        ign3 = CStr(Convert16StrToDec(StringIn.Substring(60, 4)) / 10)
        ign4 = CStr(Convert16StrToDec(StringIn.Substring(64, 4)) / 10)
        ign5 = CStr(Convert16StrToDec(StringIn.Substring(68, 4)) / 10)
        ign6 = CStr(Convert16StrToDec(StringIn.Substring(72, 4)) / 10)
        ign7 = CStr(Convert16StrToDec(StringIn.Substring(76, 4)) / 10)
        ign8 = CStr(Convert16StrToDec(StringIn.Substring(80, 4)) / 10)
        ign9 = CStr(Convert16StrToDec(StringIn.Substring(84, 4)) / 10)
        ign10 = CStr(Convert16StrToDec(StringIn.Substring(88, 4)) / 10)
        rtnString = rtnString + "0a: " + _
                    value + " " + _
                    ign2 + " " + _
                    ign3 + " " + _
                    ign4 + " " + _
                    ign5 + " " + _
                    ign6 + " " + _
                    ign7 + " " + _
                    ign8 + " " + _
                    ign9 + " " + _
                    ign10 + _
                    " <ign angle #1>" + vbCrLf

        ' Map 2 angles follow directly at offsets 92-131 (image bytes 48 to 67).
        value = CStr(Convert16StrToDec(StringIn.Substring(92, 4)) / 10)
        ign2 = CStr(Convert16StrToDec(StringIn.Substring(96, 4)) / 10)
        ign3 = CStr(Convert16StrToDec(StringIn.Substring(100, 4)) / 10)
        ign4 = CStr(Convert16StrToDec(StringIn.Substring(104, 4)) / 10)
        ign5 = CStr(Convert16StrToDec(StringIn.Substring(108, 4)) / 10)
        ign6 = CStr(Convert16StrToDec(StringIn.Substring(112, 4)) / 10)
        ign7 = CStr(Convert16StrToDec(StringIn.Substring(116, 4)) / 10)
        ign8 = CStr(Convert16StrToDec(StringIn.Substring(120, 4)) / 10)
        ign9 = CStr(Convert16StrToDec(StringIn.Substring(124, 4)) / 10)
        ign10 = CStr(Convert16StrToDec(StringIn.Substring(128, 4)) / 10)
        rtnString = rtnString + "0b: " + _
                    value + " " + _
                    ign2 + " " + _
                    ign3 + " " + _
                    ign4 + " " + _
                    ign5 + " " + _
                    ign6 + " " + _
                    ign7 + " " + _
                    ign8 + " " + _
                    ign9 + " " + _
                    ign10 + _
                    " <ign angle #2>" + vbCrLf

        Dim rev2, rev3, rev4, rev5, rev6, rev7, rev8, rev9, rev10 As String
        ' These are the map 1 rpm points, one byte each, at offsets 152-171 (image bytes 78 to
        ' 87). The fixed bytes 68-77 before them are skipped.
        value = CStr(ConvertStrToDec(StringIn.Substring(152, 2)))
        rev2 = CStr(ConvertStrToDec(StringIn.Substring(154, 2)))
        rev3 = CStr(ConvertStrToDec(StringIn.Substring(156, 2)))
        rev4 = CStr(ConvertStrToDec(StringIn.Substring(158, 2)))
        rev5 = CStr(ConvertStrToDec(StringIn.Substring(160, 2)))
        rev6 = CStr(ConvertStrToDec(StringIn.Substring(162, 2)))
        rev7 = CStr(ConvertStrToDec(StringIn.Substring(164, 2)))
        rev8 = CStr(ConvertStrToDec(StringIn.Substring(166, 2)))
        rev9 = CStr(ConvertStrToDec(StringIn.Substring(168, 2)))
        rev10 = CStr(ConvertStrToDec(StringIn.Substring(170, 2)))
        ' Appending the text "00" multiplies by 100 without arithmetic: a byte of 45 shows as
        ' 4500, which the writer's /100 turns back into 45.
        rtnString = rtnString + "0c: " + _
                    value + "00 " + _
                    rev2 + "00 " + _
                    rev3 + "00 " + _
                    rev4 + "00 " + _
                    rev5 + "00 " + _
                    rev6 + "00 " + _
                    rev7 + "00 " + _
                    rev8 + "00 " + _
                    rev9 + "00 " + _
                    rev10 + "00" + _
                    " <ign rev #1>" + vbCrLf

        ' Map 2 rpm points are image bytes 88 to 97. Byte 98 (offset 192) is skipped.
        value = CStr(ConvertStrToDec(StringIn.Substring(172, 2)))
        rev2 = CStr(ConvertStrToDec(StringIn.Substring(174, 2)))
        rev3 = CStr(ConvertStrToDec(StringIn.Substring(176, 2)))
        rev4 = CStr(ConvertStrToDec(StringIn.Substring(178, 2)))
        rev5 = CStr(ConvertStrToDec(StringIn.Substring(180, 2)))
        rev6 = CStr(ConvertStrToDec(StringIn.Substring(182, 2)))
        rev7 = CStr(ConvertStrToDec(StringIn.Substring(184, 2)))
        rev8 = CStr(ConvertStrToDec(StringIn.Substring(186, 2)))
        rev9 = CStr(ConvertStrToDec(StringIn.Substring(188, 2)))
        rev10 = CStr(ConvertStrToDec(StringIn.Substring(190, 2)))
        rtnString = rtnString + "0d: " + _
                    value + "00 " + _
                    rev2 + "00 " + _
                    rev3 + "00 " + _
                    rev4 + "00 " + _
                    rev5 + "00 " + _
                    rev6 + "00 " + _
                    rev7 + "00 " + _
                    rev8 + "00 " + _
                    rev9 + "00 " + _
                    rev10 + "00" + _
                    " <ign rev #2>" + vbCrLf

        Dim nrPt1, nrPt2 As String
        ' The point counts for map 1 and map 2 share one line as two values, which the parser
        ' reads with indexes 0 and 1.
        nrPt1 = CStr(ConvertStrToDec(StringIn.Substring(194, 2)))
        nrPt2 = CStr(ConvertStrToDec(StringIn.Substring(196, 2)))
        rtnString = rtnString + "0e: " + _
                    nrPt1 + " " + _
                    nrPt2 + _
                    " <nr ign points>" + vbCrLf

        ' The map switch is shown as its raw byte; ShowDataString turns this text into the check
        ' box state.
        value = CStr(ConvertStrToDec(StringIn.Substring(198, 2)))
        rtnString = rtnString + "0f: " + value + " <ign sw>" + vbCrLf
        ' Advance and starting retard are signed bytes, in tenths of a degree. The writer stores
        ' them as two's-complement low bytes.
        value = CStr(ConvertStrToSignedDec(StringIn.Substring(200, 2)) / 10)
        rtnString = rtnString + "10: " + value + " <advance>" + vbCrLf
        ' Trigger mode is shown as its raw byte, the same 1 or 2 that CollectData writes.
        value = CStr(ConvertStrToDec(StringIn.Substring(202, 2)))
        rtnString = rtnString + "11: " + value + " <trigger mode>" + vbCrLf
        ' Start rpm is stored in tens.
        value = CStr(ConvertStrToDec(StringIn.Substring(204, 2)) * 10)
        rtnString = rtnString + "12: " + value + " <start rpm>" + vbCrLf
        ' Static angle 2 is a single byte, shown divided by 10.
        value = CStr(ConvertStrToDec(StringIn.Substring(206, 2)) / 10)
        rtnString = rtnString + "13: " + value + " <static angle 2>" + vbCrLf
        ' Starting retard uses the same signed tenth-degree decoding as advance, the counterpart
        ' of the And 255 step in ConvertAvrStringToEepData.
        value = CStr(ConvertStrToSignedDec(StringIn.Substring(208, 2)) / 10)
        rtnString = rtnString + "14: " + value + " <starting retard>" + vbCrLf
        Return rtnString
    End Function

    'this function takes the AVR string and converts it to dataArray
    Public Sub ConvertAvrStringToEepData(ByRef dataString As String)
        ' Parses tagged text into the byte image. Each setting is found by tag and value index,
        ' cut out, scaled and stored at a fixed index, with fixed bytes filled in between. Values
        ' go through VB's implicit string-to-number conversion, so fractional results are rounded
        ' to nearest, ties to even, and any result outside 0..255 assigned to a Byte throws
        ' OverflowException. An exception leaves the earlier bytes already written and
        ' dataArraySize unchanged, since that is set last.
        Dim spos As UInt32
        Dim slen As UInt32
        Dim valueInt As Integer
        Dim indx As Byte


        spos = GetDataPosition(dataString, "04:", 0)              'data version
        ' The data version is taken as two two-character pieces right after the tag, each
        ' converted to a byte, without measuring its length through GetDataLength.
        dataArray(0) = dataString.Substring(spos, 2)
        dataArray(1) = dataString.Substring(spos + 2, 2)

        spos = GetDataPosition(dataString, "05:", 0)              'static angle
        slen = GetDataLength(dataString, spos)
        ' Multiplying the text by 10 turns 12.5 into 125. The low byte goes to index 2 and the
        ' high byte to index 3, so 35.0 gives 350, stored as 94 and 1.
        valueInt = CInt(dataString.Substring(spos, slen) * 10)
        dataArray(2) = valueInt And 255
        dataArray(3) = (valueInt And 65280) >> 8

        spos = GetDataPosition(dataString, "06:", 0)              'rev limit
        slen = GetDataLength(dataString, spos)
        ' Rev limit is stored divided by 100, so 12000 becomes 120. Entries of 25550 or more round
        ' to 256 and overflow the byte.
        dataArray(4) = dataString.Substring(spos, slen) / 100

        spos = GetDataPosition(dataString, "07:", 0)              'delay comp
        slen = GetDataLength(dataString, spos)
        ' Delay comp is stored in tens, so 150 becomes 15.
        dataArray(5) = dataString.Substring(spos, slen) / 10

        spos = GetDataPosition(dataString, "08:", 0)              'pulses per rev
        slen = GetDataLength(dataString, spos)
        ' Pulses per rev and the map number are stored as entered and must already fit in a byte.
        dataArray(6) = CByte(dataString.Substring(spos, slen))

        spos = GetDataPosition(dataString, "09:", 0)              'ign map number
        slen = GetDataLength(dataString, spos)
        dataArray(7) = CByte(dataString.Substring(spos, slen))

        'fill remaining part of ign map #1 with dummy data
        For indx = 0 To 9
            ' Bytes 8-27 hold ten pairs of 170 and 0; nothing is parsed for them.
            dataArray(8 + 2 * indx) = 170
            dataArray(8 + 2 * indx + 1) = 0
        Next

        'ign map, points 1 TO 10
        For indx = 0 To 9
            ' The loop index selects the nth value on the 0a: line, so that line must hold at
            ' least ten values.
            spos = GetDataPosition(dataString, "0a:", indx)  'ign angle 1
            slen = GetDataLength(dataString, spos)
            valueInt = CInt(dataString.Substring(spos, slen) * 10)
            ' Stored low byte first. A negative angle such as -2.5 becomes -25, giving 231 and
            ' 255, its 16-bit two's complement.
            dataArray(28 + 2 * indx) = valueInt And 255
            dataArray(28 + 2 * indx + 1) = (valueInt And 65280) >> 8
        Next

        For indx = 0 To 9
            ' Map 2 angles occupy bytes 48-67 in the same two-byte layout.
            spos = GetDataPosition(dataString, "0b:", indx)  'ign angle 2
            slen = GetDataLength(dataString, spos)
            valueInt = CInt(dataString.Substring(spos, slen) * 10)
            dataArray(48 + 2 * indx) = valueInt And 255
            dataArray(48 + 2 * indx + 1) = (valueInt And 65280) >> 8
        Next

        For indx = 0 To 9                                     'add rpm definition 
            ' Bytes 68-77 are fixed at 20, 30, ... 110 instead of being taken from the text.
            dataArray(68 + indx) = 20 + 10 * indx
        Next

        For indx = 0 To 9
            spos = GetDataPosition(dataString, "0c:", indx)  'ign rev 1
            slen = GetDataLength(dataString, spos)
            ' Map 1 rpm points are stored in hundreds at bytes 78-87, so 4500 becomes 45.
            dataArray(78 + indx) = dataString.Substring(spos, slen) / 100
        Next

        For indx = 0 To 9
            spos = GetDataPosition(dataString, "0d:", indx)  'ign rev 2
            slen = GetDataLength(dataString, spos)
            ' Map 2 rpm points go to bytes 88-97 with the same /100 scaling.
            dataArray(88 + indx) = dataString.Substring(spos, slen) / 100
        Next
        'ign map points end

        dataArray(98) = 5

        ' Both point counts come from the single 0e: line: value 0 is map 1 and value 1 is map 2.
        spos = GetDataPosition(dataString, "0e:", 0)             'nr ign points 1
        slen = GetDataLength(dataString, spos)
        dataArray(99) = CByte(dataString.Substring(spos, slen))

        spos = GetDataPosition(dataString, "0e:", 1)             'nr ign points 2
        slen = GetDataLength(dataString, spos)
        dataArray(100) = CByte(dataString.Substring(spos, slen))

        spos = GetDataPosition(dataString, "0f:", 0)              'ign map on/off
        slen = GetDataLength(dataString, spos)
        ' The map switch byte is 0 or 1, as written by CollectData.
        dataArray(101) = CByte(dataString.Substring(spos, slen))

        spos = GetDataPosition(dataString, "10:", 0)              'advance
        slen = GetDataLength(dataString, spos)
        ' Advance is a signed tenth-degree byte: -2.5 gives -25, and And 255 turns it into 231 so
        ' the Byte assignment cannot overflow. Values from -12.8 to 12.7 keep their meaning as a
        ' signed byte.
        dataArray(102) = (dataString.Substring(spos, slen) * 10) And 255

        spos = GetDataPosition(dataString, "11:", 0)              'trigger mode
        slen = GetDataLength(dataString, spos)
        ' Trigger mode is 1 or 2, matching the two states of TriggerMode_2.
        dataArray(103) = CByte(dataString.Substring(spos, slen))

        spos = GetDataPosition(dataString, "12:", 0)              'start rpm
        slen = GetDataLength(dataString, spos)
        ' Start rpm is stored in tens, so 800 becomes 80.
        dataArray(104) = dataString.Substring(spos, slen) / 10

        spos = GetDataPosition(dataString, "13:", 0)              'static angle #2
        slen = GetDataLength(dataString, spos)
        ' Static angle 2 is multiplied by 10 into one byte, so it must stay between 0 and 25.5.
        dataArray(105) = dataString.Substring(spos, slen) * 10

        spos = GetDataPosition(dataString, "14:", 0)              'starting retard
        slen = GetDataLength(dataString, spos)
        ' Starting retard uses the same signed-byte encoding as advance.
        dataArray(106) = (dataString.Substring(spos, slen) * 10) And 255

        ' Marks indexes 0-106 as the valid image.
        dataArraySize = 107
    End Sub

    ''' <summary>
    ''' Copies each value of avrDataString into its Form1 control, using the same tag-and-index
    ''' lookup as the parser, after clearing dataError. Text is assigned without scaling, so it must
    ''' already be in display units, as CollectData and ConvertAvrEepDataToString produce it.
    ''' </summary>
    Public Sub ShowDataString()
        Dim spos As UInt32                              'start position
        Dim slen As UInt32                              'lenght of data
        dataError = 0
        ' Each field is found by tag and value index, then GetDataLength gives how many characters
        ' to copy from that start.
        spos = GetDataPosition(avrDataString, "05:", 0)              'static angle
        slen = GetDataLength(avrDataString, spos)
        Form1.StaticAngle.Text = avrDataString.Substring(spos, slen)
        spos = GetDataPosition(avrDataString, "06:", 0)              'rev limit
        slen = GetDataLength(avrDataString, spos)
        Form1.RevLimit.Text = avrDataString.Substring(spos, slen)
        spos = GetDataPosition(avrDataString, "07:", 0)              'delay comp
        slen = GetDataLength(avrDataString, spos)
        Form1.DelayComp.Text = avrDataString.Substring(spos, slen)
        spos = GetDataPosition(avrDataString, "08:", 0)              'pulse per rev
        slen = GetDataLength(avrDataString, spos)
        Form1.PulsesPerRev.Text = avrDataString.Substring(spos, slen)
        spos = GetDataPosition(avrDataString, "09:", 0)              'ign map nr
        slen = GetDataLength(avrDataString, spos)
        Form1.IgnitionMap.Text = avrDataString.Substring(spos, slen)

        Dim Pt As Byte

        For Pt = 0 To 9                                           'igntion angles map1
            spos = GetDataPosition(avrDataString, "0a:", Pt)
            slen = GetDataLength(avrDataString, spos)
            ' Each pass writes only the control whose number is Pt+1, so value 0 of the line goes
            ' to point 1.
            If Pt = 0 Then Form1.IgnAnglePoint1Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 1 Then Form1.IgnAnglePoint2Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 2 Then Form1.IgnAnglePoint3Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 3 Then Form1.IgnAnglePoint4Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 4 Then Form1.IgnAnglePoint5Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 5 Then Form1.IgnAnglePoint6Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 6 Then Form1.IgnAnglePoint7Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 7 Then Form1.IgnAnglePoint8Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 8 Then Form1.IgnAnglePoint9Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 9 Then Form1.IgnAnglePoint10Map1.Text = avrDataString.Substring(spos, slen)
        Next

        ' Map 2 angles follow the same pattern under the 0b: tag.
        For Pt = 0 To 9                                           'igntion angles map2
            spos = GetDataPosition(avrDataString, "0b:", Pt)
            slen = GetDataLength(avrDataString, spos)
            If Pt = 0 Then Form1.IgnAnglePoint1Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 1 Then Form1.IgnAnglePoint2Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 2 Then Form1.IgnAnglePoint3Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 3 Then Form1.IgnAnglePoint4Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 4 Then Form1.IgnAnglePoint5Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 5 Then Form1.IgnAnglePoint6Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 6 Then Form1.IgnAnglePoint7Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 7 Then Form1.IgnAnglePoint8Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 8 Then Form1.IgnAnglePoint9Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 9 Then Form1.IgnAnglePoint10Map2.Text = avrDataString.Substring(spos, slen)
        Next

        For Pt = 0 To 9
            spos = GetDataPosition(avrDataString, "0c:", Pt)      'ign rpm #1
            slen = GetDataLength(avrDataString, spos)
            If Pt = 0 Then Form1.IgnRpmPoint1Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 1 Then Form1.IgnRpmPoint2Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 2 Then Form1.IgnRpmPoint3Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 3 Then Form1.IgnRpmPoint4Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 4 Then Form1.IgnRpmPoint5Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 5 Then Form1.IgnRpmPoint6Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 6 Then Form1.IgnRpmPoint7Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 7 Then Form1.IgnRpmPoint8Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 8 Then Form1.IgnRpmPoint9Map1.Text = avrDataString.Substring(spos, slen)
            If Pt = 9 Then Form1.IgnRpmPoint10Map1.Text = avrDataString.Substring(spos, slen)
        Next

        For Pt = 0 To 9
            spos = GetDataPosition(avrDataString, "0d:", Pt)       'ign rpm #2
            slen = GetDataLength(avrDataString, spos)
            If Pt = 0 Then Form1.IgnRpmPoint1Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 1 Then Form1.IgnRpmPoint2Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 2 Then Form1.IgnRpmPoint3Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 3 Then Form1.IgnRpmPoint4Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 4 Then Form1.IgnRpmPoint5Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 5 Then Form1.IgnRpmPoint6Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 6 Then Form1.IgnRpmPoint7Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 7 Then Form1.IgnRpmPoint8Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 8 Then Form1.IgnRpmPoint9Map2.Text = avrDataString.Substring(spos, slen)
            If Pt = 9 Then Form1.IgnRpmPoint10Map2.Text = avrDataString.Substring(spos, slen)
        Next

        ' The two point counts are values 0 and 1 of the single 0e: line.
        spos = GetDataPosition(avrDataString, "0e:", 0)    'nr ign pts 1
        slen = GetDataLength(avrDataString, spos)
        Form1.NrIgnPoints1.Text = avrDataString.Substring(spos, slen)

        spos = GetDataPosition(avrDataString, "0e:", 1)    'nr ign pts 2
        slen = GetDataLength(avrDataString, spos)
        Form1.NrIgnPoints2.Text = avrDataString.Substring(spos, slen)

        spos = GetDataPosition(avrDataString, "0f:", 0)              'ignsw
        slen = GetDataLength(avrDataString, spos)
        ' Assigning the text to Checked relies on string-to-Boolean conversion: "1" checks the box
        ' and "0" clears it.
        Form1.IgnMapSw.Checked = avrDataString.Substring(spos, slen)

        spos = GetDataPosition(avrDataString, "10:", 0)              'advance
        slen = GetDataLength(avrDataString, spos)
        Form1.Advance.Text = avrDataString.Substring(spos, slen)

        spos = GetDataPosition(avrDataString, "11:", 0)              'trigger mode
        slen = GetDataLength(avrDataString, spos)
        ' Trigger mode 1 gives 0, so the box is cleared; 2 gives 1 and checks it.
        Form1.TriggerMode_2.Checked = avrDataString.Substring(spos, slen) - 1 <> 0

        spos = GetDataPosition(avrDataString, "12:", 0)              'start rpm
        slen = GetDataLength(avrDataString, spos)
        Form1.StartRpm.Text = avrDataString.Substring(spos, slen)

        spos = GetDataPosition(avrDataString, "13:", 0)              'static angle 2
        slen = GetDataLength(avrDataString, spos)
        Form1.StaticAngle2.Text = avrDataString.Substring(spos, slen)

        spos = GetDataPosition(avrDataString, "14:", 0)              'start retard
        slen = GetDataLength(avrDataString, spos)
        Form1.StartingRetard.Text = avrDataString.Substring(spos, slen)
    End Sub

    ''' <summary>
    ''' Builds avrDataString from the current form values, one tagged line per setting, in the same
    ''' order and layout that ConvertAvrEepDataToString uses. This lets the parser and
    ''' ShowDataString read text from either source.
    ''' </summary>
    Public Sub CollectData()
        Dim value As String
        avrDataString = "00: " + vbCrLf

        If AvrDeviceVerTxt <> "" Then avrDataString = avrDataString + "01: " + AvrDeviceVerTxt + " <device ver>" + vbCrLf
        If AvrDeviceVerTxt = "" Then avrDataString = avrDataString + "01: " + "PSR-X-T" + " <device ver>" + vbCrLf
        avrDataString = avrDataString + "02: " + AvrBootVer + " <boot ver>" + vbCrLf
        avrDataString = avrDataString + "03: " + AvrSoftwareVer + " <software ver>" + vbCrLf
        avrDataString = avrDataString + "04: " + AvrDataVer + " <data ver>" + vbCrLf

        ' The angle goes out in degrees; the tenth-degree scaling happens only when the parser
        ' multiplies by 10.
        value = CStr(Form1.StaticAngle.Value * 10 / 10)
        avrDataString = avrDataString + "05: " + value + " <static angle>" + vbCrLf
        value = CStr(Form1.RevLimit.Value)
        avrDataString = avrDataString + "06: " + value + " <rev limit>" + vbCrLf
        value = CStr(Form1.DelayComp.Value)
        avrDataString = avrDataString + "07: " + value + " <delay comp>" + vbCrLf
        value = CStr(Form1.PulsesPerRev.Value)
        avrDataString = avrDataString + "08: " + value + " <pulse per rev>" + vbCrLf
        value = CStr(Form1.IgnitionMap.Value)
        avrDataString = avrDataString + "09: " + value + " <ign setting nr>" + vbCrLf

        'ignition map number 1
        Dim ign2, ign3, ign4, ign5, ign6, ign7, ign8, ign9, ign10 As String
        ' The ten angle controls are read in point order and joined with single spaces, because
        ' the parser picks values by position.
        value = CStr(Form1.IgnAnglePoint1Map1.Value)
        ign2 = CStr(Form1.IgnAnglePoint2Map1.Value)
        ign3 = CStr(Form1.IgnAnglePoint3Map1.Value)
        ign4 = CStr(Form1.IgnAnglePoint4Map1.Value)
        ign5 = CStr(Form1.IgnAnglePoint5Map1.Value)
        ign6 = CStr(Form1.IgnAnglePoint6Map1.Value)
        ign7 = CStr(Form1.IgnAnglePoint7Map1.Value)
        ign8 = CStr(Form1.IgnAnglePoint8Map1.Value)
        ign9 = CStr(Form1.IgnAnglePoint9Map1.Value)
        ign10 = CStr(Form1.IgnAnglePoint10Map1.Value)
        avrDataString = avrDataString + "0a: " + _
                        value + " " + _
                        ign2 + " " + _
                        ign3 + " " + _
                        ign4 + " " + _
                        ign5 + " " + _
                        ign6 + " " + _
                        ign7 + " " + _
                        ign8 + " " + _
                        ign9 + " " + _
                        ign10 + _
                        " <ign angle #1>" + vbCrLf

        'ignition map number 2
        value = CStr(Form1.IgnAnglePoint1Map2.Value)
        ign2 = CStr(Form1.IgnAnglePoint2Map2.Value)
        ign3 = CStr(Form1.IgnAnglePoint3Map2.Value)
        ign4 = CStr(Form1.IgnAnglePoint4Map2.Value)
        ign5 = CStr(Form1.IgnAnglePoint5Map2.Value)
        ign6 = CStr(Form1.IgnAnglePoint6Map2.Value)
        ign7 = CStr(Form1.IgnAnglePoint7Map2.Value)
        ign8 = CStr(Form1.IgnAnglePoint8Map2.Value)
        ign9 = CStr(Form1.IgnAnglePoint9Map2.Value)
        ign10 = CStr(Form1.IgnAnglePoint10Map2.Value)
        avrDataString = avrDataString + "0b: " + _
                        value + " " + _
                        ign2 + " " + _
                        ign3 + " " + _
                        ign4 + " " + _
                        ign5 + " " + _
                        ign6 + " " + _
                        ign7 + " " + _
                        ign8 + " " + _
                        ign9 + " " + _
                        ign10 + _
                        " <ign angle #2>" + vbCrLf

        'ign map rev#1
        Dim rev2, rev3, rev4, rev5, rev6, rev7, rev8, rev9, rev10 As String
        ' Rpm points are written in full rpm, not in hundreds; ConvertAvrStringToEepData divides
        ' them by 100.
        value = CStr(Form1.IgnRpmPoint1Map1.Value)
        rev2 = CStr(Form1.IgnRpmPoint2Map1.Value)
        rev3 = CStr(Form1.IgnRpmPoint3Map1.Value)
        rev4 = CStr(Form1.IgnRpmPoint4Map1.Value)
        rev5 = CStr(Form1.IgnRpmPoint5Map1.Value)
        rev6 = CStr(Form1.IgnRpmPoint6Map1.Value)
        rev7 = CStr(Form1.IgnRpmPoint7Map1.Value)
        rev8 = CStr(Form1.IgnRpmPoint8Map1.Value)
        rev9 = CStr(Form1.IgnRpmPoint9Map1.Value)
        rev10 = CStr(Form1.IgnRpmPoint10Map1.Value)
        avrDataString = avrDataString + "0c: " + _
                  value + " " + _
                  rev2 + " " + _
                  rev3 + " " + _
                  rev4 + " " + _
                  rev5 + " " + _
                  rev6 + " " + _
                  rev7 + " " + _
                  rev8 + " " + _
                  rev9 + " " + _
                  rev10 + " <ign rev #1>" + vbCrLf

        'ign map rev#2
        value = CStr(Form1.IgnRpmPoint1Map2.Value)
        rev2 = CStr(Form1.IgnRpmPoint2Map2.Value)
        rev3 = CStr(Form1.IgnRpmPoint3Map2.Value)
        rev4 = CStr(Form1.IgnRpmPoint4Map2.Value)
        rev5 = CStr(Form1.IgnRpmPoint5Map2.Value)
        rev6 = CStr(Form1.IgnRpmPoint6Map2.Value)
        rev7 = CStr(Form1.IgnRpmPoint7Map2.Value)
        rev8 = CStr(Form1.IgnRpmPoint8Map2.Value)
        rev9 = CStr(Form1.IgnRpmPoint9Map2.Value)
        rev10 = CStr(Form1.IgnRpmPoint10Map2.Value)
        avrDataString = avrDataString + "0d: " + _
                  value + " " + _
                  rev2 + " " + _
                  rev3 + " " + _
                  rev4 + " " + _
                  rev5 + " " + _
                  rev6 + " " + _
                  rev7 + " " + _
                  rev8 + " " + _
                  rev9 + " " + _
                  rev10 + " <ign rev #2>" + vbCrLf
        'ign map end

        Dim nrPt2 As String
        ' Both point counts share the 0e: line, map 1 first.
        value = CStr(Form1.NrIgnPoints1.Value)
        nrPt2 = CStr(Form1.NrIgnPoints2.Value)
        avrDataString = avrDataString + "0e: " + _
                        value + " " + _
                        nrPt2 + _
                        " <nr ign points>" + vbCrLf

        value = "0"
        ' The check box becomes 0 or 1, which ShowDataString converts back to Checked.
        If Form1.IgnMapSw.Checked Then value = "1"               'ign map on/off
        avrDataString = avrDataString + "0f: " + value + " <ign sw>" + vbCrLf

        value = CStr(Form1.Advance.Value * 10 / 10)               'advance
        avrDataString = avrDataString + "10: " + value + " <advance>" + vbCrLf

        value = "1"
        ' Trigger mode is written as 1 or 2, never 0; ShowDataString subtracts 1 to recover the
        ' check state.
        If Form1.TriggerMode_2.Checked Then value = "2"          'trigger mode
        avrDataString = avrDataString + "11: " + value + " <trigger mode>" + vbCrLf

        value = CStr(Form1.StartRpm.Value)
        avrDataString = avrDataString + "12: " + value + " <start rpm>" + vbCrLf

        value = CStr(Form1.StaticAngle2.Value * 10 / 10)
        avrDataString = avrDataString + "13: " + value + " <static angle 2>" + vbCrLf

        ' Starting retard, like advance, is written in degrees and may be negative; the parser
        ' turns it into a signed byte.
        value = CStr(Form1.StartingRetard.Value * 10 / 10)
        avrDataString = avrDataString + "14: " + value + " <starting retard>" + vbCrLf
    End Sub

#End Region

    ''' <summary>
    ''' Maps a numeric device ID to its model label. IDs 1-9, &amp;H65-&amp;H67, &amp;HC9-&amp;HCB,
    ''' &amp;H1F5 and &amp;H213 are recognised, and any other value returns "****".
    ''' </summary>
    Public Function GetDeviceName(ByVal Device As UInt32) As String
        Select Case Device
            Case &H1
                Return "VCDI-04"
            Case &H2
                Return "VCDI-10"
            Case &H3
                Return "VCDI-12"
            Case &H4
                Return "VCDI-20"
            Case &H5
                Return "VCDI-21"
            Case &H6
                Return "VCDI-22"
            Case &H7
                Return "VCDI-23"
            Case &H8
                Return "VCDI-24"
            Case &H9
                Return "VCDI-30"

            Case &H65
                Return "PCDI-10"
            Case &H66
                Return "PCDI-10V"
            Case &H67
                Return "PCDI-11V"

            Case &HC9
                Return "PPV-RZ"
            Case &HCA
                Return "PPV-RG"
            Case &HCB
                Return "PPV-KR"

            Case &H1F5
                Return "PSR-S01"
            Case &H213
                Return "PSR-X-T"

            Case Else
                Return "****"
        End Select
    End Function

    ''' <summary>
    ''' Enables or disables rpm and angle points 5-10 of map 1 so that only the first NrIgnPoints1
    ''' points can be edited; for example, 7 leaves points 5-7 enabled and 8-10 disabled. Points 1-4
    ''' and map 2 are never changed here, and a count outside 4..10 leaves every control as it was.
    ''' </summary>
    Public Sub EnablePoints()
        If Form1.NrIgnPoints1.Value = 10 Then
            Form1.IgnRpmPoint5Map1.Enabled = True
            Form1.IgnRpmPoint6Map1.Enabled = True
            Form1.IgnRpmPoint7Map1.Enabled = True
            Form1.IgnRpmPoint8Map1.Enabled = True
            Form1.IgnRpmPoint9Map1.Enabled = True
            Form1.IgnRpmPoint10Map1.Enabled = True

            Form1.IgnAnglePoint5Map1.Enabled = True
            Form1.IgnAnglePoint6Map1.Enabled = True
            Form1.IgnAnglePoint7Map1.Enabled = True
            Form1.IgnAnglePoint8Map1.Enabled = True
            Form1.IgnAnglePoint9Map1.Enabled = True
            Form1.IgnAnglePoint10Map1.Enabled = True
        End If


        ' Each branch sets all twelve optional controls explicitly, so lowering the count disables
        ' points that a higher count had enabled.
        If Form1.NrIgnPoints1.Value = 9 Then
            Form1.IgnRpmPoint5Map1.Enabled = True
            Form1.IgnRpmPoint6Map1.Enabled = True
            Form1.IgnRpmPoint7Map1.Enabled = True
            Form1.IgnRpmPoint8Map1.Enabled = True
            Form1.IgnRpmPoint9Map1.Enabled = True
            Form1.IgnRpmPoint10Map1.Enabled = False

            Form1.IgnAnglePoint5Map1.Enabled = True
            Form1.IgnAnglePoint6Map1.Enabled = True
            Form1.IgnAnglePoint7Map1.Enabled = True
            Form1.IgnAnglePoint8Map1.Enabled = True
            Form1.IgnAnglePoint9Map1.Enabled = True
            Form1.IgnAnglePoint10Map1.Enabled = False
        End If


        If Form1.NrIgnPoints1.Value = 8 Then
            Form1.IgnRpmPoint5Map1.Enabled = True
            Form1.IgnRpmPoint6Map1.Enabled = True
            Form1.IgnRpmPoint7Map1.Enabled = True
            Form1.IgnRpmPoint8Map1.Enabled = True
            Form1.IgnRpmPoint9Map1.Enabled = False
            Form1.IgnRpmPoint10Map1.Enabled = False

            Form1.IgnAnglePoint5Map1.Enabled = True
            Form1.IgnAnglePoint6Map1.Enabled = True
            Form1.IgnAnglePoint7Map1.Enabled = True
            Form1.IgnAnglePoint8Map1.Enabled = True
            Form1.IgnAnglePoint9Map1.Enabled = False
            Form1.IgnAnglePoint10Map1.Enabled = False
        End If

        If Form1.NrIgnPoints1.Value = 7 Then
            Form1.IgnRpmPoint5Map1.Enabled = True
            Form1.IgnRpmPoint6Map1.Enabled = True
            Form1.IgnRpmPoint7Map1.Enabled = True
            Form1.IgnRpmPoint8Map1.Enabled = False
            Form1.IgnRpmPoint9Map1.Enabled = False
            Form1.IgnRpmPoint10Map1.Enabled = False

            Form1.IgnAnglePoint5Map1.Enabled = True
            Form1.IgnAnglePoint6Map1.Enabled = True
            Form1.IgnAnglePoint7Map1.Enabled = True
            Form1.IgnAnglePoint8Map1.Enabled = False
            Form1.IgnAnglePoint9Map1.Enabled = False
            Form1.IgnAnglePoint10Map1.Enabled = False
        End If

        If Form1.NrIgnPoints1.Value = 6 Then
            Form1.IgnRpmPoint5Map1.Enabled = True
            Form1.IgnRpmPoint6Map1.Enabled = True
            Form1.IgnRpmPoint7Map1.Enabled = False
            Form1.IgnRpmPoint8Map1.Enabled = False
            Form1.IgnRpmPoint9Map1.Enabled = False
            Form1.IgnRpmPoint10Map1.Enabled = False

            Form1.IgnAnglePoint5Map1.Enabled = True
            Form1.IgnAnglePoint6Map1.Enabled = True
            Form1.IgnAnglePoint7Map1.Enabled = False
            Form1.IgnAnglePoint8Map1.Enabled = False
            Form1.IgnAnglePoint9Map1.Enabled = False
            Form1.IgnAnglePoint10Map1.Enabled = False
        End If

        If Form1.NrIgnPoints1.Value = 5 Then
            Form1.IgnRpmPoint5Map1.Enabled = True
            Form1.IgnRpmPoint6Map1.Enabled = False
            Form1.IgnRpmPoint7Map1.Enabled = False
            Form1.IgnRpmPoint8Map1.Enabled = False
            Form1.IgnRpmPoint9Map1.Enabled = False
            Form1.IgnRpmPoint10Map1.Enabled = False

            Form1.IgnAnglePoint5Map1.Enabled = True
            Form1.IgnAnglePoint6Map1.Enabled = False
            Form1.IgnAnglePoint7Map1.Enabled = False
            Form1.IgnAnglePoint8Map1.Enabled = False
            Form1.IgnAnglePoint9Map1.Enabled = False
            Form1.IgnAnglePoint10Map1.Enabled = False
        End If

        ' With four points, every optional control of map 1 is disabled.
        If Form1.NrIgnPoints1.Value = 4 Then
            Form1.IgnRpmPoint5Map1.Enabled = False
            Form1.IgnRpmPoint6Map1.Enabled = False
            Form1.IgnRpmPoint7Map1.Enabled = False
            Form1.IgnRpmPoint8Map1.Enabled = False
            Form1.IgnRpmPoint9Map1.Enabled = False
            Form1.IgnRpmPoint10Map1.Enabled = False

            Form1.IgnAnglePoint5Map1.Enabled = False
            Form1.IgnAnglePoint6Map1.Enabled = False
            Form1.IgnAnglePoint7Map1.Enabled = False
            Form1.IgnAnglePoint8Map1.Enabled = False
            Form1.IgnAnglePoint9Map1.Enabled = False
            Form1.IgnAnglePoint10Map1.Enabled = False
        End If
    End Sub

End Module
