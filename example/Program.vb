' Plays the calling editor's part: opens each dialog in turn and prints what comes back.
' The optional first argument is the path of a language file.
Module Program
    ''' <summary>
    ''' Handler for each dialog's ConfigurationError event, which carries the reporting source and a
    ''' description as two strings.
    ''' </summary>
    Private Sub PrintError(ByVal ErrSource As String, ByVal ErrDesc As String)
        Console.WriteLine("ConfigurationError from " & ErrSource & ": " & ErrDesc)
    End Sub

    ''' <summary>
    ''' Each attribute is read through the element's late-bound getattribute, which gives Nothing
    ''' for one that was never set or was removed. If turns that Nothing into "(none)".
    ''' </summary>
    Private Sub PrintAttributes(ByVal element As Object, ByVal ParamArray names() As String)
        For Each name As String In names
            Console.WriteLine("  " & name & "=" & If(element.getattribute(name), "(none)"))
        Next
    End Sub

    Sub Main(ByVal args() As String)
        ' With no argument, every dialog is given an empty path.
        Dim languageFile As String = If(args.Length > 0, args(0), "")

        ' 1. A new table.
        Dim newTable As New Solbevex.frmTableProperties(languageFile)
        AddHandler newTable.ConfigurationError, AddressOf PrintError
        newTable.ShowDialog()
        ' TableHTML is only used when the dialog was not cancelled; TableDialogTests show that a
        ' cancelled dialog leaves it Nothing.
        If newTable.UserCancelled Then
            Console.WriteLine("New table: cancelled")
        Else
            Console.WriteLine("New table: " & newTable.TableHTML)
            ' htmFormatSource returns RTF, not plain text, so this prints RTF markup.
            Console.WriteLine(Solbevex.htmFormatSource(newTable.TableHTML))
        End If

        ' 2. Editing a table of the document.
        Dim table As Object = New DocumentElement("TABLE")
        table.ID = "prices"
        table.width = "80%"
        table.border = "1"
        table.cellPadding = "4"
        table.style.cssText = "margin: 4px"
        Dim editTable As New Solbevex.frmTableProperties(languageFile)
        AddHandler editTable.ConfigurationError, AddressOf PrintError
        ' Setting TableObject before showing the dialog fills its fields from the element. On OK
        ' the fields are written back into the element instead of producing TableHTML.
        editTable.TableObject = table
        editTable.ShowDialog()
        Console.WriteLine("Edited table" & If(editTable.UserCancelled, " (cancelled):", ":"))
        ' cellSpacing and bordercolor were never set above, so they show "(none)" unless the
        ' dialog wrote them.
        PrintAttributes(table, "ID", "width", "cellSpacing", "cellPadding", "border", "bordercolor", "bgcolor")
        Console.WriteLine("  style=" & table.style.cssText)

        ' 3. An image of the document.
        Dim img As Object = New DocumentElement("IMG")
        img.src = "photo.png"
        img.alt = "A photo"
        img.width = "320"
        img.height = "240"
        Dim image As New Solbevex.frmImgProperties(languageFile)
        AddHandler image.ConfigurationError, AddressOf PrintError
        image.txtSource.Text = img.src
        image.txtAltText.Text = img.alt
        ' The Tag of each size box gets the same value as its Text, as ImageDialogTests do before
        ' testing proportions.
        image.txtWidth.Text = img.width : image.txtWidth.Tag = img.width
        image.txtHeight.Text = img.height : image.txtHeight.Tag = img.height
        image.ShowDialog()
        ' ResetImage is checked first because a reset clears both size boxes, which would print an
        ' empty size.
        If image.ResetImage Then
            Console.WriteLine("Image: reset to its original size")
        ElseIf image.UserCancelled Then
            Console.WriteLine("Image: cancelled")
        Else
            Console.WriteLine("Image: " & image.txtWidth.Text & " x " & image.txtHeight.Text)
        End If

        ' 4. The table's properties in a property grid.
        Dim grid As New PropertyGrid With {.Dock = DockStyle.Fill}
        ' HTML_TABLE forwards its properties to the element, so edits in the grid change the table
        ' directly.
        grid.SelectedObject = New Solbevex.HTML_TABLE With {.HTMLElement = table}
        Dim gridForm As New Form With {.Text = "HTML_TABLE", .Width = 360, .Height = 420}
        Dim closeButton As New Button With {.Text = "Close", .Dock = DockStyle.Bottom}
        gridForm.Controls.AddRange({grid, closeButton})
        ' Making Close the form's cancel button lets Escape press it as well.
        gridForm.CancelButton = closeButton
        gridForm.ShowDialog()
        Console.WriteLine("Table after the property grid:")
        PrintAttributes(table, "ID", "align", "bgcolor", "border", "cellPadding", "cellSpacing", "frame", "rules", "width")
    End Sub
End Module
