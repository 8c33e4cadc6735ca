''' <summary>
''' Lets the user pick a count from 0 to 20 on a row of twenty-one buttons and shows the choice as a
''' filled bar. Each click handler writes its count into AufklAnz and then repaints. ButtonN stands
''' for N−1, so clicking it darkens Button1 through Button(N−1) and leaves the clicked button light.
''' Farbeändern always starts with Farbelöschen, so stale dark buttons from a larger earlier choice
''' are cleared before the new bar is drawn. Loading the form resets both colors and AufklAnz to 0,
''' and OK only closes it.
''' </summary>
Public Class frmAufkleber

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' Closing does not touch AufklAnz, so it keeps the last count chosen on this form.
        Close()
    End Sub

    Private Sub frmAufkleber_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Clears colors and count together so the form opens showing zero, whatever AufklAnz held
        ' before.
        Farbelöschen()
        AufklAnz = 0
    End Sub
    ''' <summary>
    ''' Paints all twenty-one buttons Gainsboro, the unselected look; Button21 only ever gets this
    ''' color, since Farbeändern never darkens it.
    ''' </summary>
    Sub Farbelöschen()
        Button21.BackColor = Color.Gainsboro
        Button20.BackColor = Color.Gainsboro
        Button19.BackColor = Color.Gainsboro
        Button18.BackColor = Color.Gainsboro
        Button17.BackColor = Color.Gainsboro
        Button16.BackColor = Color.Gainsboro
        Button15.BackColor = Color.Gainsboro
        Button14.BackColor = Color.Gainsboro
        Button13.BackColor = Color.Gainsboro
        Button12.BackColor = Color.Gainsboro
        Button11.BackColor = Color.Gainsboro
        Button10.BackColor = Color.Gainsboro
        Button9.BackColor = Color.Gainsboro
        Button8.BackColor = Color.Gainsboro
        Button7.BackColor = Color.Gainsboro
        Button6.BackColor = Color.Gainsboro
        Button5.BackColor = Color.Gainsboro
        Button4.BackColor = Color.Gainsboro
        Button3.BackColor = Color.Gainsboro
        Button2.BackColor = Color.Gainsboro
        Button1.BackColor = Color.Gainsboro
    End Sub
    ''' <summary>
    ''' Repaints the bar from AufklAnz by resetting every button and then darkening the first Anzahl
    ''' buttons.
    ''' </summary>
    Sub Farbeändern()
        Farbelöschen()
        Dim Anzahl As Integer = AufklAnz
        ' Only 1 to 19 pass unchanged; everything else, including 0, negatives and anything above
        ' 20, becomes 20, so AufklAnz = 25 or AufklAnz = 0 both fill Button1 through Button20.
        Select Case Anzahl
            Case 1 To 19
            Case Else
                Anzahl = 20
        End Select
        ' The checks are independent, not ElseIf, so every button at or below Anzahl darkens, e.g.
        ' Anzahl 3 darkens Button3, Button2 and Button1.
        If Anzahl >= 20 Then Button20.BackColor = Color.DarkGray
        If Anzahl >= 19 Then Button19.BackColor = Color.DarkGray
        If Anzahl >= 18 Then Button18.BackColor = Color.DarkGray
        If Anzahl >= 17 Then Button17.BackColor = Color.DarkGray
        If Anzahl >= 16 Then Button16.BackColor = Color.DarkGray
        If Anzahl >= 15 Then Button15.BackColor = Color.DarkGray
        If Anzahl >= 14 Then Button14.BackColor = Color.DarkGray
        If Anzahl >= 13 Then Button13.BackColor = Color.DarkGray
        If Anzahl >= 12 Then Button12.BackColor = Color.DarkGray
        If Anzahl >= 11 Then Button11.BackColor = Color.DarkGray
        If Anzahl >= 10 Then Button10.BackColor = Color.DarkGray
        If Anzahl >= 9 Then Button9.BackColor = Color.DarkGray
        If Anzahl >= 8 Then Button8.BackColor = Color.DarkGray
        If Anzahl >= 7 Then Button7.BackColor = Color.DarkGray
        If Anzahl >= 6 Then Button6.BackColor = Color.DarkGray
        If Anzahl >= 5 Then Button5.BackColor = Color.DarkGray
        If Anzahl >= 4 Then Button4.BackColor = Color.DarkGray
        If Anzahl >= 3 Then Button3.BackColor = Color.DarkGray
        If Anzahl >= 2 Then Button2.BackColor = Color.DarkGray
        If Anzahl >= 1 Then Button1.BackColor = Color.DarkGray
    End Sub
    ''' <summary>
    ''' Count 20 darkens Button1 through Button20, and Button21 itself stays light.
    ''' </summary>
    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        AufklAnz = 20
        Farbeändern()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Calls Farbelöschen rather than Farbeändern, because Farbeändern would turn a count of 0
        ' into 20 and darken twenty buttons instead of none.
        AufklAnz = 0
        Farbelöschen()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Count 1 darkens only Button1.
        AufklAnz = 1
        Farbeändern()
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        ' The handlers below repeat the rule that ButtonN sets N−1; e.g. Button20 sets 19,
        ' darkening Button1 through Button19.
        AufklAnz = 19
        Farbeändern()
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        AufklAnz = 18
        Farbeändern()
    End Sub


    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        AufklAnz = 17
        Farbeändern()
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        AufklAnz = 16
        Farbeändern()
    End Sub


    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        AufklAnz = 15
        Farbeändern()
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        AufklAnz = 14
        Farbeändern()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        AufklAnz = 13
        Farbeändern()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        AufklAnz = 12
        Farbeändern()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        AufklAnz = 11
        Farbeändern()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        AufklAnz = 10
        Farbeändern()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        AufklAnz = 9
        Farbeändern()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        AufklAnz = 8
        Farbeändern()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        AufklAnz = 7
        Farbeändern()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        AufklAnz = 6
        Farbeändern()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        AufklAnz = 5
        Farbeändern()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        AufklAnz = 4
        Farbeändern()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        AufklAnz = 3
        Farbeändern()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Count 2 darkens Button1 and Button2, the smallest bar reached through this group of
        ' handlers.
        AufklAnz = 2
        Farbeändern()
    End Sub

End Class
