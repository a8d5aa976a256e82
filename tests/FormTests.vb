' Windows Forms tests: they need a display, and Check needs the stand-in of stubs/run.sh.
Public Class FormTests

    <Fact>
    Public Sub StartShowsTheSplashThenFrmMainAndEndsWithItsLastForm()
        Dim logoShown, mainOpened As Boolean
        Dim waited As Integer = 0
        Dim poll As New Timer With {.Interval = 100}
        AddHandler poll.Tick,
            Sub()
                waited += poll.Interval
                Dim open As Form() = Application.OpenForms.Cast(Of Form)().ToArray()
                If waited > 20000 Then
                    For Each f As Form In open
                        f.Close()
                    Next
                ElseIf open.Length = 1 AndAlso TypeOf open(0) Is SplashScreen1 Then
                    logoShown = CType(open(0), SplashScreen1).PictureBox1.Image IsNot Nothing
                ElseIf open.Length = 1 AndAlso TypeOf open(0) Is frmMain Then
                    mainOpened = True
                    open(0).Close()
                End If
            End Sub
        poll.Start()
        Global.LordaDor.My.MyProject.Application.Run(New String() {})
        poll.Dispose()
        Assert.True(logoShown)
        Assert.True(mainOpened)
    End Sub

    <Fact>
    Public Sub ExitClosesFrmMain()
        Dim form As New frmMain()
        form.Show()
        form.btnExit.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub

    <Fact>
    Public Sub CheckShowsTheSummaryWithoutTagsAndTheDailyVisitors()
        Using form As New frmMain()
            form.Show()
            form.txtAddress.Text = "http://www.example.com"
            form.btnCheck.PerformClick()
            Assert.Equal("Example.com has a traffic rank of 48,211 worldwide.", form.txtAlexa.Text)
            Assert.Equal("3,150 daily visitors", form.txtVisitor.Text)
        End Using
    End Sub

End Class
