Imports FreeDVDRipper.My

Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensWithTabsMenuAndReadyText()
        UI.Run(Sub()
                   Dim form = UI.Main
                   ' The first use of UI.Main shows the default instance, so it is visible here.
                   Assert.True(form.Visible)
                   Assert.Equal("Home", form.tabHome.Text)
                   Assert.Equal("Settings", form.Settings.Text)
                   Assert.True(form.RibbonPanel1.Visible)
                   Assert.Contains(form.btnExit, form.ItemContainer3.SubItems)
                   ' StartStatus was captured when UI.Main first showed the form, so it holds the
                   ' status text from start-up.
                   Assert.Equal("Ready", UI.StartStatus)
                   ' The easy and conversion profiles are read from the program's own folder.
                   FreeDVDRipper.ConversionProfiles.LoadEasyProfileSettings()
                   FreeDVDRipper.ConversionProfiles.LoadConversionProfiles()

                   ' Each ribbon tab shows its own panel and hides the other.
                   form.Settings.RaiseClick()
                   Assert.True(form.RibbonPanel2.Visible)
                   Assert.False(form.RibbonPanel1.Visible)
                   form.tabHome.RaiseClick()
                   Assert.True(form.RibbonPanel1.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub LanguageComboReloadsTextsAndUnknownNameLeavesThem()
        UI.Run(Sub()
                   Dim form = UI.Main
                   Assert.Contains("English", form.cboLanguages.Items.Cast(Of String))
                   Dim langFile = Path.Combine(form.getAppPath(), "Languages", "Testish.xml")
                   ' The file gives only item1 and readyText. item1 becomes tabHome's text, which
                   ' lets the assert below tell which language is loaded.
                   File.WriteAllText(langFile, "<?xml version=""1.0""?><language name=""Testish""><item1 value=""Casa"" /><readyText value=""Listo"" /></language>")
                   Try
                       form.cboLanguages.Items.Add("Testish")
                       ' Selecting a name in the combo loads that language and saves it as
                       ' languageSelected.
                       form.cboLanguages.SelectedIndex = form.cboLanguages.Items.IndexOf("Testish")
                       Assert.Equal("Casa", form.tabHome.Text)
                       Assert.Equal("Testish", MySettings.Default.languageSelected)

                       ' An unknown language returns False and changes neither the texts nor the
                       ' saved choice.
                       Assert.False(form.loadLanguage("Klingon"))
                       Assert.Equal("Casa", form.tabHome.Text)
                       Assert.Equal("Testish", MySettings.Default.languageSelected)
                   Finally
                       ' The file is removed and English is selected again, which restores both
                       ' the text and the setting checked after the block.
                       File.Delete(langFile)
                       form.cboLanguages.Items.Remove("Testish")
                       form.cboLanguages.SelectedIndex = form.cboLanguages.Items.IndexOf("English")
                   End Try
                   Assert.Equal("Home", form.tabHome.Text)
                   Assert.Equal("English", MySettings.Default.languageSelected)
               End Sub)
    End Sub

    <Fact>
    Public Sub LightsSwitchChangesThemeAndIsSavedForTheNextStart()
        UI.Run(Sub()
                   Dim form = UI.Main
                   Dim before = form.swLights.Value
                   form.swLights.RaiseClick()
                   Try
                       Assert.Equal(Not before, MySettings.Default.lgth)
                       ' Lights off before the click means the switch turns them on, giving
                       ' Office2010Black; otherwise it gives Windows7Blue.
                       Dim expected = If(before, DevComponents.DotNetBar.eStyle.Office2010Black, DevComponents.DotNetBar.eStyle.Windows7Blue)
                       Assert.Equal(expected, form.StyleManager1.ManagerStyle)

                       ' Reload re-reads the saved settings, and a new frmMain stands in for the
                       ' next start of the program.
                       MySettings.Default.Reload()
                       Using nextStart As New FreeDVDRipper.frmMain()
                           nextStart.Show()
                           Assert.Equal(Not before, nextStart.swLights.Value)
                           Assert.Equal(expected, nextStart.StyleManager1.ManagerStyle)
                       End Using
                   Finally
                       ' A second click undoes the toggle and its saved value.
                       form.swLights.RaiseClick()
                   End Try
                   Assert.Equal(before, MySettings.Default.lgth)
               End Sub)
    End Sub
End Class
