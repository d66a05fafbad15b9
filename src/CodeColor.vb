Partial Friend Module basHTMLFormat

    ''' <summary>
    ''' Colours laid-out HTML source as RTF for a RichTextBox: tags in colour 2, text in colour 0,
    ''' both on background colour 9, in the monospaced font f0.
    ''' </summary>
    Friend Class CodeColor
        ''' <summary>
        ''' The empty entry before the first semicolon is colour 0, so the listed colours are
        ''' numbered 1 to 9: 2 is blue and 9 is white.
        ''' </summary>
        Private Const RTF_Header As String = "{\rtf1\ansi\deff0{\fonttbl{\f0\fmodern Courier New;}}" & _
            "{\colortbl ;\red0\green0\blue0;\red0\green0\blue255;\red0\green0\blue0;\red0\green0\blue0;" & _
            "\red0\green0\blue0;\red0\green0\blue0;\red0\green0\blue0;\red0\green0\blue0;\red255\green255\blue255;}"

        Public Function Process(ByVal sSource As String) As String
            Dim sb As New System.Text.StringBuilder(RTF_Header & RTF_Standard)
            Dim bInTag As Boolean = False

            For Each c As Char In sSource
                ' The colour switches before the "<" is written, so the "<" itself takes the tag
                ' colour. A "<" already inside a tag does not switch again.
                If c = "<"c And Not bInTag Then
                    sb.Append(RTF_HTMLTAG)
                    bInTag = True
                End If
                Select Case c
                    ' These characters are RTF syntax, so each is escaped with a backslash; "a{b}"
                    ' is written as "a\{b\}".
                    Case "\"c, "{"c, "}"c
                        sb.Append("\" & c)
                    Case vbLf
                        sb.Append("\par" & vbCrLf)
                    ' CR is dropped so that a CRLF pair ends only one paragraph, through its LF.
                    Case vbCr
                    Case vbTab
                        ' The trailing space ends the control word, so the next character is not
                        ' read as part of it.
                        sb.Append("\tab ")
                    Case Else
                        sb.Append(c)
                End Select
                ' The ">" is written before switching back, so it keeps the tag colour.
                If c = ">"c And bInTag Then
                    sb.Append(RTF_Standard)
                    bInTag = False
                End If
            Next

            ' This brace closes the group that the header opened with "{\rtf1".
            Return sb.Append("}").ToString
        End Function
    End Class
End Module
