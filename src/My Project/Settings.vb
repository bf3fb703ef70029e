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

    End Class

End Namespace
