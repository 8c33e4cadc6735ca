Imports QSL_Kartendrucken

Public Class AnzeigeTests
    <Fact>
    Sub Anzeige_zeigt_die_Datei_Speichern_schreibt_sie_zurück_und_Neu_Laden_zeigt_sie_wieder()
        ' The log uses CRLF line endings throughout, so the exact comparisons below also show that
        ' showing and saving keep them unchanged.
        Dim pfad = TempDatei("Testlog<EOH>" & vbCrLf & "<call:5>DL1AB <EOR>" & vbCrLf)
        Dim gezeigt, neuGeladen As String
        gezeigt = Nothing
        neuGeladen = Nothing
        ' Ende on Anzeige returns to Start, and Start's Ende then ends the program, which Programm
        ' requires before it returns.
        ErsterStart(S("Start", Klick("Anzeige")),
                    S("ADIF-Datei auswählen", Datei(pfad)),
                    S("Anzeige", Sub(f)
                                     Dim text = CType(f, Anzeige).TextBox1
                                     gezeigt = text.Text
                                     text.Text = text.Text.Replace("DL1AB", "DL9ZZ")
                                     Knopf(f, "Speichern").PerformClick()
                                     text.Clear()
                                     Knopf(f, "Neu Laden").PerformClick()
                                 End Sub),
                    S("ADIF-Datei auswählen", Klick("Cancel")),
                    S("Anzeige", Sub(f)
                                     neuGeladen = CType(f, Anzeige).TextBox1.Text
                                     Knopf(f, "Ende").PerformClick()
                                 End Sub),
                    S("Start", Klick("Ende")))
        Assert.Equal("Testlog<EOH>" & vbCrLf & "<call:5>DL1AB <EOR>" & vbCrLf, gezeigt)
        Assert.Equal("Testlog<EOH>" & vbCrLf & "<call:5>DL9ZZ <EOR>" & vbCrLf, IO.File.ReadAllText(pfad))
        Assert.Equal(IO.File.ReadAllText(pfad), neuGeladen)
    End Sub
End Class
