''' <summary>
''' Tests htmFormatSource by loading its RTF into a RichTextBox and comparing the visible text line
''' by line. They check that each nesting level adds one indent step, that text is coloured
''' differently from tags, that RTF braces survive, and that a comment keeps its own line. They also
''' check that markup which does not balance still comes back after a single pass.
''' </summary>
Public Class HtmlFormatTests
    Private Shared Function Shown(ByVal rtf As String) As RichTextBox
        Dim box As New RichTextBox
        box.Rtf = rtf
        Return box
    End Function

    <Fact>
    Public Sub FormatSourceGivesIndentedColouredRtf()
        Dim box As RichTextBox = Shown(Solbevex.htmFormatSource("<TABLE border=1><TR><TD>a{b}</TD></TR></TABLE>"))
        ' The RichTextBox separates lines with LF, and the trailing LF is trimmed so no empty last
        ' line is compared.
        Assert.Equal({"<TABLE border=1>", " <TR>", "  <TD>", "   a{b}", "  </TD>", " </TR>", "</TABLE>"},
                     box.Text.TrimEnd(vbLf).Split(vbLf))
        Dim text As Integer = box.Text.IndexOf("a{b}")
        box.Select(text, 1)
        Dim textColor As Drawing.Color = box.SelectionColor
        ' Position 0 is the "<" of the first tag, so the test compares the colour of a tag with
        ' the colour of text.
        box.Select(0, 1)
        Assert.NotEqual(textColor, box.SelectionColor)
    End Sub

    <Fact>
    Public Sub TabIndentAndCommentsKeepTheirLines()
        Dim box As RichTextBox = Shown(Solbevex.htmFormatSource("<DIV><!-- note --><P>x</P></DIV>", 1, False, True))
        Assert.Equal({"<DIV>", vbTab & "<!-- note -->", vbTab & "<P>", vbTab & vbTab & "x", vbTab & "</P>", "</DIV>"},
                     box.Text.TrimEnd(vbLf).Split(vbLf))
    End Sub

    <Fact>
    Public Sub UnbalancedMarkupIsLaidOutOnce()
        ' A closing tag with no opening one, then a "<" with no ">" after it.
        Dim format = Threading.Tasks.Task.Run(Function() Solbevex.htmFormatSource("x</DIV>a < b"))
        Assert.True(format.Wait(10000), "htmFormatSource did not return")
        Assert.Equal({"x", "</DIV>", "a < b"}, Shown(format.Result).Text.TrimEnd(vbLf).Split(vbLf))
    End Sub
End Class
