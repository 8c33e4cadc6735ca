<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Karte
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
        Me.Abbruch = New System.Windows.Forms.Button()
        Me.cmdDrucken = New System.Windows.Forms.Button()
        Me.cmdEinstellungg = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.radFreq = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Kartendruck = New System.Drawing.Printing.PrintDocument()
        Me.SuspendLayout()
        '
        'Abbruch
        '
        Me.Abbruch.Location = New System.Drawing.Point(380, 132)
        Me.Abbruch.Name = "Abbruch"
        Me.Abbruch.Size = New System.Drawing.Size(121, 35)
        Me.Abbruch.TabIndex = 0
        Me.Abbruch.Text = "Abbruch"
        Me.Abbruch.UseVisualStyleBackColor = True
        '
        'cmdDrucken
        '
        Me.cmdDrucken.Location = New System.Drawing.Point(213, 132)
        Me.cmdDrucken.Name = "cmdDrucken"
        Me.cmdDrucken.Size = New System.Drawing.Size(122, 35)
        Me.cmdDrucken.TabIndex = 1
        Me.cmdDrucken.Text = "Drucken"
        Me.cmdDrucken.UseVisualStyleBackColor = True
        '
        'cmdEinstellungg
        '
        Me.cmdEinstellungg.Location = New System.Drawing.Point(46, 132)
        Me.cmdEinstellungg.Name = "cmdEinstellungg"
        Me.cmdEinstellungg.Size = New System.Drawing.Size(120, 35)
        Me.cmdEinstellungg.TabIndex = 2
        Me.cmdEinstellungg.Text = "Einstellungen"
        Me.cmdEinstellungg.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(46, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 15)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Label1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(46, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 15)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Label2"
        '
        'radFreq
        '
        Me.radFreq.AutoSize = True
        Me.radFreq.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.radFreq.Location = New System.Drawing.Point(380, 23)
        Me.radFreq.Name = "radFreq"
        Me.radFreq.Size = New System.Drawing.Size(73, 19)
        Me.radFreq.TabIndex = 5
        Me.radFreq.TabStop = True
        Me.radFreq.Text = "Frequenz"
        Me.radFreq.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.RadioButton1.Location = New System.Drawing.Point(380, 48)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(73, 19)
        Me.RadioButton1.TabIndex = 6
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Band       "
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Kartendruck
        '
        '
        'Karte
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(547, 204)
        Me.ControlBox = False
        Me.Controls.Add(Me.RadioButton1)
        Me.Controls.Add(Me.radFreq)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdEinstellungg)
        Me.Controls.Add(Me.cmdDrucken)
        Me.Controls.Add(Me.Abbruch)
        Me.MaximizeBox = False
        Me.Name = "Karte"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Karte"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Abbruch As Button
    Friend WithEvents cmdDrucken As Button
    Friend WithEvents cmdEinstellungg As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents radFreq As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents Kartendruck As Printing.PrintDocument
End Class
