<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Start
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        cmdKarte = New Button()
        cmdAufkleber = New Button()
        cmdAnzeige = New Button()
        cmdEnde = New Button()
        Label1 = New Label()
        OpenFileDialog1 = New OpenFileDialog()
        ComboBox1 = New ComboBox()
        Label2 = New Label()
        SuspendLayout()
        ' 
        ' cmdKarte
        ' 
        cmdKarte.BackColor = Color.DodgerBlue
        cmdKarte.Location = New Point(12, 120)
        cmdKarte.Name = "cmdKarte"
        cmdKarte.Size = New Size(129, 57)
        cmdKarte.TabIndex = 0
        cmdKarte.Text = "Karte"
        cmdKarte.UseVisualStyleBackColor = False
        ' 
        ' cmdAufkleber
        ' 
        cmdAufkleber.BackColor = Color.DodgerBlue
        cmdAufkleber.Location = New Point(147, 120)
        cmdAufkleber.Name = "cmdAufkleber"
        cmdAufkleber.Size = New Size(129, 57)
        cmdAufkleber.TabIndex = 1
        cmdAufkleber.Text = "Aufkleber"
        cmdAufkleber.UseVisualStyleBackColor = False
        ' 
        ' cmdAnzeige
        ' 
        cmdAnzeige.BackColor = Color.DodgerBlue
        cmdAnzeige.Location = New Point(282, 120)
        cmdAnzeige.Name = "cmdAnzeige"
        cmdAnzeige.Size = New Size(129, 57)
        cmdAnzeige.TabIndex = 2
        cmdAnzeige.Text = "Anzeige"
        cmdAnzeige.UseVisualStyleBackColor = False
        ' 
        ' cmdEnde
        ' 
        cmdEnde.BackColor = Color.DodgerBlue
        cmdEnde.Location = New Point(417, 120)
        cmdEnde.Name = "cmdEnde"
        cmdEnde.Size = New Size(129, 57)
        cmdEnde.TabIndex = 3
        cmdEnde.Text = "Ende"
        cmdEnde.UseVisualStyleBackColor = False
        ' 
        ' Label1
        ' 
        Label1.Font = New Font("Segoe UI", 12F, FontStyle.Bold, GraphicsUnit.Point, CByte(0))
        Label1.ForeColor = Color.Yellow
        Label1.Location = New Point(135, 32)
        Label1.Name = "Label1"
        Label1.Size = New Size(459, 66)
        Label1.TabIndex = 4
        Label1.Text = "Wilkommen beim Druckprogramm für QSL- Karten. Wählen Sie bitte eine Fuktion"
        Label1.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' OpenFileDialog1
        ' 
        OpenFileDialog1.FileName = "OpenFileDialog1"
        ' 
        ' ComboBox1
        ' 
        ComboBox1.FormattingEnabled = True
        ComboBox1.Location = New Point(566, 154)
        ComboBox1.Name = "ComboBox1"
        ComboBox1.Size = New Size(192, 23)
        ComboBox1.TabIndex = 5
        ' 
        ' Label2
        ' 
        Label2.AutoSize = True
        Label2.ForeColor = Color.Yellow
        Label2.Location = New Point(601, 120)
        Label2.Name = "Label2"
        Label2.Size = New Size(107, 15)
        Label2.TabIndex = 6
        Label2.Text = "Drucker auswählen"
        ' 
        ' Start
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = Color.MediumBlue
        BackgroundImageLayout = ImageLayout.Stretch
        ClientSize = New Size(770, 189)
        ControlBox = False
        Controls.Add(Label2)
        Controls.Add(ComboBox1)
        Controls.Add(Label1)
        Controls.Add(cmdEnde)
        Controls.Add(cmdAnzeige)
        Controls.Add(cmdAufkleber)
        Controls.Add(cmdKarte)
        ForeColor = Color.Khaki
        FormBorderStyle = FormBorderStyle.Fixed3D
        MaximizeBox = False
        MinimizeBox = False
        Name = "Start"
        StartPosition = FormStartPosition.CenterScreen
        Text = "QSL Karte ausfüllen"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents cmdKarte As Button
    Friend WithEvents cmdAufkleber As Button
    Friend WithEvents cmdAnzeige As Button
    Friend WithEvents cmdEnde As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents ComboBox1 As ComboBox
    Friend WithEvents Label2 As Label
End Class
