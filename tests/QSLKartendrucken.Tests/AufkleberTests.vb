Imports System.Drawing.Printing
Imports QSL_Kartendrucken

''' <summary>
''' These tests run label printing through the real forms and read the results either from a
''' Vorschau or from the PDF files the PDF queue writes.
''' </summary>
Public Class AufkleberTests
    ''' <summary>A log of n contacts with the call signs K001X, K002X, ...</summary>
    Private Shared Function Log(n As Integer) As String
        Return TempDatei("Testlog" & vbLf & "<EOH>" & vbLf & vbLf & String.Concat(Enumerable.Range(1, n).Select(
            Function(i) "<call:5>" & Ruf(i) & "<qso_date:8>20240315<time_on:4>1200<freq:6>14.074<mode:3>FT8<rst_sent:2>59 <EOR>" & vbLf)))
    End Function

    Private Shared Function Ruf(i As Integer) As String
        Return "K" & i.ToString("000") & "X"
    End Function

    ''' <summary>
    ''' Lets Aufkleber print into a preview; counts the sheets and notes the record and the printer
    ''' each sheet starts with, and the images of the sheets.
    ''' </summary>
    Private Class Vorschau
        ''' <summary>
        ''' These are the forms already hooked. A form that comes up in several steps gets its
        ''' controller and handlers only once, so no job is recorded twice.
        ''' </summary>
        ReadOnly Formulare As New HashSet(Of Form)
        Public ReadOnly Anfänge As New List(Of Integer)
        Public ReadOnly Drucker As New List(Of String)
        Public ReadOnly Bilder As New List(Of Image)

        Function Auf(f As Form) As Aufkleber
            Dim a = CType(f, Aufkleber)
            If Formulare.Add(f) Then
                ' PreviewPrintController renders pages to images in memory, so nothing reaches a
                ' printer or queue, while the chosen printer name is still recorded.
                Dim vorschau As New PreviewPrintController
                a.AufkleberDruck.PrintController = vorschau
                AddHandler a.AufkleberDruck.BeginPrint, Sub()
                                                            ' BeginPrint comes once per job and each job is one
                                                            ' sheet, so Anfänge and Drucker each gain one entry
                                                            ' per sheet.
                                                            Anfänge.Add(AufklStart)
                                                            Drucker.Add(a.AufkleberDruck.PrinterSettings.PrinterName)
                                                        End Sub
                ' A copy of the first page image of each job is kept.
                AddHandler a.AufkleberDruck.EndPrint, Sub() Bilder.Add(CType(vorschau.GetPreviewPageInfo()(0).Image.Clone(), Image))
            End If
            Return a
        End Function

        Function Drucken() As Action(Of Form)
            ' Hooking the form before the click puts the preview controller in place before
            ' printing begins.
            Return Sub(f) Knopf(Auf(f), "Drucken").PerformClick()
        End Function
    End Class

    <Fact>
    Sub Wenige_Kontakte_füllen_einen_Bogen_auf_dem_gewählten_Drucker_und_Start_kehrt_zurück()
        Dim druck As New Vorschau
        Dim anzahl As String = Nothing
        ' Zweiter is a second queue beside the default PDF.
        ErsterStart(S("Start", Sub(f)
                                   CType(f, Start).ComboBox1.Text = "Zweiter"
                                   Knopf(f, "Aufkleber").PerformClick()
                               End Sub),
                    S("ADIF-Datei auswählen", Datei(Log(3))),
                    S("Aufkleber", Sub(f)
                                       anzahl = CType(f, Aufkleber).Label1.Text
                                       druck.Drucken()(f)
                                   End Sub),
                    S("Start", Klick("Ende")))
        ' Three contacts bring no ACHTUNG step, and one job starting at record 0 goes to the
        ' printer chosen in the combo box.
        Assert.Equal("Es sind 3 Aufkleber zum drucken vorhanden", anzahl)
        Assert.Equal({0}, druck.Anfänge)
        Assert.Equal({"Zweiter"}, druck.Drucker)
    End Sub

    <Fact>
    Sub Ab_Startplatz_6_nennt_die_Warnung_die_Bögen_und_jeder_Kontakt_kommt_einmal_ins_PDF()
        Dim vorher = Pdfs()
        Dim benutzt As Integer
        Dim grau As String = Nothing
        ErsterStart(S("Start", MitPdf("Aufkleber")),
                    S("ADIF-Datei auswählen", Datei(Log(53))),
                    S("Aufkleber", Klick("Start festlegen")),
                    S("frmAufkleber", Sub(f)
                                          Dim bogen = CType(f, frmAufkleber)
                                          ' Button6 makes slot 6 the first free one, so the five
                                          ' slots before it count as used.
                                          bogen.Button6.PerformClick()
                                          benutzt = AufklAnz
                                          ' This builds one character per button, Button1 to
                                          ' Button21: "x" where the slot is shown DarkGray as
                                          ' used, "-" otherwise.
                                          grau = String.Concat(Enumerable.Range(1, 21).Select(Function(i) If(bogen.Controls("Button" & i).BackColor = Color.DarkGray, "x", "-")))
                                          bogen.cmdOK.PerformClick()
                                      End Sub),
                    S("Aufkleber", Klick("Drucken")),
                    S("ACHTUNG", Klick("OK")),
                    S("Start", Klick("Ende")))
        Assert.Equal(5, benutzt)
        Assert.Equal("xxxxx----------------", grau)
        ' 16 free labels on the first sheet, then 37 contacts fill two more sheets.
        Dim bögen = NeuePdfTexte(vorher, 3)
        Assert.Equal(3, bögen.Length)
        Dim alle = String.Concat(bögen)
        For i = 1 To 53
            ' Removing every copy of a five-character call sign shortens the text by 5 per copy,
            ' so the quotient counts the copies. A sign printed on two sheets would give 10 \ 5 =
            ' 2.
            Assert.Equal(1, (alle.Length - alle.Replace(Ruf(i), "").Length) \ 5)
        Next
    End Sub

    <Fact>
    Sub Abbrechen_in_der_Warnung_druckt_nichts_und_lässt_das_Formular_offen()
        Dim druck As New Vorschau
        ErsterStart(S("Start", MitPdf("Aufkleber")),
                    S("ADIF-Datei auswählen", Datei(Log(30))),
                    S("Aufkleber", druck.Drucken()),
                    S("ACHTUNG", Klick("Cancel")),
                    S("Aufkleber", Klick("Abbruch")),
                    S("Start", Klick("Ende")))
        ' Cancel in the warning starts no print job, and the form stays open, which is why the
        ' next step can still click Abbruch on Aufkleber.
        Assert.Empty(druck.Anfänge)
    End Sub

    <Fact>
    Sub Ein_zweiter_Druck_beginnt_mit_dem_ersten_Kontakt_der_neuen_Datei()
        Dim druck As New Vorschau
        ErsterStart(S("Start", MitPdf("Aufkleber")),
                    S("ADIF-Datei auswählen", Datei(Log(22))),
                    S("Aufkleber", druck.Drucken()),
                    S("ACHTUNG", Klick("OK")),
                    S("Start", Klick("Aufkleber")),
                    S("ADIF-Datei auswählen", Datei(Log(3))),
                    S("Aufkleber", druck.Drucken()),
                    S("Start", Klick("Ende")))
        ' The 22 contacts fill one sheet of 21 and start a second sheet at record 21. The next
        ' file of 3 starts at record 0 again, with no warning step.
        Assert.Equal({0, 21, 0}, druck.Anfänge)
    End Sub

    <Fact>
    Sub Die_Farbe_des_Rufzeichens_wird_gesichert_und_gedruckt()
        Dim druck As New Vorschau
        Dim aufkleber As Aufkleber = Nothing
        ErsterStart(S("Start", MitPdf("Aufkleber")),
                    S("ADIF-Datei auswählen", Datei(Log(1))),
                    S("Aufkleber", Sub(f)
                                       ' The form is hooked here, before the colour dialog, so the
                                       ' later Drucken step finds it already in the set and adds
                                       ' no second handler.
                                       aufkleber = druck.Auf(f)
                                       aufkleber.cmdFarbe.PerformClick()
                                   End Sub),
                    S("Color", Sub(f)
                                   aufkleber.ColorDialog1.Color = Color.Red
                                   Knopf(f, "OK").PerformClick()
                               End Sub),
                    S("Aufkleber", druck.Drucken()),
                    S("Start", Klick("Ende")))
        ' Reloading the settings shows that the red was saved, not only held in memory.
        NeuerStart()
        Assert.Equal(Color.Red.ToArgb(), QSL_Kartendrucken.My.Settings.RufzFarbe.ToArgb())
        Dim bild = CType(druck.Bilder.Single(), Bitmap)
        ' This samples every fourth pixel in both directions, a sixteenth of the image, and passes
        ' when any sample is exactly red.
        Assert.Contains(Enumerable.Range(0, bild.Width \ 4).SelectMany(Function(x) Enumerable.Range(0, bild.Height \ 4).Select(Function(y) bild.GetPixel(x * 4, y * 4).ToArgb())), Function(farbe) farbe = Color.Red.ToArgb())
    End Sub
End Class
