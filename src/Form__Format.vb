Public Class Form日付Format

    ''' <summary>
    ''' Key presses, clicks and text changes each rebuild the list on the default Form日付 instance.
    ''' </summary>
    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        Form日付.リスト表現()
    End Sub

    Private Sub TextBox1_MouseClick(sender As Object, e As MouseEventArgs) Handles TextBox1.MouseClick
        Form日付.リスト表現()
    End Sub


    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        ' The binding writes the setting only after this handler, so the new text is written first.
        My.Settings.日付Format = TextBox1.Text
        Form日付.リスト表現()
    End Sub

    Private Sub Form日付Format_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

End Class
