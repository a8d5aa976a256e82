' Windows Forms tests: they need a display, and Check needs the stand-in of stubs/run.sh.
Public Class FormTests

    <Fact>
    Public Sub StartShowsTheSplashThenFrmMainAndEndsWithItsLastForm()
        Dim logoShown, mainOpened As Boolean
        Dim waited As Integer = 0
        ' This timer ticks inside the message loop that Application.Run starts below, so it can
        ' look at the open forms while the program is running.
        Dim poll As New Timer With {.Interval = 100}
        AddHandler poll.Tick,
            Sub()
                waited += poll.Interval
                Dim open As Form() = Application.OpenForms.Cast(Of Form)().ToArray()
                ' After 200 ticks of 100 ms, every open form is closed so that Run returns and the
                ' asserts fail rather than hang.
                If waited > 20000 Then
                    For Each f As Form In open
                        f.Close()
                    Next
                ElseIf open.Length = 1 AndAlso TypeOf open(0) Is SplashScreen1 Then
                    ' The logo is checked while the splash is the only open form.
                    logoShown = CType(open(0), SplashScreen1).PictureBox1.Image IsNot Nothing
                ElseIf open.Length = 1 AndAlso TypeOf open(0) Is frmMain Then
                    mainOpened = True
                    ' Closing frmMain while it is the only open form is what lets Run return here.
                    open(0).Close()
                End If
            End Sub
        poll.Start()
        ' This blocks until the forms are closed, with no command-line arguments.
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
        ' A shown form that closes is disposed, so this proves that Exit closed it.
        Assert.True(form.IsDisposed)
    End Sub

    <Theory>
    <InlineData("http://www.example.com")>
    <InlineData("https://www.example.com/about")>
    Public Sub CheckShowsTheSummaryWithoutTagsAndTheDailyVisitors(address As String)
        Using form As New frmMain()
            ' Closes the "Invalid address." box, so that a failing Check fails the test.
            Dim closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                        If f IsNot form Then f.Close()
                    Next
                End Sub
            closer.Start()
            form.Show()
            form.txtAddress.Text = address
            ' The closer ticks only while Check pumps messages, as a modal box does.
            form.btnCheck.PerformClick()
            closer.Dispose()
            ' Both texts must come out the same for a bare http address and for an https address
            ' with a path.
            Assert.Equal("Example.com has a traffic rank of 48,211 worldwide.", form.txtAlexa.Text)
            Assert.Equal("3,150 daily visitors", form.txtVisitor.Text)
        End Using
    End Sub

End Class
