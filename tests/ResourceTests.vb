' Windows Forms under Mono takes one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class ResourceTests
    <Fact>
    Public Sub EveryResourceBitmapLoadsAndTheTableDialogOpens()
        Dim loaded As Integer = 0
        ' The generated resource properties are not public, so NonPublic binding is needed to find
        ' them.
        For Each p In GetType(Solbevex.My.Resources.Resources).GetProperties(Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic)
            If p.PropertyType Is GetType(Drawing.Bitmap) Then
                Assert.IsType(Of Drawing.Bitmap)(p.GetValue(Nothing))
                loaded += 1
            End If
        Next
        ' Pins the number of bitmap resources, so adding or dropping one fails the test.
        Assert.Equal(83, loaded)
        Using f As New Solbevex.frmTableProperties("")
            f.Show()
            ' Checks that the dialog loads a resource image onto its own button.
            Assert.NotNull(f.cmdBackColor.Image)
        End Using
    End Sub
End Class
