''' <summary>
''' Checks the main window's header, the Preferences dialog, settings persistence, quitting and the
''' About box, all against the shared My.Settings. The settings are global to the test run, so each
''' test puts back what it changed, either by restoring HeaderType or by calling Reset, and the
''' assembly attribute in Helpers keeps the tests from running in parallel. The quit test answers
''' the program's save questions with a timer, and the Preferences test reloads the settings to see
''' what Save stored.
''' </summary>
Public Class MainTests

    <Fact>
    Public Sub HeaderFollowsTheHeaderType()
        ' This is set before Main is built, so the header loaded when the window is shown follows
        ' it.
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
            preferences.txtMaxWidth.Text = "800"
            preferences.txtMaxHeight.Text = "600"
            ' With the header cleared first, the NotNull check below passes only if Save loads the
            ' header again.
            main.picHeader.Image = Nothing
            preferences.btnSave.PerformClick()
        End Using
        ' Reload reads back the persisted values, so the checks see what was stored and not just
        ' what is held in memory.
        Zaltaren.My.Settings.Reload()
        Assert.Equal("Tamil", Zaltaren.My.Settings.HeaderType)
        Assert.Equal(Color.Yellow.ToArgb(), Zaltaren.My.Settings.BGColor.ToArgb())
        Assert.Equal(New Point(800, 600), Zaltaren.My.Settings.ImageResizeMax)
        Assert.NotNull(main.picHeader.Image)
        ' A size box left empty keeps the saved size.
        Using preferences As New Zaltaren.Preferences
            preferences.Show(main)
            preferences.txtMaxWidth.Text = ""
            preferences.btnSave.PerformClick()
        End Using
        Assert.Equal(New Point(800, 600), Zaltaren.My.Settings.ImageResizeMax)
        main.Close()
        Zaltaren.My.Settings.Reset()
    End Sub

    <Fact>
    Public Sub SavingKeepsTheSettingsThatHoldTheirDefaults()
        ' Both settings start at their defaults; after another setting is saved and reloaded, they
        ' must still be there.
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
    Public Sub QuitApplicationAsksSavesAndClosesEveryForm()
        Dim path = RtfFile("kept")
        Dim main As New Zaltaren.Main
        main.Show()
        Dim editor = EditorWith(path)
        Box(editor, 0).AppendText(" and saved")
        Box(editor, 0).Tag = "Changed"
        editor.NewToolStripButton.PerformClick()
        Box(editor, 1).Tag = "Changed"
        ' The save question about the untitled document is answered No. In the running program a
        ' question asked once the main window has closed is answered Cancel unseen.
        Dim askedWhileMainStood As Boolean
        ' Every 100 ms the timer sets No on each modal form that is open and records whether Main
        ' was still visible at that moment.
        Using answer As New Timer With {.Interval = 100, .Enabled = True}
            AddHandler answer.Tick, Sub()
                                        ' The open forms are copied first, because answering one
                                        ' can change the collection.
                                        For Each form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
                                            If form.Modal Then form.DialogResult = DialogResult.No : askedWhileMainStood = main.Visible
                                        Next
                                    End Sub
            main.btnQuit.PerformClick()
        End Using
        Assert.True(askedWhileMainStood)
        ' The named file must hold the appended text even though every question was answered No,
        ' so its change was saved without a No being taken.
        Assert.Equal("kept and saved", TextOf(path))
        Assert.True(editor.IsDisposed And main.IsDisposed)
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
