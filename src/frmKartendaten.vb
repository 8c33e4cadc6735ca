''' <summary>
''' Lets the user edit the layout settings held in My.Settings: four colors, four fonts, two free
''' texts, a layout name, an on/off flag and an X/Y position per field, and the path of a .kar file.
''' The Load handler copies every setting into its control through KarDatLaden. After that, each
''' control's change or click handler writes its own setting straight back, and most of them call
''' My.Settings.Save() at once, so this form has no separate apply step. Because Save() writes the
''' whole settings object, it also stores values that were assigned without a Save, such as the
''' colors. Speichern and Laden hand over to KartenDatenSichern and KartenDatenLaden for the file
''' named in My.Settings.Kartenort, and loading ends with KarDatLaden so that the controls match the
''' settings again.
''' </summary>
Public Class frmKartendaten
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' The change handlers have already written the settings, so OK only reports the layout
        ' name on Karte.Label2 and closes. With Name "Standard" the label reads " es ist das
        ' Layout  Standard  eingestellt".
        Karte.Label2.Text = " es ist das Layout  " + My.Settings.Name + "  eingestellt"
        Me.Close()
    End Sub

    Private Sub frmKartendaten_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Filling the controls raises their TextChanged and CheckedChanged handlers wherever a
        ' stored value differs from the control's designer value. Opening the form therefore
        ' already runs Save() several times, each time writing back the values that were just
        ' read.
        KarDatLaden()
    End Sub
    ''' <summary>
    ''' Copies every layout setting into its control: colors into button BackColor, fonts as display
    ''' text, names and free texts as strings, positions into the coordinate boxes and flags into
    ''' check boxes. It runs on load and again at the end of cmdLaden_Click, so whatever it sets
    ''' here must match what the handlers below write back.
    ''' </summary>
    Private Sub KarDatLaden()
        cmdRfzColor.BackColor = My.Settings.RufzFarbe
        cmdDatColor.BackColor = My.Settings.WerteFarbe
        cmdTxt1Color.BackColor = My.Settings.Text1Farbe
        cmdTxt2Color.BackColor = My.Settings.Text2Farbe
        ' The font boxes only show Font.ToString, a text of the form "[Font: Name=..., Size=...]".
        ' Nothing parses that text back; a new font is chosen only through the box's Click
        ' handler.
        txtRfzFont.Text = My.Settings.RufzFond.ToString
        txtDatenFont.Text = My.Settings.WerteFond.ToString
        txtText1Font.Text = My.Settings.Text1Fond.ToString
        txtText2Font.Text = My.Settings.Text2Fond.ToString
        txtText1.Text = My.Settings.Text1Text
        txtText2.Text = My.Settings.Text2Text
        txtName.Text = My.Settings.Name
        ' Each coordinate setting goes into Text without an explicit conversion. The matching
        ' TextChanged handler turns it back with CInt, and any assignment that changes a box's
        ' text also triggers that handler's Save().
        txtRfzX.Text = My.Settings.RufzX
        txtRfzY.Text = My.Settings.RufzY
        txtFrqX.Text = My.Settings.FreqX
        txtFrqY.Text = My.Settings.FreqY
        txtDatX.Text = My.Settings.DatumX
        txtDatY.Text = My.Settings.DatumY
        txtZeitX.Text = My.Settings.ZeitX
        txtZeitY.Text = My.Settings.ZeitY
        txtModX.Text = My.Settings.ModeX
        txtModY.Text = My.Settings.ModeY
        txtRSTX.Text = My.Settings.RSTX
        txtRSTY.Text = My.Settings.RSTY
        txtQSOX.Text = My.Settings.QSOX
        txtQSOY.Text = My.Settings.QSOY
        txtSWLX.Text = My.Settings.SWLX
        txtSWLY.Text = My.Settings.SWLY
        txtPSEX.Text = My.Settings.PSEX
        txtPSEY.Text = My.Settings.PSEY
        txtTNXX.Text = My.Settings.TNXX
        txtTNXY.Text = My.Settings.TNXY
        txtmobilX.Text = My.Settings.MobilX
        txtMobilY.Text = My.Settings.MobilY
        txtPortabelX.Text = My.Settings.PortabelX
        txtportabelY.Text = My.Settings.PortabelY
        txtTex1X.Text = My.Settings.Text1X
        txtTxt1Y.Text = My.Settings.Text1Y
        txtTxt2X.Text = My.Settings.Text2X
        txtTXt2Y.Text = My.Settings.Text2Y
        ' Checked raises CheckedChanged only when the value really changes, so a flag that already
        ' matches the box's current state causes no extra Save().
        chkRfz.Checked = My.Settings.Rufz
        chkDat.Checked = My.Settings.Datum
        chkZeit.Checked = My.Settings.Zeit
        chkMod.Checked = My.Settings.Mode
        chkFrq.Checked = My.Settings.Frequenz
        chkRST.Checked = My.Settings.RST
        chkQSO.Checked = My.Settings.QSO
        chkSWL.Checked = My.Settings.SWL
        chkPSE.Checked = My.Settings.PSE
        chkTNX.Checked = My.Settings.TNX
        chkmobil.Checked = My.Settings.Mobil
        chkPortabel.Checked = My.Settings.Portabel
        chkTxt1.Checked = My.Settings.Text1
        chkTxt2.Checked = My.Settings.Text2
    End Sub

    Private Sub cmdRfzColor_Click(sender As Object, e As EventArgs) Handles cmdRfzColor.Click
        ' The dialog opens on KartenDat.RfzColor, not on the color currently shown on the button.
        ColorDialog1.Color = KartenDat.RfzColor
        ' Any result other than Cancel is taken as acceptance. On Cancel, both the button and
        ' RufzFarbe keep their values.
        If ColorDialog1.ShowDialog() <> DialogResult.Cancel Then

            cmdRfzColor.BackColor = ColorDialog1.Color
            ' No Save() follows here. The color reaches disk with the next Save() made by any
            ' other handler on this form, because Save() stores every setting.
            My.Settings.RufzFarbe = cmdRfzColor.BackColor
        End If
    End Sub

    Private Sub cmdTxt1Color_Click(sender As Object, e As EventArgs) Handles cmdTxt1Color.Click
        ' Same pattern as cmdRfzColor_Click, preset from KartenDat.Txt1Color. The setting here is
        ' taken from the dialog rather than from the button, but both hold the same color at this
        ' point, and again no Save() is called.
        ColorDialog1.Color = KartenDat.Txt1Color
        If ColorDialog1.ShowDialog() <> DialogResult.Cancel Then
            cmdTxt1Color.BackColor = ColorDialog1.Color

            My.Settings.Text1Farbe = ColorDialog1.Color
        End If
    End Sub

    Private Sub cmdTxt2Color_Click(sender As Object, e As EventArgs) Handles cmdTxt2Color.Click
        ' Same pattern as the Text1 picker, preset from KartenDat.Txt2Color and stored in
        ' Text2Farbe without its own Save().
        ColorDialog1.Color = KartenDat.Txt2Color
        If ColorDialog1.ShowDialog() <> DialogResult.Cancel Then
            cmdTxt2Color.BackColor = ColorDialog1.Color

            My.Settings.Text2Farbe = ColorDialog1.Color
        End If
    End Sub

    Private Sub cmdDatColor_Click(sender As Object, e As EventArgs) Handles cmdDatColor.Click
        ' Preset from KartenDat.DatColor. The accepted color goes to the button first, and
        ' WerteFarbe is then copied from the button.
        ColorDialog1.Color = KartenDat.DatColor

        If ColorDialog1.ShowDialog() <> DialogResult.Cancel Then

            cmdDatColor.BackColor = ColorDialog1.Color


            My.Settings.WerteFarbe = cmdDatColor.BackColor
        End If
    End Sub
    Private Sub txtRfzFont_Click(sender As Object, e As EventArgs) Handles txtRfzFont.Click
        ' All four font boxes share FontDialog1, and its Font is not preset before the dialog
        ' opens. The dialog therefore shows the last font chosen in any of the boxes during this
        ' form's lifetime, not the font of the box that was clicked.
        If FontDialog1.ShowDialog <> DialogResult.Cancel Then
            My.Settings.RufzFond = FontDialog1.Font
            ' Unlike a color, a font is saved immediately. The box is then refreshed from the
            ' stored setting, so it shows exactly what was kept.
            My.Settings.Save()
            txtRfzFont.Text = My.Settings.RufzFond.ToString
        End If

    End Sub

    Private Sub txtDatenFont_Click(sender As Object, e As EventArgs) Handles txtDatenFont.Click
        If FontDialog1.ShowDialog <> DialogResult.Cancel Then
            ' Same sequence as txtRfzFont_Click, for WerteFond.
            My.Settings.WerteFond = FontDialog1.Font
            My.Settings.Save()
            txtDatenFont.Text = My.Settings.WerteFond.ToString
        End If
    End Sub

    Private Sub txtText1Font_Click(sender As Object, e As EventArgs) Handles txtText1Font.Click
        If FontDialog1.ShowDialog <> DialogResult.Cancel Then
            ' Same sequence for Text1Fond; a Cancel leaves both the setting and the box text
            ' unchanged.
            My.Settings.Text1Fond = FontDialog1.Font
            My.Settings.Save()
            txtText1Font.Text = My.Settings.Text1Fond.ToString
        End If
    End Sub

    Private Sub txtText2Font_Click(sender As Object, e As EventArgs) Handles txtText2Font.Click
        If FontDialog1.ShowDialog <> DialogResult.Cancel Then
            ' Same sequence for Text2Fond.
            My.Settings.Text2Fond = FontDialog1.Font
            My.Settings.Save()
            txtText2Font.Text = My.Settings.Text2Fond.ToString
        End If
    End Sub

    Private Sub cmdSpeichern_Click(sender As Object, e As EventArgs) Handles cmdSpeichern.Click
        ' The first filter entry lists .kar files and the second lists all files; the leading
        ' space in " Alle(*.*)" is part of that entry's label.
        SaveFileDialog1.Filter = "Kartendaten(*.kar)|*.kar| Alle(*.*)|*.*"

        ' Proposes the layout name as the file name, so Name "Standard" gives "Standard.kar".
        SaveFileDialog1.FileName = My.Settings.Name + ".kar"

        ' The dialog's own overwrite warning is turned off because the code below asks its own
        ' Yes/No question and deletes the old file itself.
        SaveFileDialog1.OverwritePrompt = False

        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Kartenort takes the chosen path before the overwrite question is asked. Answering No
            ' therefore still leaves Kartenort pointing at that file, and cmdLaden_Click will
            ' propose it next time.
            My.Settings.Kartenort = SaveFileDialog1.FileName
            If IO.File.Exists(My.Settings.Kartenort) Then
                Select Case MessageBox.Show("Die Kartendatensicherung exsistiert schon  überschreiben?", "Frage", MessageBoxButtons.YesNo)
                    Case DialogResult.Yes
                        ' The old file is removed first, so KartenDatenSichern starts with no file
                        ' at that path. If the delete fails, for example on a locked or read-only
                        ' file, the exception leaves this handler before anything is written.
                        IO.File.Delete(My.Settings.Kartenort)
                    Case DialogResult.No
                        Exit Sub
                End Select
            End If
            ' This line is reached for a path with no existing file and also after a Yes followed
            ' by the delete.
            KartenDatenSichern()
        End If

    End Sub

    Private Sub txtText1_TextChanged(sender As Object, e As EventArgs) Handles txtText1.TextChanged
        ' Saved on every keystroke, so typing a ten-letter text writes the settings ten times. A
        ' cleared box stores an empty text; there is no check against that.
        My.Settings.Text1Text = txtText1.Text
        My.Settings.Save()
    End Sub

    Private Sub txtText2_TextChanged(sender As Object, e As EventArgs) Handles txtText2.TextChanged
        ' Same per-keystroke storing as txtText1_TextChanged, for Text2Text.
        My.Settings.Text2Text = txtText2.Text
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Text that is not a whole number fitting in an Integer, 2147483647 at most, returns without
    ''' saving, so clearing the box or an eleven-digit entry keeps the last stored coordinate and
    ''' does not reset it to 0. "0042" becomes 42. The digit-only KeyPress filter covers typed keys
    ''' only, not text pasted through the context menu.
    ''' </summary>
    Private Sub txtRfzX_TextChanged(sender As Object, e As EventArgs) Handles txtRfzX.TextChanged
        If Not Integer.TryParse(txtRfzX.Text, Nothing) Then Exit Sub
        ' Only the value from CInt is stored, and the TryParse result is thrown away. TryParse
        ' accepts a sign and surrounding blanks, so a pasted "-5" or " 12 " passes the check and
        ' is stored as -5 or 12.
        My.Settings.RufzX = CInt(txtRfzX.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtRfzY_TextChanged(sender As Object, e As EventArgs) Handles txtRfzY.TextChanged
        If Not Integer.TryParse(txtRfzY.Text, Nothing) Then Exit Sub
        ' X and Y are stored independently, so moving a field writes one coordinate at a time,
        ' with a Save() after each valid keystroke.
        My.Settings.RufzY = CInt(txtRfzY.Text)
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Every X/Y handler below follows the same rule as txtRfzX_TextChanged. An empty box or a
    ''' number too large keeps the old value, and anything else goes through CInt and Save().
    ''' </summary>
    Private Sub txtDatX_TextChanged(sender As Object, e As EventArgs) Handles txtDatX.TextChanged
        If Not Integer.TryParse(txtDatX.Text, Nothing) Then Exit Sub
        My.Settings.DatumX = CInt(txtDatX.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtDatY_TextChanged(sender As Object, e As EventArgs) Handles txtDatY.TextChanged
        If Not Integer.TryParse(txtDatY.Text, Nothing) Then Exit Sub
        My.Settings.DatumY = CInt(txtDatY.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtZeitX_TextChanged(sender As Object, e As EventArgs) Handles txtZeitX.TextChanged
        If Not Integer.TryParse(txtZeitX.Text, Nothing) Then Exit Sub
        My.Settings.ZeitX = CInt(txtZeitX.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtZeitY_TextChanged(sender As Object, e As EventArgs) Handles txtZeitY.TextChanged
        If Not Integer.TryParse(txtZeitY.Text, Nothing) Then Exit Sub
        My.Settings.ZeitY = CInt(txtZeitY.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtModX_TextChanged(sender As Object, e As EventArgs) Handles txtModX.TextChanged
        If Not Integer.TryParse(txtModX.Text, Nothing) Then Exit Sub
        My.Settings.ModeX = CInt(txtModX.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtModY_TextChanged(sender As Object, e As EventArgs) Handles txtModY.TextChanged
        If Not Integer.TryParse(txtModY.Text, Nothing) Then Exit Sub
        My.Settings.ModeY = CInt(txtModY.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtFrqX_TextChanged(sender As Object, e As EventArgs) Handles txtFrqX.TextChanged
        If Not Integer.TryParse(txtFrqX.Text, Nothing) Then Exit Sub
        My.Settings.FreqX = CInt(txtFrqX.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtFrqY_TextChanged(sender As Object, e As EventArgs) Handles txtFrqY.TextChanged
        If Not Integer.TryParse(txtFrqY.Text, Nothing) Then Exit Sub
        My.Settings.FreqY = CInt(txtFrqY.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtRSTX_TextChanged(sender As Object, e As EventArgs) Handles txtRSTX.TextChanged
        If Not Integer.TryParse(txtRSTX.Text, Nothing) Then Exit Sub
        My.Settings.RSTX = CInt(txtRSTX.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtRSTY_TextChanged(sender As Object, e As EventArgs) Handles txtRSTY.TextChanged
        If Not Integer.TryParse(txtRSTY.Text, Nothing) Then Exit Sub
        My.Settings.RSTY = CInt(txtRSTY.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtQSOX_TextChanged(sender As Object, e As EventArgs) Handles txtQSOX.TextChanged
        If Not Integer.TryParse(txtQSOX.Text, Nothing) Then Exit Sub
        My.Settings.QSOX = CInt(txtQSOX.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtQSOY_TextChanged(sender As Object, e As EventArgs) Handles txtQSOY.TextChanged
        If Not Integer.TryParse(txtQSOY.Text, Nothing) Then Exit Sub
        My.Settings.QSOY = CInt(txtQSOY.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtSWLX_TextChanged(sender As Object, e As EventArgs) Handles txtSWLX.TextChanged
        If Not Integer.TryParse(txtSWLX.Text, Nothing) Then Exit Sub
        My.Settings.SWLX = CInt(txtSWLX.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtSWLY_TextChanged(sender As Object, e As EventArgs) Handles txtSWLY.TextChanged
        If Not Integer.TryParse(txtSWLY.Text, Nothing) Then Exit Sub
        My.Settings.SWLY = CInt(txtSWLY.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtPSEX_TextChanged(sender As Object, e As EventArgs) Handles txtPSEX.TextChanged
        If Not Integer.TryParse(txtPSEX.Text, Nothing) Then Exit Sub
        My.Settings.PSEX = CInt(txtPSEX.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtPSEY_TextChanged(sender As Object, e As EventArgs) Handles txtPSEY.TextChanged
        If Not Integer.TryParse(txtPSEY.Text, Nothing) Then Exit Sub
        My.Settings.PSEY = CInt(txtPSEY.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtTNXX_TextChanged(sender As Object, e As EventArgs) Handles txtTNXX.TextChanged
        If Not Integer.TryParse(txtTNXX.Text, Nothing) Then Exit Sub
        My.Settings.TNXX = CInt(txtTNXX.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtTNXY_TextChanged(sender As Object, e As EventArgs) Handles txtTNXY.TextChanged
        If Not Integer.TryParse(txtTNXY.Text, Nothing) Then Exit Sub
        My.Settings.TNXY = CInt(txtTNXY.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtTex1X_TextChanged(sender As Object, e As EventArgs) Handles txtTex1X.TextChanged
        If Not Integer.TryParse(txtTex1X.Text, Nothing) Then Exit Sub
        ' Feeds Text1X even though the box is named txtTex1X; its Y partner is txtTxt1Y.
        My.Settings.Text1X = CInt(txtTex1X.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtTxt1Y_TextChanged(sender As Object, e As EventArgs) Handles txtTxt1Y.TextChanged
        If Not Integer.TryParse(txtTxt1Y.Text, Nothing) Then Exit Sub
        My.Settings.Text1Y = CInt(txtTxt1Y.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtTxt2X_TextChanged(sender As Object, e As EventArgs) Handles txtTxt2X.TextChanged
        If Not Integer.TryParse(txtTxt2X.Text, Nothing) Then Exit Sub
        My.Settings.Text2X = CInt(txtTxt2X.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtTXt2Y_TextChanged(sender As Object, e As EventArgs) Handles txtTXt2Y.TextChanged
        If Not Integer.TryParse(txtTXt2Y.Text, Nothing) Then Exit Sub
        ' Feeds Text2Y from the box spelled txtTXt2Y; each handler is bound through its Handles
        ' clause, so a renamed control must be renamed here as well.
        My.Settings.Text2Y = CInt(txtTXt2Y.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtmobilX_TextChanged(sender As Object, e As EventArgs) Handles txtmobilX.TextChanged
        If Not Integer.TryParse(txtmobilX.Text, Nothing) Then Exit Sub
        My.Settings.MobilX = CInt(txtmobilX.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtMobilY_TextChanged(sender As Object, e As EventArgs) Handles txtMobilY.TextChanged
        If Not Integer.TryParse(txtMobilY.Text, Nothing) Then Exit Sub
        My.Settings.MobilY = CInt(txtMobilY.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtPortabelX_TextChanged(sender As Object, e As EventArgs) Handles txtPortabelX.TextChanged
        If Not Integer.TryParse(txtPortabelX.Text, Nothing) Then Exit Sub
        My.Settings.PortabelX = CInt(txtPortabelX.Text)
        My.Settings.Save()
    End Sub

    Private Sub txtportabelY_TextChanged(sender As Object, e As EventArgs) Handles txtportabelY.TextChanged
        If Not Integer.TryParse(txtportabelY.Text, Nothing) Then Exit Sub
        My.Settings.PortabelY = CInt(txtportabelY.Text)
        My.Settings.Save()
    End Sub

    Private Sub chkRfz_CheckedChanged(sender As Object, e As EventArgs) Handles chkRfz.CheckedChanged
        ' Each flag is stored and saved as soon as it is toggled. These handlers also run from
        ' KarDatLaden whenever a loaded flag differs from its box's current state.
        My.Settings.Rufz = chkRfz.Checked
        My.Settings.Save()
    End Sub

    Private Sub chkDat_CheckedChanged(sender As Object, e As EventArgs) Handles chkDat.CheckedChanged
        My.Settings.Datum = chkDat.Checked
        My.Settings.Save()
    End Sub

    Private Sub chkZeit_CheckedChanged(sender As Object, e As EventArgs) Handles chkZeit.CheckedChanged
        My.Settings.Zeit = chkZeit.Checked
        My.Settings.Save()
    End Sub

    Private Sub chkMod_CheckedChanged(sender As Object, e As EventArgs) Handles chkMod.CheckedChanged
        My.Settings.Mode = chkMod.Checked
        My.Settings.Save()
    End Sub

    Private Sub chkFrq_CheckedChanged(sender As Object, e As EventArgs) Handles chkFrq.CheckedChanged
        My.Settings.Frequenz = chkFrq.Checked
        My.Settings.Save()
    End Sub

    Private Sub chkRST_CheckedChanged(sender As Object, e As EventArgs) Handles chkRST.CheckedChanged
        My.Settings.RST = chkRST.Checked
        My.Settings.Save()
    End Sub

    Private Sub chkQSO_CheckedChanged(sender As Object, e As EventArgs) Handles chkQSO.CheckedChanged
        My.Settings.QSO = chkQSO.Checked
        My.Settings.Save()
    End Sub

    Private Sub chkSWL_CheckedChanged(sender As Object, e As EventArgs) Handles chkSWL.CheckedChanged
        My.Settings.SWL = chkSWL.Checked
        My.Settings.Save()
    End Sub

    Private Sub chkPSE_CheckedChanged(sender As Object, e As EventArgs) Handles chkPSE.CheckedChanged
        My.Settings.PSE = chkPSE.Checked
        My.Settings.Save()
    End Sub

    Private Sub chkTNX_CheckedChanged(sender As Object, e As EventArgs) Handles chkTNX.CheckedChanged
        My.Settings.TNX = chkTNX.Checked
        My.Settings.Save()
    End Sub

    Private Sub chkmobil_CheckedChanged(sender As Object, e As EventArgs) Handles chkmobil.CheckedChanged
        My.Settings.Mobil = chkmobil.Checked
        My.Settings.Save()
    End Sub

    Private Sub chkPortabel_CheckedChanged(sender As Object, e As EventArgs) Handles chkPortabel.CheckedChanged
        My.Settings.Portabel = chkPortabel.Checked
        My.Settings.Save()
    End Sub

    Private Sub chkTxt1_CheckedChanged(sender As Object, e As EventArgs) Handles chkTxt1.CheckedChanged
        My.Settings.Text1 = chkTxt1.Checked
        My.Settings.Save()
    End Sub

    Private Sub chkTxt2_CheckedChanged(sender As Object, e As EventArgs) Handles chkTxt2.CheckedChanged
        My.Settings.Text2 = chkTxt2.Checked
        My.Settings.Save()
    End Sub

    Private Sub txtName_TextChanged(sender As Object, e As EventArgs) Handles txtName.TextChanged
        ' Name feeds both the label text set by cmdOK_Click and the file name proposed by
        ' cmdSpeichern_Click. It is saved on every keystroke, so a half-typed name is already
        ' stored.
        My.Settings.Name = txtName.Text
        My.Settings.Save()
    End Sub

    Private Sub cmdLaden_Click(sender As Object, e As EventArgs) Handles cmdLaden.Click
        ' Uses the same two filter entries as the save dialog.
        OpenFileDialog1.Filter = "Kartendaten(*.kar)|*.kar| Alle(*.*)|*.*"

        ' Proposes the path stored in Kartenort, which is the last file chosen for saving or
        ' loading.
        OpenFileDialog1.FileName = My.Settings.Kartenort

        OpenFileDialog1.Title = "Kartendaten Einlesen"
        ' Only OK and Cancel are handled. Cancel leaves before KarDatLaden runs, while answering
        ' No to the warning falls through to KarDatLaden, which just shows the settings again.
        Select Case OpenFileDialog1.ShowDialog()
            Case DialogResult.OK
                If MessageBox.Show("Die aktuellen Kartendaten Werden Überschrieben!", "Achtung", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    ' Kartenort is set before the load is attempted, so after a failed load it
                    ' still names the rejected file.
                    My.Settings.Kartenort = OpenFileDialog1.FileName
                    ' A short or foreign file ends in a message, not in the end of the program.
                    Try
                        KartenDatenLaden()
                    Catch ex As Exception
                        ' After this message the handler still runs KarDatLaden, which shows
                        ' whatever the settings hold at that point.
                        MsgBox("Sie haben eine ungültige Datei ausgewählt!", MsgBoxStyle.OkOnly, "ACHTUNG")
                    End Try
                End If
            Case DialogResult.Cancel
                Exit Sub
        End Select
        ' Refreshes every control from the settings. The change handlers this raises call Save(),
        ' and because Save() writes every setting, the loaded values are stored too as soon as at
        ' least one control changes.
        KarDatLaden()
    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    ''' <summary>
    ''' Only '0' through '9' and Backspace get through. Every other character is dropped by
    ''' e.Handled, including '-', so a typed coordinate is never negative. The Delete key raises no
    ''' KeyPress and is not affected.
    ''' </summary>
    Private Sub txtRfzX_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRfzX.KeyPress

        Select Case e.KeyChar
            ' The Case range runs over Char values, so pressing '5' matches and the key reaches
            ' the box, while 'a', ',' or Enter falls through to Case Else.
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                ' Setting Handled keeps the TextBox from inserting the character, so TextChanged
                ' never sees it.
                e.Handled = True

        End Select
    End Sub

    ''' <summary>
    ''' Uses the same digit filter as txtRfzX_KeyPress. Each of the 28 coordinate boxes with a
    ''' TextChanged handler above also has its own KeyPress handler with identical cases.
    ''' </summary>
    Private Sub txtRfzY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRfzY.KeyPress

        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtRSTX_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRSTX.KeyPress
        ' As in the other filters, ControlChars.Back must stay in the allowed list, or the user
        ' could no longer erase digits with Backspace.
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtRSTY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRSTY.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtSWLX_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSWLX.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtSWLY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSWLY.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtTex1X_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTex1X.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtTxt1Y_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTxt1Y.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    ''' <summary>
    ''' The Txt2X and TXt2Y filters match the Text2 position boxes; the names differ only in letter
    ''' case.
    ''' </summary>
    Private Sub txtTxt2X_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTxt2X.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtTXt2Y_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTXt2Y.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtTNXX_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTNXX.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtTNXY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTNXY.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtPortabelX_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPortabelX.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtportabelY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtportabelY.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtmobilX_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtmobilX.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtMobilY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtMobilY.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtQSOX_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQSOX.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtQSOY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtQSOY.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtPSEX_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPSEX.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtPSEY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtPSEY.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtFrqX_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFrqX.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtFrqY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFrqY.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtModX_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtModX.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtModY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtModY.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtZeitX_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtZeitX.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtZeitY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtZeitY.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    Private Sub txtDatX_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDatX.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

    ''' <summary>
    ''' This is the last of the identical filters. Each box has its own handler rather than one
    ''' shared Handles list, so changing which keys are allowed means editing every copy.
    ''' </summary>
    Private Sub txtDatY_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDatY.KeyPress
        Select Case e.KeyChar
            Case "0"c To "9"c, ControlChars.Back
                ' Keypress is perfectly fine
            Case Else
                SendKeys.Send("")
                e.Handled = True

        End Select
    End Sub

End Class
