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

    ''' <summary>Chooses the printer PDF on Start, as a user does before printing, and clicks the button.</summary>
    Function MitPdf(knopf As String) As Action(Of Form)
        Return Sub(f)
                   CType(f, QSL_Kartendrucken.Start).ComboBox1.Text = "PDF"
                   Hilfe.Knopf(f, knopf).PerformClick()
               End Sub
    End Function

    ''' <summary>Writes the text to a new temporary file with the given ending.</summary>
    Function TempDatei(text As String, Optional endung As String = ".adi") As String
        Dim pfad = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & endung)
        If text IsNot Nothing Then IO.File.WriteAllText(pfad, text)
        Return pfad
    End Function

    ''' <summary>
    ''' The PDF queue's output folder: ~/PDF of the user in /etc/passwd, since the tests run with a
    ''' temporary HOME.
    ''' </summary>
    Function Pdfs() As String()
        Dim zeile = IO.File.ReadAllLines("/etc/passwd").First(Function(z) z.StartsWith(Environment.UserName & ":"))
        Dim ordner = IO.Path.Combine(zeile.Split(":"c)(5), "PDF")
        Return If(IO.Directory.Exists(ordner), IO.Directory.GetFiles(ordner, "*.pdf"), New String() {})
    End Function

    ''' <summary>
    ''' Waits for the queue to write as many PDFs beside those there before; returns their texts,
    ''' read by pdftotext with the given option (-bbox: each word with its box).
    ''' </summary>
    Function NeuePdfTexte(vorher As String(), anzahl As Integer, Optional schalter As String = "") As String()
        Dim neu As String() = {}
        For i = 1 To 120
            Thread.Sleep(500)
            neu = Pdfs().Except(vorher).ToArray()
            If neu.Length >= anzahl Then Exit For
        Next
        ' A further job, one too many, would come right behind.
        Thread.Sleep(2000)
        neu = Pdfs().Except(vorher).ToArray()
        Return neu.Select(Function(p)
                              Dim pdftotext = Process.Start(New ProcessStartInfo("pdftotext", schalter & " """ & p & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                              Dim text = pdftotext.StandardOutput.ReadToEnd()
                              pdftotext.WaitForExit()
                              Return text
                          End Function).ToArray()
    End Function

    ''' <summary>Types the path into the file name box of a file dialog and accepts it.</summary>
    Function Datei(pfad As String) As Action(Of Form)
        Return Sub(f)
                   f.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = pfad
                   f.AcceptButton.PerformClick()
               End Sub
    End Function

    ''' <summary>As at a new start of the program: My.Settings reads the saved settings anew.</summary>
    Sub NeuerStart()
        GetType(QSL_Kartendrucken.My.MySettings).GetField("defaultInstance", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).SetValue(
            Nothing, Configuration.SettingsBase.Synchronized(New QSL_Kartendrucken.My.MySettings()))
    End Sub

    ''' <summary>A new user: no saved settings of this test run, so the terms show at the next start.</summary>
    Sub NeuerBenutzer()
        Dim ordner = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        If IO.Directory.Exists(ordner) Then
            For Each gesichert In IO.Directory.GetFiles(ordner, "user.config", IO.SearchOption.AllDirectories).Where(Function(d) d.Contains("QSLKartendrucken.Tests"))
                IO.File.Delete(gesichert)
            Next
        End If
        NeuerStart()
    End Sub

    ''' <summary>
    ''' Starts the program with its Main and does the steps; the program must end. A failure in a
    ''' step or in the program closes its forms and fails the test.
    ''' </summary>
    Sub Programm(ParamArray schritte() As Schritt)
        Dim offen As New Queue(Of Schritt)(schritte)
        Dim fehler As Exception = Nothing
        Dim scheitern = Sub(ex As Exception)
                            If fehler Is Nothing Then fehler = ex
                            Application.Exit()
                        End Sub
        Dim t As New Thread(Sub()
                                Try
                                    AddHandler Application.ThreadException, Sub(o, e) scheitern(e.Exception)
                                    Dim uhr As New Windows.Forms.Timer With {.Interval = 50}
                                    Dim zuletzt As Form = Nothing
                                    AddHandler uhr.Tick, Sub() zuletzt = Weiter(offen, zuletzt, scheitern)
                                    uhr.Start()
                                    QSL_Kartendrucken.My.MyApplication.Main(New String() {})
                                    uhr.Stop()
                                Catch ex As Exception
                                    scheitern(ex)
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Dim uhrzeit = Stopwatch.StartNew()
        Do Until t.Join(200) OrElse fehler IsNot Nothing
            If uhrzeit.Elapsed.TotalSeconds > 60 Then
                Throw New TimeoutException("Das Programm läuft noch; offen: " & String.Join(", ", offen.Select(Function(x) x.Fenster)) &
                    "; Fenster: " & String.Join(", ", Application.OpenForms.Cast(Of Form).Select(Function(f) f.Name & "/" & f.Text & If(f.Visible, " sichtbar", "") & If(f.Modal, " modal", ""))))
            End If
        Loop
        If fehler IsNot Nothing Then Throw New Exception("Fehler im Programm: " & fehler.ToString(), fehler)
        Assert.True(offen.Count = 0, "Programm beendet, bevor alle Schritte getan waren: " & String.Join(", ", offen.Select(Function(x) x.Fenster)))
    End Sub

    ''' <summary>The first start of a new user, the terms accepted as a user does, then the steps.</summary>
    Sub ErsterStart(ParamArray schritte() As Schritt)
        NeuerBenutzer()
        Programm({S("Bedingung", Klick("Akzeptieren"))}.Concat(schritte).ToArray())
    End Sub

    ''' <summary>
    ''' Does the next step on its form once that form has been up for two ticks, so that a modal loop
    ''' that was closing has ended. The step runs after the tick, so that a modal dialog it opens
    ''' gets ticks too. Returns the form that waits for its second tick.
    ''' </summary>
    Private Function Weiter(offen As Queue(Of Schritt), zuletzt As Form, scheitern As Action(Of Exception)) As Form
        If offen.Count = 0 Then Return Nothing
        Dim schritt = offen.Peek()
        Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(
            Function(x) x.Visible AndAlso x.Enabled AndAlso (x.Name = schritt.Fenster OrElse x.Text = schritt.Fenster))
        If f Is Nothing OrElse f IsNot zuletzt Then Return f
        offen.Dequeue()
        f.BeginInvoke(Sub()
                          Try
                              schritt.Tun(f)
                          Catch ex As Exception
                              scheitern(ex)
                          End Try
                      End Sub)
        Return Nothing
    End Function
End Module
