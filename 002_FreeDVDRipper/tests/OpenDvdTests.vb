Public Class OpenDvdTests
    <Fact>
    Public Sub OpenDvdFolderShowsTheMainTitle()
        Dim dvd As New DvdFolder("MY MOVIE", (30, {"en"}, New String() {}), (3725, {"en", "fr"}, {"de"}))
        UI.Run(Sub()
                   Dim form = UI.Main
                   Environment.CurrentDirectory = dvd.Root
                   UI.Answering(Sub() form.btnOpenDVD.RaiseClick(), DialogResult.OK)
                   Assert.EndsWith("MY MOVIE", form.txtOutPut.Text)
                   Assert.Equal(1, form.titlesBox.Rows.Count)
                   Assert.Equal("2", form.titlesBox.Rows(0).Cells("clmTitle").Value)
                   Assert.Equal("01:02:05", form.titlesBox.Rows(0).Cells("clmLen").Value)
               End Sub)
    End Sub
End Class
