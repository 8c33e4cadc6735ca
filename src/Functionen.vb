''' <summary>
''' Reads a tagged log file and turns each record into one entry of Werte.Druckdaten.
''' Datenbankfüllen must run first: it loads every line of the file at Werte.Phad into Daten, finds
''' the line after "&lt;EOH&gt;" and joins the following lines into one string per record in
''' AuswerteDaten, setting QSOAnzahl. QSODatenAuswerten then splits each of the first QSOAnzahl
''' strings into tag and value pairs and copies the known tags into the matching Druckdaten fields.
''' FreqinBand and BandinFreq then map one filled entry, chosen by index, between its frequency and
''' its band name.
''' </summary>
Module Functionen
    Private Daten As New List(Of String)
    Private AuswerteDaten() As String
    Private Kopf As Integer
    Public QSOAnzahl As Integer
    Public Sub Datenbankfüllen()

        QSOAnzahl = 0
        Daten.Clear()
        Kopf = 0
        ' The loop checks Peek only after the first ReadLine, so even an empty file adds one line
        ' to Daten; Peek returns -1 once the end is reached.
        Using Mein = New IO.StreamReader(Werte.Phad)
            Do
                Daten.Add(Mein.ReadLine)
            Loop While Mein.Peek() >= 0
        End Using

        Dim Zaehl As Integer = 0
        Dim Zaehl2 As Integer

        For Zaehl = 0 To Daten.Count - 1
            ' Only a line whose whole text is "<EOH>" counts, so a line with other text around the
            ' marker is not found.
            If Daten(Zaehl) = "<EOH>" Then        'Prüft ob Auswertedaten und nimmt die Schleifenzahl des Auswertedatenanfangs auf um diese später zu überspringen
                ' Records start on the line after the <EOH> line; a blank line there joins as nothing.
                Kopf = Zaehl + 1
                Exit For
            End If
        Next

        Werte.DateiGültig = True
        ' Kopf is at least 1 once <EOH> is found, so 0 can only mean no header end was found.
        ' DateiGültig stays True only for a valid file.
        If Kopf = 0 Then
            ' Whichever button is pressed, the file is rejected the same way.
            MsgBox("Sie haben eine ungültige Datei ausgewählt!", MsgBoxStyle.OkCancel, "ACHTUNG")
            Werte.DateiGültig = False
            Exit Sub
        End If

        ' Two slots are made at the start. Each "<EOR>" line grows the array by one, and the last
        ' slot takes any text after the final "<EOR>". For example, two records end with Zaehl2 =
        ' 2 and a length of 3, giving QSOAnzahl 2. With no "<EOR>" line, the length stays 2, so
        ' QSOAnzahl is 1.
        ReDim AuswerteDaten(1)
        AuswerteDaten(0) = ""
        Zaehl2 = 0
        For Zaehl = Kopf To Daten.Count - 1
            ' The lines of one record are joined with no separator between them.
            AuswerteDaten(Zaehl2) = AuswerteDaten(Zaehl2) & Daten(Zaehl)
            ' A line holding <EOR> anywhere ends a record.
            If Daten(Zaehl).IndexOf("<EOR>") >= 0 Then
                Zaehl2 += 1
                ReDim Preserve AuswerteDaten(Zaehl2)
            End If
        Next
        QSOAnzahl = AuswerteDaten.Length - 1
    End Sub

    Public Sub QSODatenAuswerten()

        ReDim Werte.Druckdaten(1)
        Dim AuswerteBreak() As String
        Dim AuswerteBreak2() As String
        Dim Eintrag As String
        Dim Tag As String
        Dim Zaehl, Zaehl2 As Integer
        Zaehl = 0
        Zaehl2 = 0
        For Zaehl = 0 To QSOAnzahl - 1
            ' Druckdaten grows by one slot for each record, so its index matches the record index.
            ReDim Preserve Werte.Druckdaten(Zaehl)
            ' Splitting "<call:5>AB1CD <band:3>20m <EOR>" gives "", "call:5>AB1CD ", "band:3>20m "
            ' and "EOR>". The text before the first "<" is skipped.
            AuswerteBreak = AuswerteDaten(Zaehl).Split("<")        'Daten auf "<" aufteilen
            For Zaehl2 = 1 To AuswerteBreak.Length - 1              'Überschrift ausgeklammert (deswegen bei 1 statt 0 beginnen)
                AuswerteBreak2 = AuswerteBreak(Zaehl2).Split(">")  ' Aufteilung der Daten auf ">"
                ' Only the name before ":" is kept, so the length field is ignored. The value is
                ' everything up to the next "<", trimmed. The end marker gives tag "EOR" and an
                ' empty value, which no case matches.
                Tag = AuswerteBreak2(0).Split(":")(0)
                Eintrag = AuswerteBreak2(1).Trim()      'nötige Einträge in Variablen überschreiben
                Select Case Tag                         'Eintrag bei richtigem Tag zuordnen
                    Case "call"
                        Werte.Druckdaten(Zaehl).Rufzeichen = Eintrag
                    Case "qso_date"
                        ' Eight digits YYYYMMDD become DD.MM.YYYY; a shorter value throws.
                        Werte.Druckdaten(Zaehl).Datum = Eintrag.Substring(6, 2) & "." & Eintrag.Substring(4, 2) & "." & Eintrag.Substring(0, 4)
                    Case "time_on"
                        ' HHMM or HHMMSS becomes HH:MM; any seconds are dropped.
                        Werte.Druckdaten(Zaehl).Zeit = Eintrag.Substring(0, 2) & ":" & Eintrag.Substring(2, 2)
                    Case "band"
                        Werte.Druckdaten(Zaehl).Band = Eintrag
                    Case "freq"
                        ' Keeps three decimals, e.g. 14.07400 becomes 14.074; missing ones are
                        ' filled with 0, so 7.1 and 7 become 7.100 and 7.000.
                        Dim fre As String = (Eintrag & ".").Split(".")(1).PadRight(3, "0"c).Substring(0, 3)
                        ' The part before the first dot is kept whole and joined to the three
                        ' decimals.
                        Werte.Druckdaten(Zaehl).Frequenz = Eintrag.Split(".")(0) & "." & fre
                    Case "qsl_rcvd"
                        Werte.Druckdaten(Zaehl).QSLan = Eintrag
                    Case "my_gridsquare"
                        Werte.Druckdaten(Zaehl).MyGrid = Eintrag
                    Case "my_sig"
                        Werte.Druckdaten(Zaehl).MySig = Eintrag
                    Case "my_siginfo"
                        Werte.Druckdaten(Zaehl).MySigInfo = Eintrag
                    Case "operator"
                        Werte.Druckdaten(Zaehl).Operat = Eintrag
                    Case "mode"
                        Werte.Druckdaten(Zaehl).Mode = Eintrag
                    Case "rst_sent"
                        Werte.Druckdaten(Zaehl).RSTab = Eintrag
                End Select
            Next
        Next
    End Sub
    ''' <summary>
    ''' The text is parsed with the invariant culture, so the dot from QSODatenAuswerten is the
    ''' decimal separator. The value is read as MHz, and a frequency outside every range is returned
    ''' unchanged.
    ''' </summary>
    Public Function FreqinBand(vo As Integer) As String 'Frequenzangabe in Bandangabe umwandeln
        FreqinBand = Werte.Druckdaten(vo).Frequenz
        If FreqinBand = "" Then Exit Function
        Select Case Convert.ToSingle(FreqinBand, Globalization.CultureInfo.InvariantCulture)
            Case 28 To 29.7
                FreqinBand = "10m"
            Case 24.8 To 24.99
                FreqinBand = "12m"
            Case 21.0 To 21.45
                FreqinBand = "15m"
            Case 18.0 To 18.16
                FreqinBand = "17m"
            Case 14.0 To 14.35
                FreqinBand = "20m"
            Case 10.1 To 10.15
                FreqinBand = "30m"
            Case 7.0 To 7.2
                FreqinBand = "40m"
            Case 5.351 To 5.366
                FreqinBand = "60m"
            Case 3.5 To 3.8
                FreqinBand = "80m"
            Case 1.81 To 2.0
                FreqinBand = "160m"
            Case 50 To 52
                FreqinBand = "6m"
            Case 144 To 146
                FreqinBand = "2m"
            Case 430 To 433
                FreqinBand = "70cm"
            Case 1240 To 1300
                FreqinBand = "23cm"
            Case 2320 To 2450
                FreqinBand = "13cm"
        End Select
    End Function
    ''' <summary>
    ''' Each known band becomes a frequency near its lower edge. Any other band text, including
    ''' empty, is returned as it stands.
    ''' </summary>
    Public Function BandinFreq(vo As Integer) As String                 'Bandangabe in Frequenz umwandeln
        BandinFreq = Werte.Druckdaten(vo).Band
        Select Case BandinFreq
            Case "160m"
                BandinFreq = "1.810"
            Case "80m"
                BandinFreq = "3.500"
            Case "60m"
                BandinFreq = "5.351"
            Case "40m"
                BandinFreq = "7.000"
            Case "30m"
                BandinFreq = "10.10"
            Case "20m"
                BandinFreq = "14.00"
            Case "17m"
                BandinFreq = "18.00"
            Case "15m"
                BandinFreq = "21.00"
            Case "12m"
                BandinFreq = "24.80"
            Case "10m"
                BandinFreq = 28.0
            Case "6m"
                BandinFreq = "50.00"
            Case "2m"
                BandinFreq = "144.0"
            Case "70cm"
                BandinFreq = "430.0"
            Case "23cm"
                BandinFreq = "1240."
            Case "13cm"
                BandinFreq = "2320."
        End Select
    End Function
End Module
