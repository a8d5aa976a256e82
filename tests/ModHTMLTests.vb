''' <summary>
''' Checks three helpers of the HTML module: RemoveWhiteSpaces strips CR, LF and tab but keeps
''' spaces, GetByRegex returns a named group of the first match or an empty string, and DropHtmlTags
''' removes each tag in place up to its nearest closing bracket.
''' </summary>
Public Class ModHTMLTests

    <Fact>
    Public Sub RemoveWhiteSpacesDropsLineBreaksAndTabsButKeepsSpaces()
        Assert.Equal("<div><div>a b</div>", RemoveWhiteSpaces("<div>" & vbCrLf & vbTab & "<div>a" & vbCr & " b" & vbLf & "</div>"))
    End Sub

    <Fact>
    Public Sub GetByRegexGivesTheNamedGroupOfTheFirstMatchOrEmpty()
        Dim page As String = "with its 12 daily visitors, with its 34 daily visitors"
        Assert.Equal(" 12 ", GetByRegex("with its(?<data>.*?)daily visitors", page, "data"))
        Assert.Equal("", GetByRegex("with its(?<data>.*?)monthly visitors", page, "data"))
    End Sub

    <Fact>
    Public Sub DropHtmlTagsEndsEachTagAtItsNearestBracket()
        Dim html As String = "<b>12</b> days, <A HREF=""/x"">more</A>"
        DropHtmlTags(html)
        Assert.Equal("12 days, more", html)
    End Sub

End Class
