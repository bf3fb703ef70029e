Imports System.Drawing.Printing

Namespace My

    ''' <summary>
    ''' The print settings hold for the session only: under Mono, saving a PrinterSettings through
    ''' ApplicationSettingsBase throws (and then no other setting is written), or doubles user.config
    ''' on every save, so they are kept out of the stored settings and start from the defaults.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings

        Public Property Page_Settings As New PageSettings

        Public Property Printer_Settings As New PrinterSettings

        ''' <summary>
        ''' Mono writes a setting that was read but still holds its default value as empty, so a
        ''' save would blank it (HeaderType, LanguageInput, ...); giving each value again writes it.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub

    End Class

End Namespace
