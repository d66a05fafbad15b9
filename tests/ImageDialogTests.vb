''' <summary>
''' Tests the image dialog's size boxes and buttons on a shown dialog sized 200 by 100. Leaving the
''' height box rounds its value and, while proportions are constrained, rescales the width. Reset
''' and Cancel are checked through the flags they set.
''' </summary>
Public Class ImageDialogTests
    Private Shared Function SizedDialog() As Solbevex.frmImgProperties
        Dim f As New Solbevex.frmImgProperties("")
        f.txtWidth.Text = "200" : f.txtWidth.Tag = 200
        f.txtHeight.Text = "100" : f.txtHeight.Tag = 100
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub LeavingHeightRoundsItAndKeepsProportionsWhenConstrained()
        Using f As Solbevex.frmImgProperties = SizedDialog()
            f.txtHeight.Focus()
            f.txtHeight.Text = "49.6"
            ' Moving focus to the width box makes the height box lose focus. That rounds 49.6 to
            ' 50 and, at 200 by 100, gives a width of 200 × 50 / 100 = 100.
            f.txtWidth.Focus()
            Assert.Equal("50", f.txtHeight.Text)
            Assert.Equal("100", f.txtWidth.Text)
        End Using
        Using f As Solbevex.frmImgProperties = SizedDialog()
            f.chkConstrainProportions.Checked = False
            f.txtHeight.Focus()
            f.txtHeight.Text = "50"
            f.txtWidth.Focus()
            ' With proportions unconstrained, the width stays at 200 after the height changes.
            Assert.Equal("200", f.txtWidth.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ResetClearsTheSizeAndCancelIsReported()
        Using f As Solbevex.frmImgProperties = SizedDialog()
            f.cmdReset.PerformClick()
            Assert.True(f.ResetImage)
            ' After Reset, both boxes are empty, so their joined text is "".
            Assert.Equal("", f.txtWidth.Text & f.txtHeight.Text)
        End Using
        Using f As Solbevex.frmImgProperties = SizedDialog()
            f.cmdCancel.PerformClick()
            Assert.True(f.UserCancelled)
            ' Cancel sets UserCancelled without setting ResetImage.
            Assert.False(f.ResetImage)
        End Using
    End Sub
End Class
