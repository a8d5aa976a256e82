Option Explicit On

Imports System.Web
Imports System.Text.RegularExpressions

Module ModHTML

    ''' <summary>
    ''' Only CR, LF and tab are removed; spaces stay. No return type is declared, so the result is
    ''' an Object.
    ''' </summary>
    Public Function RemoveWhiteSpaces(ByVal strHTML As String)

        strHTML = Replace(strHTML, vbCrLf, "")
        strHTML = Replace(strHTML, vbCr, "")
        strHTML = Replace(strHTML, vbLf, "")
        strHTML = Replace(strHTML, vbTab, "")

        RemoveWhiteSpaces = strHTML

    End Function


    ''' <summary>
    ''' Returns the named group of the first match only, or an empty string when nothing matches.
    ''' Matching is case-sensitive.
    ''' </summary>
    Public Function GetByRegex(ByVal pattern As String, ByVal input As String, ByVal groupname As String) As String

        '/// <summary>
        '/// Gets a group value from a regular expression applicable to the input string.
        '/// </summary>
        '/// <param name="pattern">The search pattern.</param>
        '/// <param name="input">The input string.</param>
        '/// <param name="groupname">The group name to return.</param>
        '/// <returns>The group`s value.</returns>

        Dim reg As Regex

        '// create a new regular expression object
        reg = New Regex(pattern, RegexOptions.Singleline)
        Dim m As Match = reg.Match(input)

        If m.Success Then
            '// if the match succeeded, return
            '// the value of the required group name
            Return m.Groups(groupname).Value
        Else
            Return ""
        End If

    End Function

    Public Function RemoveExtraSpaces(ByVal str As String) As String

        '/// <summary>
        '/// Replaces the multiple spaces, tabs, andnew lines from the text.
        '/// </summary>
        '/// <param name="str">The input string.</param>
        '/// <returns></returns>

        '// create a regular expression to match one or more whitespace characters
        Dim r As New Regex("\s+")

        '// replace all the matched multiple whitespaces with a single space and return the string
        Return r.Replace(str, " ")
    End Function

    ''' <summary>
    ''' The caller's string is replaced. The lazy pattern ends each tag at the nearest "&gt;", so
    ''' "&lt;b&gt;12&lt;/b&gt; days" becomes "12 days".
    ''' </summary>
    Public Sub DropHtmlTags(ByRef html As String)
        html = Regex.Replace(html, "<.*?>", String.Empty, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
    End Sub

End Module
