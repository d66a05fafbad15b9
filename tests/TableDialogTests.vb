''' <summary>
''' Tests the table dialog in both of its modes. With no TableObject, OK builds TableHTML from the
''' fields, and Cancel leaves it Nothing. With a TableObject, the fields are filled from the element
''' as soon as it is set, and OK writes them back into the element, leaving TableHTML Nothing.
''' ShowAndPress runs each dialog modally and presses one button after it appears.
''' </summary>
Public Class TableDialogTests
    ' Shows the dialog as the editor does, pressing the given button once it is on screen.
    Private Shared Sub ShowAndPress(ByVal f As Solbevex.frmTableProperties, ByVal button As Button)
        ' The button is pressed from the Shown event, so the click happens once the modal dialog
        ' is on screen, and ShowDialog returns when that button closes it.
        AddHandler f.Shown, Sub() button.PerformClick()
        f.ShowDialog()
    End Sub

    <Fact>
    Public Sub NewTableIsBuiltFromTheFields()
        Using f As New Solbevex.frmTableProperties("")
            f.txtTableID.Text = "t1"
            f.txtTableWidth.Text = "80"
            ' The width and its unit are joined into a single attribute, giving width=80%.
            f.cboTableWidthUnits.SelectedItem = "%"
            f.txtTableCellSpacing.Text = "2"
            f.txtTableCellPadding.Text = "3"
            f.txtTableBorderWidth.Text = "1"
            f.txtTableBorderColor.Text = "#FF0000"
            f.txtTableBackgroundColor.Text = "#FFFFFF"
            f.txtTableCSSRules.Text = "color: red"
            f.nupTableRows.Value = 2
            ' Two rows of three columns produce two TR elements, each holding three empty TD
            ' elements.
            f.nupTableCols.Value = 3
            ShowAndPress(f, f.cmdOK)
            Assert.False(f.UserCancelled)
            ' Only ID and style are quoted; the other attribute values are written bare.
            Assert.Equal("<TABLE ID=""t1"" width=80% cellSpacing=2 cellPadding=3 border=1 bordercolor=#FF0000 bgcolor=#FFFFFF style=""color: red"">" &
                         "<TR><TD></TD><TD></TD><TD></TD></TR><TR><TD></TD><TD></TD><TD></TD></TR></TABLE>", f.TableHTML)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyFieldsGiveABareCellAndCancelIsReported()
        Using f As New Solbevex.frmTableProperties("")
            ShowAndPress(f, f.cmdOK)
            ' With every field empty, no attribute is written, and the default size gives a single
            ' empty cell.
            Assert.Equal("<TABLE><TR><TD></TD></TR></TABLE>", f.TableHTML)
        End Using
        Using f As New Solbevex.frmTableProperties("")
            ShowAndPress(f, f.cmdCancel)
            Assert.True(f.UserCancelled)
            Assert.Null(f.TableHTML)
        End Using
    End Sub

    <Fact>
    Public Sub EditingFillsTheFieldsAndWritesThemBack()
        Dim table As Object = New DocumentElement("TABLE")
        table.ID = "t1"
        table.width = "50%"
        table.border = "2"
        table.bgcolor = "#00FF00"
        table.style.cssText = "color: red"
        Using f As New Solbevex.frmTableProperties("")
            f.TableObject = table
            ' The 50% width is split into a number and a unit, and the unset cellPadding reads as
            ' "".
            Assert.Equal("50", f.txtTableWidth.Text)
            Assert.Equal("%", f.cboTableWidthUnits.Text)
            Assert.Equal("color: red", f.txtTableCSSRules.Text)
            Assert.Equal("2", f.txtTableBorderWidth.Text)
            Assert.Equal("", f.txtTableCellPadding.Text)
            ' Rows and columns cannot be changed when editing an existing table.
            Assert.False(f.nupTableRows.Enabled)
            Assert.False(f.nupTableCols.Enabled)
            f.txtTableWidth.Text = "300"
            f.cboTableWidthUnits.SelectedItem = "%"
            f.txtTableCSSRules.Text = "margin: 4px"
            ' Clearing the border box removes the border attribute instead of setting it to "".
            f.txtTableBorderWidth.Text = ""
            f.txtTableCellPadding.Text = "4"
            ShowAndPress(f, f.cmdOK)
            Assert.Null(f.TableHTML)
        End Using
        Assert.Equal("300%", table.getattribute("width"))
        Assert.Equal("margin: 4px", table.style.cssText)
        Assert.Null(table.getattribute("border"))
        Assert.Equal("4", table.getattribute("cellPadding"))
        ' Attributes whose fields were left untouched keep their values.
        Assert.Equal("#00FF00", table.getattribute("bgcolor"))
        Assert.Equal("t1", table.getattribute("ID"))
    End Sub
End Class
