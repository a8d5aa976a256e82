''' <summary>
''' On its timer's first tick, stops the timer, shows frmMain and closes itself.
''' </summary>
Public Class SplashScreen1

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        frmMain.Show()
        Me.Close()
    End Sub
End Class
