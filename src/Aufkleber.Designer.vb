<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Aufkleber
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdFarbe = New System.Windows.Forms.Button()
        Me.cmdEinstellung = New System.Windows.Forms.Button()
        Me.cmdDrucken = New System.Windows.Forms.Button()
        Me.Abbruch = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.AufkleberDruck = New System.Drawing.Printing.PrintDocument()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(55, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Label1"
        '
        'cmdFarbe
        '
        Me.cmdFarbe.Location = New System.Drawing.Point(55, 114)
        Me.cmdFarbe.Name = "cmdFarbe"
        Me.cmdFarbe.Size = New System.Drawing.Size(141, 23)
        Me.cmdFarbe.TabIndex = 1
        Me.cmdFarbe.UseVisualStyleBackColor = True
        '
        'cmdEinstellung
        '
        Me.cmdEinstellung.Location = New System.Drawing.Point(55, 168)
        Me.cmdEinstellung.Name = "cmdEinstellung"
        Me.cmdEinstellung.Size = New System.Drawing.Size(141, 23)
        Me.cmdEinstellung.TabIndex = 2
        Me.cmdEinstellung.Text = "Start festlegen"
        Me.cmdEinstellung.UseVisualStyleBackColor = True
        '
        'cmdDrucken
        '
        Me.cmdDrucken.Location = New System.Drawing.Point(239, 149)
        Me.cmdDrucken.Name = "cmdDrucken"
        Me.cmdDrucken.Size = New System.Drawing.Size(75, 42)
        Me.cmdDrucken.TabIndex = 3
        Me.cmdDrucken.Text = "Drucken"
        Me.cmdDrucken.UseVisualStyleBackColor = True
        '
        'Abbruch
        '
        Me.Abbruch.Location = New System.Drawing.Point(357, 149)
        Me.Abbruch.Name = "Abbruch"
        Me.Abbruch.Size = New System.Drawing.Size(75, 42)
        Me.Abbruch.TabIndex = 4
        Me.Abbruch.Text = "Abbruch"
        Me.Abbruch.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(55, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "CallFarbe einstellen"
        '
        'AufkleberDruck
        '
        '
        'Aufkleber
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(487, 217)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Abbruch)
        Me.Controls.Add(Me.cmdDrucken)
        Me.Controls.Add(Me.cmdEinstellung)
        Me.Controls.Add(Me.cmdFarbe)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Aufkleber"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aufkleber"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents cmdFarbe As Button
    Friend WithEvents cmdEinstellung As Button
    Friend WithEvents cmdDrucken As Button
    Friend WithEvents Abbruch As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents AufkleberDruck As System.Drawing.Printing.PrintDocument
    Friend WithEvents ColorDialog1 As ColorDialog
End Class
