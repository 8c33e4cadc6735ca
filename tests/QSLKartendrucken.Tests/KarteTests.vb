Imports System.Drawing.Printing
Imports QSL_Kartendrucken

''' <summary>
''' These tests cover the card path: reading an ADIF log into Druckdaten, the layout dialog and its
''' settings, and card printing into a preview and onto the PDF queue.
''' </summary>
Public Class KarteTests
    ' Three contacts: the first right after <EOH>, one field a line and <EOR> on a line of its own, with
    ' no band; the second with blanks between fields and one decimal in freq; the third with no freq.
    Const Log As String = "Testlog" & vbLf & "<adif_ver:5>3.1.0" & vbLf & "<EOH>" & vbLf &
        "<call:5>DL1AB" & vbLf & "<qso_date:8>20240315" & vbLf & "<time_on:6>143000" & vbLf & "<freq:9>14.074000" & vbLf &
        "<mode:3>FT8" & vbLf & "<rst_sent:3>-10" & vbLf & "<my_gridsquare:6>JO62QM" & vbLf & "<my_sig:4>POTA" & vbLf &
        "<my_siginfo:7>DE-0001" & vbLf & "<operator:5>DK0XX" & vbLf & "<qsl_rcvd:1>N" & vbLf & "<EOR>" & vbLf &
        "<call:6>OE3XYZ <qso_date:8>20240316 <time_on:4>0815 <band:3>40m <freq:3>7.1 <mode:2>CW <rst_sent:3>599 <my_siginfo:7>DE-0002 <EOR>" & vbLf &
        "<call:5>G4ABC<qso_date:8>20240317<time_on:4>1900<band:3>20m<mode:3>SSB<rst_sent:2>59<my_siginfo:7>DE-0003 <EOR>" & vbLf

    <Fact>
    Sub ADIF_Log_füllt_Druckdaten_und_Abbruch_kehrt_zu_Start_zurück()
        Dim anzahl As String = Nothing
        ' After Abbruch on Karte the program returns to Start, so the data checked below is what
        ' loading the file left in Druckdaten.
        ErsterStart(S("Start", MitPdf("Karte")),
                    S("ADIF-Datei auswählen", Datei(TempDatei(Log))),
                    S("Karte", Sub(f)
                                   anzahl = CType(f, Karte).Label1.Text
                                   Knopf(f, "Abbruch").PerformClick()
                               End Sub),
                    S("Start", Klick("Ende")))
        ' The expected text has two blanks before the count, and the comparison is exact.
        Assert.Equal("Es sind für  3 Karten Daten vorhanden", anzahl)
        Dim erster = Druckdaten(0)
        ' These are worked conversions of the first record: qso_date 20240315 becomes 15.03.2024,
        ' time_on 143000 becomes 14:30 with the seconds dropped, and freq 14.074000 keeps three
        ' decimals as 14.074. The other fields pass through as written.
        Assert.Equal({"DL1AB", "15.03.2024", "14:30", "14.074", "FT8", "-10", "JO62QM", "POTA", "DE-0001", "DK0XX", "N"},
                     {erster.Rufzeichen, erster.Datum, erster.Zeit, erster.Frequenz, erster.Mode, erster.RSTab, erster.MyGrid, erster.MySig, erster.MySigInfo, erster.Operat, erster.QSLan})
        ' In the second record, the four-digit time 0815 becomes 08:15, the band is taken as
        ' logged, and freq 7.1 is padded to 7.100.
        Assert.Equal({"OE3XYZ", "16.03.2024", "08:15", "40m", "7.100"}, {Druckdaten(1).Rufzeichen, Druckdaten(1).Datum, Druckdaten(1).Zeit, Druckdaten(1).Band, Druckdaten(1).Frequenz})
    End Sub

    <Fact>
    Sub Datei_ohne_EOH_wird_abgewiesen()
        Dim anzahl As String = Nothing
        ' Without <EOH> the file is rejected with an ACHTUNG message, and Karte then reports 0
        ' cards.
        ErsterStart(S("Start", MitPdf("Karte")),
                    S("ADIF-Datei auswählen", Datei(TempDatei("<call:5>DL1AB <EOR>" & vbLf))),
                    S("ACHTUNG", Klick("OK")),
                    S("Karte", Sub(f)
                                   anzahl = CType(f, Karte).Label1.Text
                                   Knopf(f, "Abbruch").PerformClick()
                               End Sub),
                    S("Start", Klick("Ende")))
        Assert.Equal("Es sind für  0 Karten Daten vorhanden", anzahl)
    End Sub

    <Fact>
    Sub Drucken_druckt_je_Kontakt_eine_A6_Karte_quer()
        Dim seiten As New List(Of String)
        ErsterStart(S("Start", MitPdf("Karte")),
                    S("ADIF-Datei auswählen", Datei(TempDatei(Log))),
                    S("Karte", Sub(f)
                                   Dim vorschau As New PreviewPrintController
                                   With CType(f, Karte).Kartendruck
                                       .PrintController = vorschau
                                       ' PrintPage fires once per printed page, so the list holds
                                       ' one entry per card with its paper size and orientation.
                                       AddHandler .PrintPage, Sub(o, e) seiten.Add(e.PageSettings.PaperSize.Width & "x" & e.PageSettings.PaperSize.Height & If(e.PageSettings.Landscape, " quer", ""))
                                   End With
                                   Knopf(f, "Drucken").PerformClick()
                               End Sub),
                    S("Start", Klick("Ende")))
        Assert.Equal(3, seiten.Count)
        ' A6 is 413 x 583 hundredths of an inch.
        Assert.All(seiten, Sub(seite) Assert.Equal("413x583 quer", seite))
    End Sub
    ''' <summary>Opens the layout dialog from Karte, does the steps in it, then leaves by Übernehmen, Abbruch and Ende.</summary>
    Private Sub ImLayout(ParamArray schritte() As Hilfe.Schritt)
        ' The final Übernehmen is the one that closes frmKartendaten before Karte and Start are
        ' left.
        ErsterStart({S("Start", MitPdf("Karte")),
                     S("ADIF-Datei auswählen", Datei(TempDatei(Log))),
                     S("Karte", Klick("Einstellungen"))}.Concat(schritte).Concat(
                    {S("frmKartendaten", Klick("Übernehmen")),
                     S("Karte", Klick("Abbruch")),
                     S("Start", Klick("Ende"))}).ToArray())
    End Sub

    <Fact>
    Sub Layout_Dialog_schreibt_jede_Einstellung_sofort_und_Übernehmen_zeigt_den_Namen()
        Dim layoutName As String = Nothing
        Dim zifferDurch, buchstabeDurch As Boolean
        ImLayout(S("frmKartendaten", Sub(f)
                                         Dim k = CType(f, frmKartendaten)
                                         k.txtName.Text = "Mein Layout"
                                         k.txtRfzX.Text = "25"
                                         k.txtRfzY.Text = "99999999999"
                                         k.chkQSO.Checked = True
                                         k.txtText1.Text = "MySigInfo"
                                         ' Digits reach the box and letters are dropped. Each
                                         ' result is stored negated, so it means whether the key
                                         ' got through.
                                         zifferDurch = Not Tippen(k.txtDatY, "7"c)
                                         buchstabeDurch = Not Tippen(k.txtDatY, "a"c)
                                     End Sub),
                 S("frmKartendaten", Klick("Übernehmen")),
                 S("Karte", Sub(f)
                                layoutName = CType(f, Karte).Label2.Text
                                ' Einstellungen opens the dialog again, and the last Übernehmen of
                                ' ImLayout then closes it.
                                Knopf(f, "Einstellungen").PerformClick()
                            End Sub))
        Assert.Equal(" es ist das Layout  Mein Layout  eingestellt", layoutName)
        ' A fresh settings instance means the values below are those saved to disk.
        NeuerStart()
        With QSL_Kartendrucken.My.Settings
            Assert.Equal({"Mein Layout", "25", "10", "True", "MySigInfo"}, {.Name, CStr(.RufzX), CStr(.RufzY), CStr(.QSO), .Text1Text})
        End With
        Assert.True(zifferDurch)
        Assert.False(buchstabeDurch)
    End Sub

    ''' <summary>A typed key as the box's KeyPress handlers see it; True when they drop it.</summary>
    Private Function Tippen(box As TextBox, zeichen As Char) As Boolean
        Dim e As New KeyPressEventArgs(zeichen)
        ' OnKeyPress is protected, so it is called by reflection. The box's KeyPress handlers get
        ' this same args object, so any Handled they set is visible here.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, {e})
        Return e.Handled
    End Function

    <Fact>
    Sub Gespeichertes_Layout_wird_geladen_und_gezeigt_eine_leere_Datei_wird_abgewiesen()
        ' Passing Nothing writes no file, leaving an unused path for the Save As dialog to create.
        Dim kar = TempDatei(Nothing, ".kar")
        Dim geladen As String = Nothing
        ImLayout(S("frmKartendaten", Sub(f)
                                         CType(f, frmKartendaten).txtRfzX.Text = "25"
                                         CType(f, frmKartendaten).chkTxt2.Checked = True
                                         Knopf(f, "Speichern").PerformClick()
                                     End Sub),
                 S("Save As", Datei(kar)),
                 S("frmKartendaten", Klick("Laden")),
                 S("Kartendaten Einlesen", Datei(TempDatei("", ".kar"))),
                 S("Achtung", Klick("Yes")),
                 S("ACHTUNG", Klick("OK")),
                 S("frmKartendaten", Sub(f)
                                         CType(f, frmKartendaten).txtRfzX.Text = "99"
                                         CType(f, frmKartendaten).chkTxt2.Checked = False
                                         Knopf(f, "Laden").PerformClick()
                                     End Sub),
                 S("Kartendaten Einlesen", Datei(kar)),
                 S("Achtung", Klick("Yes")),
                 S("frmKartendaten", Sub(f) geladen = CType(f, frmKartendaten).txtRfzX.Text & " " & CType(f, frmKartendaten).chkTxt2.Checked))
        Assert.Equal("25 True", geladen)
        Assert.Equal(kar, QSL_Kartendrucken.My.Settings.Kartenort)
    End Sub

    <Fact>
    Sub Abbrechen_im_Speichern_Dialog_schreibt_nichts()
        ImLayout(S("frmKartendaten", Klick("Speichern")),
                 S("Save As", Klick("Cancel")))
        ' For a new user the layout path stays empty when Save As is cancelled.
        Assert.Equal("", QSL_Kartendrucken.My.Settings.Kartenort)
    End Sub
    ''' <summary>
    ''' Prints the log on the PDF queue with the given frequency/band choice and free texts, Text1 in
    ''' 24 pt; returns each card's words with their boxes by its call sign.
    ''' </summary>
    Private Function PdfKarten(frequenz As Boolean, text1 As String, text2 As String) As Dictionary(Of String, String)
        Dim vorher = Pdfs()
        ErsterStart(S("Start", MitPdf("Karte")),
                    S("ADIF-Datei auswählen", Datei(TempDatei(Log))),
                    S("Karte", Sub(f)
                                   ' radFreq puts the frequency on the cards and RadioButton1 the
                                   ' band; both are set, so exactly one is checked.
                                   CType(f, Karte).radFreq.Checked = frequenz
                                   CType(f, Karte).RadioButton1.Checked = Not frequenz
                                   Knopf(f, "Einstellungen").PerformClick()
                               End Sub),
                    S("frmKartendaten", Sub(f)
                                            Dim k = CType(f, frmKartendaten)
                                            k.chkTxt1.Checked = True
                                            k.txtText1.Text = text1
                                            k.chkTxt2.Checked = True
                                            k.txtText2.Text = text2
                                            ' The Text1 font is set straight in the settings
                                            ' without a font dialog.
                                            QSL_Kartendrucken.My.Settings.Text1Fond = New Font("Arial", 24)
                                            Knopf(f, "Übernehmen").PerformClick()
                                        End Sub),
                    S("Karte", Klick("Drucken")),
                    S("Start", Klick("Ende")))
        ' Counting from vorher on means PDFs already in the folder are ignored.
        Dim texte = NeuePdfTexte(vorher, 3, "-bbox")
        Assert.Equal(3, texte.Length)
        ' Single fails unless exactly one page text contains the call sign, so each card must
        ' carry its own.
        Return {"DL1AB", "OE3XYZ", "G4ABC"}.ToDictionary(Function(r) r, Function(r) texte.Single(Function(t) t.Contains(r)))
    End Function

    <Fact>
    Sub Karten_aus_der_PDF_Warteschlange_tragen_Kontakt_Frequenz_und_Texte()
        ' Text1 is the keyword MySigInfo and comes out as the contact's my_siginfo, DE-0001.
        ' Text2, VY73, is printed as written.
        Dim karten = PdfKarten(True, "MySigInfo", "VY73")
        For Each teil In {"15.03.2024", "14:30", "FT8", "14.074", "-10", "DE-0001", "VY73"}
            Assert.Contains(teil, karten("DL1AB"))
        Next
        Assert.Contains("7.100", karten("OE3XYZ"))
        ' Text1 in its own font of 24 pt, Text2 in the value font of 10 pt.
        Assert.InRange(Höhe(karten("DL1AB"), "DE-0001"), 20, 30)
        Assert.InRange(Höhe(karten("DL1AB"), "VY73"), 8, 13)
        ' No freq in the log: the band's frequency.
        Assert.Contains("14.00", karten("G4ABC"))
    End Sub

    ''' <summary>The height in points of the word's box on a page read by pdftotext -bbox.</summary>
    Private Function Höhe(seite As String, wort As String) As Double
        ' pdftotext -bbox writes yMin, xMax and yMax in this order. The word goes into the pattern
        ' unchanged, and the words used here hold no regex special characters.
        Dim box = Text.RegularExpressions.Regex.Match(seite, "yMin=""([\d.]+)"" xMax=""[\d.]+"" yMax=""([\d.]+)"">" & wort & "<")
        ' Val always reads a dot as the decimal point. With no match both groups are empty, so Val
        ' gives 0 and a height of 0 fails the range check.
        Return Val(box.Groups(2).Value) - Val(box.Groups(1).Value)
    End Function

    <Fact>
    Sub Band_und_die_Schlüsselwörter_Operator_und_MyGrid()
        Dim karten = PdfKarten(False, "Operator", "MyGrid")
        ' No band in the log: the frequency's band.
        For Each teil In {"20m", "DK0XX", "JO62QM"}
            ' DL1AB has freq 14.074 but no band, so 20m is derived. DK0XX and JO62QM come from
            ' operator and my_gridsquare.
            Assert.Contains(teil, karten("DL1AB"))
        Next
        Assert.Contains("40m", karten("OE3XYZ"))
        ' With band chosen, OE3XYZ shows its logged 40m and not its frequency.
        Assert.DoesNotContain("7.100", karten("OE3XYZ"))
    End Sub

    <Fact>
    Sub FreqinBand_und_BandinFreq_lassen_Unbekanntes_stehen_und_lesen_den_Punkt_auch_deutsch()
        ' Druckdaten is filled directly, without any form, and FreqinBand and BandinFreq take the
        ' index of a record.
        Druckdaten = {New Werte.QSODaten With {.Frequenz = "", .Band = "15m"}, New Werte.QSODaten With {.Frequenz = "4.000", .Band = "99m"},
                      New Werte.QSODaten With {.Frequenz = "3.573"}}
        ' An empty frequency stays empty. A frequency of 4.000 and the band 99m are also returned
        ' unchanged.
        Assert.Equal("", FreqinBand(0))
        Assert.Equal("4.000", FreqinBand(1))
        Assert.Equal("99m", BandinFreq(1))
        Dim kultur = Threading.Thread.CurrentThread.CurrentCulture
        ' Under de-DE the dot is a group separator, so 3.573 parsed by culture would be 3573. The
        ' result 80m shows it is read as 3.573.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            Assert.Equal("80m", FreqinBand(2))
        Finally
            ' The culture is restored in Finally, so a failed assertion does not leave de-DE set
            ' for later tests on this thread.
            Threading.Thread.CurrentThread.CurrentCulture = kultur
        End Try
    End Sub
End Class
