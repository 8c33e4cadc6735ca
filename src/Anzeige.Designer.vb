<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Anzeige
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
        OpenFileDialog1 = New OpenFileDialog()
        TextBox1 = New TextBox()
        cmdLaden = New Button()
        cmdSpeichern = New Button()
        Button3 = New Button()
        SuspendLayout()
        ' 
        ' OpenFileDialog1
        ' 
        OpenFileDialog1.FileName = "OpenFileDialog1"
        ' 
        ' TextBox1
        ' 
        TextBox1.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left
        TextBox1.Location = New Point(2, 2)
        TextBox1.Multiline = True
        TextBox1.Name = "TextBox1"
        TextBox1.ScrollBars = ScrollBars.Vertical
        TextBox1.Size = New Size(841, 814)
        TextBox1.TabIndex = 0
        ' 
        ' cmdLaden
        ' 
        cmdLaden.Location = New Point(864, 368)
        cmdLaden.Name = "cmdLaden"
        cmdLaden.Size = New Size(75, 61)
        cmdLaden.TabIndex = 1
        cmdLaden.Text = "Neu Laden"
        cmdLaden.UseVisualStyleBackColor = True
        ' 
        ' cmdSpeichern
        ' 
        cmdSpeichern.Location = New Point(864, 462)
        cmdSpeichern.Name = "cmdSpeichern"
        cmdSpeichern.Size = New Size(75, 57)
        cmdSpeichern.TabIndex = 2
        cmdSpeichern.Text = "Speichern"
        cmdSpeichern.UseVisualStyleBackColor = True
        ' 
        ' Button3
        ' 
        Button3.Location = New Point(864, 560)
        Button3.Name = "Button3"
        Button3.Size = New Size(75, 61)
        Button3.TabIndex = 3
        Button3.Text = "Ende"
        Button3.UseVisualStyleBackColor = True
        ' 
        ' Anzeige
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(984, 861)
        ControlBox = False
        Controls.Add(Button3)
        Controls.Add(cmdSpeichern)
        Controls.Add(cmdLaden)
        Controls.Add(TextBox1)
        MaximizeBox = False
        MaximumSize = New Size(1000, 900)
        MinimizeBox = False
        MinimumSize = New Size(1000, 900)
        Name = "Anzeige"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Anzeige"
        ResumeLayout(False)
        PerformLayout()
    End Sub

    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents RichTextBox2 As RichTextBox
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents cmdLaden As Button
    Friend WithEvents cmdSpeichern As Button
    Friend WithEvents Button3 As Button
End Class
