''' <summary>
''' Drives the help-language chooser both from the main window's button and directly, answering it
''' through the Dialogs helpers. The first test fills a Manual folder, reads which entries the
''' chooser lists and which starts checked, clicks one and then OK, and expects the choice in
''' freshly loaded settings. The second test opens the chooser with no Manual folder and expects
''' only an error box.
''' </summary>
Public Class HelpLanguageTests

    <Fact>
    Public Sub ListsTheManualsAndKeepsTheClickedOneForTheNextStart()
        ' Filled inside the answer callback and asserted only after the dialog and main window
        ' have closed.
        Dim listed As String() = Nothing, checkedName As String = Nothing, height As Integer
        ' With no saved default, English is expected to start checked.
        Global.HLSim.My.MySettings.Default.DefaultHelp = ""
        ' Only the lower-case .chm files are expected in the list, shown without their extension;
        ' notes.txt and Upper.CHM must be left out.
        WithManuals({"English.chm", "Deutsch.chm", "Francais.chm", "notes.txt", "Upper.CHM"},
            Sub()
                Using main As New Global.HLSim.HLSimLE.HLSim
                    main.Show()
                    Answer(Sub(dlg)
                               Dim choice As SelectDefault = CType(dlg, SelectDefault)
                               Dim buttons As List(Of RadioButton) = choice.ManualNamePanel.Controls.Cast(Of RadioButton)().ToList()
                               ' Sorted so the assertion does not depend on the order in which
                               ' files are listed.
                               listed = buttons.Select(Function(b) b.Text).OrderBy(Function(t) t).ToArray()
                               checkedName = buttons.Single(Function(b) b.Checked).Text
                               height = choice.Height
                               buttons.Single(Function(b) b.Text = "Deutsch").PerformClick()
                               choice.OkBtn.PerformClick()
                           End Sub, AddressOf main.btnHelpLanguage.PerformClick)
                End Using
            End Sub)
        Try
            Assert.Equal({"Deutsch", "English", "Francais"}, listed)
            Assert.Equal("English", checkedName)
            Assert.Equal(60 + 165, height)
            ' A new settings instance loads from storage, so this passes only if the button
            ' handler's Save wrote the click.
            Assert.Equal("Deutsch", New Global.HLSim.My.MySettings().DefaultHelp)
        Finally
            ' Returns the settings to their defaults so other tests do not start with Deutsch
            ' saved.
            Global.HLSim.My.MySettings.Default.Reset()
        End Try
    End Sub

    <Fact>
    Public Sub WithoutAManualFolderShowsTheListingErrorAndCloses()
        Dim titles As New List(Of String)
        ' Without WithManuals no Manual folder exists, so the only form expected is titled Listing
        ' Error, and closing it must let ShowDialog return.
        Using choice As New SelectDefault
            Answer(Sub(dlg)
                       titles.Add(dlg.Text)
                       dlg.Close()
                   End Sub, Sub() choice.ShowDialog())
        End Using
        Assert.Equal({"Listing Error"}, titles)
    End Sub

End Class
