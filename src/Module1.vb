''' <summary>
''' Wraps clipboard and file-launch calls so that failures beep instead of throwing; reading falls
''' back from plain text to a file drop list.
''' </summary>
Module Module1
    Public Sub SetClipText(ByVal txt As String)
        My.Application.DoEvents()
        Try
            Clipboard.SetText(txt)
        Catch ex As Exception
            ' Any exception, such as the clipboard being held by another process, only beeps, and
            ' the caller is not told the text wasn't set.
            Beep()
        End Try
    End Sub

    Public Function GetClipText() As String
        If Clipboard.ContainsText Then
            Return Clipboard.GetText
        ElseIf Clipboard.ContainsFileDropList Then
            Dim col As System.Collections.Specialized.StringCollection = Clipboard.GetFileDropList
            Dim textBuilder As New System.Text.StringBuilder
            For i As Integer = 0 To col.Count - 1
                ' Each path gets a trailing CRLF, so files a and b give "a", CRLF, "b", CRLF.
                textBuilder.Append(col.Item(i) & vbCrLf)
            Next i
            Return textBuilder.ToString
        Else
            Return ""
        End If
    End Function

    Public Sub ProcessStart(ByVal FileName As String)
        Try
            ' Path.Combine returns a rooted FileName unchanged, so only relative names resolve
            ' against the application folder.
            Dim path As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, FileName)
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                ' Mono opens no document by itself, so the desktop's xdg-open is asked to.
                System.Diagnostics.Process.Start("xdg-open", Chr(34) & path & Chr(34))
            Else
                System.Diagnostics.Process.Start(path)
            End If
        Catch ex As Exception
            Beep()
        End Try
    End Sub

End Module
