' Looks up a typed web address and fills two text boxes from two downloaded web pages: a site
' summary and a daily-visitor estimate. The click handler reduces the address to a bare host,
' downloads each page with one WebClient, and pulls a named regex group out of the markup using
' the ModHTML helpers. Any exception shows one message.
Imports System.Net
Imports System.Web

Public Class frmMain

    Private Sub btnCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheck.Click

        If txtAddress.Text.Trim.Length = 0 Then
            MsgBox("Enter a web address.", MsgBoxStyle.Information, Me.Text)
            Exit Sub
        End If

        Dim src As String
        Dim url As String
        Dim webClient As New WebClient
        Dim alexaData, visitors As String

        Me.Cursor = Cursors.WaitCursor
        Try
            ' The schemes and "www." are removed anywhere in the text, not only at the start, and
            ' a path after the host is dropped. The bare host is also used as a subdomain further down.
            url = txtAddress.Text.Replace("http://", "").Replace("https://", "")
            url = url.Replace("www.", "").Split("/"c)(0)
            src = webClient.DownloadString("http://www.alexa.com/siteinfo/" & url & "#")
            src = RemoveWhiteSpaces(src)
            ' The page was flattened first because this pattern expects the two divs to be
            ' adjacent, with no line break or tab between them.
            alexaData = GetByRegex("<div class=""content1 noborder"" style=""margin-right: 20px;""><div>(?<data>.*?)</div>", src, "data")
            DropHtmlTags(alexaData)
            txtAlexa.Text = alexaData
            ' Cleared before the second download, so if that download fails the box is left empty
            ' rather than showing a previous result.
            txtVisitor.Text = ""
            src = webClient.DownloadString("http://" & url & ".visualizetraffic.com")
            ' For page text "with its 1,234 daily visitors", the group captures " 1,234 " and Trim
            ' leaves "1,234". With no match, the result is empty.
            visitors = GetByRegex("with its(?<data>.*?)daily visitors", src, "data").Trim
            txtVisitor.Text = visitors & " daily visitors"
        Catch ex As Exception
            MsgBox("Invalid address.", MsgBoxStyle.Exclamation, Me.Text)
        End Try
        ' These lines are after the Try block, so they run whether or not an exception was caught.
        webClient.Dispose()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("http://www.alexa.com")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start("http://www.visualizetraffic.com")
    End Sub
End Class
