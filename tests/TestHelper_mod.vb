<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' Drives the program as it joins itself: its default forms, timers and modules, over the stand-in
' of stubs/D2XX_mod.vb.
Module TestHelper_mod

    ' Runs a timer's Tick handlers as one elapsed interval would.
    Public Sub Tick(ByVal t As Timer)
        GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(t, New Object() {EventArgs.Empty})
    End Sub

    ' Plugs in a new adapter and module with the given stand-in settings ("DALVELIN_RPM=4000") and
    ' lets Form1 poll them once.
    Public Function Connect(ByVal ParamArray settings() As String) As Form1
        For Each name As String In {"NO_ADAPTER", "NO_MODULE", "DEVICE", "SOFTWARE", "RPM", "ANGLE", "EEPROM"}
            Environment.SetEnvironmentVariable("DALVELIN_" & name, Nothing)
        Next
        For Each setting As String In settings
            Environment.SetEnvironmentVariable(setting.Split("="c)(0), setting.Split("="c)(1))
        Next
        ftConnectStatus = 0
        avrConnectStatus = 0

        Dim f As Form1 = My.Forms.Form1
        f.Show()
        f.Enabled = True    'a test that failed midway may have left it disabled
        Tick(f.Timer1)
        Return f
    End Function

End Module
