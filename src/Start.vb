''' <summary>
''' A start form that checks a startup setting, lists the installed printers and lets the user
''' choose a printer and an ADIF file. On load, a Start setting that is not True shows the Bedingung
''' dialog; if the setting is still not True afterwards, the form closes. The sticker and card
''' buttons save the printer choice and call DateiLaden. They then hide the form, call
''' Datenbankfüllen and QSODatenAuswerten, and show the Aufkleber or Karte dialog. DateiLaden stores
''' the chosen path in the shared Phad variable and reports success through DateiGewählt. The
''' Anzeige button opens its dialog right after a file is chosen.
''' </summary>
Public Class Start
    Dim Drucker As String ' Gewählter Drucker
    ''' <summary>
    ''' True when a file was chosen; callers go on only then. It is set in DateiLaden.
    ''' </summary>
    Dim DateiGewählt As Boolean
    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Start_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The setting is checked again once Bedingung returns, so the printer list is built only
        ' when it has become True.
        If My.Settings.Start = True Then
        Else
            Bedingung.ShowDialog()
            If My.Settings.Start = True Then
            Else
                Me.Opacity = 0%
                Me.Close()
                Exit Sub
            End If
            Bedingung.Close()
        End If

        ' This loop variable hides the form's Drucker field; only the printer names reach the
        ' combo box.
        For Each Drucker As String In Printing.PrinterSettings.InstalledPrinters
            ComboBox1.Items.Add(Drucker)
        Next
        ' The saved name is put into the text even when that printer is no longer installed.
        ComboBox1.Text = My.Settings.Ducker
    End Sub
    Private Sub Start_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
    End Sub
    Private Sub cmdKarte_MouseEnter(sender As Object, e As EventArgs) Handles cmdKarte.MouseEnter
        cmdKarte.BackColor = Color.Blue
    End Sub
    Private Sub cmdKarte_MouseLeave(sender As Object, e As EventArgs) Handles cmdKarte.MouseLeave
        cmdKarte.BackColor = Color.DodgerBlue
    End Sub
    Private Sub cmdAufkleber_Click(sender As Object, e As EventArgs) Handles cmdAufkleber.Click
        ' The printer choice is saved before the file dialog, so it persists even when the user
        ' cancels.
        My.Settings.Ducker = ComboBox1.Text
        My.Settings.Save()
        Call DateiLaden()
        If DateiGewählt = True Then
            Visible = False
            Call Datenbankfüllen()
            ' If Datenbankfüllen leaves DateiGültig False, the form reappears and neither
            ' evaluation nor the sticker dialog runs.
            If DateiGültig = False Then
                Visible = True
            Else
                Call QSODatenAuswerten()

                Aufkleber.ShowDialog()
            End If
        End If

    End Sub
    Private Sub cmdAnzeige_Click(sender As Object, e As EventArgs) Handles cmdAnzeige.Click
        Call DateiLaden()
        If DateiGewählt = True Then
            Visible = False
            Anzeige.ShowDialog()

        End If
    End Sub
    Private Sub cmdEnde_Click(sender As Object, e As EventArgs) Handles cmdEnde.Click
        Me.Close()
    End Sub
    Private Sub cmdAufkleber_MouseEnter(sender As Object, e As EventArgs) Handles cmdAufkleber.MouseEnter
        cmdAufkleber.BackColor = Color.Blue
    End Sub
    Private Sub cmdAufkleber_MouseLeave(sender As Object, e As EventArgs) Handles cmdAufkleber.MouseLeave
        cmdAufkleber.BackColor = Color.DodgerBlue
    End Sub
    Private Sub cmdAnzeige_MouseEnter(sender As Object, e As EventArgs) Handles cmdAnzeige.MouseEnter
        cmdAnzeige.BackColor = Color.Blue
    End Sub
    Private Sub cmdAnzeige_MouseLeave(sender As Object, e As EventArgs) Handles cmdAnzeige.MouseLeave
        cmdAnzeige.BackColor = Color.DodgerBlue
    End Sub
    Private Sub cmdEnde_MouseEnter(sender As Object, e As EventArgs) Handles cmdEnde.MouseEnter
        cmdEnde.BackColor = Color.Blue
    End Sub
    Private Sub cmdEnde_MouseLeave(sender As Object, e As EventArgs) Handles cmdEnde.MouseLeave
        cmdEnde.BackColor = Color.DodgerBlue
    End Sub
    Public Sub DateiLaden()

        OpenFileDialog1.Filter = "ADIF_Datei (*.adi)|*.adi|Alle (*.*)|*.*"
        ' Clearing the name keeps the dialog from offering the previous file.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "ADIF-Datei auswählen"
        Dim result As DialogResult = OpenFileDialog1.ShowDialog() ' Open the Open File dialog 
        ' Only Cancel counts as no choice; any other dialog result leaves DateiGewählt True.
        DateiGewählt = True
        If result = DialogResult.Cancel Then
            DateiGewählt = False
            Exit Sub
        End If

        ' Phad changes only here, so after a cancel it keeps the last chosen path.
        Phad = OpenFileDialog1.FileName
    End Sub

    Private Sub cmdKarte_Click(sender As Object, e As EventArgs) Handles cmdKarte.Click
        My.Settings.Ducker = ComboBox1.Text
        My.Settings.Save()
        Call DateiLaden()
        If DateiGewählt = True Then
            Visible = False
            Call Datenbankfüllen()
            ' DateiGültig is not read on this path; evaluation and the card dialog follow
            ' Datenbankfüllen directly.
            Call QSODatenAuswerten()

            Karte.ShowDialog()
        End If
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub Start_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub
End Class
