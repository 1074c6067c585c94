' Polls the D2XX device link on each timer tick, keeps the form's controls in step with the
' connection state, and handles the ignition-map editing controls. Timer1_Tick works in stages
' that share the flags ftConnectStatus, avrConnectStatus and comErr. It opens or probes the driver
' connection, checks the CTS line, and reads the device identification once per connection, then
' falls through to a single display refresh at L0. EnableAllFunctions locks the UI around that
' read, and the refresh then decides which buttons and menus stay enabled. The remaining handlers
' enable map points from a point count, shift all angles by 0.1, and keep the two trigger-mode
' boxes opposite to each other.
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Static, so it keeps its value between ticks. The refresh below sets it to 1 only while a
        ' supported device is shown, and to 0 in every other connected or disconnected case.
        Static CheckCounter As System.Byte = 0
        ' Static tick counter for how long either result label has been highlighted. Because it is
        ' capped at 10 and then reset, the Byte never overflows.
        Static Count As Byte

        ' Or evaluates both tests, so a non-gray colour on either label adds one tick. Both labels
        ' highlighted still add only one.
        If LabelRead.BackColor <> Color.Gainsboro Or LabelProgram.BackColor <> Color.Gainsboro Then
            Count = CType(Count + 1, Byte)
        End If
        ' After ten highlighted ticks, both labels go back to "---" on gray. For example, with
        ' Count at 9 and LabelRead highlighted, this tick makes it 10 and clears both labels.
        ' Count is not zeroed when the labels turn gray some other way, so a partial count carries
        ' over into the next highlight.
        If Count >= 10 Then
            LabelRead.Text = "---"
            LabelRead.BackColor = Color.Gainsboro
            LabelProgram.Text = "---"
            LabelProgram.BackColor = Color.Gainsboro

            Count = 0
        End If


        ' With no driver connection, try to open one. With a connection, probe it instead, so each
        ' tick runs exactly one of the two.
        If ftConnectStatus = 0 Then
            AVR_FT_Connect()
            ' A comErr of 1 after the connect attempt skips the CTS and identification stages for
            ' this tick, leaving only the display refresh.
            If comErr = 1 Then
                GoTo L0
            Else
                ' RTS is driven to 0 right after a successful connect, before the CTS test below
                ' reads the line.
                AVR_SetRTS(0)
            End If
        Else
            ' FT_GetStatus works here as a liveness probe, and the queue sizes it returns are not
            ' used in this method. Any result other than FT_OK drops both flags, so the next tick
            ' goes through the connect branch again.
            If D2XX_mod.FT_GetStatus(ftHandle, rxSize, txSize, bW) <> D2XX_mod.FT_STATUS.FT_OK Then

                ftConnectStatus = 0
                avrConnectStatus = 0

                GoTo L0
            End If
        End If

        ' CTS at 0 forces avrConnectStatus to 0. When CTS comes back, the identification stage
        ' therefore runs again instead of trusting the earlier result.
        If AVR_GetCTS() = 0 Then

            avrConnectStatus = 0

            ' A single zero byte is written on every tick for as long as CTS stays low.
            D2XX_mod.FT_Write(ftHandle, Chr(0), 1, bW)

            GoTo L0

        End If

        ' Once a device has been identified, later ticks skip the purge and identification.
        ' Identification therefore happens once per connection, until CTS drops or the status
        ' probe fails.
        If avrConnectStatus = 1 Then GoTo L0

        ' Both driver queues are purged so the identification exchange starts with them empty. On
        ' failure, Exit Sub skips the refresh at L0, so the display keeps its previous state.
        ' avrConnectStatus stays 0, so the next tick tries again.
        If D2XX_mod.FT_Purge(ftHandle, D2XX_mod.FT_PURGE_RX + D2XX_mod.FT_PURGE_TX) <> D2XX_mod.FT_STATUS.FT_OK Then
            comErr = 1
            Exit Sub
        Else
            ' All six main controls are disabled while the identification is read, then re-enabled
            ' whatever the result. For an unsupported device, the refresh at L0 disables Read,
            ' Program and the monitor menu again.
            EnableAllFunctions(False)
            AVR_ReadDeviceIdent()
            EnableAllFunctions(True)
        End If

        ' The comErr value left by the identification read alone decides whether the device counts
        ' as connected.
        If comErr = 1 Then
            avrConnectStatus = 0
            GoTo L0

        Else
            avrConnectStatus = 1
        End If

' Every path reaches this refresh except the purge-failure exit. It runs on each tick, so the
' display always reflects the flags as they stand after this tick.
L0:
        ' Only the values 0 and 1 are handled. Any other value of ftConnectStatus leaves the tab
        ' control, the File menu and the status box as they were.
        If ftConnectStatus = 0 Then
            TabControl1.Enabled = False
            FileToolStripMenuItem.Enabled = False
            TextBoxFTconnect.BackColor = Color.Salmon
            TextBoxFTconnect.Text = "not connected"
        End If
        If ftConnectStatus = 1 Then
            TabControl1.Enabled = True
            FileToolStripMenuItem.Enabled = True
            TextBoxFTconnect.BackColor = Color.LightGreen
            TextBoxFTconnect.Text = "connected"
        End If

        ' The stored identification and version strings are cleared on disconnect, so a later
        ' connection never shows the previous device's values.
        If avrConnectStatus = 0 Then
            TextBoxAVRconnect.BackColor = Color.Salmon
            TextBoxAVRconnect.Text = "not connected"

            TextBoxSoftwareVer.BackColor = Color.Gainsboro
            TextBoxSoftwareVer.Text = ""

            ButtonRead.Enabled = False
            ButtonProgram.Enabled = False
            ConnectToolStripMenuItem.Enabled = False

            AvrDeviceVerTxt = ""
            AvrSoftwareVer = ""

            CheckCounter = 0

        End If

        If avrConnectStatus = 1 Then
            TextBoxAVRconnect.BackColor = Color.SkyBlue


            ' Only this one identification string enables reading, programming and the monitor
            ' menu. It also shows the device name in the connection box.
            If AvrDeviceVerTxt = "PSR-X-T" Then

                ' The first two characters of the version string are read as a number, so the
                ' string is expected to begin with two digits. For example, "22..." gives 22 and
                ' shows the starting-retard and second static-angle controls, while "21..." gives
                ' 21 and hides them.
                If CDbl(AvrSoftwareVer.Substring(0, 2)) >= 22 Then
                    StartingRetard.Visible = True
                    LabelStartingRetard.Visible = True

                    StaticAngle2.Visible = True
                    LabelStaticAngle2.Visible = True
                    LabelStaticAngle2_.Visible = True
                Else
                    StartingRetard.Visible = False
                    LabelStartingRetard.Visible = False

                    StaticAngle2.Visible = False
                    LabelStaticAngle2.Visible = False
                    LabelStaticAngle2_.Visible = False
                End If

                TextBoxAVRconnect.Text = AvrDeviceVerTxt


                ButtonRead.Enabled = True
                ButtonProgram.Enabled = True
                ConnectToolStripMenuItem.Enabled = True

                CheckCounter = 1

            End If

            ' Any other identification is reported as "not supported" and its actions are
            ' disabled. The version box below is still filled for it.
            If AvrDeviceVerTxt <> "PSR-X-T" Then
                TextBoxAVRconnect.Text = "not supported"

                ButtonRead.Enabled = False
                ButtonProgram.Enabled = False
                ConnectToolStripMenuItem.Enabled = False

                CheckCounter = 0

            End If

            TextBoxSoftwareVer.BackColor = Color.SkyBlue
            TextBoxSoftwareVer.Text = AvrSoftwareVer

        End If


    End Sub

    ''' <summary>
    ''' Switches the same six controls together, with no partial states. Timer1_Tick calls it with
    ''' False before the identification read and with True right after.
    ''' </summary>
    Private Sub EnableAllFunctions(ByVal _Enable As Boolean)


        If _Enable = False Then
            ButtonProgram.Enabled = False
            ButtonRead.Enabled = False
            TabControl1.Enabled = False
            FileToolStripMenuItem.Enabled = False
            ConnectToolStripMenuItem.Enabled = False
            AboutToolStripMenuItem.Enabled = False

        End If
        If _Enable = True Then
            ButtonProgram.Enabled = True
            ButtonRead.Enabled = True
            TabControl1.Enabled = True
            FileToolStripMenuItem.Enabled = True
            ConnectToolStripMenuItem.Enabled = True
            AboutToolStripMenuItem.Enabled = True
        End If
    End Sub



    ''' <summary>
    ''' FormMonitor is the default form instance, so repeated clicks show the same window. The menu
    ''' item is enabled only while a supported device is connected.
    ''' </summary>
    Private Sub ConnectToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConnectToolStripMenuItem.Click
        FormMonitor.Show()
    End Sub

    ''' <summary>
    ''' Also the default instance. This menu item is disabled only during the identification read.
    ''' </summary>
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        FormAbout.Show()
    End Sub

    ''' <summary>
    ''' A count of N enables map 1 points 5 through N and disables points N+1 through 10. Points 1
    ''' to 4 are never touched here, so they stay editable at any count. For example, 7 enables
    ''' points 5, 6 and 7 and disables 8, 9 and 10. A value outside 4 to 10 matches no block and
    ''' leaves every state unchanged.
    ''' </summary>
    Private Sub NrIgnPoints1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NrIgnPoints1.ValueChanged

        If NrIgnPoints1.Value = 10 Then
            IgnRpmPoint5Map1.Enabled = True
            IgnRpmPoint6Map1.Enabled = True
            IgnRpmPoint7Map1.Enabled = True
            IgnRpmPoint8Map1.Enabled = True
            IgnRpmPoint9Map1.Enabled = True
            IgnRpmPoint10Map1.Enabled = True
            IgnAnglePoint5Map1.Enabled = True
            IgnAnglePoint6Map1.Enabled = True
            IgnAnglePoint7Map1.Enabled = True
            IgnAnglePoint8Map1.Enabled = True
            IgnAnglePoint9Map1.Enabled = True
            IgnAnglePoint10Map1.Enabled = True

        End If

        If NrIgnPoints1.Value = 9 Then
            IgnRpmPoint5Map1.Enabled = True
            IgnRpmPoint6Map1.Enabled = True
            IgnRpmPoint7Map1.Enabled = True
            IgnRpmPoint8Map1.Enabled = True
            IgnRpmPoint9Map1.Enabled = True
            IgnRpmPoint10Map1.Enabled = False
            IgnAnglePoint5Map1.Enabled = True
            IgnAnglePoint6Map1.Enabled = True
            IgnAnglePoint7Map1.Enabled = True
            IgnAnglePoint8Map1.Enabled = True
            IgnAnglePoint9Map1.Enabled = True
            IgnAnglePoint10Map1.Enabled = False

        End If

        If NrIgnPoints1.Value = 8 Then
            IgnRpmPoint5Map1.Enabled = True
            IgnRpmPoint6Map1.Enabled = True
            IgnRpmPoint7Map1.Enabled = True
            IgnRpmPoint8Map1.Enabled = True
            IgnRpmPoint9Map1.Enabled = False
            IgnRpmPoint10Map1.Enabled = False
            IgnAnglePoint5Map1.Enabled = True
            IgnAnglePoint6Map1.Enabled = True
            IgnAnglePoint7Map1.Enabled = True
            IgnAnglePoint8Map1.Enabled = True
            IgnAnglePoint9Map1.Enabled = False
            IgnAnglePoint10Map1.Enabled = False

        End If

        If NrIgnPoints1.Value = 7 Then
            IgnRpmPoint5Map1.Enabled = True
            IgnRpmPoint6Map1.Enabled = True
            IgnRpmPoint7Map1.Enabled = True
            IgnRpmPoint8Map1.Enabled = False
            IgnRpmPoint9Map1.Enabled = False
            IgnRpmPoint10Map1.Enabled = False
            IgnAnglePoint5Map1.Enabled = True
            IgnAnglePoint6Map1.Enabled = True
            IgnAnglePoint7Map1.Enabled = True
            IgnAnglePoint8Map1.Enabled = False
            IgnAnglePoint9Map1.Enabled = False
            IgnAnglePoint10Map1.Enabled = False

        End If

        If NrIgnPoints1.Value = 6 Then
            IgnRpmPoint5Map1.Enabled = True
            IgnRpmPoint6Map1.Enabled = True
            IgnRpmPoint7Map1.Enabled = False
            IgnRpmPoint8Map1.Enabled = False
            IgnRpmPoint9Map1.Enabled = False
            IgnRpmPoint10Map1.Enabled = False
            IgnAnglePoint5Map1.Enabled = True
            IgnAnglePoint6Map1.Enabled = True
            IgnAnglePoint7Map1.Enabled = False
            IgnAnglePoint8Map1.Enabled = False
            IgnAnglePoint9Map1.Enabled = False
            IgnAnglePoint10Map1.Enabled = False

        End If

        If NrIgnPoints1.Value = 5 Then
            IgnRpmPoint5Map1.Enabled = True
            IgnRpmPoint6Map1.Enabled = False
            IgnRpmPoint7Map1.Enabled = False
            IgnRpmPoint8Map1.Enabled = False
            IgnRpmPoint9Map1.Enabled = False
            IgnRpmPoint10Map1.Enabled = False
            IgnAnglePoint5Map1.Enabled = True
            IgnAnglePoint6Map1.Enabled = False
            IgnAnglePoint7Map1.Enabled = False
            IgnAnglePoint8Map1.Enabled = False
            IgnAnglePoint9Map1.Enabled = False
            IgnAnglePoint10Map1.Enabled = False

        End If

        If NrIgnPoints1.Value = 4 Then
            IgnRpmPoint5Map1.Enabled = False
            IgnRpmPoint6Map1.Enabled = False
            IgnRpmPoint7Map1.Enabled = False
            IgnRpmPoint8Map1.Enabled = False
            IgnRpmPoint9Map1.Enabled = False
            IgnRpmPoint10Map1.Enabled = False
            IgnAnglePoint5Map1.Enabled = False
            IgnAnglePoint6Map1.Enabled = False
            IgnAnglePoint7Map1.Enabled = False
            IgnAnglePoint8Map1.Enabled = False
            IgnAnglePoint9Map1.Enabled = False
            IgnAnglePoint10Map1.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Same mapping as the map 1 handler, applied to the map 2 controls. Both handlers must stay in
    ''' step if the point range changes.
    ''' </summary>
    Private Sub NrIgnPoints2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NrIgnPoints2.ValueChanged


        If NrIgnPoints2.Value = 10 Then
            IgnRpmPoint5Map2.Enabled = True
            IgnRpmPoint6Map2.Enabled = True
            IgnRpmPoint7Map2.Enabled = True
            IgnRpmPoint8Map2.Enabled = True
            IgnRpmPoint9Map2.Enabled = True
            IgnRpmPoint10Map2.Enabled = True
            IgnAnglePoint5Map2.Enabled = True
            IgnAnglePoint6Map2.Enabled = True
            IgnAnglePoint7Map2.Enabled = True
            IgnAnglePoint8Map2.Enabled = True
            IgnAnglePoint9Map2.Enabled = True
            IgnAnglePoint10Map2.Enabled = True

        End If

        If NrIgnPoints2.Value = 9 Then
            IgnRpmPoint5Map2.Enabled = True
            IgnRpmPoint6Map2.Enabled = True
            IgnRpmPoint7Map2.Enabled = True
            IgnRpmPoint8Map2.Enabled = True
            IgnRpmPoint9Map2.Enabled = True
            IgnRpmPoint10Map2.Enabled = False
            IgnAnglePoint5Map2.Enabled = True
            IgnAnglePoint6Map2.Enabled = True
            IgnAnglePoint7Map2.Enabled = True
            IgnAnglePoint8Map2.Enabled = True
            IgnAnglePoint9Map2.Enabled = True
            IgnAnglePoint10Map2.Enabled = False
        End If

        If NrIgnPoints2.Value = 8 Then
            IgnRpmPoint5Map2.Enabled = True
            IgnRpmPoint6Map2.Enabled = True
            IgnRpmPoint7Map2.Enabled = True
            IgnRpmPoint8Map2.Enabled = True
            IgnRpmPoint9Map2.Enabled = False
            IgnRpmPoint10Map2.Enabled = False
            IgnAnglePoint5Map2.Enabled = True
            IgnAnglePoint6Map2.Enabled = True
            IgnAnglePoint7Map2.Enabled = True
            IgnAnglePoint8Map2.Enabled = True
            IgnAnglePoint9Map2.Enabled = False
            IgnAnglePoint10Map2.Enabled = False
        End If

        If NrIgnPoints2.Value = 7 Then
            IgnRpmPoint5Map2.Enabled = True
            IgnRpmPoint6Map2.Enabled = True
            IgnRpmPoint7Map2.Enabled = True
            IgnRpmPoint8Map2.Enabled = False
            IgnRpmPoint9Map2.Enabled = False
            IgnRpmPoint10Map2.Enabled = False
            IgnAnglePoint5Map2.Enabled = True
            IgnAnglePoint6Map2.Enabled = True
            IgnAnglePoint7Map2.Enabled = True
            IgnAnglePoint8Map2.Enabled = False
            IgnAnglePoint9Map2.Enabled = False
            IgnAnglePoint10Map2.Enabled = False
        End If

        If NrIgnPoints2.Value = 6 Then
            IgnRpmPoint5Map2.Enabled = True
            IgnRpmPoint6Map2.Enabled = True
            IgnRpmPoint7Map2.Enabled = False
            IgnRpmPoint8Map2.Enabled = False
            IgnRpmPoint9Map2.Enabled = False
            IgnRpmPoint10Map2.Enabled = False
            IgnAnglePoint5Map2.Enabled = True
            IgnAnglePoint6Map2.Enabled = True
            IgnAnglePoint7Map2.Enabled = False
            IgnAnglePoint8Map2.Enabled = False
            IgnAnglePoint9Map2.Enabled = False
            IgnAnglePoint10Map2.Enabled = False
        End If

        If NrIgnPoints2.Value = 5 Then
            IgnRpmPoint5Map2.Enabled = True
            IgnRpmPoint6Map2.Enabled = False
            IgnRpmPoint7Map2.Enabled = False
            IgnRpmPoint8Map2.Enabled = False
            IgnRpmPoint9Map2.Enabled = False
            IgnRpmPoint10Map2.Enabled = False
            IgnAnglePoint5Map2.Enabled = True
            IgnAnglePoint6Map2.Enabled = False
            IgnAnglePoint7Map2.Enabled = False
            IgnAnglePoint8Map2.Enabled = False
            IgnAnglePoint9Map2.Enabled = False
            IgnAnglePoint10Map2.Enabled = False
        End If

        If NrIgnPoints2.Value = 4 Then
            IgnRpmPoint5Map2.Enabled = False
            IgnRpmPoint6Map2.Enabled = False
            IgnRpmPoint7Map2.Enabled = False
            IgnRpmPoint8Map2.Enabled = False
            IgnRpmPoint9Map2.Enabled = False
            IgnRpmPoint10Map2.Enabled = False
            IgnAnglePoint5Map2.Enabled = False
            IgnAnglePoint6Map2.Enabled = False
            IgnAnglePoint7Map2.Enabled = False
            IgnAnglePoint8Map2.Enabled = False
            IgnAnglePoint9Map2.Enabled = False
            IgnAnglePoint10Map2.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Raises all ten map 1 angles by 0.1, including points disabled by the point count. The new
    ''' number is written through Text rather than Value. For example, 10.0 becomes "10.1".
    ''' </summary>
    Private Sub ButtonPlusIgn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPlusIgn1.Click
        IgnAnglePoint1Map1.Text = CStr(CDbl(IgnAnglePoint1Map1.Value) + 0.1)
        IgnAnglePoint2Map1.Text = CStr(CDbl(IgnAnglePoint2Map1.Value) + 0.1)
        IgnAnglePoint3Map1.Text = CStr(CDbl(IgnAnglePoint3Map1.Value) + 0.1)
        IgnAnglePoint4Map1.Text = CStr(CDbl(IgnAnglePoint4Map1.Value) + 0.1)
        IgnAnglePoint5Map1.Text = CStr(CDbl(IgnAnglePoint5Map1.Value) + 0.1)
        IgnAnglePoint6Map1.Text = CStr(CDbl(IgnAnglePoint6Map1.Value) + 0.1)
        IgnAnglePoint7Map1.Text = CStr(CDbl(IgnAnglePoint7Map1.Value) + 0.1)
        IgnAnglePoint8Map1.Text = CStr(CDbl(IgnAnglePoint8Map1.Value) + 0.1)
        IgnAnglePoint9Map1.Text = CStr(CDbl(IgnAnglePoint9Map1.Value) + 0.1)
        IgnAnglePoint10Map1.Text = CStr(CDbl(IgnAnglePoint10Map1.Value) + 0.1)
    End Sub

    ''' <summary>
    ''' Lowers all ten map 1 angles by 0.1 in the same way, so 10.0 becomes "9.9".
    ''' </summary>
    Private Sub ButtonMinusIgn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMinusIgn1.Click
        IgnAnglePoint1Map1.Text = CStr(CDbl(IgnAnglePoint1Map1.Value) - 0.1)
        IgnAnglePoint2Map1.Text = CStr(CDbl(IgnAnglePoint2Map1.Value) - 0.1)
        IgnAnglePoint3Map1.Text = CStr(CDbl(IgnAnglePoint3Map1.Value) - 0.1)
        IgnAnglePoint4Map1.Text = CStr(CDbl(IgnAnglePoint4Map1.Value) - 0.1)
        IgnAnglePoint5Map1.Text = CStr(CDbl(IgnAnglePoint5Map1.Value) - 0.1)
        IgnAnglePoint6Map1.Text = CStr(CDbl(IgnAnglePoint6Map1.Value) - 0.1)
        IgnAnglePoint7Map1.Text = CStr(CDbl(IgnAnglePoint7Map1.Value) - 0.1)
        IgnAnglePoint8Map1.Text = CStr(CDbl(IgnAnglePoint8Map1.Value) - 0.1)
        IgnAnglePoint9Map1.Text = CStr(CDbl(IgnAnglePoint9Map1.Value) - 0.1)
        IgnAnglePoint10Map1.Text = CStr(CDbl(IgnAnglePoint10Map1.Value) - 0.1)
    End Sub

    ''' <summary>
    ''' Same 0.1 raise as the map 1 button, applied to the map 2 angle points.
    ''' </summary>
    Private Sub ButtonPlusIgn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPlusIgn2.Click
        IgnAnglePoint1Map2.Text = CStr(CDbl(IgnAnglePoint1Map2.Value) + 0.1)
        IgnAnglePoint2Map2.Text = CStr(CDbl(IgnAnglePoint2Map2.Value) + 0.1)
        IgnAnglePoint3Map2.Text = CStr(CDbl(IgnAnglePoint3Map2.Value) + 0.1)
        IgnAnglePoint4Map2.Text = CStr(CDbl(IgnAnglePoint4Map2.Value) + 0.1)
        IgnAnglePoint5Map2.Text = CStr(CDbl(IgnAnglePoint5Map2.Value) + 0.1)
        IgnAnglePoint6Map2.Text = CStr(CDbl(IgnAnglePoint6Map2.Value) + 0.1)
        IgnAnglePoint7Map2.Text = CStr(CDbl(IgnAnglePoint7Map2.Value) + 0.1)
        IgnAnglePoint8Map2.Text = CStr(CDbl(IgnAnglePoint8Map2.Value) + 0.1)
        IgnAnglePoint9Map2.Text = CStr(CDbl(IgnAnglePoint9Map2.Value) + 0.1)
        IgnAnglePoint10Map2.Text = CStr(CDbl(IgnAnglePoint10Map2.Value) + 0.1)
    End Sub

    ''' <summary>
    ''' Same 0.1 lowering as the map 1 button, applied to the map 2 angle points.
    ''' </summary>
    Private Sub ButtonMinusIgn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonMinusIgn2.Click
        IgnAnglePoint1Map2.Text = CStr(CDbl(IgnAnglePoint1Map2.Value) - 0.1)
        IgnAnglePoint2Map2.Text = CStr(CDbl(IgnAnglePoint2Map2.Value) - 0.1)
        IgnAnglePoint3Map2.Text = CStr(CDbl(IgnAnglePoint3Map2.Value) - 0.1)
        IgnAnglePoint4Map2.Text = CStr(CDbl(IgnAnglePoint4Map2.Value) - 0.1)
        IgnAnglePoint5Map2.Text = CStr(CDbl(IgnAnglePoint5Map2.Value) - 0.1)
        IgnAnglePoint6Map2.Text = CStr(CDbl(IgnAnglePoint6Map2.Value) - 0.1)
        IgnAnglePoint7Map2.Text = CStr(CDbl(IgnAnglePoint7Map2.Value) - 0.1)
        IgnAnglePoint8Map2.Text = CStr(CDbl(IgnAnglePoint8Map2.Value) - 0.1)
        IgnAnglePoint9Map2.Text = CStr(CDbl(IgnAnglePoint9Map2.Value) - 0.1)
        IgnAnglePoint10Map2.Text = CStr(CDbl(IgnAnglePoint10Map2.Value) - 0.1)
    End Sub

    Private Sub ButtonTestPvClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormPvClose.Show()
    End Sub

    Private Sub ButtonTestPvOpen_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormPvOpen.Show()
    End Sub

    ''' <summary>
    ''' Together with the TriggerMode_2 handler, keeps exactly one of the two boxes checked.
    ''' Checking one unchecks the other, and unchecking one checks the other. The echo between the
    ''' handlers stops because setting Checked to its current value raises no further
    ''' CheckedChanged.
    ''' </summary>
    Private Sub TriggerMode_1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TriggerMode_1.CheckedChanged
        If TriggerMode_1.Checked = True Then
            TriggerMode_2.Checked = False
        Else
            TriggerMode_2.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of the TriggerMode_1 handler. Any change to this box sets TriggerMode_1 to the
    ''' opposite state.
    ''' </summary>
    Private Sub TriggerMode_2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TriggerMode_2.CheckedChanged
        If TriggerMode_2.Checked = True Then
            TriggerMode_1.Checked = False
        Else
            TriggerMode_1.Checked = True
        End If
    End Sub

    Private Sub TabIgnParameters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabIgnParameters.Click

    End Sub

End Class
