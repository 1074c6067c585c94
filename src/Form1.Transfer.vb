' Moves the form's configuration data between disk, the screen and the connected device. Save and
' Open write or read avrDataString as a .zee text file, and Open checks a header field before
' showing the data. Program calls CollectData, converts the string into dataArray, writes it to
' the device, reads it back and compares, and only then calls AVR_ApplyNewSettings. Read fetches
' the device data twice and shows it only if both reads match. Every device action shares the
' comErr flag, stops Timer1 and disables the form's functions while it runs.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' CollectData rebuilds avrDataString from the form. In VB a string equals Nothing when it is
    ''' empty too, so an empty result also stops the save.
    ''' </summary>
    Private Sub SaveToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem1.Click
        CollectData()

        If avrDataString = Nothing Then
            MsgBox("Nothing to save!", MsgBoxStyle.OkOnly, "Error!")
            Exit Sub
        End If

        With SaveFileDialog1
            .DefaultExt = "zee"
            .FileName = "*.zee"
            .Filter = "*.zee|*.zee"
            .FilterIndex = 1
            .InitialDirectory = ""
            .OverwritePrompt = True
            .Title = "Save zee File"
            .RestoreDirectory = True
        End With


        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim strmWriter As System.IO.StreamWriter
            strFilename = SaveFileDialog1.FileName
            ' False truncates an existing file instead of appending to it. The dialog has already
            ' asked before overwriting.
            strmWriter = New System.IO.StreamWriter(strFilename, False)
            strmWriter.Write(avrDataString)
            strmWriter.Close()
            strmWriter = Nothing

        End If

    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click

        ' Clearing the strings first means a cancelled dialog leaves the length at 0, so the check
        ' below exits.
        avrDataString = ""
        flashDataString = ""
        OpenFileDialog1.FileName = "*.zee"

        With OpenFileDialog1
            .Filter = "*.zee|*.zee"
            .FilterIndex = 1
            .InitialDirectory = ""
            .Title = "Open zee File"
            .RestoreDirectory = True
        End With

        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim strmReader As System.IO.StreamReader
            strFilename = OpenFileDialog1.FileName
            strmReader = New System.IO.StreamReader(strFilename)
            avrDataString = strmReader.ReadToEnd()
            strmReader.Close()
            strmReader = Nothing

        End If

        If avrDataString.Length = 0 Then Exit Sub

        Dim pos As UInt32
        Dim len As UInt32

        ' The value after the "01:" tag must be exactly "PSR-X-T". Otherwise the data is rejected
        ' and the tabs stay as they were.
        pos = GetDataPosition(avrDataString, "01:", 0)
        len = GetDataLength(avrDataString, pos)

        If avrDataString.Substring(CInt(pos), CInt(len)) <> "PSR-X-T" Then
            MsgBox("Incompatible data!", MsgBoxStyle.OkOnly, "Error!")
            Exit Sub
        End If

        TabControl1.Enabled = True

        ShowDataString()

    End Sub

    Private Sub ButtonProgram_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonProgram.Click

        Dim i As UInt32
        Dim eepString As String
        Dim verifyArray(2048) As Byte

        ' With ftConnectStatus 0 nothing is sent, but the progress bar is still hidden and Timer1
        ' re-enabled at the end.
        If ftConnectStatus = 0 Then
        Else

            Timer1.Enabled = False

            EnableAllFunctions(False)

            ProgressBar.Value = 0
            ProgressBar.Visible = True

            CollectData()

#If Not DebugX = 1 Then

            ConvertAvrStringToEepData(avrDataString)

            LabelProgram.BackColor = Color.Khaki
            LabelProgram.Text = "programming"
            Application.DoEvents()

            ' The address is set once, and the loop then sends each dataArray byte in order. It
            ' stops at the first call that sets comErr.
            AVR_SetAddress(7)

            i = 0
            Do While i < dataArraySize
                AVR_WriteEeprom(dataArray(i))
                If comErr = 1 Then Exit Do
                i += 1
                ' The bar shows the share of bytes written, e.g. 50 of 200 bytes gives 25.
                ProgressBar.Value = (i / dataArraySize) * 100
            Loop

            ' i reaches dataArraySize only if the loop finished without a communication error.
            If i >= dataArraySize Then

                LabelProgram.BackColor = Color.Gold
                LabelProgram.Text = "verifying"
                Application.DoEvents()

                eepString = ConvertAvrEepDataToString(ReadAllEep(114))

                ' The written bytes are copied aside because converting the read-back string
                ' overwrites dataArray.
                For i = 0 To 2047
                    verifyArray(i) = dataArray(i)
                Next

                ConvertAvrStringToEepData(eepString)

                For i = 0 To dataArraySize - 1
                    If verifyArray(i) <> dataArray(i) Then
                        comErr = 1
                        Exit For
                    End If
                Next

                ' i reaches dataArraySize only when no byte differed. The device settings are
                ' applied only after a clean verify.
                If i >= dataArraySize Then
                    AVR_ApplyNewSettings()
                End If

            End If

#End If

            ' Only comErr values 0 and 1 change the label. This handler does not reset comErr.
            If comErr = 0 Then
                LabelProgram.BackColor = Color.LightGreen
                LabelProgram.Text = "ok"
            End If

            If comErr = 1 Then
                LabelProgram.BackColor = Color.Salmon
                LabelProgram.Text = "error"
            End If

            EnableAllFunctions(True)

        End If

        ProgressBar.Visible = False
        Timer1.Enabled = True

    End Sub

    Sub AVR_Read()

        If ftConnectStatus = 0 Then
        Else
            Timer1.Enabled = False

            EnableAllFunctions(False)

            ProgressBar.Value = 0
            ProgressBar.Visible = True

            LabelRead.BackColor = Color.Khaki
            LabelRead.Text = "reading"
            Application.DoEvents()

            ' The data is read twice and the two strings are compared. avrDataString is replaced
            ' and shown only when both reads agree and no communication error occurred.
            avrEepDataString = ReadAllEep(114)

#If Not DebugX = 1 Then
            If comErr = 1 Then
            Else


                LabelRead.BackColor = Color.Gold
                LabelRead.Text = "verifying"
                Application.DoEvents()

                If avrEepDataString <> ReadAllEep(114) Then
                    comErr = 1
                End If

                If comErr = 1 Then
                Else
                    LabelRead.BackColor = Color.LightGreen
                    LabelRead.Text = "ok"

                    avrDataString = ConvertAvrEepDataToString(avrEepDataString)

                    ShowDataString()

                End If
            End If

            If comErr = 1 Then
                LabelRead.BackColor = Color.Salmon
                LabelRead.Text = "error"
            End If

#End If
            EnableAllFunctions(True)
        End If

        ProgressBar.Visible = False
        Timer1.Enabled = True
    End Sub

    Private Sub ButtonRead_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonRead.Click
        AVR_Read()
    End Sub
End Class
