''' <summary>
''' Shows the clipboard's plain text in TextBox1 when the form loads, leaving the box's designed
''' content if the clipboard holds no text, and Button1 closes the form.
''' </summary>
Public Class Form2
    Private Sub Form2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'クリップボードのデータが平文テキストである場合はテキストボックスに表示する
        If Clipboard.ContainsText Then
            Me.TextBox1.Text = Clipboard.GetText
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox1.TextChanged
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
