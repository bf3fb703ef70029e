Public Class MainTests

    <Fact>
    Public Sub HeaderFollowsTheHeaderType()
        Zaltaren.My.Settings.HeaderType = "Tamil"
        Using main As New Zaltaren.Main
            main.Show()
            Assert.NotNull(main.picHeader.Image)
            main.picHeader.Image = Nothing
            Zaltaren.My.Settings.HeaderType = "Other"
            main.LoadHeader()
            Assert.Null(main.picHeader.Image)
        End Using
        Zaltaren.My.Settings.HeaderType = "English"
    End Sub

    <Fact>
    Public Sub PreferencesSaveStoresTheSettingsAndTheHeaderFollows()
        Dim main = Zaltaren.My.MyProject.Forms.Main
        main.Show()
        Using preferences As New Zaltaren.Preferences
            preferences.Show(main)
            preferences.cbxHeadSelector.SelectedIndex = 1
            preferences.BGC.BackColor = Color.Yellow
            preferences.MaskedTextBox1.Text = "800"
            preferences.MaskedTextBox2.Text = "600"
            main.picHeader.Image = Nothing
            preferences.btnPreferences.PerformClick()
        End Using
        Zaltaren.My.Settings.Reload()
        Assert.Equal("Tamil", Zaltaren.My.Settings.HeaderType)
        Assert.Equal(Color.Yellow.ToArgb(), Zaltaren.My.Settings.BGColor.ToArgb())
        Assert.Equal(New Point(800, 600), Zaltaren.My.Settings.ImageResizeMax)
        Assert.NotNull(main.picHeader.Image)
        main.Close()
        Zaltaren.My.Settings.Reset()
    End Sub

    <Fact>
    Public Sub SavingKeepsTheSettingsThatHoldTheirDefaults()
        Zaltaren.My.Settings.Reset()
        Assert.Equal("Tamil", Zaltaren.My.Settings.LanguageInput)
        Assert.Equal("Latha", Zaltaren.My.Settings.DefaultFont)
        Zaltaren.My.Settings.HeaderType = "Tamil"
        Zaltaren.My.Settings.Save()
        Zaltaren.My.Settings.Reload()
        Assert.Equal("Tamil", Zaltaren.My.Settings.LanguageInput)
        Assert.Equal("Latha", Zaltaren.My.Settings.DefaultFont)
        Zaltaren.My.Settings.Reset()
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsNameVersionAndDescription()
        Using about As New Zaltaren.AboutZaltaren
            about.Show()
            Assert.Equal("Zaltaren", about.lblName.Text)
            Assert.Equal("Version 1.1.0.0", about.lblVersion.Text)
            Assert.Contains("Tamil", about.lblDescription.Text)
        End Using
    End Sub

End Class
