''' <summary>
''' Terms of use, shown modally by Start_Load as long as the setting Start is False.
''' </summary>
Public Class Bedingung
    Private Sub cmdAkzeptieren_Click(sender As Object, e As EventArgs) Handles cmdAkzeptieren.Click
        My.Settings.Start = True
        My.Settings.Save()
        Close()
    End Sub

    ''' <summary>
    ''' Start stays False, so Start_Load closes the main form and the program ends.
    ''' </summary>
    Private Sub cmdAblehnen_Click(sender As Object, e As EventArgs) Handles cmdAblehnen.Click
        Close()
    End Sub
End Class
