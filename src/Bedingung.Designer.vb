<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Bedingung
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Label1 = New Label()
        cmdAkzeptieren = New Button()
        cmdAblehnen = New Button()
        SuspendLayout()
        ' 
        ' Label1
        ' 
        Label1.Location = New Point(12, 12)
        Label1.Name = "Label1"
        Label1.Size = New Size(460, 150)
        Label1.TabIndex = 0
        Label1.Text = "Nutzungsbedingungen" & vbCrLf & vbCrLf & "Dieses Programm druckt QSL-Karten und Adressaufkleber aus einem ADIF-Logbuch. " &
            "Es wird ohne Gewähr bereitgestellt. Für Fehldrucke, verbrauchtes Papier oder verlorene Daten wird keine Haftung übernommen. " &
            "Prüfen Sie Ihre Daten und Einstellungen vor dem Drucken." & vbCrLf & vbCrLf &
            "Mit ""Akzeptieren"" stimmen Sie diesen Bedingungen zu. Mit ""Ablehnen"" wird das Programm beendet."
        ' 
        ' cmdAkzeptieren
        ' 
        cmdAkzeptieren.Location = New Point(116, 175)
        cmdAkzeptieren.Name = "cmdAkzeptieren"
        cmdAkzeptieren.Size = New Size(120, 35)
        cmdAkzeptieren.TabIndex = 1
        cmdAkzeptieren.Text = "Akzeptieren"
        cmdAkzeptieren.UseVisualStyleBackColor = True
        ' 
        ' cmdAblehnen
        ' 
        cmdAblehnen.Location = New Point(248, 175)
        cmdAblehnen.Name = "cmdAblehnen"
        cmdAblehnen.Size = New Size(120, 35)
        cmdAblehnen.TabIndex = 2
        cmdAblehnen.Text = "Ablehnen"
        cmdAblehnen.UseVisualStyleBackColor = True
        ' 
        ' Bedingung
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(484, 222)
        ControlBox = False
        Controls.Add(cmdAblehnen)
        Controls.Add(cmdAkzeptieren)
        Controls.Add(Label1)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        Name = "Bedingung"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Nutzungsbedingungen"
        ResumeLayout(False)
    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents cmdAkzeptieren As Button
    Friend WithEvents cmdAblehnen As Button
End Class
