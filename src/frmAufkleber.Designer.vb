<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmAufkleber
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
        Button1 = New Button()
        Button2 = New Button()
        Button3 = New Button()
        Button4 = New Button()
        Button5 = New Button()
        Button6 = New Button()
        Button7 = New Button()
        Button8 = New Button()
        Button9 = New Button()
        Button10 = New Button()
        Button11 = New Button()
        Button12 = New Button()
        Button13 = New Button()
        Button14 = New Button()
        Button15 = New Button()
        Button16 = New Button()
        Button17 = New Button()
        Button18 = New Button()
        Button19 = New Button()
        Button20 = New Button()
        Button21 = New Button()
        cmdOK = New Button()
        SuspendLayout()
        ' 
        ' Button1
        ' 
        Button1.BackColor = Color.DarkGray
        Button1.Location = New Point(0, 0)
        Button1.Margin = New Padding(4, 3, 4, 3)
        Button1.Name = "Button1"
        Button1.Size = New Size(82, 46)
        Button1.TabIndex = 0
        Button1.UseVisualStyleBackColor = False
        ' 
        ' Button2
        ' 
        Button2.Location = New Point(78, 0)
        Button2.Margin = New Padding(4, 3, 4, 3)
        Button2.Name = "Button2"
        Button2.Size = New Size(82, 46)
        Button2.TabIndex = 1
        Button2.UseVisualStyleBackColor = True
        ' 
        ' Button3
        ' 
        Button3.Location = New Point(156, 0)
        Button3.Margin = New Padding(4, 3, 4, 3)
        Button3.Name = "Button3"
        Button3.Size = New Size(82, 46)
        Button3.TabIndex = 2
        Button3.UseVisualStyleBackColor = True
        ' 
        ' Button4
        ' 
        Button4.Location = New Point(0, 43)
        Button4.Margin = New Padding(4, 3, 4, 3)
        Button4.Name = "Button4"
        Button4.Size = New Size(82, 46)
        Button4.TabIndex = 3
        Button4.UseVisualStyleBackColor = True
        ' 
        ' Button5
        ' 
        Button5.Location = New Point(78, 43)
        Button5.Margin = New Padding(4, 3, 4, 3)
        Button5.Name = "Button5"
        Button5.Size = New Size(82, 46)
        Button5.TabIndex = 4
        Button5.UseVisualStyleBackColor = True
        ' 
        ' Button6
        ' 
        Button6.Location = New Point(156, 43)
        Button6.Margin = New Padding(4, 3, 4, 3)
        Button6.Name = "Button6"
        Button6.Size = New Size(82, 46)
        Button6.TabIndex = 5
        Button6.UseVisualStyleBackColor = True
        ' 
        ' Button7
        ' 
        Button7.Location = New Point(0, 85)
        Button7.Margin = New Padding(4, 3, 4, 3)
        Button7.Name = "Button7"
        Button7.Size = New Size(82, 46)
        Button7.TabIndex = 6
        Button7.UseVisualStyleBackColor = True
        ' 
        ' Button8
        ' 
        Button8.Location = New Point(78, 85)
        Button8.Margin = New Padding(4, 3, 4, 3)
        Button8.Name = "Button8"
        Button8.Size = New Size(82, 46)
        Button8.TabIndex = 7
        Button8.UseVisualStyleBackColor = True
        ' 
        ' Button9
        ' 
        Button9.Location = New Point(156, 85)
        Button9.Margin = New Padding(4, 3, 4, 3)
        Button9.Name = "Button9"
        Button9.Size = New Size(82, 46)
        Button9.TabIndex = 8
        Button9.UseVisualStyleBackColor = True
        ' 
        ' Button10
        ' 
        Button10.Location = New Point(0, 128)
        Button10.Margin = New Padding(4, 3, 4, 3)
        Button10.Name = "Button10"
        Button10.Size = New Size(82, 46)
        Button10.TabIndex = 9
        Button10.UseVisualStyleBackColor = True
        ' 
        ' Button11
        ' 
        Button11.Location = New Point(78, 128)
        Button11.Margin = New Padding(4, 3, 4, 3)
        Button11.Name = "Button11"
        Button11.Size = New Size(82, 46)
        Button11.TabIndex = 10
        Button11.UseVisualStyleBackColor = True
        ' 
        ' Button12
        ' 
        Button12.Location = New Point(156, 128)
        Button12.Margin = New Padding(4, 3, 4, 3)
        Button12.Name = "Button12"
        Button12.Size = New Size(82, 46)
        Button12.TabIndex = 11
        Button12.UseVisualStyleBackColor = True
        ' 
        ' Button13
        ' 
        Button13.Location = New Point(0, 170)
        Button13.Margin = New Padding(4, 3, 4, 3)
        Button13.Name = "Button13"
        Button13.Size = New Size(82, 46)
        Button13.TabIndex = 12
        Button13.UseVisualStyleBackColor = True
        ' 
        ' Button14
        ' 
        Button14.Location = New Point(78, 170)
        Button14.Margin = New Padding(4, 3, 4, 3)
        Button14.Name = "Button14"
        Button14.Size = New Size(82, 46)
        Button14.TabIndex = 13
        Button14.UseVisualStyleBackColor = True
        ' 
        ' Button15
        ' 
        Button15.Location = New Point(156, 170)
        Button15.Margin = New Padding(4, 3, 4, 3)
        Button15.Name = "Button15"
        Button15.Size = New Size(82, 46)
        Button15.TabIndex = 14
        Button15.UseVisualStyleBackColor = True
        ' 
        ' Button16
        ' 
        Button16.Location = New Point(0, 212)
        Button16.Margin = New Padding(4, 3, 4, 3)
        Button16.Name = "Button16"
        Button16.Size = New Size(82, 46)
        Button16.TabIndex = 15
        Button16.UseVisualStyleBackColor = True
        ' 
        ' Button17
        ' 
        Button17.Location = New Point(78, 212)
        Button17.Margin = New Padding(4, 3, 4, 3)
        Button17.Name = "Button17"
        Button17.Size = New Size(82, 46)
        Button17.TabIndex = 16
        Button17.UseVisualStyleBackColor = True
        ' 
        ' Button18
        ' 
        Button18.Location = New Point(156, 212)
        Button18.Margin = New Padding(4, 3, 4, 3)
        Button18.Name = "Button18"
        Button18.Size = New Size(82, 46)
        Button18.TabIndex = 17
        Button18.UseVisualStyleBackColor = True
        ' 
        ' Button19
        ' 
        Button19.Location = New Point(0, 254)
        Button19.Margin = New Padding(4, 3, 4, 3)
        Button19.Name = "Button19"
        Button19.Size = New Size(82, 46)
        Button19.TabIndex = 18
        Button19.UseVisualStyleBackColor = True
        ' 
        ' Button20
        ' 
        Button20.Location = New Point(78, 254)
        Button20.Margin = New Padding(4, 3, 4, 3)
        Button20.Name = "Button20"
        Button20.Size = New Size(82, 46)
        Button20.TabIndex = 19
        Button20.UseVisualStyleBackColor = True
        ' 
        ' Button21
        ' 
        Button21.Location = New Point(156, 254)
        Button21.Margin = New Padding(4, 3, 4, 3)
        Button21.Name = "Button21"
        Button21.Size = New Size(82, 46)
        Button21.TabIndex = 20
        Button21.UseVisualStyleBackColor = True
        ' 
        ' cmdOK
        ' 
        cmdOK.Location = New Point(78, 323)
        cmdOK.Margin = New Padding(4, 3, 4, 3)
        cmdOK.Name = "cmdOK"
        cmdOK.Size = New Size(82, 27)
        cmdOK.TabIndex = 21
        cmdOK.Text = "OK"
        cmdOK.UseVisualStyleBackColor = True
        ' 
        ' frmAufkleber
        ' 
        AutoScaleDimensions = New SizeF(7F, 15F)
        AutoScaleMode = AutoScaleMode.Font
        BackColor = SystemColors.Control
        ClientSize = New Size(237, 363)
        ControlBox = False
        Controls.Add(cmdOK)
        Controls.Add(Button21)
        Controls.Add(Button20)
        Controls.Add(Button19)
        Controls.Add(Button18)
        Controls.Add(Button17)
        Controls.Add(Button16)
        Controls.Add(Button15)
        Controls.Add(Button14)
        Controls.Add(Button13)
        Controls.Add(Button12)
        Controls.Add(Button11)
        Controls.Add(Button10)
        Controls.Add(Button9)
        Controls.Add(Button8)
        Controls.Add(Button7)
        Controls.Add(Button6)
        Controls.Add(Button5)
        Controls.Add(Button4)
        Controls.Add(Button3)
        Controls.Add(Button2)
        Controls.Add(Button1)
        FormBorderStyle = FormBorderStyle.Fixed3D
        Margin = New Padding(4, 3, 4, 3)
        Name = "frmAufkleber"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Startaufkleber festlegen"
        ResumeLayout(False)
    End Sub

    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Button18 As Button
    Friend WithEvents Button19 As Button
    Friend WithEvents Button20 As Button
    Friend WithEvents Button21 As Button
    Friend WithEvents cmdOK As Button
End Class
