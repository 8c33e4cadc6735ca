Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono saves a setting that was never assigned as empty text, and a colour would then reload
        ' as Color.Empty; assigning each colour to itself makes it saved with its value.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            Me.RufzFarbe = Me.RufzFarbe
            Me.WerteFarbe = Me.WerteFarbe
            Me.Text1Farbe = Me.Text1Farbe
            Me.Text2Farbe = Me.Text2Farbe
        End Sub
    End Class
End Namespace
