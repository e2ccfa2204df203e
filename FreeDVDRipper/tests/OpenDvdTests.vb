Imports DevComponents.DotNetBar

''' <summary>
''' Opens generated DVD folders through each of the form's open paths and checks what the grid, the
''' easy-mode menus and the output box show afterwards, including openings that are refused and
''' leave the previous disc in place.
''' </summary>
Public Class OpenDvdTests
    ''' <summary>Titles: 30 s, the main title 1:02:05 (English, French; German subtitles), 10 min.</summary>
    Friend Shared Function ThreeTitles(ByVal name As String) As DvdFolder
        ' Each tuple is a title's length in seconds, its audio languages and its subtitle
        ' languages; 3725 s is 1:02:05, the longest, which is why title 2 is the one easy mode
        ' shows.
        Return New DvdFolder(name, (30, {"en"}, New String() {}), (3725, {"en", "fr"}, {"de"}), (600, {"es"}, {"en", "it"}))
    End Function

    Friend Shared Sub OpenWithButton(ByVal form As FreeDVDRipper.frmMain, ByVal dvd As DvdFolder)
        ' Tests choose the folder that the OK-answered dialog opens by setting the current
        ' directory before the click.
        Environment.CurrentDirectory = dvd.Root
        UI.Answering(Sub() form.btnOpenDVD.RaiseClick(), DialogResult.OK)
    End Sub

    Private Shared Function Names(ByVal items As SubItemsCollection) As String()
        ' Turns a DotNetBar sub-item collection into its captions so menu contents can be compared
        ' as a plain array.
        Return items.Cast(Of BaseItem).Select(Function(i) i.Text).ToArray()
    End Function

    <Fact>
    Public Sub OpenDvdFolderShowsTheMainTitleWithItsTracks()
        Dim dvd = ThreeTitles("MY MOVIE")
        UI.Run(Sub()
                   Dim form = UI.Main
                   OpenWithButton(form, dvd)
                   ' The output box is the form's private baseOutPath joined with the disc's name.
                   Assert.Equal(Path.Combine(GetPrivate(form, "baseOutPath"), "MY MOVIE"), form.txtOutPut.Text)
                   Assert.Equal(1, form.titlesBox.Rows.Count)
                   Dim row = form.titlesBox.Rows(0)
                   ' Easy mode shows only the longest title, and the title number is held in the
                   ' cell as a string.
                   Assert.Equal("2", row.Cells("clmTitle").Value)
                   Assert.Equal("01:02:05", row.Cells("clmLen").Value)
                   ' Grid combos number tracks from 0 with bare names, while the menus below
                   ' number them from 1 with a colon, for the same two languages.
                   Assert.Equal({"Track 0 English", "Track 1 French"}, CType(row.Cells("clmLangs"), DataGridViewComboBoxCell).Items.Cast(Of String).ToArray())
                   Assert.Equal({"German"}, CType(row.Cells("clmSubtitles"), DataGridViewComboBoxCell).Items.Cast(Of String).ToArray())
                   Assert.Equal({"Audio 1: English", "Audio 2: French"}, Names(form.btnMovie.SubItems))
                   Assert.Equal({"Subtitle 1: German"}, Names(form.btnSubtitles.SubItems))
                   Assert.True(form.btnStart.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub DriveButtonOpensTheDiscInTheDrive()
        Dim dvd = ThreeTitles("DRIVE DISC")
        UI.Run(Sub()
                   Dim form = UI.Main
                   Dim drive As New ButtonItem With {.Tag = dvd.Root}
                   ' OpenDriveButton takes the path to open from the sender's Tag, so a ButtonItem
                   ' whose Tag is the folder root opens it like a disc in a drive.
                   CallPrivate(form, "OpenDriveButton", drive, EventArgs.Empty)
                   Assert.EndsWith("DRIVE DISC", form.txtOutPut.Text)
                   Assert.Equal("2", form.titlesBox.Rows(0).Cells("clmTitle").Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub FolderWithoutVideoTsAsksFirstAndNoLeavesTheDiscOpen()
        Dim dvd = ThreeTitles("FIRST")
        ' A fresh folder with no VIDEO_TS inside, named with a GUID so runs don't collide.
        Dim plain = Path.Combine(Path.GetTempPath(), "plain-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(plain)
        UI.Run(Sub()
                   Dim form = UI.Main
                   OpenWithButton(form, dvd)
                   Environment.CurrentDirectory = plain
                   ' Two dialogs come up, the folder picker answered OK and then a question
                   ' answered No; Answering returns their texts in order, so asked(1) is the
                   ' question.
                   Dim asked = UI.Answering(Sub() form.btnOpenDVD.RaiseClick(), DialogResult.OK, DialogResult.No)
                   Assert.Equal(form.getLangString("item34"), asked(1))
                   Assert.EndsWith("FIRST", form.txtOutPut.Text)
                   ' No cancels the open, so the first disc's output name and single row remain.
                   Assert.Equal(1, form.titlesBox.Rows.Count)

                   ' Yes opens it, and the engine refuses a folder with no title sets.
                   UI.Answering(Sub() form.btnOpenDVD.RaiseClick(), DialogResult.OK, DialogResult.Yes)
                   Assert.EndsWith("FIRST", form.txtOutPut.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub OpenFolderOpensAnImageFolderAndRefusedFolderOpensNothing()
        Dim dvd = ThreeTitles("IMAGE")
        Dim videoTs = Path.Combine(dvd.Root, "VIDEO_TS")
        ' A VIDEO_TS folder with nothing in it, under its own unique parent.
        Dim empty = Path.Combine(Path.GetTempPath(), "empty-" & Guid.NewGuid().ToString("N"), "VIDEO_TS")
        Directory.CreateDirectory(empty)
        UI.Run(Sub()
                   Dim form = UI.Main
                   Environment.CurrentDirectory = empty
                   UI.Answering(Sub() form.btnOpenFolder.RaiseClick(), DialogResult.OK, DialogResult.Yes)
                   Dim before = form.txtOutPut.Text
                   Environment.CurrentDirectory = dvd.Root
                   ' The disc root holds VIDEO_TS, so only the picker is answered here.
                   UI.Answering(Sub() form.btnOpenFolder.RaiseClick(), DialogResult.OK)
                   Assert.EndsWith("IMAGE", form.txtOutPut.Text)
                   Assert.Equal(dvd.Root, GetPrivate(form, "iDVDPath"))
                   ' A folder opened this way is kept in iDVDPath while sDVDPath stays Nothing.
                   Assert.Null(GetPrivate(form, "sDVDPath"))
                   Assert.Equal("2", form.titlesBox.Rows(0).Cells("clmTitle").Value)

                   Environment.CurrentDirectory = Path.GetDirectoryName(empty)
                   ' Picking the parent of the empty VIDEO_TS opens nothing, so the IMAGE disc is
                   ' still shown.
                   UI.Answering(Sub() form.btnOpenFolder.RaiseClick(), DialogResult.OK)
                   Assert.EndsWith("IMAGE", form.txtOutPut.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SecondDiscForgetsTheFirst()
        Dim first = ThreeTitles("ONE")
        Dim second = New DvdFolder("TWO", (90, {"it"}, New String() {}))
        UI.Run(Sub()
                   Dim form = UI.Main
                   OpenWithButton(form, first)
                   ' A job queued for the first disc must not survive opening the second.
                   RipTests.Jobs(form).Enqueue(New FreeDVDRipper.RipTask())
                   OpenWithButton(form, second)
                   Assert.Equal(1, form.titlesBox.Rows.Count)
                   Assert.Equal("1", form.titlesBox.Rows(0).Cells("clmTitle").Value)
                   Assert.Equal({"Audio 1: Italian"}, Names(form.btnMovie.SubItems))
                   Assert.Empty(form.btnSubtitles.SubItems)
                   Assert.Empty(RipTests.Jobs(form))
               End Sub)
    End Sub

    <Fact>
    Public Sub ExpertModeOffersToReadAllTitles()
        Dim dvd = ThreeTitles("ALL")
        UI.Run(Sub()
                   Dim form = UI.Main
                   OpenWithButton(form, dvd)
                   ' Expert mode's question is item36; answering Yes reads the whole map at once.
                   Dim asked = UI.Answering(Sub() form.btnExpertMode.RaiseClick(), DialogResult.Yes)
                   Try
                       Assert.Equal(form.getLangString("item36"), asked(0))
                       Assert.Equal({"1", "2", "3"}, form.titlesBox.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("clmTitle").Value)).ToArray())
                       Assert.Equal({"00:00:30", "01:02:05", "00:10:00"}, form.titlesBox.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("clmLen").Value)).ToArray())
                       Assert.Empty(Application.OpenForms.OfType(Of FreeDVDRipper.frmProgress))
                       Assert.False(form.btnLoadAllTitles.Visible)
                   Finally
                       form.btnEasyMode.RaiseClick()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub LoadAllTitlesButtonReadsTheMapAfterNo()
        Dim dvd = ThreeTitles("LATER")
        UI.Run(Sub()
                   Dim form = UI.Main
                   OpenWithButton(form, dvd)
                   UI.Answering(Sub() form.btnExpertMode.RaiseClick(), DialogResult.No)
                   Try
                       Assert.Equal(1, form.titlesBox.Rows.Count)
                       Assert.True(form.btnLoadAllTitles.Visible)
                       ' The row of the main title makes its job.
                       form.CreateTasks()
                       ' CreateTasks builds one job from the single visible row, title 2, before
                       ' the other titles are loaded.
                       Assert.Equal(2, RipTests.Jobs(form).Dequeue().numTitle)
                       form.btnLoadAllTitles.RaiseClick()
                       Assert.Equal(3, form.titlesBox.Rows.Count)
                       Assert.False(form.btnLoadAllTitles.Visible)
                   Finally
                       form.btnEasyMode.RaiseClick()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub EasyModeButtonsToggleAndChooseTracks()
        Dim dvd = ThreeTitles("EASY")
        UI.Run(Sub()
                   Dim form = UI.Main
                   OpenWithButton(form, dvd)
                   Dim main = Function() ExpertModeTests.Title(form, 2)
                   ' Check states are set directly first so the toggles below start from a known
                   ' state, whatever earlier tests left.
                   form.btnMovie.Checked = True
                   form.btnExtras.Checked = False
                   form.btnSubtitles.Checked = False

                   form.btnSubtitles.RaiseClick()
                   Assert.True(form.btnSubtitles.Checked)
                   form.btnMovie.RaiseClick()
                   ' Unticking the movie also unticks subtitles while extras are off, and
                   ' subtitles then stay off on click; once extras are ticked, subtitles can be
                   ' ticked again.
                   Assert.False(form.btnMovie.Checked)
                   Assert.False(form.btnSubtitles.Checked)
                   form.btnSubtitles.RaiseClick()
                   Assert.False(form.btnSubtitles.Checked)
                   form.btnExtras.RaiseClick()
                   form.btnSubtitles.RaiseClick()
                   Assert.True(form.btnSubtitles.Checked)
                   form.btnExtras.RaiseClick()
                   form.btnMovie.RaiseClick()
                   Assert.True(form.btnMovie.Checked)

                   ' btnSetAudio2 chooses the main title's second track, index 1, and moves the
                   ' mark image to its own item.
                   form.btnMovie.SubItems("btnSetAudio2").RaiseClick()
                   Assert.Equal(1, main().SelectedLanguage)
                   Assert.Null(form.btnMovie.SubItems("btnSetAudio1").Image)
                   Assert.NotNull(form.btnMovie.SubItems("btnSetAudio2").Image)
                   ' btnSetSubtitle1 picks index 0, German, the only subtitle of title 2.
                   form.btnSubtitles.SubItems("btnSetSubtitle1").RaiseClick()
                   Assert.Equal(0, main().SelectedSubtitle)
                   Assert.NotNull(form.btnSubtitles.SubItems("btnSetSubtitle1").Image)
               End Sub)
    End Sub
End Class
