''' <summary>
''' Keeps Form1 disabled from this dialog's loading until its closing, so the dialog behaves like a
''' modal window.
''' </summary>
Public Class FormAbout

#Region " Form events "
    Private Sub FormAbout_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Form1.Enabled = False
    End Sub

    Private Sub FormAbout_Closing(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Closing
        Form1.Enabled = True
    End Sub
#End Region
End Class
