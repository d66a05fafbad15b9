''' <summary>
''' Applies a language file to a dialog. The file has one section per form, named by the form's
''' Name, and each line of that section is Name=Text: the Name of a control on the form, at any
''' depth, or the form's own Name for its title. Other sections are skipped.
''' </summary>
Friend Class localize
    Public Event ConfigurationError(ByVal ErrSource As String, ByVal ErrDesc As String)

    Public Sub ApplyLanguage(ByVal LanguageFile As String, ByVal frm As Form)
        Dim lines() As String
        Try
            lines = System.IO.File.ReadAllLines(LanguageFile)
        Catch ex As Exception
            RaiseEvent ConfigurationError("localize.ApplyLanguage", "Cannot read language file " & LanguageFile & ": " & ex.Message)
            Exit Sub
        End Try

        Dim inSection As Boolean = False
        For Each line As String In lines
            line = line.Trim
            If line.StartsWith("[") And line.EndsWith("]") Then
                inSection = (line = "[" & frm.Name & "]")
            ElseIf inSection And line.Contains("=") Then
                Dim name As String = Left(line, InStr(line, "=") - 1).Trim
                Dim text As String = Mid(line, InStr(line, "=") + 1)
                Dim found() As Control = frm.Controls.Find(name, True)
                If name = frm.Name Then
                    frm.Text = text
                ElseIf found.Length > 0 Then
                    found(0).Text = text
                Else
                    RaiseEvent ConfigurationError("localize.ApplyLanguage", "No control named " & name & " on " & frm.Name)
                End If
            End If
        Next
    End Sub
End Class
