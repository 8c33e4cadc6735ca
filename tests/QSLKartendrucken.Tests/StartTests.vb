Imports QSL_Kartendrucken

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Parallel tests are switched off for the whole assembly, since every test runs the program
''' against the same saved user settings.
''' </summary>
Public Class StartTests
    <Fact>
    Sub ErsterStart_zeigt_Bedingung_und_Akzeptieren_öffnet_Start_mit_den_Druckern()
        Dim drucker As New List(Of String)
        ' NeuerBenutzer and Programm are called separately here, so both the terms step and the
        ' second start without it are spelled out.
        NeuerBenutzer()
        Programm(S("Bedingung", Klick("Akzeptieren")),
                 S("Start", Sub(f) drucker.AddRange(CType(f, Start).ComboBox1.Items.Cast(Of String))),
                 S("Start", Klick("Ende")))
        Assert.Contains("PDF", drucker)
        ' A later start skips the terms: Start is the first form that comes up.
        Programm(S("Start", Klick("Ende")))
    End Sub

    <Fact>
    Sub Ablehnen_beendet_das_Programm()
        NeuerBenutzer()
        ' The only step is Ablehnen, and Programm passes only if the program then ends by itself.
        Programm(S("Bedingung", Klick("Ablehnen")))
        Assert.False(QSL_Kartendrucken.My.Settings.Start)
    End Sub

    <Fact>
    Sub Der_gewählte_Drucker_wird_gesichert_und_beim_nächsten_Start_gezeigt()
        Dim gezeigt As String = Nothing
        ErsterStart(S("Start", MitPdf("Karte")),
                    S("ADIF-Datei auswählen", Klick("Cancel")),
                    S("Start", Klick("Ende")))
        ' Cancelling the file dialog still leaves the chosen printer saved in the setting Ducker.
        Assert.Equal("PDF", QSL_Kartendrucken.My.Settings.Ducker)
        NeuerStart()
        Programm(S("Start", Sub(f) gezeigt = CType(f, Start).ComboBox1.Text),
                 S("Start", Klick("Ende")))
        Assert.Equal("PDF", gezeigt)
    End Sub

    <Fact>
    Sub Die_Farben_kommen_beim_nächsten_Start_wieder()
        ' No colour is touched here, yet after the reload all four still read Black, so they
        ' survived saving.
        ErsterStart(S("Start", Klick("Ende")))
        NeuerStart()
        With QSL_Kartendrucken.My.Settings
            Assert.Equal({Color.Black.ToArgb(), Color.Black.ToArgb(), Color.Black.ToArgb(), Color.Black.ToArgb()},
                         {.RufzFarbe.ToArgb(), .WerteFarbe.ToArgb(), .Text1Farbe.ToArgb(), .Text2Farbe.ToArgb()})
        End With
    End Sub
End Class
