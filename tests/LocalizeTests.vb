''' <summary>
''' Tests how a dialog applies its language file. Lines under the form's own section replace
''' captions, and sections named for other forms are ignored. A file that cannot be read, or a name
''' with no matching control, raises ConfigurationError and leaves the captions as they were.
''' </summary>
Public Class LocalizeTests
    Private Shared Function LanguageFile(ByVal text As String) As String
        ' Each test writes its own temporary file, so tests never share a language file.
        Dim file As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(file, text)
        Return file
    End Function

    <Fact>
    Public Sub LanguageFileReplacesTheCaptionsOfItsOwnForm()
        Dim file As String = LanguageFile("[frmImgProperties]" & vbCrLf & "cmdOK=Falsch" & vbCrLf &
            "[frmTableProperties]" & vbCrLf & "frmTableProperties=Tabelleneigenschaften" & vbCrLf & "Label1=Kennung" & vbCrLf)
        Using f As New Solbevex.frmTableProperties(file)
            f.Show()
            Assert.Equal("Tabelleneigenschaften", f.Text)
            Assert.Equal("Kennung", f.Label1.Text)
            ' cmdOK was named only in the frmImgProperties section, so it keeps its default
            ' caption.
            Assert.Equal("&OK", f.cmdOK.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MissingFileAndUnknownNameRaiseConfigurationError()
        Dim errors As New List(Of String)
        Using f As New Solbevex.frmImgProperties(IO.Path.Combine(IO.Path.GetTempPath(), "no-such-language.txt"))
            AddHandler f.ConfigurationError, Sub(src, desc) errors.Add(desc)
            f.Show()
            Assert.Equal("&OK", f.cmdOK.Text)
        End Using
        ' The unknown name comes first, and the following line is still applied.
        Using f As New Solbevex.frmImgProperties(LanguageFile("[frmImgProperties]" & vbCrLf & "lblNothing=x" & vbCrLf & "lblWidth=Breite" & vbCrLf))
            AddHandler f.ConfigurationError, Sub(src, desc) errors.Add(desc)
            f.Show()
            Assert.Equal("Breite", f.lblWidth.Text)
        End Using
        ' One error comes from the missing file and one from the unknown name, in that order.
        Assert.Equal(2, errors.Count)
        Assert.Contains("no-such-language.txt", errors(0))
        Assert.Contains("lblNothing", errors(1))
    End Sub
End Class
