''' <summary>
''' Saves the card layout held in My.Settings to a binary file at My.Settings.Kartenort and loads it
''' back. The file has no field names or header, so its layout is simply the call order: four font
''' strings, four colour strings, then a flag, an X and a Y for each placed item, and finally two
''' strings. KartenDatenLaden must read exactly what KartenDatenSichern writes, in the same order
''' and with the same types. Any field added, removed or moved must change both methods together.
''' </summary>
Module LadenundSichern

    ''' <summary>
    ''' Scratch holder for each colour string just before it is written, shared at module level.
    ''' After a save it still holds the Text2Farbe string.
    ''' </summary>
    Private DRColor As String

    Public Sub KartenDatenSichern()

        Dim FarbeConv As New ColorConverter
        Dim CC As String
        ' FileMode.Create empties an existing file or creates a new one, so each save replaces the
        ' whole previous layout.
        Dim fs As New IO.FileStream(My.Settings.Kartenort, IO.FileMode.Create)
        Dim w As New System.IO.BinaryWriter(fs)


        ' The font converter turns the font into one text line that KartenDatenLaden parses back
        ' with the same converter. BinaryWriter.Write(String) puts a length prefix before the
        ' text, so ReadString knows where each font ends.
        CC = ComponentModel.TypeDescriptor.GetConverter(GetType(Font)).ConvertToString(My.Settings.RufzFond)
        w.Write(CC)
        CC = ComponentModel.TypeDescriptor.GetConverter(GetType(Font)).ConvertToString(My.Settings.WerteFond)
        w.Write(CC)
        CC = ComponentModel.TypeDescriptor.GetConverter(GetType(Font)).ConvertToString(My.Settings.Text1Fond)
        w.Write(CC)
        CC = ComponentModel.TypeDescriptor.GetConverter(GetType(Font)).ConvertToString(My.Settings.Text2Fond)
        w.Write(CC)

        ' The colour is written as ColorConverter text, which is a name for named colours and
        ' component values otherwise. The load parses it with ColorConverter too.
        DRColor = FarbeConv.ConvertToString(My.Settings.RufzFarbe)
        w.Write(DRColor)
        DRColor = FarbeConv.ConvertToString(My.Settings.WerteFarbe)
        w.Write(DRColor)
        DRColor = FarbeConv.ConvertToString(My.Settings.Text1Farbe)
        w.Write(DRColor)
        DRColor = FarbeConv.ConvertToString(My.Settings.Text2Farbe)
        w.Write(DRColor)


        ' Each item is three values: a Boolean of one byte, then X and Y. The load reads them with
        ' ReadBoolean and ReadInt32, so these settings must stay Boolean and Integer. Another type
        ' would pick another Write overload and shift every later read.
        w.Write(My.Settings.Rufz)
        w.Write(My.Settings.RufzX)
        w.Write(My.Settings.RufzY)
        w.Write(My.Settings.Datum)
        w.Write(My.Settings.DatumX)
        w.Write(My.Settings.DatumY)
        w.Write(My.Settings.Zeit)
        w.Write(My.Settings.ZeitX)
        w.Write(My.Settings.ZeitY)
        w.Write(My.Settings.Mode)
        w.Write(My.Settings.ModeX)
        w.Write(My.Settings.ModeY)
        w.Write(My.Settings.Frequenz)
        w.Write(My.Settings.FreqX)
        w.Write(My.Settings.FreqY)
        w.Write(My.Settings.RST)
        w.Write(My.Settings.RSTX)
        w.Write(My.Settings.RSTY)
        w.Write(My.Settings.QSO)
        w.Write(My.Settings.QSOX)
        w.Write(My.Settings.QSOY)
        w.Write(My.Settings.SWL)
        w.Write(My.Settings.SWLX)
        w.Write(My.Settings.SWLY)
        w.Write(My.Settings.PSE)
        w.Write(My.Settings.PSEX)
        w.Write(My.Settings.PSEY)
        w.Write(My.Settings.TNX)
        w.Write(My.Settings.TNXX)
        w.Write(My.Settings.TNXY)

        ' Same flag, X, Y triple for two more items, after the TNX triple.
        w.Write(My.Settings.Mobil)
        w.Write(My.Settings.MobilX)
        w.Write(My.Settings.MobilY)
        w.Write(My.Settings.Portabel)
        w.Write(My.Settings.PortabelX)
        w.Write(My.Settings.PortabelY)

        ' Text1 and Text2 follow the same triple pattern. Their text content comes only after both
        ' triples.
        w.Write(My.Settings.Text1)
        w.Write(My.Settings.Text1X)
        w.Write(My.Settings.Text1Y)
        w.Write(My.Settings.Text2)
        w.Write(My.Settings.Text2X)
        w.Write(My.Settings.Text2Y)

        ' Last two strings in the file. Nothing is written after them.
        w.Write(My.Settings.Text1Text)
        w.Write(My.Settings.Text2Text)

        ' Closing the writer flushes it and closes the FileStream, which completes the file on
        ' disk.
        w.Close()
    End Sub

    ''' <summary>
    ''' FileMode.Open throws if no saved file exists. Each setting is assigned as soon as it is
    ''' read. If a read fails partway, for example on a shorter file, the earlier settings keep
    ''' their new values and the later ones keep their old values.
    ''' </summary>
    Public Sub KartenDatenLaden()
        Dim FarbeConv As New ColorConverter
        Dim LF As String
        Dim LFC As String
        Dim fs As New IO.FileStream(My.Settings.Kartenort, IO.FileMode.Open)
        ' Using closes the reader and the file also when a read throws.
        Using s As New IO.BinaryReader(fs)

            LF = s.ReadString()

            ' ConvertFromString returns Object, so CType is needed to store it as a Font.
            My.Settings.RufzFond = CType(ComponentModel.TypeDescriptor.GetConverter(GetType(Font)).ConvertFromString(LF), Font)
            LF = s.ReadString()
            My.Settings.WerteFond = CType(ComponentModel.TypeDescriptor.GetConverter(GetType(Font)).ConvertFromString(LF), Font)
            LF = s.ReadString()
            My.Settings.Text1Fond = CType(ComponentModel.TypeDescriptor.GetConverter(GetType(Font)).ConvertFromString(LF), Font)
            LF = s.ReadString()
            My.Settings.Text2Fond = CType(ComponentModel.TypeDescriptor.GetConverter(GetType(Font)).ConvertFromString(LF), Font)


            LFC = s.ReadString()
            My.Settings.RufzFarbe = CType(FarbeConv.ConvertFromString(LFC), Color)
            LFC = s.ReadString()
            My.Settings.WerteFarbe = CType(FarbeConv.ConvertFromString(LFC), Color)
            LFC = s.ReadString()
            My.Settings.Text1Farbe = CType(FarbeConv.ConvertFromString(LFC), Color)
            LFC = s.ReadString()
            My.Settings.Text2Farbe = CType(FarbeConv.ConvertFromString(LFC), Color)

            ' ReadBoolean without parentheses is the same call as ReadBoolean().
            My.Settings.Rufz = s.ReadBoolean
            My.Settings.RufzX = s.ReadInt32()
            My.Settings.RufzY = s.ReadInt32()
            My.Settings.Datum = s.ReadBoolean()
            My.Settings.DatumX = s.ReadInt32()
            My.Settings.DatumY = s.ReadInt32()
            My.Settings.Zeit = s.ReadBoolean()
            My.Settings.ZeitX = s.ReadInt32()
            My.Settings.ZeitY = s.ReadInt32()
            My.Settings.Mode = s.ReadBoolean()
            My.Settings.ModeX = s.ReadInt32()
            My.Settings.ModeY = s.ReadInt32()
            My.Settings.Frequenz = s.ReadBoolean()
            My.Settings.FreqX = s.ReadInt32()
            My.Settings.FreqY = s.ReadInt32()
            My.Settings.RST = s.ReadBoolean()
            My.Settings.RSTX = s.ReadInt32()
            My.Settings.RSTY = s.ReadInt32()
            My.Settings.QSO = s.ReadBoolean()
            My.Settings.QSOX = s.ReadInt32()
            My.Settings.QSOY = s.ReadInt32()
            My.Settings.SWL = s.ReadBoolean()
            My.Settings.SWLX = s.ReadInt32()
            My.Settings.SWLY = s.ReadInt32()
            My.Settings.PSE = s.ReadBoolean()
            My.Settings.PSEX = s.ReadInt32()
            My.Settings.PSEY = s.ReadInt32()
            My.Settings.TNX = s.ReadBoolean()
            My.Settings.TNXX = s.ReadInt32()
            My.Settings.TNXY = s.ReadInt32()

            My.Settings.Mobil = s.ReadBoolean
            My.Settings.MobilX = s.ReadInt32
            My.Settings.MobilY = s.ReadInt32
            My.Settings.Portabel = s.ReadBoolean
            My.Settings.PortabelX = s.ReadInt32
            My.Settings.PortabelY = s.ReadInt32

            My.Settings.Text1 = s.ReadBoolean
            My.Settings.Text1X = s.ReadInt32
            My.Settings.Text1Y = s.ReadInt32
            My.Settings.Text2 = s.ReadBoolean
            My.Settings.Text2X = s.ReadInt32
            My.Settings.Text2Y = s.ReadInt32
            ' These strings are read last, matching the write order, so the whole file is
            ' consumed.
            My.Settings.Text1Text = s.ReadString
            My.Settings.Text2Text = s.ReadString

        End Using

    End Sub

End Module
