' The conversions between the module's memory, the tagged settings text and the form.
Public Class RuleTests

    ''' <summary>
    ''' Static angle 30 and rev limit 8500, along with the rpm points 1549 and 1551, are chosen so
    ''' the byte layout test can trace its encoding.
    ''' </summary>
    Private Const SettingsText As String =
        "00: " & vbCrLf & "01: PSR-X-T <device ver>" & vbCrLf & "02: 0100 <boot ver>" & vbCrLf &
        "03: 2300 <software ver>" & vbCrLf & "04: 0102 <data ver>" & vbCrLf &
        "05: 30 <static angle>" & vbCrLf & "06: 8500 <rev limit>" & vbCrLf & "07: 40 <delay comp>" & vbCrLf &
        "08: 2 <pulse per rev>" & vbCrLf & "09: 2 <ign setting nr>" & vbCrLf &
        "0a: 1 2 3 4 5 6 7 8 9 25.6 <ign angle #1>" & vbCrLf &
        "0b: 10 10 10 10 10 10 10 10 10 10 <ign angle #2>" & vbCrLf &
        "0c: 500 1549 1551 4000 5000 6000 7000 8000 9000 10000 <ign rev #1>" & vbCrLf &
        "0d: 500 600 700 800 900 1000 1100 1200 1300 1400 <ign rev #2>" & vbCrLf &
        "0e: 9 5 <nr ign points>" & vbCrLf & "0f: 1 <ign sw>" & vbCrLf & "10: -2.5 <advance>" & vbCrLf &
        "11: 2 <trigger mode>" & vbCrLf & "12: 1200 <start rpm>" & vbCrLf &
        "13: 8.5 <static angle 2>" & vbCrLf & "14: -1 <starting retard>" & vbCrLf

    <Fact>
    Public Sub ConvertAvrStringToEepData_ByteLayout()
        ConvertAvrStringToEepData(SettingsText)

        ' This is two bytes more than the 105 bytes of the 210 hex characters in the next test.
        Assert.Equal(107UI, dataArraySize)
        ' Static angle 30 becomes 300 tenths, stored low byte first as 44 + 1×256. Rev limit 8500
        ' becomes 85 hundreds.
        Assert.Equal(New Byte() {1, 2, 44, 1, 85, 4, 2, 2}, dataArray.Take(8).ToArray())
        Assert.Equal(New Byte() {0, 1}, dataArray.Skip(46).Take(2).ToArray())     '25.6 is 256
        ' The rpm points round to the nearest hundred, so 1549 becomes 15 and 1551 becomes 16.
        Assert.Equal(New Byte() {5, 15, 16}, dataArray.Skip(78).Take(3).ToArray()) 'rpm in hundreds
        ' Negative values are stored in tenths as signed bytes: advance -2.5 is -25, stored as
        ' 231, and starting retard -1 is -10, stored as 246. Static angle 2 of 8.5 gives 85.
        Assert.Equal(New Byte() {5, 9, 5, 1, 231, 2, 120, 85, 246}, dataArray.Skip(98).Take(9).ToArray())
        For i As Integer = 0 To 9
            Assert.Equal(New Byte() {170, 0}, dataArray.Skip(8 + 2 * i).Take(2).ToArray())
            Assert.Equal(CByte(20 + 10 * i), dataArray(68 + i))
        Next
    End Sub

    <Fact>
    Public Sub ConvertAvrEepDataToString_ReadsSignedAdvanceAndRetardAndRpmSuffix()
        ' The hex text starts at the static angle, two bytes after dataArray does, so dataArray
        ' byte n sits at character 2(n−2). For example, advance at byte 102 sits at character 200.
        Dim hex As New Text.StringBuilder(New String("0"c, 210))
        hex.Remove(0, 4).Insert(0, "7D00")       'static angle 12.5
        hex.Remove(152, 4).Insert(152, "2D00")   'map 1 rpm points 4500 and 0
        hex.Remove(200, 2).Insert(200, "E7")     'advance -2.5
        hex.Remove(208, 2).Insert(208, "F6")     'starting retard -1.0
        AvrDeviceVerTxt = "PSR-X-T"

        Dim text As String = ConvertAvrEepDataToString(hex.ToString())

        Assert.Contains("05: 12.5 <static angle>", text)
        ' A zero rpm point is written as "000".
        Assert.Contains("0c: 4500 000 000", text)
        Assert.Contains("10: -2.5 <advance>", text)
        Assert.Contains("14: -1 <starting retard>", text)
    End Sub

    <Fact>
    Public Sub GetDataPositionAndLength_FindFieldsAndFlagAMissingTag()
        ' The index counts fields after the tag from zero, so index 1 of "0e: 9 5" is "5" and
        ' index 9 of "0a:" is the tenth value.
        Dim pos As UInteger = GetDataPosition(SettingsText, "0e:", 1)
        Assert.Equal("5", SettingsText.Substring(pos, GetDataLength(SettingsText, pos)))
        pos = GetDataPosition(SettingsText, "0a:", 9)
        Assert.Equal("25.6", SettingsText.Substring(pos, GetDataLength(SettingsText, pos)))

        ' dataError is cleared first so that the 1 can only come from the missing "15:" tag.
        dataError = 0
        GetDataPosition(SettingsText, "15:", 0)
        Assert.Equal(CByte(1), dataError)
    End Sub

End Class
