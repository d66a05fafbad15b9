''' <summary>
''' Reindents HTML text. htmFormatSource scans it one character at a time, and htmGetElement cuts
''' out each tag, giving its bracketed name and whether it opens or closes. htmPutline appends each
''' finished line to the result and starts the next line at the current depth. The shared field
''' sPrefix holds the indent unit; it is set at the start of every htmFormatSource call, before
''' htmPutline reads it. Tags in cIndentTag put their contents one level deeper, tags in cNewlineTag
''' only start a new line, and all other tags stay inline.
''' </summary>
Friend Module basHTMLFormat

    Private sPrefix As String

    ''' <summary>
    ''' A tag belongs to a list when its bracketed name, such as "&lt;TR&gt;", occurs in the string.
    ''' </summary>
    Private Const cIndentTag As String = "<TABLE><TR><TD><TBODY><THEAD><TFOOT><DIV><P><SPAN><CENTER><SCRIPT><IFRAME><UL><OL><DL><OBJECT><MAP><AREA><BLOCKQUOTE>"
    ''' <summary>
    ''' "&lt;!--" also covers comment starts, which htmGetElement reports under this name.
    ''' </summary>
    Private Const cNewlineTag As String = "<LI><DT><DD><PARAM><EMBED><IMG><!--"


    Private Const RTF_HTMLTAG As String = "\plain\f0\fs20\cf2\highlight9 "
    Private Const RTF_Standard As String = "\plain\f0\fs20\cf0\highlight9 "

    ''' <summary>
    ''' Example with IndentSize 1 and space indent:
    ''' "&lt;TABLE&gt;&lt;TR&gt;x&lt;/TR&gt;&lt;/TABLE&gt;" becomes "&lt;TABLE&gt;", " &lt;TR&gt;",
    ''' "  x", " &lt;/TR&gt;" and "&lt;/TABLE&gt;", each line ending in CRLF.
    ''' </summary>
    Public Function htmFormatSource(ByVal sHTMText As String, Optional ByVal IndentSize As Integer = 1, Optional ByVal IndentDoubleLine As Boolean = False, Optional ByVal UseTabIndent As Boolean = False) As String
        ' A failing step is skipped and the scan goes on.
        On Error Resume Next

        Dim lStart As Long
        Dim sTag As String
        Dim sNext As String
        Dim sLine As String
        Dim sChar As String
        Dim bOpenTag As Boolean
        Dim bNewLine As Boolean
        Dim nPrefix As Integer

        If UseTabIndent Then
            sPrefix = vbTab
        Else
            sPrefix = " "
        End If
        lStart = 1
        While lStart <= Len(sHTMText)
            sChar = Mid(sHTMText, lStart, 1)
            If sChar = "<" Then
                ' Moves lStart to the element's last character, so the increment at the loop's end
                ' resumes right after the tag.
                Call htmGetElement(sHTMText, lStart, sNext, sTag, bOpenTag)
                If InStr(1, cIndentTag, sTag) > 0 Then
                    If bOpenTag Then
                        ' Flushes pending text. The opening tag then gets its own line at the old
                        ' depth, and the line after it starts one level in.
                        Call htmPutline(htmFormatSource, sLine, nPrefix, False)
                        nPrefix = nPrefix + IndentSize
                        sLine = sLine & sNext
                        ' IndentDoubleLine adds a line break before the opening tag.
                        Call htmPutline(htmFormatSource, sLine, nPrefix, IndentDoubleLine)
                    Else
                        ' Depth drops before the closing tag is written, so it lines up with its
                        ' opening tag; a closing tag with no opening one stays at depth zero.
                        nPrefix = Math.Max(nPrefix - IndentSize, 0)
                        Call htmPutline(htmFormatSource, sLine, nPrefix, False)
                        sLine = sLine & sNext
                        Call htmPutline(htmFormatSource, sLine, nPrefix, False)
                    End If
                ElseIf InStr(1, cNewlineTag, sTag) > 0 And bOpenTag Then
                    Call htmPutline(htmFormatSource, sLine, nPrefix, False)
                    sLine = sLine & sNext
                Else
                    sLine = sLine & sNext
                End If
            ElseIf sChar = vbLf Then
                bNewLine = True
                sLine = sLine & sChar
            Else
                sLine = sLine & sChar
            End If
            If bNewLine Then
                Call htmPutline(htmFormatSource, sLine, nPrefix, False)
                bNewLine = False
            End If
            lStart = lStart + 1
        End While
        ' Writes whatever text follows the last tag or line break.
        Call htmPutline(htmFormatSource, sLine, nPrefix, False)

        ' The text is passed through CodeColor's Process, and the result is returned.
        htmFormatSource = New CodeColor().Process(htmFormatSource)

    End Function

    Private Sub htmPutline(ByRef sText As String, ByRef sLine As String, ByRef nPrefix As Integer, Optional ByVal DoubleLine As Boolean = False)
        On Error Resume Next
        ' A line holding only indent and an optional line break is dropped. A space prefix drops
        ' lines of spaces, and a tab prefix drops lines of tabs.
        Dim s As String = Replace(sLine, sPrefix, Nothing)
        If s <> vbCrLf And s <> vbLf And Len(s) > 0 Then
            If DoubleLine Then
                sText = sText & vbCrLf & sLine
            Else
                sText = sText & sLine
            End If
            ' Source line breaks (CRLF or LF) stay in sLine, so a second break is not added.
            If Right(sLine, 1) <> vbLf Then
                sText = sText & vbCrLf
            End If
        End If
        ' Runs even when nothing was written, using the depth at call time. This is why callers
        ' change nPrefix before or after the call.
        sLine = New String(sPrefix, nPrefix)
    End Sub

    Private Sub htmGetElement(ByRef sHTMText As String, ByRef lStart As Integer, ByRef sElement As String, ByRef sTag As String, ByRef bOpenTag As Boolean)
        On Error Resume Next
        Dim lPos As Long

        If Mid(sHTMText, lStart, 4) = "<!--" Then
            'asp remark or Script (Either <!--  or //-->
            sTag = "<!--"
            sElement = sTag
            ' Leaves lStart on the last "-" of "<!--"; the text after it is scanned as ordinary
            ' characters.
            lStart = lStart + 3
            bOpenTag = True
        Else
            'Regular HTML Werk
            lPos = InStr(lStart, sHTMText, ">")
            If lPos = 0 Then
                ' A "<" with no later ">" is plain text, under a tag that neither list holds.
                sElement = "<"
                sTag = "<>"
                Exit Sub
            End If
            sElement = Mid(sHTMText, lStart + 1, CInt(lPos - lStart - 1))
            lStart = CInt(lPos)
            ' The name ends at the first space, so attributes are not part of sTag.
            lPos = InStr(1, sElement, " ")
            If lPos > 0 Then
                sTag = Left(sElement, CInt(lPos - 1))
            Else
                sTag = sElement
            End If
            If Left(sTag, 1) = "/" Then
                sTag = Right(sTag, Len(sTag) - 1)
                bOpenTag = False
            Else
                bOpenTag = True
            End If
            sTag = "<" & sTag & ">"
            sElement = "<" & sElement & ">"
        End If
    End Sub
End Module
