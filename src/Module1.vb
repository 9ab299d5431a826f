Module Module1
    Public Sub SetClipText(ByVal txt As String)
        My.Application.DoEvents()
        Try
            ' An empty or Nothing string throws, so it beeps too.
            Clipboard.SetText(txt)
        Catch ex As Exception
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
                ' Every path gets a trailing CRLF, so the result ends with a line break.
                textBuilder.Append(col.Item(i) & vbCrLf)
            Next i
            Return textBuilder.ToString
        Else
            Return ""
        End If
    End Function

    Public Sub ProcessStart(ByVal FileName As String)
        Try
            ' An absolute FileName replaces the application directory.
            System.Diagnostics.Process.Start(System.IO.Path.Combine(My.Application.Info.DirectoryPath, FileName))
        Catch ex As Exception
            Beep()
        End Try
    End Sub

End Module
