<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKartendaten
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.chkRfz = New System.Windows.Forms.CheckBox()
        Me.chkDat = New System.Windows.Forms.CheckBox()
        Me.chkZeit = New System.Windows.Forms.CheckBox()
        Me.chkMod = New System.Windows.Forms.CheckBox()
        Me.chkFrq = New System.Windows.Forms.CheckBox()
        Me.chkQSO = New System.Windows.Forms.CheckBox()
        Me.chkSWL = New System.Windows.Forms.CheckBox()
        Me.chkPSE = New System.Windows.Forms.CheckBox()
        Me.chkTNX = New System.Windows.Forms.CheckBox()
        Me.txtRfzX = New System.Windows.Forms.TextBox()
        Me.txtDatX = New System.Windows.Forms.TextBox()
        Me.txtZeitX = New System.Windows.Forms.TextBox()
        Me.txtModX = New System.Windows.Forms.TextBox()
        Me.txtFrqX = New System.Windows.Forms.TextBox()
        Me.txtQSOX = New System.Windows.Forms.TextBox()
        Me.txtSWLX = New System.Windows.Forms.TextBox()
        Me.txtPSEX = New System.Windows.Forms.TextBox()
        Me.txtTNXX = New System.Windows.Forms.TextBox()
        Me.txtRfzY = New System.Windows.Forms.TextBox()
        Me.txtDatY = New System.Windows.Forms.TextBox()
        Me.txtZeitY = New System.Windows.Forms.TextBox()
        Me.txtModY = New System.Windows.Forms.TextBox()
        Me.txtFrqY = New System.Windows.Forms.TextBox()
        Me.txtQSOY = New System.Windows.Forms.TextBox()
        Me.txtSWLY = New System.Windows.Forms.TextBox()
        Me.txtPSEY = New System.Windows.Forms.TextBox()
        Me.txtTNXY = New System.Windows.Forms.TextBox()
        Me.cmdLaden = New System.Windows.Forms.Button()
        Me.cmdSpeichern = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkTxt1 = New System.Windows.Forms.CheckBox()
        Me.chkTxt2 = New System.Windows.Forms.CheckBox()
        Me.txtTex1X = New System.Windows.Forms.TextBox()
        Me.txtTxt2X = New System.Windows.Forms.TextBox()
        Me.txtTxt1Y = New System.Windows.Forms.TextBox()
        Me.txtTXt2Y = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.cmdRfzColor = New System.Windows.Forms.Button()
        Me.cmdDatColor = New System.Windows.Forms.Button()
        Me.cmdTxt1Color = New System.Windows.Forms.Button()
        Me.cmdTxt2Color = New System.Windows.Forms.Button()
        Me.txtRfzFont = New System.Windows.Forms.TextBox()
        Me.txtText1Font = New System.Windows.Forms.TextBox()
        Me.txtText2Font = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDatenFont = New System.Windows.Forms.TextBox()
        Me.txtRSTY = New System.Windows.Forms.TextBox()
        Me.txtRSTX = New System.Windows.Forms.TextBox()
        Me.chkRST = New System.Windows.Forms.CheckBox()
        Me.txtmobilX = New System.Windows.Forms.TextBox()
        Me.txtMobilY = New System.Windows.Forms.TextBox()
        Me.txtPortabelX = New System.Windows.Forms.TextBox()
        Me.txtportabelY = New System.Windows.Forms.TextBox()
        Me.chkmobil = New System.Windows.Forms.CheckBox()
        Me.chkPortabel = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtText1 = New System.Windows.Forms.ComboBox()
        Me.txtText2 = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'chkRfz
        '
        Me.chkRfz.AutoSize = True
        Me.chkRfz.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRfz.Location = New System.Drawing.Point(20, 73)
        Me.chkRfz.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkRfz.Name = "chkRfz"
        Me.chkRfz.Size = New System.Drawing.Size(84, 19)
        Me.chkRfz.TabIndex = 0
        Me.chkRfz.Text = "Rufzeichen"
        Me.chkRfz.UseVisualStyleBackColor = True
        '
        'chkDat
        '
        Me.chkDat.AutoSize = True
        Me.chkDat.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDat.Location = New System.Drawing.Point(11, 98)
        Me.chkDat.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkDat.MinimumSize = New System.Drawing.Size(93, 0)
        Me.chkDat.Name = "chkDat"
        Me.chkDat.Size = New System.Drawing.Size(93, 19)
        Me.chkDat.TabIndex = 1
        Me.chkDat.Text = "Datum"
        Me.chkDat.UseVisualStyleBackColor = True
        '
        'chkZeit
        '
        Me.chkZeit.AutoSize = True
        Me.chkZeit.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkZeit.Location = New System.Drawing.Point(11, 124)
        Me.chkZeit.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkZeit.MinimumSize = New System.Drawing.Size(93, 0)
        Me.chkZeit.Name = "chkZeit"
        Me.chkZeit.Size = New System.Drawing.Size(93, 19)
        Me.chkZeit.TabIndex = 2
        Me.chkZeit.Text = "Zeit"
        Me.chkZeit.UseVisualStyleBackColor = True
        '
        'chkMod
        '
        Me.chkMod.AutoSize = True
        Me.chkMod.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMod.Location = New System.Drawing.Point(11, 151)
        Me.chkMod.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkMod.MinimumSize = New System.Drawing.Size(93, 0)
        Me.chkMod.Name = "chkMod"
        Me.chkMod.Size = New System.Drawing.Size(93, 19)
        Me.chkMod.TabIndex = 3
        Me.chkMod.Text = "Mode"
        Me.chkMod.UseVisualStyleBackColor = True
        '
        'chkFrq
        '
        Me.chkFrq.AutoSize = True
        Me.chkFrq.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFrq.Location = New System.Drawing.Point(11, 181)
        Me.chkFrq.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkFrq.MinimumSize = New System.Drawing.Size(93, 0)
        Me.chkFrq.Name = "chkFrq"
        Me.chkFrq.Size = New System.Drawing.Size(93, 19)
        Me.chkFrq.TabIndex = 4
        Me.chkFrq.Text = "Frequenz"
        Me.chkFrq.UseVisualStyleBackColor = True
        '
        'chkQSO
        '
        Me.chkQSO.AutoSize = True
        Me.chkQSO.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkQSO.Location = New System.Drawing.Point(11, 237)
        Me.chkQSO.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkQSO.MinimumSize = New System.Drawing.Size(93, 0)
        Me.chkQSO.Name = "chkQSO"
        Me.chkQSO.Size = New System.Drawing.Size(93, 19)
        Me.chkQSO.TabIndex = 5
        Me.chkQSO.Text = "QSO"
        Me.chkQSO.UseVisualStyleBackColor = True
        '
        'chkSWL
        '
        Me.chkSWL.AutoSize = True
        Me.chkSWL.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSWL.Location = New System.Drawing.Point(11, 265)
        Me.chkSWL.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkSWL.MinimumSize = New System.Drawing.Size(93, 0)
        Me.chkSWL.Name = "chkSWL"
        Me.chkSWL.Size = New System.Drawing.Size(93, 19)
        Me.chkSWL.TabIndex = 6
        Me.chkSWL.Text = "SWL"
        Me.chkSWL.UseVisualStyleBackColor = True
        '
        'chkPSE
        '
        Me.chkPSE.AutoSize = True
        Me.chkPSE.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPSE.Location = New System.Drawing.Point(11, 292)
        Me.chkPSE.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkPSE.MinimumSize = New System.Drawing.Size(93, 0)
        Me.chkPSE.Name = "chkPSE"
        Me.chkPSE.Size = New System.Drawing.Size(93, 19)
        Me.chkPSE.TabIndex = 7
        Me.chkPSE.Text = "PSE"
        Me.chkPSE.UseVisualStyleBackColor = True
        '
        'chkTNX
        '
        Me.chkTNX.AutoSize = True
        Me.chkTNX.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTNX.Location = New System.Drawing.Point(11, 318)
        Me.chkTNX.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkTNX.MinimumSize = New System.Drawing.Size(93, 0)
        Me.chkTNX.Name = "chkTNX"
        Me.chkTNX.Size = New System.Drawing.Size(93, 19)
        Me.chkTNX.TabIndex = 8
        Me.chkTNX.Text = "TNX"
        Me.chkTNX.UseVisualStyleBackColor = True
        '
        'txtRfzX
        '
        Me.txtRfzX.Location = New System.Drawing.Point(140, 68)
        Me.txtRfzX.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtRfzX.Multiline = True
        Me.txtRfzX.Name = "txtRfzX"
        Me.txtRfzX.Size = New System.Drawing.Size(81, 22)
        Me.txtRfzX.TabIndex = 9
        '
        'txtDatX
        '
        Me.txtDatX.Location = New System.Drawing.Point(140, 94)
        Me.txtDatX.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtDatX.Multiline = True
        Me.txtDatX.Name = "txtDatX"
        Me.txtDatX.Size = New System.Drawing.Size(81, 22)
        Me.txtDatX.TabIndex = 10
        '
        'txtZeitX
        '
        Me.txtZeitX.Location = New System.Drawing.Point(140, 121)
        Me.txtZeitX.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtZeitX.Multiline = True
        Me.txtZeitX.Name = "txtZeitX"
        Me.txtZeitX.Size = New System.Drawing.Size(81, 22)
        Me.txtZeitX.TabIndex = 11
        '
        'txtModX
        '
        Me.txtModX.Location = New System.Drawing.Point(140, 147)
        Me.txtModX.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtModX.Multiline = True
        Me.txtModX.Name = "txtModX"
        Me.txtModX.Size = New System.Drawing.Size(81, 22)
        Me.txtModX.TabIndex = 12
        '
        'txtFrqX
        '
        Me.txtFrqX.Location = New System.Drawing.Point(140, 179)
        Me.txtFrqX.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtFrqX.Multiline = True
        Me.txtFrqX.Name = "txtFrqX"
        Me.txtFrqX.Size = New System.Drawing.Size(81, 22)
        Me.txtFrqX.TabIndex = 13
        '
        'txtQSOX
        '
        Me.txtQSOX.Location = New System.Drawing.Point(140, 235)
        Me.txtQSOX.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtQSOX.Multiline = True
        Me.txtQSOX.Name = "txtQSOX"
        Me.txtQSOX.Size = New System.Drawing.Size(81, 22)
        Me.txtQSOX.TabIndex = 14
        '
        'txtSWLX
        '
        Me.txtSWLX.Location = New System.Drawing.Point(140, 265)
        Me.txtSWLX.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtSWLX.Multiline = True
        Me.txtSWLX.Name = "txtSWLX"
        Me.txtSWLX.Size = New System.Drawing.Size(81, 22)
        Me.txtSWLX.TabIndex = 15
        '
        'txtPSEX
        '
        Me.txtPSEX.Location = New System.Drawing.Point(140, 289)
        Me.txtPSEX.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtPSEX.Multiline = True
        Me.txtPSEX.Name = "txtPSEX"
        Me.txtPSEX.Size = New System.Drawing.Size(81, 22)
        Me.txtPSEX.TabIndex = 16
        '
        'txtTNXX
        '
        Me.txtTNXX.Location = New System.Drawing.Point(140, 315)
        Me.txtTNXX.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtTNXX.Multiline = True
        Me.txtTNXX.Name = "txtTNXX"
        Me.txtTNXX.Size = New System.Drawing.Size(81, 22)
        Me.txtTNXX.TabIndex = 17
        '
        'txtRfzY
        '
        Me.txtRfzY.Location = New System.Drawing.Point(241, 69)
        Me.txtRfzY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtRfzY.Multiline = True
        Me.txtRfzY.Name = "txtRfzY"
        Me.txtRfzY.Size = New System.Drawing.Size(81, 22)
        Me.txtRfzY.TabIndex = 18
        '
        'txtDatY
        '
        Me.txtDatY.Location = New System.Drawing.Point(241, 96)
        Me.txtDatY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtDatY.Multiline = True
        Me.txtDatY.Name = "txtDatY"
        Me.txtDatY.Size = New System.Drawing.Size(81, 22)
        Me.txtDatY.TabIndex = 19
        '
        'txtZeitY
        '
        Me.txtZeitY.Location = New System.Drawing.Point(241, 121)
        Me.txtZeitY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtZeitY.Multiline = True
        Me.txtZeitY.Name = "txtZeitY"
        Me.txtZeitY.Size = New System.Drawing.Size(81, 22)
        Me.txtZeitY.TabIndex = 20
        '
        'txtModY
        '
        Me.txtModY.Location = New System.Drawing.Point(241, 147)
        Me.txtModY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtModY.Multiline = True
        Me.txtModY.Name = "txtModY"
        Me.txtModY.Size = New System.Drawing.Size(81, 22)
        Me.txtModY.TabIndex = 21
        '
        'txtFrqY
        '
        Me.txtFrqY.Location = New System.Drawing.Point(241, 177)
        Me.txtFrqY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtFrqY.Multiline = True
        Me.txtFrqY.Name = "txtFrqY"
        Me.txtFrqY.Size = New System.Drawing.Size(81, 22)
        Me.txtFrqY.TabIndex = 22
        '
        'txtQSOY
        '
        Me.txtQSOY.Location = New System.Drawing.Point(241, 235)
        Me.txtQSOY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtQSOY.Multiline = True
        Me.txtQSOY.Name = "txtQSOY"
        Me.txtQSOY.Size = New System.Drawing.Size(81, 22)
        Me.txtQSOY.TabIndex = 23
        '
        'txtSWLY
        '
        Me.txtSWLY.Location = New System.Drawing.Point(241, 262)
        Me.txtSWLY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtSWLY.Multiline = True
        Me.txtSWLY.Name = "txtSWLY"
        Me.txtSWLY.Size = New System.Drawing.Size(81, 22)
        Me.txtSWLY.TabIndex = 24
        '
        'txtPSEY
        '
        Me.txtPSEY.Location = New System.Drawing.Point(241, 289)
        Me.txtPSEY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtPSEY.Multiline = True
        Me.txtPSEY.Name = "txtPSEY"
        Me.txtPSEY.Size = New System.Drawing.Size(81, 22)
        Me.txtPSEY.TabIndex = 25
        '
        'txtTNXY
        '
        Me.txtTNXY.Location = New System.Drawing.Point(241, 315)
        Me.txtTNXY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtTNXY.Multiline = True
        Me.txtTNXY.Name = "txtTNXY"
        Me.txtTNXY.Size = New System.Drawing.Size(81, 22)
        Me.txtTNXY.TabIndex = 26
        '
        'cmdLaden
        '
        Me.cmdLaden.Location = New System.Drawing.Point(121, 536)
        Me.cmdLaden.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdLaden.Name = "cmdLaden"
        Me.cmdLaden.Size = New System.Drawing.Size(100, 27)
        Me.cmdLaden.TabIndex = 45
        Me.cmdLaden.Text = "Laden"
        Me.cmdLaden.UseVisualStyleBackColor = True
        '
        'cmdSpeichern
        '
        Me.cmdSpeichern.Location = New System.Drawing.Point(311, 536)
        Me.cmdSpeichern.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdSpeichern.Name = "cmdSpeichern"
        Me.cmdSpeichern.Size = New System.Drawing.Size(100, 27)
        Me.cmdSpeichern.TabIndex = 46
        Me.cmdSpeichern.Text = "Speichern"
        Me.cmdSpeichern.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(492, 536)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(100, 27)
        Me.cmdOK.TabIndex = 47
        Me.cmdOK.Text = "Übernehmen"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 49)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 15)
        Me.Label1.TabIndex = 48
        Me.Label1.Text = "Drucken"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(152, 49)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 15)
        Me.Label2.TabIndex = 49
        Me.Label2.Text = "nach rechts"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(255, 50)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 15)
        Me.Label3.TabIndex = 50
        Me.Label3.Text = "nach unten"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkTxt1
        '
        Me.chkTxt1.AutoSize = True
        Me.chkTxt1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTxt1.Location = New System.Drawing.Point(11, 403)
        Me.chkTxt1.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkTxt1.MinimumSize = New System.Drawing.Size(93, 0)
        Me.chkTxt1.Name = "chkTxt1"
        Me.chkTxt1.Size = New System.Drawing.Size(93, 19)
        Me.chkTxt1.TabIndex = 53
        Me.chkTxt1.Text = "Text1"
        Me.chkTxt1.UseVisualStyleBackColor = True
        '
        'chkTxt2
        '
        Me.chkTxt2.AutoSize = True
        Me.chkTxt2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTxt2.Location = New System.Drawing.Point(11, 429)
        Me.chkTxt2.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkTxt2.MinimumSize = New System.Drawing.Size(93, 0)
        Me.chkTxt2.Name = "chkTxt2"
        Me.chkTxt2.Size = New System.Drawing.Size(93, 19)
        Me.chkTxt2.TabIndex = 54
        Me.chkTxt2.Text = "Text2"
        Me.chkTxt2.UseVisualStyleBackColor = True
        '
        'txtTex1X
        '
        Me.txtTex1X.Location = New System.Drawing.Point(139, 399)
        Me.txtTex1X.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtTex1X.Multiline = True
        Me.txtTex1X.Name = "txtTex1X"
        Me.txtTex1X.Size = New System.Drawing.Size(81, 22)
        Me.txtTex1X.TabIndex = 55
        '
        'txtTxt2X
        '
        Me.txtTxt2X.Location = New System.Drawing.Point(140, 427)
        Me.txtTxt2X.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtTxt2X.Multiline = True
        Me.txtTxt2X.Name = "txtTxt2X"
        Me.txtTxt2X.Size = New System.Drawing.Size(81, 22)
        Me.txtTxt2X.TabIndex = 56
        '
        'txtTxt1Y
        '
        Me.txtTxt1Y.Location = New System.Drawing.Point(241, 400)
        Me.txtTxt1Y.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtTxt1Y.Multiline = True
        Me.txtTxt1Y.Name = "txtTxt1Y"
        Me.txtTxt1Y.Size = New System.Drawing.Size(81, 22)
        Me.txtTxt1Y.TabIndex = 57
        '
        'txtTXt2Y
        '
        Me.txtTXt2Y.Location = New System.Drawing.Point(241, 426)
        Me.txtTXt2Y.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtTXt2Y.Multiline = True
        Me.txtTXt2Y.Name = "txtTXt2Y"
        Me.txtTXt2Y.Size = New System.Drawing.Size(81, 22)
        Me.txtTXt2Y.TabIndex = 58
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 465)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 15)
        Me.Label6.TabIndex = 65
        Me.Label6.Text = "Text1"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 503)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 15)
        Me.Label7.TabIndex = 66
        Me.Label7.Text = "Text2"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'cmdRfzColor
        '
        Me.cmdRfzColor.Location = New System.Drawing.Point(657, 68)
        Me.cmdRfzColor.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdRfzColor.Name = "cmdRfzColor"
        Me.cmdRfzColor.Size = New System.Drawing.Size(52, 27)
        Me.cmdRfzColor.TabIndex = 68
        Me.cmdRfzColor.Text = "Farbe"
        Me.cmdRfzColor.UseVisualStyleBackColor = True
        '
        'cmdDatColor
        '
        Me.cmdDatColor.Location = New System.Drawing.Point(657, 90)
        Me.cmdDatColor.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdDatColor.Name = "cmdDatColor"
        Me.cmdDatColor.Size = New System.Drawing.Size(52, 301)
        Me.cmdDatColor.TabIndex = 79
        Me.cmdDatColor.Text = "Farbe"
        Me.cmdDatColor.UseVisualStyleBackColor = True
        '
        'cmdTxt1Color
        '
        Me.cmdTxt1Color.Location = New System.Drawing.Point(657, 395)
        Me.cmdTxt1Color.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdTxt1Color.Name = "cmdTxt1Color"
        Me.cmdTxt1Color.Size = New System.Drawing.Size(52, 27)
        Me.cmdTxt1Color.TabIndex = 87
        Me.cmdTxt1Color.Text = "Farbe"
        Me.cmdTxt1Color.UseVisualStyleBackColor = True
        '
        'cmdTxt2Color
        '
        Me.cmdTxt2Color.Location = New System.Drawing.Point(657, 421)
        Me.cmdTxt2Color.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.cmdTxt2Color.Name = "cmdTxt2Color"
        Me.cmdTxt2Color.Size = New System.Drawing.Size(52, 27)
        Me.cmdTxt2Color.TabIndex = 88
        Me.cmdTxt2Color.Text = "Farbe"
        Me.cmdTxt2Color.UseVisualStyleBackColor = True
        '
        'txtRfzFont
        '
        Me.txtRfzFont.Location = New System.Drawing.Point(355, 68)
        Me.txtRfzFont.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtRfzFont.Multiline = True
        Me.txtRfzFont.Name = "txtRfzFont"
        Me.txtRfzFont.Size = New System.Drawing.Size(294, 22)
        Me.txtRfzFont.TabIndex = 89
        '
        'txtText1Font
        '
        Me.txtText1Font.Location = New System.Drawing.Point(355, 399)
        Me.txtText1Font.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtText1Font.Multiline = True
        Me.txtText1Font.Name = "txtText1Font"
        Me.txtText1Font.Size = New System.Drawing.Size(294, 22)
        Me.txtText1Font.TabIndex = 98
        '
        'txtText2Font
        '
        Me.txtText2Font.Location = New System.Drawing.Point(355, 426)
        Me.txtText2Font.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtText2Font.Multiline = True
        Me.txtText2Font.Name = "txtText2Font"
        Me.txtText2Font.Size = New System.Drawing.Size(294, 22)
        Me.txtText2Font.TabIndex = 99
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(475, 49)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 15)
        Me.Label4.TabIndex = 100
        Me.Label4.Text = "Schrift"
        '
        'txtDatenFont
        '
        Me.txtDatenFont.Location = New System.Drawing.Point(355, 207)
        Me.txtDatenFont.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtDatenFont.Multiline = True
        Me.txtDatenFont.Name = "txtDatenFont"
        Me.txtDatenFont.Size = New System.Drawing.Size(294, 22)
        Me.txtDatenFont.TabIndex = 106
        '
        'txtRSTY
        '
        Me.txtRSTY.Location = New System.Drawing.Point(241, 207)
        Me.txtRSTY.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtRSTY.Multiline = True
        Me.txtRSTY.Name = "txtRSTY"
        Me.txtRSTY.Size = New System.Drawing.Size(81, 22)
        Me.txtRSTY.TabIndex = 103
        '
        'txtRSTX
        '
        Me.txtRSTX.Location = New System.Drawing.Point(140, 209)
        Me.txtRSTX.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.txtRSTX.Multiline = True
        Me.txtRSTX.Name = "txtRSTX"
        Me.txtRSTX.Size = New System.Drawing.Size(81, 22)
        Me.txtRSTX.TabIndex = 102
        '
        'chkRST
        '
        Me.chkRST.AutoSize = True
        Me.chkRST.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRST.Location = New System.Drawing.Point(11, 211)
        Me.chkRST.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.chkRST.MinimumSize = New System.Drawing.Size(93, 0)
        Me.chkRST.Name = "chkRST"
        Me.chkRST.Size = New System.Drawing.Size(93, 19)
        Me.chkRST.TabIndex = 101
        Me.chkRST.Text = "RST"
        Me.chkRST.UseVisualStyleBackColor = True
        '
        'txtmobilX
        '
        Me.txtmobilX.Location = New System.Drawing.Point(140, 343)
        Me.txtmobilX.Name = "txtmobilX"
        Me.txtmobilX.Size = New System.Drawing.Size(81, 23)
        Me.txtmobilX.TabIndex = 107
        '
        'txtMobilY
        '
        Me.txtMobilY.Location = New System.Drawing.Point(241, 343)
        Me.txtMobilY.Name = "txtMobilY"
        Me.txtMobilY.Size = New System.Drawing.Size(81, 23)
        Me.txtMobilY.TabIndex = 108
        '
        'txtPortabelX
        '
        Me.txtPortabelX.Location = New System.Drawing.Point(140, 372)
        Me.txtPortabelX.Name = "txtPortabelX"
        Me.txtPortabelX.Size = New System.Drawing.Size(81, 23)
        Me.txtPortabelX.TabIndex = 109
        '
        'txtportabelY
        '
        Me.txtportabelY.Location = New System.Drawing.Point(241, 372)
        Me.txtportabelY.Name = "txtportabelY"
        Me.txtportabelY.Size = New System.Drawing.Size(81, 23)
        Me.txtportabelY.TabIndex = 110
        '
        'chkmobil
        '
        Me.chkmobil.AutoSize = True
        Me.chkmobil.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkmobil.Location = New System.Drawing.Point(11, 347)
        Me.chkmobil.Name = "chkmobil"
        Me.chkmobil.Size = New System.Drawing.Size(93, 19)
        Me.chkmobil.TabIndex = 111
        Me.chkmobil.Text = "Mobil            "
        Me.chkmobil.UseVisualStyleBackColor = True
        '
        'chkPortabel
        '
        Me.chkPortabel.AutoSize = True
        Me.chkPortabel.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPortabel.Location = New System.Drawing.Point(11, 372)
        Me.chkPortabel.Name = "chkPortabel"
        Me.chkPortabel.Size = New System.Drawing.Size(94, 19)
        Me.chkPortabel.TabIndex = 112
        Me.chkPortabel.Text = "Portabel        "
        Me.chkPortabel.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(657, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 15)
        Me.Label5.TabIndex = 113
        Me.Label5.Text = "Farbe"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(161, 18)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(84, 17)
        Me.Label8.TabIndex = 114
        Me.Label8.Text = "Layoutname"
        '
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(259, 15)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(257, 29)
        Me.txtName.TabIndex = 115
        '
        'txtText1
        '
        Me.txtText1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.txtText1.FormattingEnabled = True
        Me.txtText1.Items.AddRange(New Object() {"Operator", "MySig", "MySigInfo", "MyGrid"})
        Me.txtText1.Location = New System.Drawing.Point(139, 457)
        Me.txtText1.Name = "txtText1"
        Me.txtText1.Size = New System.Drawing.Size(511, 23)
        Me.txtText1.TabIndex = 116
        '
        'txtText2
        '
        Me.txtText2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.txtText2.FormattingEnabled = True
        Me.txtText2.Items.AddRange(New Object() {"Operator", "MySig", "MySigInfo", "MyGrid"})
        Me.txtText2.Location = New System.Drawing.Point(140, 495)
        Me.txtText2.Name = "txtText2"
        Me.txtText2.Size = New System.Drawing.Size(510, 23)
        Me.txtText2.TabIndex = 117
        '
        'frmKartendaten
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(796, 584)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtText2)
        Me.Controls.Add(Me.txtText1)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.chkPortabel)
        Me.Controls.Add(Me.chkmobil)
        Me.Controls.Add(Me.txtportabelY)
        Me.Controls.Add(Me.txtPortabelX)
        Me.Controls.Add(Me.txtMobilY)
        Me.Controls.Add(Me.txtmobilX)
        Me.Controls.Add(Me.txtDatenFont)
        Me.Controls.Add(Me.txtRSTY)
        Me.Controls.Add(Me.txtRSTX)
        Me.Controls.Add(Me.chkRST)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtText2Font)
        Me.Controls.Add(Me.txtText1Font)
        Me.Controls.Add(Me.txtRfzFont)
        Me.Controls.Add(Me.cmdTxt2Color)
        Me.Controls.Add(Me.cmdTxt1Color)
        Me.Controls.Add(Me.cmdDatColor)
        Me.Controls.Add(Me.cmdRfzColor)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtTXt2Y)
        Me.Controls.Add(Me.txtTxt1Y)
        Me.Controls.Add(Me.txtTxt2X)
        Me.Controls.Add(Me.txtTex1X)
        Me.Controls.Add(Me.chkTxt2)
        Me.Controls.Add(Me.chkTxt1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdSpeichern)
        Me.Controls.Add(Me.cmdLaden)
        Me.Controls.Add(Me.txtTNXY)
        Me.Controls.Add(Me.txtPSEY)
        Me.Controls.Add(Me.txtSWLY)
        Me.Controls.Add(Me.txtQSOY)
        Me.Controls.Add(Me.txtFrqY)
        Me.Controls.Add(Me.txtModY)
        Me.Controls.Add(Me.txtZeitY)
        Me.Controls.Add(Me.txtDatY)
        Me.Controls.Add(Me.txtRfzY)
        Me.Controls.Add(Me.txtTNXX)
        Me.Controls.Add(Me.txtPSEX)
        Me.Controls.Add(Me.txtSWLX)
        Me.Controls.Add(Me.txtQSOX)
        Me.Controls.Add(Me.txtFrqX)
        Me.Controls.Add(Me.txtModX)
        Me.Controls.Add(Me.txtZeitX)
        Me.Controls.Add(Me.txtDatX)
        Me.Controls.Add(Me.txtRfzX)
        Me.Controls.Add(Me.chkTNX)
        Me.Controls.Add(Me.chkPSE)
        Me.Controls.Add(Me.chkSWL)
        Me.Controls.Add(Me.chkQSO)
        Me.Controls.Add(Me.chkFrq)
        Me.Controls.Add(Me.chkMod)
        Me.Controls.Add(Me.chkZeit)
        Me.Controls.Add(Me.chkDat)
        Me.Controls.Add(Me.chkRfz)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Margin = New System.Windows.Forms.Padding(4, 3, 4, 3)
        Me.MinimizeBox = False
        Me.Name = "frmKartendaten"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "KartenLayout"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkRfz As CheckBox
    Friend WithEvents chkDat As CheckBox
    Friend WithEvents chkZeit As CheckBox
    Friend WithEvents chkMod As CheckBox
    Friend WithEvents chkFrq As CheckBox
    Friend WithEvents chkQSO As CheckBox
    Friend WithEvents chkSWL As CheckBox
    Friend WithEvents chkPSE As CheckBox
    Friend WithEvents chkTNX As CheckBox
    Friend WithEvents txtRfzX As TextBox
    Friend WithEvents txtDatX As TextBox
    Friend WithEvents txtZeitX As TextBox
    Friend WithEvents txtModX As TextBox
    Friend WithEvents txtFrqX As TextBox
    Friend WithEvents txtQSOX As TextBox
    Friend WithEvents txtSWLX As TextBox
    Friend WithEvents txtPSEX As TextBox
    Friend WithEvents txtTNXX As TextBox
    Friend WithEvents txtRfzY As TextBox
    Friend WithEvents txtDatY As TextBox
    Friend WithEvents txtZeitY As TextBox
    Friend WithEvents txtModY As TextBox
    Friend WithEvents txtFrqY As TextBox
    Friend WithEvents txtQSOY As TextBox
    Friend WithEvents txtSWLY As TextBox
    Friend WithEvents txtPSEY As TextBox
    Friend WithEvents txtTNXY As TextBox
    Friend WithEvents cmdLaden As Button
    Friend WithEvents cmdSpeichern As Button
    Friend WithEvents cmdOK As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents chkTxt1 As CheckBox
    Friend WithEvents chkTxt2 As CheckBox
    Friend WithEvents txtTex1X As TextBox
    Friend WithEvents txtTxt2X As TextBox
    Friend WithEvents txtTxt1Y As TextBox
    Friend WithEvents txtTXt2Y As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents ColorDialog1 As ColorDialog
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents cmdRfzColor As Button
    Friend WithEvents cmdDatColor As Button
    Friend WithEvents cmdTxt1Color As Button
    Friend WithEvents cmdTxt2Color As Button
    Friend WithEvents txtRfzFont As TextBox
    Friend WithEvents txtDatFont As TextBox
    Friend WithEvents txtZeitFont As TextBox
    Friend WithEvents txtModFont As TextBox
    Friend WithEvents txtFrqFont As TextBox
    Friend WithEvents txtQSOFont As TextBox
    Friend WithEvents txtSWLFont As TextBox
    Friend WithEvents txtPSEFont As TextBox
    Friend WithEvents txtTNXFont As TextBox
    Friend WithEvents txtText1Font As TextBox
    Friend WithEvents txtText2Font As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtDatenFont As TextBox
    Friend WithEvents txtRSTY As TextBox
    Friend WithEvents txtRSTX As TextBox
    Friend WithEvents chkRST As CheckBox
    Friend WithEvents txtmobilX As TextBox
    Friend WithEvents txtMobilY As TextBox
    Friend WithEvents txtPortabelX As TextBox
    Friend WithEvents txtportabelY As TextBox
    Friend WithEvents chkmobil As CheckBox
    Friend WithEvents chkPortabel As CheckBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtName As TextBox
    Friend WithEvents txtText1 As ComboBox
    Friend WithEvents txtText2 As ComboBox
End Class
