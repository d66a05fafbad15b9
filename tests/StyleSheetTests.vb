''' <summary>
''' Tests which rules ContainsSelectors lists: with no argument, selectors made of a class alone;
''' with a tag, that tag with a class.
''' </summary>
Public Class StyleSheetTests
    <Fact>
    Public Sub ClassSelectorsAreListedAloneOrForOneTag()
        Dim sheet As New Solbevex.HTMLStyleSheet
        For Each selector In {".note", "p.note", "a.b.c", "#id", "body"}
            sheet.Rules.Add(New Solbevex.HTMLStyleSheet.HTMLStyleSheetRule(selector))
        Next
        ' "a.b.c", "#id" and "body" are not listed under either call.
        Assert.Equal({".note"}, sheet.ContainsSelectors().ConvertAll(Function(r) r.selectorText))
        Assert.Equal({"p.note"}, sheet.ContainsSelectors("p").ConvertAll(Function(r) r.selectorText))
        ' _Class takes everything after the first dot, so "a.b.c" gives "b.c".
        Assert.Equal("b.c", sheet.Rules(2)._Class)
    End Sub
End Class
