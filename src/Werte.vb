''' <summary>
''' Program-wide shared state that the forms read and write. QSODaten holds one contact as text
''' fields, and Druckdaten holds an array of them. KarDat describes a card layout: each item has a
''' print flag and X/Y coordinates, and some items also have a font and color. Phad takes the path
''' chosen in Start.DateiLaden, and DateiGültig is read by Start after Datenbankfüllen to decide
''' whether to continue.
''' </summary>
Module Werte
    ''' <summary>
    ''' All fields are strings, so a missing value stays Nothing until it is assigned.
    ''' </summary>
    Structure QSODaten
        Dim Rufzeichen As String
        Dim Datum As String
        Dim Zeit As String
        Dim Name As String
        Dim QTH As String
        Dim Frequenz As String
        Dim Band As String
        Dim Mode As String
        Dim MyDOK As String
        Dim RSTab As String
        Dim QSLan As String
        Dim MyGrid As String
        Dim MySig As String
        Dim MySigInfo As String
        Dim Operat As String
    End Structure
    ''' <summary>
    ''' This holds the last file path that was not cancelled.
    ''' </summary>
    Public Phad As String
    ''' <summary>
    ''' The array has no bounds and stays Nothing until some code allocates it.
    ''' </summary>
    Public Druckdaten() As QSODaten
    Public AufklAnz As Integer
    Public AufklStart As Integer
    Public RufzFarbe As Color
    Structure KarDat
        Dim RfzDr As Boolean ' Rufzeichen drucken ?
        Dim RfzX As Integer ' X-Koordinate
        Dim RfzY As Integer ' Y-Koordinate
        Dim RfzFond As Font
        Dim RfzColor As Color
        Dim DatDr As Boolean ' Datum drucken ?
        Dim DatX As Integer ' X-Koordinate
        Dim DatY As Integer ' Y-Koordinate
        Dim DatFond As Font
        Dim DatColor As Color
        Dim ZeitDr As Boolean ' Zeit drucken ?
        Dim ZeitX As Integer ' X-Koordinate
        Dim ZeitY As Integer ' Y-Koordinate
        ''' <summary>
        ''' Time, mode, frequency, report and the QSO, SWL, PSE and TNX items have no font or color
        ''' of their own. Only call sign, date and the two texts carry them.
        ''' </summary>
        Dim ModDr As Boolean ' Modulation drucken ?
        Dim ModX As Integer ' X-Koordinate
        Dim ModY As Integer ' Y-Koordinate
        Dim FreqDr As Boolean ' Frequenz drucken ?
        Dim FreqX As Integer ' X-Koordinate
        Dim FreqY As Integer ' Y-Koordinate
        Dim RSTDr As Boolean ' Rapport drucken ?
        Dim RSTX As Integer ' X-Koordinate
        Dim RSTY As Integer ' Y-Koordinate
        Dim QSODr As Boolean
        Dim QSOX As Integer ' X-Koordinate
        Dim QSOY As Integer ' Y-Koordinate
        Dim SWLDr As Boolean
        Dim SWLX As Integer ' X-Koordinate
        Dim SWLY As Integer ' Y-Koordinate
        Dim PSEDr As Boolean
        Dim PSEX As Integer ' X-Koordinate
        Dim PSEY As Integer ' Y-Koordinate
        Dim TNXDr As Boolean ' Quittung drucken ?
        Dim TNXX As Integer ' X-Koordinate
        Dim TNXY As Integer ' Y-Koordinate
        Dim Txt1Dr As Boolean ' Text 1 drucken ?
        Dim Txt1X As Integer ' X-Koordinate
        Dim Txt1Y As Integer ' Y-Koordinate
        Dim Txt1Fond As Font
        Dim Txt1Color As Color
        Dim Txt2Dr As Boolean ' Text 2 drucken ?
        Dim Txt2X As Integer ' X-Koordinate
        Dim Txt2Y As Integer ' Y-Koordinate
        Dim Txt2Fond As Font
        Dim Txt2Color As Color
        Dim Txt1Txt As String ' Text zum drucken 
        Dim Txt2Txt As String ' Text zum drucken 
    End Structure
    ''' <summary>
    ''' This is the single layout instance; its fonts start as Nothing, colors as Color.Empty, flags
    ''' as False and coordinates as 0.
    ''' </summary>
    Public KartenDat As KarDat
    Public FBWert As String
    Public Menge As Integer
    ''' <summary>
    ''' This defaults to False, so the sticker path stops unless Datenbankfüllen sets it True.
    ''' </summary>
    Public DateiGültig As Boolean
End Module
