Imports FreeDVDRipper

Public Class RipTests
    ''' <summary>Sets the output base folder through btnBrowsePath and opens a disc.</summary>
    Friend Shared Function Prepare(ByVal form As frmMain, ByVal dvd As DvdFolder) As String
        ' Each call gets its own GUID-named folder so outputs of different tests never meet. The
        ' browse dialog opened below is answered OK without picking anything, so the path it hands
        ' back is the current directory set here, and the assert checks that this reached
        ' txtOutPut.
        Dim outBase = Path.Combine(Path.GetTempPath(), "ripout-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(outBase)
        Environment.CurrentDirectory = outBase
        UI.Answering(Sub() form.btnBrowsePath.PerformClick(), DialogResult.OK)
        Assert.Equal(outBase, form.txtOutPut.Text)
        ' Opening the disc changes txtOutPut again. The first test shows the returned folder does
        ' not exist yet, so it is made only when a rip writes into it.
        OpenDvdTests.OpenWithButton(form, dvd)
        Return form.txtOutPut.Text
    End Function

    ''' <summary>
    ''' Clicks Start, answers the dialogs in the order given, and waits up to 90 seconds for
    ''' btnStart to be enabled again, which marks the end of the whole rip. The assert inside turns
    ''' a timeout into a test failure, and the dialog texts seen are returned.
    ''' </summary>
    Friend Shared Function StartAndWait(ByVal form As frmMain, ParamArray answers() As DialogResult) As List(Of String)
        Return UI.Answering(Sub()
                                form.btnStart.RaiseClick()
                                Assert.True(UI.WaitFor(Function() form.btnStart.Enabled, 90))
                            End Sub, answers)
    End Function

    ''' <summary>
    ''' Reads the private RipperJobs field through reflection, so tests can count the jobs still
    ''' queued.
    ''' </summary>
    Friend Shared Function Jobs(ByVal form As frmMain) As RipTaskQueue
        Return CType(GetPrivate(form, "RipperJobs"), RipTaskQueue)
    End Function

    ''' <summary>
    ''' Title 1 is 60 seconds with English audio and no subtitles. Title 2 is 1500 seconds with
    ''' English and French audio and a German subtitle. DvdFolder writes ten VOB bytes per second,
    ''' so their VOBs are 600 and 15000 bytes, and the sizes checked below follow from this.
    ''' </summary>
    Private Shared Function Movie(ByVal name As String) As DvdFolder
        Return New DvdFolder(name, (60, {"en"}, New String() {}), (1500, {"en", "fr"}, {"de"}))
    End Function

    <Fact>
    Public Sub EasyModeRipsTheMainTitleAndAsksAtTheEnd()
        Dim dvd = Movie("EASYRIP")
        UI.Run(Sub()
                   Dim form = UI.Main
                   Dim outDir = Prepare(form, dvd)
                   ' No output folder exists before Start, so the rip itself must create it.
                   Assert.False(Directory.Exists(outDir))
                   Dim statusDuringRip As String = Nothing
                   Dim asked = UI.Answering(Sub()
                                                form.btnStart.RaiseClick()
                                                Assert.False(form.btnStart.Enabled)
                                                Assert.True(form.btnCancelRip.Enabled)
                                                ' Waiting for progress first makes the status text
                                                ' read next the one shown mid-rip, not the idle
                                                ' text.
                                                Assert.True(UI.WaitFor(Function() form.pBar.Value > 0))
                                                statusDuringRip = form.statusBarText.Text
                                                ' A maximum of 1500 equals title 2's length in
                                                ' seconds, so easy mode picked the longer of the two
                                                ' titles.
                                                Assert.Equal(1500, form.pBar.Maximum)
                                                Assert.NotEqual("00:00:00", form.lblTime.Text)
                                                Assert.True(UI.WaitFor(Function() form.btnStart.Enabled, 30))
                                            End Sub, DialogResult.No)
                   ' item54 is filled with 2 and 0; the 2 agrees with title 2 being ripped.
                   Assert.Equal(String.Format(form.getLangString("item54"), 2, 0), statusDuringRip)
                   Assert.Equal({form.getLangString("item42")}, asked)
                   Assert.Equal("Ready", form.statusBarText.Text)
                   Dim ripped = Path.Combine(outDir, "EASYRIP_Title_2.mpg")
                   ' 15000 bytes is 1500 seconds times ten bytes, and the byte comparison shows
                   ' the title's VOB came out unchanged.
                   Assert.Equal(15000, New FileInfo(ripped).Length)
                   Assert.Equal(File.ReadAllBytes(Path.Combine(dvd.Root, "VIDEO_TS", "VTS_02_1.VOB")), File.ReadAllBytes(ripped))
                   Assert.Equal(dvdripperLib.MYOUTPUT.VCD_PAL, form.DVDR.OutputType)
                   ' With the subtitle button left off, easy mode hands the engine -1 as the
                   ' subtitle.
                   Assert.Equal(-1, form.DVDR.SubTitle)
               End Sub)
    End Sub

    <Fact>
    Public Sub EasyModeWithExtrasRipsEveryTitleInChunks()
        Dim dvd = Movie("CHUNKS")
        UI.Run(Sub()
                   Dim form = UI.Main
                   Dim outDir = Prepare(form, dvd)
                   ' The form is the shared default instance, so every toggle made here is undone
                   ' in Finally for the tests that follow.
                   form.btnExtras.RaiseClick()
                   form.btnSubtitles.RaiseClick()
                   form.chkSplitChunks.Checked = True
                   form.cboChunkSize.Value = 10
                   Try
                       Dim asked = StartAndWait(form, DialogResult.No)
                       ' Several jobs run, yet the end-of-rip question is asked only once.
                       Assert.Single(asked)
                   Finally
                       form.btnExtras.RaiseClick()
                       form.btnSubtitles.Checked = False
                       form.chkSplitChunks.Checked = False
                   End Try
                   ' Title 2's 15000 bytes arrive as three files with a 10-minute chunk size:
                   ' 5990, 5990 and 3000 bytes. Title 1, at one minute, fits in one 600-byte file.
                   Assert.Equal(5990, New FileInfo(Path.Combine(outDir, "CHUNKS_Title_2.mpg")).Length)
                   Assert.Equal(5990, New FileInfo(Path.Combine(outDir, "CHUNKS_Title_2_[2].mpg")).Length)
                   Assert.Equal(3000, New FileInfo(Path.Combine(outDir, "CHUNKS_Title_2_[3].mpg")).Length)
                   Assert.Equal(600, New FileInfo(Path.Combine(outDir, "CHUNKS_Title_1.mpg")).Length)
                   ' Turning btnSubtitles on gives the engine subtitle index 0 instead of -1.
                   Assert.Equal(0, form.DVDR.SubTitle)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExpertModeRipsCheckedTitlesWithTheirTracksCropAndSplit()
        Dim dvd = OpenDvdTests.ThreeTitles("EXPERT")
        UI.Run(Sub()
                   Dim form = UI.Main
                   Dim outDir = Prepare(form, dvd)
                   ' Switching to expert mode asks a question, answered Yes.
                   UI.Answering(Sub() form.btnExpertMode.RaiseClick(), DialogResult.Yes)
                   Try
                       ' Row 1's include cell is set to "0". The asserts that follow show only
                       ' title 3 is written.
                       form.titlesBox.Rows(1).Cells("clmInclude").Value = "0"
                       Dim third = ExpertModeTests.Title(form, 3)
                       third.SelectedLanguage = 0
                       third.SelectedSubtitle = 1
                       ' A crop from 30 to 300 spans 270 seconds, and at ten bytes per second that
                       ' gives the 2700-byte file checked below.
                       third.CropStart = 30
                       third.CropEnd = 300
                       ' With chkSubtitles unchecked, the title's SelectedSubtitle of 1 reaches
                       ' DVDR.SubTitle. The last run, with it checked, shows -1 instead.
                       form.chkSubtitles.Checked = False
                       StartAndWait(form, DialogResult.No)
                       Assert.Equal(2700, New FileInfo(Path.Combine(outDir, "EXPERT_Title_3.mpg")).Length)
                       Assert.False(File.Exists(Path.Combine(outDir, "EXPERT_Title_2.mpg")))
                       Assert.False(File.Exists(Path.Combine(outDir, "EXPERT_Title_1.mpg")))
                       Assert.Equal(1, form.DVDR.SubTitle)

                       ' chkSubtitles leaves subtitles out; a split title rips in chunks.
                       form.chkSubtitles.Checked = True
                       ' At 3 minutes a chunk, the 270-second span gives one full chunk and a
                       ' 90-second rest: 1790 and 900 bytes. The plain file name is taken by the
                       ' run above, so the chunks are written with the suffixes [2] and [3].
                       third.Splitted = True
                       third.SplitEvery = 3
                       StartAndWait(form, DialogResult.No)
                       Assert.Equal(1790, New FileInfo(Path.Combine(outDir, "EXPERT_Title_3_[2].mpg")).Length)
                       Assert.Equal(900, New FileInfo(Path.Combine(outDir, "EXPERT_Title_3_[3].mpg")).Length)
                       ' A split every 0 minutes rips the span whole.
                       third.SplitEvery = 0
                       StartAndWait(form, DialogResult.No)
                       ' The unsplit 2700 bytes take the next free suffix, [4].
                       Assert.Equal(2700, New FileInfo(Path.Combine(outDir, "EXPERT_Title_3_[4].mpg")).Length)
                       Assert.Equal(-1, form.DVDR.SubTitle)
                   Finally
                       ' Restores subtitles and easy mode, which later tests expect on the shared
                       ' form.
                       form.chkSubtitles.Checked = True
                       form.btnEasyMode.RaiseClick()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub EachFormatRipsWithItsOutputTypeExtensionAndSettings()
        Dim dvd = Movie("FORMATS")
        UI.Run(Sub()
                   Dim form = UI.Main
                   Dim outDir = Prepare(form, dvd)
                   ' A ten-unit span of title 2 keeps each format rip short. RipTitle is called
                   ' directly through reflection, bypassing Start and its queue, and DVDR.Stop
                   ' ends each rip before the next format begins.
                   Dim job As New RipTask With {.numTitle = 2, .fromPos = 0, .toPos = 10}
                   ' Each tuple holds a format button, the file extension expected, and the engine
                   ' output type that button must select.
                   Dim formats = {(form.btnFLV, "flv", dvdripperLib.MYOUTPUT.FLV), (form.btnMP4, "mp4", dvdripperLib.MYOUTPUT.MP4),
                                  (form.btnAVI, "avi", dvdripperLib.MYOUTPUT.AVI), (form.btn3GP, "3gp", dvdripperLib.MYOUTPUT.VIDEO3GP),
                                  (form.btnMP3, "mp3", dvdripperLib.MYOUTPUT.MP3), (form.btnWMA, "wma", dvdripperLib.MYOUTPUT.WMA),
                                  (form.btnWAV, "wav", dvdripperLib.MYOUTPUT.WAV), (form.btnRMVB, "rmvb", dvdripperLib.MYOUTPUT.RM),
                                  (form.btnWMV, "wmv", dvdripperLib.MYOUTPUT.WMV), (form.btnMPG, "mpg", dvdripperLib.MYOUTPUT.VCD_PAL)}
                   Try
                       For Each f In formats
                           f.Item1.RaiseClick()
                           CallPrivate(form, "RipTitle", job)
                           form.DVDR.Stop()
                           Assert.Equal(f.Item3, form.DVDR.OutputType)
                           Assert.True(File.Exists(Path.Combine(outDir, "FORMATS_Title_2." & f.Item2)), f.Item2)
                           ' Exactly one format button is checked after each click, so they act as
                           ' one radio group.
                           Assert.Equal(1, formats.Count(Function(o) o.Item1.Checked))
                       Next
                       ' MPG was the last format clicked in the loop, and its width setting
                       ' reaches the engine.
                       Assert.Equal(CInt(form.mpegWidth.Value), form.DVDR.MPEGWidth)
                       ' Index 5 of cboMpegType maps to MPEG4_XVID. The .mpg name is already taken
                       ' by the loop, so this rip gets [2].
                       form.cboMpegType.SelectedIndex = 5
                       CallPrivate(form, "RipTitle", job)
                       Assert.Equal(dvdripperLib.MYOUTPUT.MPEG4_XVID, form.DVDR.OutputType)
                       Assert.True(File.Exists(Path.Combine(outDir, "FORMATS_Title_2_[2].mpg")))

                       form.btnFLV.RaiseClick()
                       form.flvWidth.Value = 400
                       CallPrivate(form, "RipTitle", job)
                       Assert.Equal(400, form.DVDR.FLVWidth)

                       ' WMV: a Windows Media 9 profile file, or one of the engine's profiles.
                       form.btnWMV.RaiseClick()
                       ' Checking chkUseWMV9 enables cboWMV9. The engine then gets the .prx path
                       ' of WMProfiles at the combo's index plus one, so the collection is offset
                       ' by one from the combo.
                       form.chkUseWMV9.Checked = True
                       Assert.True(form.cboWMV9.Enabled)
                       CallPrivate(form, "RipTitle", job)
                       Assert.Equal(ConversionProfiles.WMProfiles.Item(form.cboWMV9.SelectedIndex + 1).WMProfilePath, form.DVDR.WMVCustomFileName)
                       Assert.EndsWith(".prx", form.DVDR.WMVCustomFileName)
                       form.chkUseWMV9.Checked = False
                       Assert.False(form.cboWMV9.Enabled)
                       ' With the profile file off, the custom file name is emptied and the engine
                       ' profile number follows wmvComboBox's index, here 1.
                       form.wmvComboBox.SelectedIndex = 1
                       CallPrivate(form, "RipTitle", job)
                       Assert.Equal("", form.DVDR.WMVCustomFileName)
                       Assert.Equal(1, form.DVDR.WMVProfile)

                       ' The rip completes, and with no jobs queued item42 is asked.
                       Dim asked = UI.Answering(Sub() UI.WaitFor(Function() form.btnCancelRip.Enabled = False AndAlso form.lblTime.Text = "00:00:00" AndAlso Not form.tmrPushQueue.Enabled AndAlso form.statusBarText.Text = "Ready", 15), DialogResult.No)
                       Assert.Equal({form.getLangString("item42")}, asked)
                   Finally
                       ' Returns to MPG and the standard preset, the state the other tests start
                       ' from.
                       form.btnMPG.RaiseClick()
                       form.btnQtyStd.RaiseClick()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub QualityAndDeviceButtonsSetTheirPresets()
        UI.Run(Sub()
                   Dim form = UI.Main
                   ' These are the defaults of the standard quality preset on a freshly opened
                   ' form.
                   Assert.True(form.btnQtyStd.Checked)
                   Assert.Equal(6, form.cboMpegType.SelectedIndex)
                   Assert.Equal("Xvid MPEG-4 Codec", form.cbovideocomp.Text)
                   Assert.Equal("MPEG Layer-3", form.cboaudiocomp.Text)
                   Assert.StartsWith("128", form.wmvAudioComboBox.Text)
                   Assert.Equal("Windows Media Video 9 Standard Quality for Local Playback 1Mbps", form.cboWMV9.Text)
                   Assert.Equal("50% Quality Download (VBR)", form.cborm.Text)
                   Try
                       ' A quality button rewrites settings across several formats and unchecks
                       ' the other quality buttons.
                       form.btnQtyHigh.RaiseClick()
                       Assert.False(form.btnQtyStd.Checked)
                       Assert.Equal(720D, form.mp4Width.Value)
                       Assert.Equal("Windows Media Video 9 720x480 Higher Quality 2.5Mbps", form.cboWMV9.Text)
                       Assert.Equal("80% Quality Download (VBR)", form.cborm.Text)
                       form.btnQtyWeb.RaiseClick()
                       Assert.Equal(1000000D, form.mp4VideoBitRate.Value)
                       Assert.Equal(300000D, form.mp4AudioBitRate.Value)
                       form.btnQtyHigh.RaiseClick()

                       ' A mode switch brings the checked preset back.
                       form.mp4Width.Value = 100
                       UI.Answering(Sub() form.btnExpertMode.RaiseClick(), DialogResult.No)
                       form.btnEasyMode.RaiseClick()
                       Assert.Equal(720D, form.mp4Width.Value)

                       ' The device button picks MP4 as the format as well as its own width and
                       ' codec.
                       form.btnIpodTouch.RaiseClick()
                       Assert.True(form.btnMP4.Checked)
                       Assert.Equal(480D, form.mp4Width.Value)
                       Assert.Equal(1, form.cbomp4Codec.SelectedIndex)
                   Finally
                       form.btnMPG.RaiseClick()
                       form.btnQtyStd.RaiseClick()
                   End Try
                   ' After the standard preset is restored, the MP4 width goes back to 352.
                   Assert.Equal(352D, form.mp4Width.Value)
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelledRipOffersTheJobsLeftOnTheNextStart()
        Dim dvd = Movie("CANCEL")
        UI.Run(Sub()
                   Dim form = UI.Main
                   Dim outDir = Prepare(form, dvd)
                   ' With 10-minute chunks, title 2's 25 minutes make three jobs. Cancelling
                   ' during the first leaves the two counted below.
                   form.chkSplitChunks.Checked = True
                   form.cboChunkSize.Value = 10
                   Try
                       form.btnStart.RaiseClick()
                       Assert.True(UI.WaitFor(Function() form.pBar.Value > 0))
                       form.btnCancelRip.RaiseClick()
                       Assert.Equal(form.getLangString("item57"), form.statusBarText.Text)
                       Assert.True(form.btnStart.Enabled)
                       Assert.Equal(2, Jobs(form).Count)
                       Dim size = New FileInfo(Path.Combine(outDir, "CANCEL_Title_2.mpg")).Length
                       ' A condition that never holds makes WaitFor just pump messages for one
                       ' second. An unchanged size afterwards shows writing really stopped.
                       UI.WaitFor(Function() False, 1)
                       Assert.Equal(size, New FileInfo(Path.Combine(outDir, "CANCEL_Title_2.mpg")).Length)

                       ' No builds the queue anew.
                       Dim asked = UI.Answering(Sub() form.btnStart.RaiseClick(), DialogResult.No)
                       ' Answering No to item38 rebuilt the queue: it is back to two jobs, and
                       ' progress starts from 0, the beginning of the title.
                       Assert.Equal({form.getLangString("item38")}, asked)
                       Assert.Equal(2, Jobs(form).Count)
                       Assert.Equal(0, form.pBar.Minimum)
                       form.btnCancelRip.RaiseClick()

                       ' Yes goes on with the jobs left.
                       UI.Answering(Sub() form.btnStart.RaiseClick(), DialogResult.Yes)
                       ' Yes takes the next job from the queue, leaving one. Its progress starts
                       ' at 600 seconds, the second 10-minute boundary.
                       Assert.Equal(1, Jobs(form).Count)
                       Assert.Equal(600, form.pBar.Minimum)
                       UI.Answering(Sub() UI.WaitFor(Function() form.btnStart.Enabled, 30), DialogResult.No)
                       Assert.Empty(Jobs(form))
                       ' The plain name and the lower suffixes were used by the earlier starts, so
                       ' the last chunk is checked at [4].
                       Assert.True(File.Exists(Path.Combine(outDir, "CANCEL_Title_2_[4].mpg")))
                   Finally
                       form.chkSplitChunks.Checked = False
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub StartWithNoDiscOpenAsksForOne()
        UI.Run(Sub()
                   ' The default instance is shown first so that its start-up update check is done
                   ' before a second, separate frmMain opens.
                   Dim programMain = UI.Main
                   Using form As New frmMain()
                       form.Show()
                       Dim asked = UI.Answering(Sub() form.btnStart.RaiseClick(), DialogResult.OK)
                       ' This form has no disc open, so Start only shows item41 and stays enabled.
                       Assert.Equal({form.getLangString("item41")}, asked)
                       Assert.True(form.btnStart.Enabled)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub PreviewPlaysStopsAndPlaysACropSpan()
        Dim dvd = Movie("PREVIEW")
        UI.Run(Sub()
                   Dim form = UI.Main
                   Prepare(form, dvd)
                   Assert.True(form.btnPreviewPlay.Enabled)
                   form.btnPreviewPlay.PerformClick()
                   Assert.True(UI.WaitFor(Function() form.btnPreviewStop.Enabled))
                   Assert.False(form.btnPreviewPlay.Enabled)
                   ' 00:25:00 is title 2's 1500 seconds.
                   Assert.Equal("00:25:00", form.lblTotalDuration.Text)
                   Assert.NotEqual("00:00:00", form.lblPosition.Text)
                   form.btnPreviewStop.PerformClick()
                   Assert.True(form.btnPreviewPlay.Enabled)
                   Dim stoppedAt = form.lblPosition.Text
                   ' A position that stays the same for a second shows playback stopped, not just
                   ' the buttons.
                   UI.WaitFor(Function() False, 1)
                   Assert.Equal(stoppedAt, form.lblPosition.Text)

                   ' The preview switch turned off stops a preview.
                   form.btnPreviewPlay.PerformClick()
                   Assert.True(UI.WaitFor(Function() form.btnPreviewStop.Enabled))
                   ' btnPreview works as a switch; it is turned off here to stop playback and
                   ' turned back on below.
                   form.btnPreview.RaiseClick()
                   Assert.False(form.btnPreview.Value)
                   stoppedAt = form.lblPosition.Text
                   UI.WaitFor(Function() False, 1)
                   Assert.Equal(stoppedAt, form.lblPosition.Text)
                   form.btnPreview.RaiseClick()

                   ' A crop's Preview plays its span.
                   UI.Answering(Sub() form.btnExpertMode.RaiseClick(), DialogResult.Yes)
                   Try
                       Dim grid = form.titlesBox
                       ' A click on row 1's links cell is simulated through reflection before the
                       ' crop's minutes are set.
                       CallPrivate(grid, "OnCellContentClick", New DataGridViewCellEventArgs(grid.Columns("clmLinks").Index, 1))
                       form.fromMinute.Value = 20
                       form.ToMinute.Value = 21
                       form.btnCropPreview.PerformClick()
                       Dim positions As New List(Of String)
                       ' Positions are sampled for three seconds while the crop plays. The old
                       ' stopped position is left out because the label can still show it before
                       ' playback starts. Comparing the strings with InRange works because the
                       ' hh:mm:ss form has a fixed width.
                       UI.WaitFor(Function()
                                      positions.Add(form.lblPosition.Text)
                                      Return False
                                  End Function, 3)
                       Assert.Contains("00:21:00", positions)
                       Assert.All(positions.Distinct().Where(Function(p) p <> stoppedAt), Sub(p) Assert.InRange(p, "00:20:00", "00:21:00"))
                   Finally
                       ' Closes the crop and returns to easy mode even if an assert failed.
                       form.btnCancelCrop.PerformClick()
                       form.btnEasyMode.RaiseClick()
                   End Try
               End Sub)
    End Sub
End Class
