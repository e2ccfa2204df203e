Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensWithTabsMenuAndReadyText()
        UI.Run(Sub()
                   Dim form = UI.Main
                   Assert.True(form.Visible)
                   Assert.Equal("Home", form.RibbonTabItem1.Text)
                   Assert.Equal("Settings", form.Settings.Text)
                   Assert.True(form.RibbonPanel1.Visible)
                   Assert.Equal("Ready", form.statusBarText.Text)
                   Assert.Contains("English", form.cboLanguages.Items.Cast(Of String))
               End Sub)
    End Sub
End Class
