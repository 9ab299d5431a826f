
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts from the program's default forms and closes every open form afterwards, so
''' the next test gets new default instances.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    ''' <summary>Every run starts with no saved settings: Mono keeps user.config under XDG_DATA_HOME.</summary>
    Shared Sub New()
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "part-tests-data")
        If IO.Directory.Exists(dir) Then IO.Directory.Delete(dir, True)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Close()
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>Pumps the message loop, so the forms' timers tick.</summary>
    Protected Shared Sub 待つ(ByVal ms As Integer)
        Dim until As Date = Now.AddMilliseconds(ms)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>Raises a control's event as the user's input would, through its On... method.</summary>
    Protected Shared Sub 発生(ByVal target As Control, ByVal eventName As String, ByVal e As EventArgs)
        target.GetType().GetMethod("On" & eventName, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
    End Sub

    Protected Shared ReadOnly クリック As New MouseEventArgs(MouseButtons.Left, 1, 4, 4, 0)

    ''' <summary>
    ''' Presses a 説明 button with an xdg-open on the PATH that only notes the file it is asked to
    ''' open, and returns that file.
    ''' </summary>
    Protected Shared Function 開いた文書(ByVal 説明 As Button) As String
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "part-tests-bin")
        Dim noted As String = IO.Path.Combine(dir, "opened.txt")
        IO.Directory.CreateDirectory(dir)
        IO.File.Delete(noted)
        Dim script As String = IO.Path.Combine(dir, "xdg-open")
        IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > '" & noted & ".tmp' && mv '" & noted & ".tmp' '" & noted & "'" & vbLf)
        Diagnostics.Process.Start("chmod", "+x " & script).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", dir & ":" & Environment.GetEnvironmentVariable("PATH"))

        説明.PerformClick()
        For i As Integer = 1 To 500
            If IO.File.Exists(noted) Then Return IO.File.ReadAllText(noted)
            Threading.Thread.Sleep(10)
        Next
        Return ""
    End Function
End Class
