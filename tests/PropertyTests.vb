''' <summary>
''' Tests the property wrappers. HTML_TABLE reads and writes attributes of the element in
''' HTMLElement, HTML_BaseStyle does the same for a style object, and HTML_DIV's Style gives the
''' element's CSS text.
''' </summary>
Public Class PropertyTests
    <Fact>
    Public Sub TablePropertiesForwardToTheElementAndClearingRemoves()
        Dim table As Object = New DocumentElement("TABLE")
        Dim props As New Solbevex.HTML_TABLE With {.HTMLElement = table}
        props.bgColor = "#123456"
        props.CellSpacing = "5"
        props.Width = "90%"
        ' The property names differ in case from the attribute names read here, and the lookup
        ' ignores case.
        Assert.Equal("#123456", table.getattribute("bgcolor"))
        Assert.Equal("90%", table.getattribute("width"))
        Assert.Equal("TABLE", props.HTMLTagName)
        props.bgColor = ""
        props.CellSpacing = Nothing
        ' Setting an empty string or Nothing removes the attribute, so getattribute gives Nothing,
        ' while the property then reads back as "".
        Assert.Null(table.getattribute("bgcolor"))
        Assert.Null(table.getattribute("cellspacing"))
        Assert.Equal("", props.bgColor)
    End Sub

    <Fact>
    Public Sub StylePropertiesForwardToTheStyle()
        Dim div As Object = New DocumentElement("DIV")
        Dim style As New Solbevex.HTML_BaseStyle With {.HTMLStyle = div.style}
        style.CSSText = "color: red"
        style.backgroundColor = "#EEEEEE"
        Assert.Equal("color: red", New Solbevex.HTML_DIV With {.HTMLElement = div}.Style)
        Assert.Equal("#EEEEEE", div.style.backgroundColor)
    End Sub
End Class
