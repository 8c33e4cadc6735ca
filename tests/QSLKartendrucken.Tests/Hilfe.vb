Imports System.Threading

''' <summary>
''' Runs the program as a user does: its Main on a thread of its own, with a timer that does the
''' steps of a test on the forms as they come up, modal dialogs included. A step waits for a
''' visible, enabled form with the given Name or caption; forms behind a modal dialog are disabled.
''' </summary>
Module Hilfe
    Structure Schritt
        Dim Fenster As String
        Dim Tun As Action(Of Form)
    End Structure

    Function S(fenster As String, tun As Action(Of Form)) As Schritt
        Return New Schritt With {.Fenster = fenster, .Tun = tun}
    End Function

    Function Klick(text As String) As Action(Of Form)
        Return Sub(f) Knopf(f, text).PerformClick()
    End Function

    Function Knopf(c As Control, text As String) As Button
        For Each k As Control In c.Controls
            If TypeOf k Is Button AndAlso k.Text = text Then Return k
            Dim tiefer = Knopf(k, text)
            If tiefer IsNot Nothing Then Return tiefer
        Next
        Return Nothing
    End Function

    ''' <summary>Types the path into the file name box of a file dialog and accepts it.</summary>
    Function Datei(pfad As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = pfad
                   f.AcceptButton.PerformClick()
               End Sub
    End Function

    ''' <summary>A new user: the saved settings are gone, so the terms show at the next start.</summary>
    Sub NeuerBenutzer()
        QSL_Kartendrucken.My.Settings.Reset()
    End Sub

    ''' <summary>Starts the program with its Main and does the steps; the program must end.</summary>
    Sub Programm(ParamArray schritte() As Schritt)
        Dim offen As New Queue(Of Schritt)(schritte)
        Dim fehler As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    AddHandler Application.ThreadException, Sub(o, e)
                                                                                fehler = e.Exception
                                                                                Application.Exit()
                                                                            End Sub
                                    Dim uhr As New Windows.Forms.Timer With {.Interval = 50}
                                    AddHandler uhr.Tick, Sub() Weiter(offen)
                                    uhr.Start()
                                    QSL_Kartendrucken.My.MyApplication.Main(New String() {})
                                    uhr.Stop()
                                Catch ex As Exception
                                    fehler = ex
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        If Not t.Join(60000) Then
            Throw New TimeoutException("Das Programm läuft noch; offen: " & String.Join(", ", offen.Select(Function(x) x.Fenster)))
        End If
        If fehler IsNot Nothing Then Throw New Exception("Fehler im Programm: " & fehler.ToString(), fehler)
        Assert.True(offen.Count = 0, "Programm beendet, bevor alle Schritte getan waren: " & String.Join(", ", offen.Select(Function(x) x.Fenster)))
    End Sub

    ''' <summary>The first start of a new user, the terms accepted as a user does, then the steps.</summary>
    Sub ErsterStart(ParamArray schritte() As Schritt)
        NeuerBenutzer()
        Programm({S("Bedingung", Klick("Akzeptieren"))}.Concat(schritte).ToArray())
    End Sub

    Private Sub Weiter(offen As Queue(Of Schritt))
        If offen.Count = 0 Then Return
        Dim schritt = offen.Peek()
        For Each f In Application.OpenForms.Cast(Of Form).ToArray()
            If f.Visible AndAlso f.Enabled AndAlso (f.Name = schritt.Fenster OrElse f.Text = schritt.Fenster) Then
                offen.Dequeue()
                f.BeginInvoke(schritt.Tun, f)
                Return
            End If
        Next
    End Sub
End Module
