''' <summary>
''' Polls the controller on a timer and shows engine speed, ignition angle, active ignition map and
''' rev-limit state. Each tick stops this timer and Form1's timer, then makes up to ten read
''' attempts, retrying whenever comErr is set. A complete read re-arms the timer and returns. Form1
''' stays disabled until the form closes, either from the exit button or from the tick once its
''' attempts run out.
''' </summary>
Public Class FormMonitor

    ''' <summary>
    ''' Set to 1 by the exit button; once set, a tick no longer re-arms the timer and runs out its
    ''' loop to close the form.
    ''' </summary>
    Public ExitButton As Byte

#Region " Form events "
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim dataStr As String
        Dim i As Byte

        Timer1.Enabled = False
        Form1.Timer1.Enabled = False

        For i = 0 To 9
            'Read system data
            Call AVR_SetAddress(0)
            If comErr = 1 Then Continue For
            dataStr = Avr_ReadData()
            If comErr = 1 Then Continue For
            dataStr = dataStr + Avr_ReadData()
            If comErr = 1 Then Continue For

            LabelRpm.Text = Convert16StrToDec(dataStr)

            dataStr = Avr_ReadData()
            If comErr = 1 Then Continue For
            dataStr = dataStr + Avr_ReadData()
            If comErr = 1 Then Continue For

            ' The value is in tenths of a degree, so 345 is shown as 34.5.
            Dim IgnAngle As Decimal = Convert16StrToDec(dataStr) / 10
            LabelIgnAngle.Text = Format(IgnAngle, "0.0")

            'Read monitor data
            Call AVR_SetAddress(6)
            If comErr = 1 Then Continue For
            dataStr = Avr_ReadData()
            If comErr = 1 Then Continue For
            Dim CurrentIgnMap As String = ConvertStrToDec(dataStr)
            LabelIgnMap.Text = "#" & CurrentIgnMap

            Call AVR_SetAddress(13)
            dataStr = Avr_ReadData()
            If comErr = 1 Then Continue For
            Dim CurrentRevLimitStatus As String = ConvertStrToDec(dataStr)

            '0=NOT_ACTIVE
            If CurrentRevLimitStatus = 0 Then LabelRevLimit.Text = ""
            If CurrentRevLimitStatus = 1 Then LabelRevLimit.Text = "REV LIMIT"

            If ExitButton = 1 Then
                Continue For
            Else
                Timer1.Enabled = True
            End If

            Exit Sub

        Next

        Timer1.Enabled = False
        Form1.Enabled = True
        Form1.Timer1.Enabled = True
        Me.Close()
    End Sub

    Private Sub Button_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exit.Click
        ExitButton = 1
        ' With the timer stopped, closing is left to the tick, which ends its loop once ExitButton
        ' is 1.
        If Timer1.Enabled = False Then Exit Sub
        Call FT_Purge(ftHandle, FT_PURGE_RX)
        Timer1.Enabled = False
        Form1.Enabled = True
        Form1.Timer1.Enabled = True
        Me.Close()
    End Sub

    Private Sub FormMonitor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ExitButton = 0
        Form1.Enabled = False
    End Sub

#End Region
End Class
