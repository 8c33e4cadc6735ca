''' <summary>
''' Prints one postcard-sized card per logged contact, placing each field at positions, fonts and
''' colours taken from the user settings. cmdDrucken_Click sets up the page and calls Print once per
''' record, storing the record index in the shared field Vo before each call. Kartendruck_PrintPage
''' reads Vo to choose the Druckdaten entry for that page. The form also reports the record count
''' and chosen layout, and saves the frequency-or-band choice as soon as it changes.
''' </summary>
Public Class Karte
    ''' <summary>
    ''' Index into Druckdaten of the card being printed; cmdDrucken_Click sets it before each Print
    ''' call so that PrintPage draws that record.
    ''' </summary>
    Dim Vo As Integer
    Private Sub Abbruch_Click(sender As Object, e As EventArgs) Handles Abbruch.Click
        ' Shows the Start form again before this form closes.
        Start.Visible = True
        Close()
    End Sub

    Private Sub Karte_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = "Es sind für  " & QSOAnzahl & " Karten Daten vorhanden"
        Label2.Text = " es ist das Layout  " & My.Settings.Name & "  eingestellt"

        ' Setting Checked here can raise radFreq_CheckedChanged, which writes the same value back
        ' to the settings.
        radFreq.Checked = My.Settings.FreqBand
    End Sub

    Private Sub radFreq_CheckedChanged(sender As Object, e As EventArgs) Handles radFreq.CheckedChanged
        My.Settings.FreqBand = radFreq.Checked
        My.Settings.Save()
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' Both radio handlers store radFreq.Checked, so a change to either button saves whether
        ' frequency (True) or band (False) is printed.
        My.Settings.FreqBand = radFreq.Checked
        My.Settings.Save()
    End Sub

    Private Sub cmdEinstellungg_Click(sender As Object, e As EventArgs) Handles cmdEinstellungg.Click
        frmKartendaten.ShowDialog()
    End Sub

    Private Sub Kartendruck_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles Kartendruck.PrintPage
        ' All X/Y settings below are read as millimetres from the page origin.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        Dim RufzBrush As New SolidBrush(My.Settings.RufzFarbe)
        Dim WerteBrush As New SolidBrush(My.Settings.WerteFarbe)
        Dim Text1Brush As New SolidBrush(My.Settings.Text1Farbe)
        Dim Text2Brush As New SolidBrush(My.Settings.Text2Farbe)

        ' The record's frequency or band is printed, whichever the setting picks; when that field
        ' is empty, the value is derived from the other one through BandinFreq or FreqinBand.
        If My.Settings.FreqBand = True Then
            FBWert = Druckdaten(Vo).Frequenz
            If FBWert = "" Then
                FBWert = BandinFreq(Vo)
            End If
        Else
            FBWert = Druckdaten(Vo).Band
            If FBWert = "" Then
                FBWert = FreqinBand(Vo)
            End If
        End If

        ' Each field is drawn only when its flag is set; the call sign has its own font and brush,
        ' and the other values share WerteFond and WerteBrush.
        If My.Settings.Rufz = True Then e.Graphics.DrawString(Druckdaten(Vo).Rufzeichen, My.Settings.RufzFond, RufzBrush, My.Settings.RufzX, My.Settings.RufzY)
        If My.Settings.Datum = True Then e.Graphics.DrawString(Druckdaten(Vo).Datum, My.Settings.WerteFond, WerteBrush, My.Settings.DatumX, My.Settings.DatumY)
        If My.Settings.Zeit = True Then e.Graphics.DrawString(Druckdaten(Vo).Zeit, My.Settings.WerteFond, WerteBrush, My.Settings.ZeitX, My.Settings.ZeitY)

        If My.Settings.Mode = True Then e.Graphics.DrawString(Druckdaten(Vo).Mode, My.Settings.WerteFond, WerteBrush, My.Settings.ModeX, My.Settings.ModeY)
        If My.Settings.Frequenz = True Then e.Graphics.DrawString(FBWert, My.Settings.WerteFond, WerteBrush, My.Settings.FreqX, My.Settings.FreqY)
        If My.Settings.RST = True Then e.Graphics.DrawString(Druckdaten(Vo).RSTab, My.Settings.WerteFond, WerteBrush, My.Settings.RSTX, My.Settings.RSTY)
        ' These flags print a fixed mark at a box position whatever the record holds.
        If My.Settings.QSO = True Then e.Graphics.DrawString("x", My.Settings.WerteFond, WerteBrush, My.Settings.QSOX, My.Settings.QSOY)
        If My.Settings.SWL = True Then e.Graphics.DrawString("x", My.Settings.WerteFond, WerteBrush, My.Settings.SWLX, My.Settings.SWLY)
        If My.Settings.PSE = True Then e.Graphics.DrawString("x", My.Settings.WerteFond, WerteBrush, My.Settings.PSEX, My.Settings.PSEY)
        If My.Settings.TNX = True Then e.Graphics.DrawString("x", My.Settings.WerteFond, WerteBrush, My.Settings.TNXX, My.Settings.TNXY)
        If My.Settings.Mobil = True Then e.Graphics.DrawString("X", My.Settings.WerteFond, WerteBrush, My.Settings.MobilX, My.Settings.MobilY)
        If My.Settings.Portabel = True Then e.Graphics.DrawString("X", My.Settings.WerteFond, WerteBrush, My.Settings.PortabelX, My.Settings.PortabelY)
        Dim Text1Wert As String

        ' The four keywords pull a field from the record; any other value is printed as literal
        ' text, so "Operator" prints Druckdaten(Vo).Operat while "73" prints "73".
        Select Case My.Settings.Text1Text
            Case "Operator"
                Text1Wert = Druckdaten(Vo).Operat
            Case "MySig"
                Text1Wert = Druckdaten(Vo).MySig
            Case "MySigInfo"
                Text1Wert = Druckdaten(Vo).MySigInfo
            Case "MyGrid"
                Text1Wert = Druckdaten(Vo).MyGrid
            Case Else
                Text1Wert = My.Settings.Text1Text
        End Select

        ' Uses its own font and colour setting.
        If My.Settings.Text1 = True Then e.Graphics.DrawString(Text1Wert, My.Settings.Text1Fond, Text1Brush, My.Settings.Text1X, My.Settings.Text1Y)
        Dim Text2Wert As String

        Select Case My.Settings.Text2Text
            Case "Operator"
                Text2Wert = Druckdaten(Vo).Operat
            Case "MySig"
                Text2Wert = Druckdaten(Vo).MySig
            Case "MySigInfo"
                Text2Wert = Druckdaten(Vo).MySigInfo
            Case "MyGrid"
                Text2Wert = Druckdaten(Vo).MyGrid
            Case Else
                Text2Wert = My.Settings.Text2Text
        End Select

        If My.Settings.Text2 = True Then e.Graphics.DrawString(Text2Wert, My.Settings.Text2Fond, Text2Brush, My.Settings.Text2X, My.Settings.Text2Y)
        ' The brushes are created anew for every page, so they are disposed at the end of each
        ' page.
        RufzBrush.Dispose()
        WerteBrush.Dispose()
        Text1Brush.Dispose()
        Text2Brush.Dispose()

    End Sub

    Private Sub cmdDrucken_Click(sender As Object, e As EventArgs) Handles cmdDrucken.Click
        Kartendruck.DefaultPageSettings.Landscape = True
        ' PaperSize takes hundredths of an inch, so 413 x 583 is about 105 x 148 mm, printed in
        ' landscape.
        Kartendruck.DefaultPageSettings.PaperSize = New Printing.PaperSize("A6", 413, 583)
        Kartendruck.DefaultPageSettings.PrinterSettings.PrinterName = My.Settings.Ducker

        Vo = 0

        ' PrintPage never sets HasMorePages, so each Print call yields one card; with QSOAnzahl at
        ' 0 the loop is skipped and the form simply closes.
        For i As Integer = 0 To QSOAnzahl - 1
            Vo = i
            Kartendruck.Print()
        Next i
        Close()
        Start.Visible = True

    End Sub
End Class
