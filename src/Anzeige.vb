''' <summary>
''' Edits the text file at Werte.Phad: loading fills TextBox1 with its contents, cmdSpeichern writes
''' the box back, cmdLaden reloads after Start.DateiLaden, and Button3 closes this form and shows
''' Start again.
''' </summary>
Public Class Anzeige
    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged

    End Sub

    Private Sub Anzeige_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBox1.Text = System.IO.File.ReadAllText(Werte.Phad)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Close()
        My.Forms.Start.Visible = True
    End Sub

    Private Sub cmdSpeichern_Click(sender As Object, e As EventArgs) Handles cmdSpeichern.Click
        ' The False argument overwrites the file instead of appending to it.
        My.Computer.FileSystem.WriteAllText(Werte.Phad, TextBox1.Text, False)
    End Sub

    Private Sub cmdLaden_Click(sender As Object, e As EventArgs) Handles cmdLaden.Click
        ' This runs before the read below, so the read uses Werte.Phad as it stands after this
        ' call.
        My.Forms.Start.DateiLaden()
        TextBox1.Clear()
        TextBox1.Text = System.IO.File.ReadAllText(Werte.Phad)
    End Sub
End Class
