Imports System.Drawing.Printing

''' <summary>
''' Form that prints the records in Druckdaten as QSL labels, 21 per sheet. It continues on a partly
''' used sheet at the position given by AufklAnz, starting with the record at AufklStart.
''' </summary>
Public Class Aufkleber
    ''' <summary>
    ''' Cancelling prints nothing and returns to the Start form, leaving AufklAnz and AufklStart
    ''' unchanged.
    ''' </summary>
    Private Sub Abbruch_Click(sender As Object, e As EventArgs) Handles Abbruch.Click
        ' Close does not leave the handler, so the next line still runs and makes Start visible
        ' again after this form has been closed.
        Me.Close()
        Start.Visible = True
    End Sub

    ''' <summary>
    ''' Sets the colour that PrintPage reads when it creates grossBrush at the start of each sheet,
    ''' so a change here applies to the next print started from cmdDrucken_Click.
    ''' </summary>
    Private Sub cmdFarbe_Click(sender As Object, e As EventArgs) Handles cmdFarbe.Click
        'Der Benutzer kann eine Farbe auswählen
        ColorDialog1.Color = Color.Black
        ' The dialog always opens preset to black, not to the saved colour. Cancel leaves
        ' RufzFarbe and the saved setting unchanged.
        If (ColorDialog1.ShowDialog = DialogResult.OK) Then
            ' RufzFarbe is the value PrintPage reads. The setting is saved at once so the colour
            ' survives a restart, and the button background shows the current choice.
            RufzFarbe = ColorDialog1.Color
            ' The button background takes the new colour at once, the same display that
            ' Aufkleber_Load sets up when the form opens.
            cmdFarbe.BackColor = RufzFarbe
            ' The setting receives the same colour as RufzFarbe, so Aufkleber_Load, which copies
            ' the setting back into RufzFarbe, restores exactly this choice the next time the form
            ' loads.
            My.Settings.RufzFarbe = ColorDialog1.Color
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' No value from frmAufkleber is read here; cmdDrucken_Click reads My.Settings.Ducker only when
    ''' printing starts, so whatever value it holds at that moment is used.
    ''' </summary>
    Private Sub cmdEinstellung_Click(sender As Object, e As EventArgs) Handles cmdEinstellung.Click
        ' frmAufkleber opens modally, so this form waits until it is closed before printing can be
        ' started.
        Call frmAufkleber.ShowDialog()
    End Sub

    ''' <summary>
    ''' Works out how many sheets the records in Druckdaten need beyond the current one and asks the
    ''' user to load them. It then calls AufkleberDruck.Print once per sheet. Each call raises
    ''' PrintPage, which draws up to 21 labels and advances AufklStart, and the loop here relies on
    ''' that shared index to know when all records are printed. AufklAnz tells PrintPage where the
    ''' first sheet resumes and must hold its value until the first Print has returned.
    ''' </summary>
    Private Sub cmdDrucken_Click(sender As Object, e As EventArgs) Handles cmdDrucken.Click
        ' frei is the number of empty labels left on the current sheet, and AufklManko is how many
        ' records do not fit on it. Example: AufklAnz 5 and 30 records give frei 16 and AufklManko
        ' 14, so one extra sheet is requested.
        Dim frei As Integer = 21 - AufklAnz
        ' A positive result is the number of records that spill onto fresh sheets. Example:
        ' AufklAnz 0 and 21 records give frei 21 and AufklManko 0, so everything fits on the one
        ' sheet.
        Dim AufklManko As Integer = Druckdaten.Length - frei
        ' Counts only the sheets after the current one; the current, possibly part-used sheet is
        ' always printed and is never counted here.
        Dim weitereBoegen As Integer = 0
        ' When the records fit on the current sheet, AufklManko is zero or negative, no warning
        ' appears and weitereBoegen stays 0.
        If AufklManko > 0 Then
            ' For AufklManko from 1 to 21 the Else branch gives 1, which the ceiling formula would
            ' also give: 21 yields (21 + 20) \ 21 = 1 and 1 yields 21 \ 21 = 1. Both branches
            ' therefore agree, and 22 is the first value giving 2.
            If AufklManko > 21 Then
                ' The sheets that the left-over records fill, a part-filled sheet counted as one.
                ' Example: AufklManko 44 gives 3 and AufklManko 32 gives 2.
                weitereBoegen = (AufklManko + 20) \ 21
            Else
                weitereBoegen = 1
            End If
            ' The message states the count of extra sheets as a minimum the user must load before
            ' printing continues.
            Dim Dr = MsgBox("Sie müssen mindestens weitere " & weitereBoegen & " Bögen in den Drucker einlegen!", MsgBoxStyle.OkCancel, "ACHTUNG")
            ' Only Cancel stops here; the OK answer continues to the page setup below.
            If Dr = MsgBoxResult.Cancel Then
                ' On Cancel nothing is printed and the form stays open, because the jump also
                ' skips Close and the return to Start.
                GoTo Ende
            End If
        End If
        ' 827 x 1169 are hundredths of an inch, 8.27 x 11.69 in, which is the A4 size of 210 x 297
        ' mm.
        AufkleberDruck.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize("A4", 827, 1169)
        ' The printer is taken from the saved setting My.Settings.Ducker before the first sheet.
        AufkleberDruck.DefaultPageSettings.PrinterSettings.PrinterName = My.Settings.Ducker
        ' The first sheet starts at the free label AufklAnz + 1 with the file's first record.
        ' Resetting AufklAnz afterwards makes every further sheet start at its first label.
        AufklStart = 0
        ' Print runs synchronously and returns only after PrintPage has drawn the page. PrintPage
        ' therefore still sees the old AufklAnz on this first sheet, and the reset below affects
        ' only the sheets that follow.
        AufkleberDruck.Print()
        ' AufklAnz is left at 0 when the method ends, whether or not further sheets follow.
        AufklAnz = 0
        ' With weitereBoegen 0 this loop runs no iteration, and only the one sheet above is
        ' printed.
        For a As Integer = 1 To weitereBoegen
            ' Each call is a separate one-page print job. PrintPage starts at the record
            ' AufklStart, which the previous page left at the first record it did not print.
            AufkleberDruck.Print()
            ' The loop can end early, before all announced sheets are printed, when AufklStart has
            ' moved past the last record.
            If AufklStart >= Druckdaten.Length Then
                ' The test runs only after a sheet is printed, so it keeps the next iteration from
                ' calling Print with AufklStart equal to Druckdaten.Length. Example: AufklAnz 5
                ' and 30 records print 16 on the first sheet and 14 on the one extra sheet, after
                ' which AufklStart is 30.
                Exit For
            End If
        Next
        ' The form closes and Start is shown again only after every sheet has been sent to the
        ' printer.
        Me.Close()
        ' After Close the handler still finishes, so Start becomes visible once the last Print has
        ' returned.
        Start.Visible = True
' This label is reached directly only from the Cancel answer. In that case AufklAnz, AufklStart
' and the page settings are all left as they were.
Ende:
    End Sub

    ''' <summary>
    ''' Draws one sheet per call. HasMorePages is never set, so each AufkleberDruck.Print() produces
    ''' exactly one page. AufklStart is the index into Druckdaten of the next record. It must be a
    ''' valid index on entry, because the first label drawn reads Druckdaten(AufklStart) before any
    ''' check.
    ''' </summary>
    Private Sub AufkleberDruck_PrintPage(sender As Object, e As PrintPageEventArgs) Handles AufkleberDruck.PrintPage
        ' Font sizes are in points, a physical size unaffected by the millimetre PageUnit set
        ' below. 24 pt is 24/72 inch, about 8.5 mm, and 9 pt is about 3.2 mm.
        Dim grossFont As New Font("Arial", 24, System.Drawing.FontStyle.Bold)
        Dim feinFont As New Font("Arial", 9)
        ' grossBrush is built from RufzFarbe once per sheet, so every call sign on a sheet gets
        ' the same colour.
        Dim grossBrush As New SolidBrush(RufzFarbe)
        Dim feinBrush As New SolidBrush(Color.Black)
        Dim linienPen As New Pen(Color.Black, 0)
        ' From here on all coordinates are millimetres. The sheet has 3 columns at x 0, 70 and 140
        ' and 7 rows at y 0, 42, 84, 126, 168, 210 and 252. Rows are 42 mm apart, and 3 x 7 gives
        ' the 21 labels.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        ' AufklAnz counts the labels already used on the current sheet, and the jump resumes at
        ' label AufklAnz + 1. A value of 0, or anything outside 1 to 20, matches no case and
        ' starts at the first label.
        Select Case AufklAnz
            ' Case n jumps to label n + 1, skipping the n used positions without drawing and
            ' without changing AufklStart, so the first label drawn shows Druckdaten(AufklStart).
            ' Example: AufklAnz 5 jumps to Platz6, column x 0 of the second row at y 210.
            Case 1
                GoTo Platz2
            Case 2
                GoTo Platz3
            Case 3
                GoTo Platz4
            Case 4
                GoTo Platz5
            Case 5
                GoTo Platz6
            Case 6
                GoTo Platz7
            Case 7
                GoTo Platz8
            Case 8
                GoTo Platz9
            Case 9
                GoTo Platz10
            Case 10
                GoTo Platz11
            Case 11
                GoTo Platz12
            Case 12
                GoTo Platz13
            Case 13
                GoTo Platz14
            Case 14
                GoTo Platz15
            Case 15
                GoTo Platz16
            Case 16
                GoTo Platz17
            Case 17
                GoTo Platz18
            Case 18
                GoTo Platz19
            Case 19
                GoTo Platz20
            Case 20
                ' Case 20 leaves only the last position, Platz21 at x 0 and y 0, so exactly one
                ' record fits on that sheet.
                GoTo Platz21
        End Select
        ' Labels fill from the row at y 252 upward, and within a row from x 140 to 70 to 0. In
        ' every label the call sign sits 12 mm right of "To Radio". The table box starts 12 mm
        ' below the row top and is 63 x 18 mm, with its header line at +17 and dividers at +18,
        ' +27, +40 and +55.
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 140, 252) 'Erste Zeile links
        ' Only the call sign uses the chosen RufzFarbe; the texts and the table are black.
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 152, 252)
        ' These row offsets are shared by every label. The header text sits 13 mm below the row
        ' top and 4 mm in, the values sit 21 mm down, and the closing text sits 33 mm down, 3 mm
        ' below the box bottom at +30. Datum starts at +1. Zeit starts at +18, on its divider.
        ' Frequenz, Mode and RSTab start at +28, +41 and +56, each 1 mm right of the dividers at
        ' +27, +40 and +55.
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 144, 265)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 141, 273)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 158, 273)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 168, 273)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 181, 273)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 196, 273)
        ' Brushes.Black is a shared system brush, unlike feinBrush, so it is left out of the
        ' Dispose calls at the end.
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 140, 285)
        ' A pen width of 0 draws the thinnest line the device can render, whatever the millimetre
        ' page unit.
        e.Graphics.DrawLine(linienPen, 140, 269, 203, 269)
        e.Graphics.DrawLine(linienPen, 158, 269, 158, 282)
        e.Graphics.DrawLine(linienPen, 167, 269, 167, 282)
        e.Graphics.DrawLine(linienPen, 180, 269, 180, 282)
        e.Graphics.DrawLine(linienPen, 195, 269, 195, 282)
        ' The box spans x 140 to 203 and y 264 to 282. With columns 70 mm apart, each 63 mm box
        ' leaves a 7 mm gap to the next column.
        e.Graphics.DrawRectangle(linienPen, 140, 264, 63, 18)
        ' On the last record the jump goes to Ende, whose increment moves AufklStart past it to
        ' Druckdaten.Length.
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        ' Incrementing only when another record exists keeps AufklStart on a valid index for the
        ' next label, so each label drawn reads an existing record.
        AufklStart = AufklStart + 1
' Label 2 is entered straight from the Select Case when AufklAnz is 1. It has the same layout as
' label 1 moved 70 mm, so all x values are 70 less, e.g. the call sign at 82 instead of 152.
Platz2:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 70, 252) 'Erste Zeile mitte
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 82, 252)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 74, 265)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 71, 273)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 88, 273)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 98, 273)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 111, 273)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 126, 273)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 70, 285)
        e.Graphics.DrawLine(linienPen, 70, 269, 133, 269)
        e.Graphics.DrawLine(linienPen, 88, 269, 88, 282)
        e.Graphics.DrawLine(linienPen, 97, 269, 97, 282)
        e.Graphics.DrawLine(linienPen, 110, 269, 110, 282)
        e.Graphics.DrawLine(linienPen, 125, 269, 125, 282)
        e.Graphics.DrawRectangle(linienPen, 70, 264, 63, 18)
        ' This last-record test follows every label except the 21st, which falls straight through
        ' to Ende instead.
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 3 is the last of the bottom row at y 252, in column x 0, and is entered when AufklAnz is
' 2. Its values sit at x 1, 18, 28, 41 and 56, the row offsets with no shift.
Platz3:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 0, 252) 'Erste Zeile rechts
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 12, 252)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 4, 265)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 1, 273)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 18, 273)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 28, 273)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 41, 273)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 56, 273)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 0, 285)
        e.Graphics.DrawLine(linienPen, 0, 269, 63, 269)
        e.Graphics.DrawLine(linienPen, 18, 269, 18, 282)
        e.Graphics.DrawLine(linienPen, 27, 269, 27, 282)
        e.Graphics.DrawLine(linienPen, 40, 269, 40, 282)
        e.Graphics.DrawLine(linienPen, 55, 269, 55, 282)
        e.Graphics.DrawRectangle(linienPen, 0, 264, 63, 18)
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 4 starts the second row, 42 mm higher at y 210, back in column x 140. In general label n
' lies at x = 140 - 70 × ((n - 1) mod 3) and y = 252 - 42 × ((n - 1) \ 3); for n 4 this gives 140
' and 210.
Platz4:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 140, 210) '2. Zeile links
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 152, 210)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 144, 223)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 141, 231)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 158, 231)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 168, 231)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 181, 231)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 196, 231)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 140, 243)
        ' On this row the header line is at y 227, and the dividers run from 227 down to 240, the
        ' box bottom at 222 + 18.
        e.Graphics.DrawLine(linienPen, 140, 227, 203, 227)
        e.Graphics.DrawLine(linienPen, 158, 227, 158, 240)
        e.Graphics.DrawLine(linienPen, 167, 227, 167, 240)
        e.Graphics.DrawLine(linienPen, 180, 227, 180, 240)
        e.Graphics.DrawLine(linienPen, 195, 227, 195, 240)
        e.Graphics.DrawRectangle(linienPen, 140, 222, 63, 18)
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 5 sits at x 70 and y 210 and is entered when AufklAnz is 4.
Platz5:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 70, 210)
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 82, 210)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 74, 223)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 71, 231)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 88, 231)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 98, 231)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 111, 231)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 126, 231)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 70, 243)
        e.Graphics.DrawLine(linienPen, 70, 227, 133, 227)
        e.Graphics.DrawLine(linienPen, 88, 227, 88, 240)
        e.Graphics.DrawLine(linienPen, 97, 227, 97, 240)
        e.Graphics.DrawLine(linienPen, 110, 227, 110, 240)
        e.Graphics.DrawLine(linienPen, 125, 227, 125, 240)
        e.Graphics.DrawRectangle(linienPen, 70, 222, 63, 18)

        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 6 sits at x 0 and y 210 and ends the second row. It is where AufklAnz 5 enters, with 16
' positions, 6 to 21, still free.
Platz6:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 0, 210)
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 12, 210)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 4, 223)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 1, 231)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 18, 231)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 28, 231)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 41, 231)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 56, 231)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 0, 243)
        e.Graphics.DrawLine(linienPen, 0, 227, 63, 227)
        e.Graphics.DrawLine(linienPen, 18, 227, 18, 240)
        e.Graphics.DrawLine(linienPen, 27, 227, 27, 240)
        e.Graphics.DrawLine(linienPen, 40, 227, 40, 240)
        e.Graphics.DrawLine(linienPen, 55, 227, 55, 240)
        e.Graphics.DrawRectangle(linienPen, 0, 222, 63, 18)
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 7 opens the third row at y 168 in column x 140 and is entered when AufklAnz is 6. Its box
' runs from y 180 to 198, with the header line at 185.
Platz7:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 140, 168) '3. Zeile links
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 152, 168)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 144, 181)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 141, 189)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 158, 189)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 168, 189)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 181, 189)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 196, 189)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 140, 201)
        e.Graphics.DrawLine(linienPen, 140, 185, 203, 185)
        e.Graphics.DrawLine(linienPen, 158, 185, 158, 198)
        e.Graphics.DrawLine(linienPen, 167, 185, 167, 198)
        e.Graphics.DrawLine(linienPen, 180, 185, 180, 198)
        e.Graphics.DrawLine(linienPen, 195, 185, 195, 198)
        e.Graphics.DrawRectangle(linienPen, 140, 180, 63, 18)
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 8 sits at x 70 and y 168; its data values are at y 189, the row top + 21.
Platz8:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 70, 168)
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 82, 168)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 74, 181)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 71, 189)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 88, 189)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 98, 189)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 111, 189)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 126, 189)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 70, 201)
        e.Graphics.DrawLine(linienPen, 70, 185, 133, 185)
        e.Graphics.DrawLine(linienPen, 88, 185, 88, 198)
        e.Graphics.DrawLine(linienPen, 97, 185, 97, 198)
        e.Graphics.DrawLine(linienPen, 110, 185, 110, 198)
        e.Graphics.DrawLine(linienPen, 125, 185, 125, 198)
        e.Graphics.DrawRectangle(linienPen, 70, 180, 63, 18)
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 9 sits at x 0 and y 168 and closes the third row, so after it 9 positions of the sheet are
' filled and 12 remain.
Platz9:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 0, 168)
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 12, 168)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 4, 181)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 1, 189)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 18, 189)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 28, 189)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 41, 189)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 56, 189)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 0, 201)
        e.Graphics.DrawLine(linienPen, 0, 185, 63, 185)
        e.Graphics.DrawLine(linienPen, 18, 185, 18, 198)
        e.Graphics.DrawLine(linienPen, 27, 185, 27, 198)
        e.Graphics.DrawLine(linienPen, 40, 185, 40, 198)
        e.Graphics.DrawLine(linienPen, 55, 185, 55, 198)
        e.Graphics.DrawRectangle(linienPen, 0, 180, 63, 18)
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 10 opens the fourth row at y 126, the middle of the seven rows, and is entered when
' AufklAnz is 9. Its box runs from 138 to 156, with the header line at 143.
Platz10:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 140, 126)
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 152, 126)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 144, 139)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 141, 147)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 158, 147)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 168, 147)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 181, 147)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 196, 147)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 140, 159)
        e.Graphics.DrawLine(linienPen, 140, 143, 203, 143)
        e.Graphics.DrawLine(linienPen, 158, 143, 158, 156)
        e.Graphics.DrawLine(linienPen, 167, 143, 167, 156)
        e.Graphics.DrawLine(linienPen, 180, 143, 180, 156)
        e.Graphics.DrawLine(linienPen, 195, 143, 195, 156)
        e.Graphics.DrawRectangle(linienPen, 140, 138, 63, 18)
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 11 sits at x 70 and y 126. By the formula, (11 - 1) mod 3 = 1 gives x 70, and (11 - 1) \ 3
' = 3 gives y 252 - 126 = 126.
Platz11:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 70, 126)
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 82, 126)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 74, 139)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 71, 147)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 88, 147)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 98, 147)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 111, 147)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 126, 147)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 70, 159)
        e.Graphics.DrawLine(linienPen, 70, 143, 133, 143)
        e.Graphics.DrawLine(linienPen, 88, 143, 88, 156)
        e.Graphics.DrawLine(linienPen, 97, 143, 97, 156)
        e.Graphics.DrawLine(linienPen, 110, 143, 110, 156)
        e.Graphics.DrawLine(linienPen, 125, 143, 125, 156)
        e.Graphics.DrawRectangle(linienPen, 70, 138, 63, 18)
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 12 sits at x 0 and y 126. A sheet entered here with AufklAnz 11 has 10 positions left for
' records.
Platz12:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 0, 126)
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 12, 126)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 4, 139)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 1, 147)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 18, 147)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 28, 147)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 41, 147)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 56, 147)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 0, 159)
        e.Graphics.DrawLine(linienPen, 0, 143, 63, 143)
        e.Graphics.DrawLine(linienPen, 18, 143, 18, 156)
        e.Graphics.DrawLine(linienPen, 27, 143, 27, 156)
        e.Graphics.DrawLine(linienPen, 40, 143, 40, 156)
        e.Graphics.DrawLine(linienPen, 55, 143, 55, 156)
        e.Graphics.DrawRectangle(linienPen, 0, 138, 63, 18)
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 13 opens the fifth row at y 84, with its box from 96 to 114 and the header line at 101.
Platz13:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 140, 84)
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 152, 84)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 144, 97)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 141, 105)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 158, 105)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 168, 105)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 181, 105)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 196, 105)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 140, 117)
        e.Graphics.DrawLine(linienPen, 140, 101, 203, 101)
        e.Graphics.DrawLine(linienPen, 158, 101, 158, 114)
        e.Graphics.DrawLine(linienPen, 167, 101, 167, 114)
        e.Graphics.DrawLine(linienPen, 180, 101, 180, 114)
        e.Graphics.DrawLine(linienPen, 195, 101, 195, 114)
        e.Graphics.DrawRectangle(linienPen, 140, 96, 63, 18)
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 14 sits at x 70 and y 84. (14 - 1) mod 3 = 1 and (14 - 1) \ 3 = 4 give 140 - 70 and 252 -
' 168.
Platz14:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 70, 84)
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 82, 84)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 74, 97)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 71, 105)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 88, 105)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 98, 105)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 111, 105)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 126, 105)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 70, 117)
        e.Graphics.DrawLine(linienPen, 70, 101, 133, 101)
        e.Graphics.DrawLine(linienPen, 88, 101, 88, 114)
        e.Graphics.DrawLine(linienPen, 97, 101, 97, 114)
        e.Graphics.DrawLine(linienPen, 110, 101, 110, 114)
        e.Graphics.DrawLine(linienPen, 125, 101, 125, 114)
        e.Graphics.DrawRectangle(linienPen, 70, 96, 63, 18)
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 15 sits at x 0 and y 84 and ends the fifth row. It is entered when AufklAnz is 14, leaving
' 7 positions including this one.
Platz15:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 0, 84)
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 12, 84)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 4, 97)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 1, 105)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 18, 105)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 28, 105)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 41, 105)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 56, 105)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 0, 117)
        e.Graphics.DrawLine(linienPen, 0, 101, 63, 101)
        e.Graphics.DrawLine(linienPen, 18, 101, 18, 114)
        e.Graphics.DrawLine(linienPen, 27, 101, 27, 114)
        e.Graphics.DrawLine(linienPen, 40, 101, 40, 114)
        e.Graphics.DrawLine(linienPen, 55, 101, 55, 114)
        e.Graphics.DrawRectangle(linienPen, 0, 96, 63, 18)
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 16 opens the sixth row at y 42, with its box from 54 to 72 and the header line at 59.
Platz16:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 140, 42)
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 152, 42)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 144, 55)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 141, 63)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 158, 63)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 168, 63)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 181, 63)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 196, 63)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 140, 75)
        e.Graphics.DrawLine(linienPen, 140, 59, 203, 59)
        e.Graphics.DrawLine(linienPen, 158, 59, 158, 72)
        e.Graphics.DrawLine(linienPen, 167, 59, 167, 72)
        e.Graphics.DrawLine(linienPen, 180, 59, 180, 72)
        e.Graphics.DrawLine(linienPen, 195, 59, 195, 72)
        e.Graphics.DrawRectangle(linienPen, 140, 54, 63, 18)
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 17 sits at x 70 and y 42 and is entered when AufklAnz is 16.
Platz17:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 70, 42)
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 82, 42)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 74, 55)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 71, 63)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 88, 63)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 98, 63)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 111, 63)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 126, 63)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 70, 75)
        e.Graphics.DrawLine(linienPen, 70, 59, 133, 59)
        e.Graphics.DrawLine(linienPen, 88, 59, 88, 72)
        e.Graphics.DrawLine(linienPen, 97, 59, 97, 72)
        e.Graphics.DrawLine(linienPen, 110, 59, 110, 72)
        e.Graphics.DrawLine(linienPen, 125, 59, 125, 72)
        e.Graphics.DrawRectangle(linienPen, 70, 54, 63, 18)
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 18 sits at x 0 and y 42; after it only the three positions of the top row remain.
Platz18:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 0, 42)
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 12, 42)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 4, 55)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 1, 63)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 18, 63)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 28, 63)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 41, 63)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 56, 63)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 0, 75)
        e.Graphics.DrawLine(linienPen, 0, 59, 63, 59)
        e.Graphics.DrawLine(linienPen, 18, 59, 18, 72)
        e.Graphics.DrawLine(linienPen, 27, 59, 27, 72)
        e.Graphics.DrawLine(linienPen, 40, 59, 40, 72)
        e.Graphics.DrawLine(linienPen, 55, 59, 55, 72)
        e.Graphics.DrawRectangle(linienPen, 0, 54, 63, 18)
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 19 opens the top row at y 0, with its box from 12 to 30 and the header line at 17. It is
' entered when AufklAnz is 18.
Platz19:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 140, 0)
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 152, 0)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 144, 13)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 141, 21)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 158, 21)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 168, 21)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 181, 21)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 196, 21)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 140, 33)
        e.Graphics.DrawLine(linienPen, 140, 17, 203, 17)
        ' In the top row the dividers run the full box height from 12 to 30, while the lower rows
        ' start them at the header line, 5 mm further down.
        e.Graphics.DrawLine(linienPen, 158, 12, 158, 30)
        e.Graphics.DrawLine(linienPen, 167, 12, 167, 30)
        e.Graphics.DrawLine(linienPen, 180, 12, 180, 30)
        e.Graphics.DrawLine(linienPen, 195, 12, 195, 30)
        e.Graphics.DrawRectangle(linienPen, 140, 12, 63, 18)
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 20 sits at x 70 and y 0; its dividers at x 88, 97, 110 and 125 also span the full box
' height.
Platz20:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 70, 0)
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 82, 0)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 74, 13)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 71, 21)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 88, 21)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 98, 21)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 111, 21)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 126, 21)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 70, 33)
        e.Graphics.DrawLine(linienPen, 70, 17, 133, 17)
        e.Graphics.DrawLine(linienPen, 88, 12, 88, 30)
        e.Graphics.DrawLine(linienPen, 97, 12, 97, 30)
        e.Graphics.DrawLine(linienPen, 110, 12, 110, 30)
        e.Graphics.DrawLine(linienPen, 125, 12, 125, 30)
        e.Graphics.DrawRectangle(linienPen, 70, 12, 63, 18)
        If AufklStart = (Druckdaten.Length() - 1) Then
            GoTo Ende
        End If
        AufklStart = AufklStart + 1
' Label 21 sits at x 0 and y 0, the last position on the sheet, and is entered when AufklAnz is
' 20. No last-record test follows it, because control reaches Ende either way.
Platz21:
        e.Graphics.DrawString("To Radio ", feinFont, Brushes.Black, 0, 0)
        e.Graphics.DrawString(Druckdaten(AufklStart).Rufzeichen, grossFont, grossBrush, 12, 0)
        e.Graphics.DrawString("  Date       UTC    QRG       Mod       RST", feinFont, feinBrush, 4, 13)
        e.Graphics.DrawString(Druckdaten(AufklStart).Datum, feinFont, feinBrush, 1, 21)
        e.Graphics.DrawString(Druckdaten(AufklStart).Zeit, feinFont, feinBrush, 18, 21)
        e.Graphics.DrawString(Druckdaten(AufklStart).Frequenz, feinFont, feinBrush, 28, 21)
        e.Graphics.DrawString(Druckdaten(AufklStart).Mode, feinFont, feinBrush, 41, 21)
        e.Graphics.DrawString(Druckdaten(AufklStart).RSTab, feinFont, feinBrush, 56, 21)
        e.Graphics.DrawString("TNX FR NICE CONTAKT; VY 73   ", feinFont, Brushes.Black, 0, 33)
        e.Graphics.DrawLine(linienPen, 0, 17, 63, 17)
        e.Graphics.DrawLine(linienPen, 18, 12, 18, 30)
        e.Graphics.DrawLine(linienPen, 27, 12, 27, 30)
        e.Graphics.DrawLine(linienPen, 40, 12, 40, 30)
        e.Graphics.DrawLine(linienPen, 55, 12, 55, 30)
        e.Graphics.DrawRectangle(linienPen, 0, 12, 63, 18)
' Ende is reached either by falling out of label 21 or by a last-record jump; after such a jump
' the later positions on the sheet stay empty. Example: 3 records with AufklAnz 0 fill labels 1 to
' 3, the bottom row, and AufklStart ends at 3.
Ende:
        ' After the 21st label or the last record AufklStart always advances, so the next sheet
        ' begins with the following record.
        AufklStart = AufklStart + 1
        ' The fonts, brushes and pen are created anew on every call and released here. Each sheet
        ' therefore uses freshly built drawing objects, including a brush in the current
        ' RufzFarbe.
        grossFont.Dispose()
        feinFont.Dispose()
        grossBrush.Dispose()
        feinBrush.Dispose()
        linienPen.Dispose()
    End Sub

    ''' <summary>
    ''' Restores the saved call sign colour before any printing, because PrintPage reads only
    ''' RufzFarbe and not the setting.
    ''' </summary>
    Private Sub Aufkleber_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' RufzFarbe is shared with PrintPage, so this assignment decides the call sign colour
        ' until cmdFarbe_Click changes it.
        RufzFarbe = My.Settings.RufzFarbe
        ' The button background shows the loaded colour, matching what cmdFarbe_Click shows after
        ' a new choice.
        cmdFarbe.BackColor = RufzFarbe
        ' The count shown is the total number of records in Druckdaten, not the number left to
        ' print from AufklStart.
        Label1.Text = "Es sind " & Druckdaten.Length & " Aufkleber zum drucken vorhanden"
    End Sub

    Private Sub AufkleberDruck_QueryPageSettings(sender As Object, e As QueryPageSettingsEventArgs) Handles AufkleberDruck.QueryPageSettings

    End Sub

End Class
