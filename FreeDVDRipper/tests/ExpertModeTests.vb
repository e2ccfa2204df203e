''' <summary>
''' Drives frmMain in expert mode on a generated three-title disc and checks that edits in the
''' titles grid and the crop panel reach the title objects in the form's private currentDVD map.
''' Grid rows count from 0 while Title indexes the map by title number, so row 1 is title 2 and row
''' 2 is title 3. Each test clicks btnEasyMode in a Finally, so the form leaves expert mode even
''' after a failed assertion.
''' </summary>
Public Class ExpertModeTests
    Friend Shared Sub OpenInExpertMode(ByVal form As FreeDVDRipper.frmMain, ByVal dvd As DvdFolder)
        OpenDvdTests.OpenWithButton(form, dvd)
        ' Answering Yes to the question that expert mode asks reads every title into the grid, not
        ' only the main one.
        UI.Answering(Sub() form.btnExpertMode.RaiseClick(), DialogResult.Yes)
    End Sub

    Friend Shared Function Title(ByVal form As FreeDVDRipper.frmMain, ByVal number As Integer) As FreeDVDRipper.DVDTitle
        Return CType(GetPrivate(form, "currentDVD"), FreeDVDRipper.DVDMap)(number)
    End Function

    <Fact>
    Public Sub RowCombosChooseEachTitlesTracksAndChkSubtitlesHidesTheColumn()
        Dim dvd = OpenDvdTests.ThreeTitles("COMBOS")
        UI.Run(Sub()
                   Dim form = UI.Main
                   OpenInExpertMode(form, dvd)
                   Try
                       Dim grid = form.titlesBox
                       grid.CurrentCell = grid.Rows(1).Cells("clmLangs")
                       grid.BeginEdit(True)
                       ' Index 1 of title 2's audio list is its second track, French, so
                       ' SelectedLanguage must read 1.
                       CType(grid.EditingControl, ComboBox).SelectedIndex = 1
                       grid.EndEdit()
                       Assert.Equal(1, Title(form, 2).SelectedLanguage)

                       ' chkSubtitles, checked at start, hides the subtitle column.
                       Assert.True(form.chkSubtitles.Checked)
                       Assert.False(grid.Columns("clmSubtitles").Visible)
                       form.chkSubtitles.Checked = False
                       Assert.True(grid.Columns("clmSubtitles").Visible)
                       grid.CurrentCell = grid.Rows(2).Cells("clmSubtitles")
                       grid.BeginEdit(True)
                       CType(grid.EditingControl, ComboBox).SelectedIndex = 1
                       grid.EndEdit()
                       ' Title 3's subtitles are English then Italian; picking index 1 changes
                       ' only that title, and title 2 keeps 0.
                       Assert.Equal(1, Title(form, 3).SelectedSubtitle)
                       Assert.Equal(0, Title(form, 2).SelectedSubtitle)
                       form.chkSubtitles.Checked = True
                       Assert.False(grid.Columns("clmSubtitles").Visible)
                   Finally
                       form.btnEasyMode.RaiseClick()
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub CropLinkSetsTheSpanAndRefusesABadOne()
        Dim dvd = OpenDvdTests.ThreeTitles("CROP")
        UI.Run(Sub()
                   Dim form = UI.Main
                   OpenInExpertMode(form, dvd)
                   Try
                       Dim grid = form.titlesBox
                       ' OnCellContentClick is protected, so it is called through CallPrivate for
                       ' the link cell of row 2, the 600-second title.
                       CallPrivate(grid, "OnCellContentClick", New DataGridViewCellEventArgs(grid.Columns("clmLinks").Index, 2))
                       Assert.True(form.tabCrop.Visible)
                       Assert.True(form.tabCrop.IsSelected)
                       Assert.Equal(10D, form.ToMinute.Value)
                       Assert.Equal("00:10:00", form.lblCurrentDuration.Text)

                       ' An end past the title's length is refused.
                       form.ToMinute.Value = 11
                       ' 11 minutes is 660 s, past the 600 s title, so Set is disabled and the
                       ' click below does nothing: the panel stays open and CropEnd stays 600.
                       Assert.False(form.btnSetCrop.Enabled)
                       form.btnSetCrop.PerformClick()
                       Assert.True(form.tabCrop.Visible)
                       Assert.Equal(600, Title(form, 3).CropEnd)

                       ' A start that is not before the end is refused.
                       form.ToMinute.Value = 1
                       form.fromMinute.Value = 1
                       ' From 1:00 to 1:00 is 60 s at both ends, an empty span, so CropStart stays
                       ' 0.
                       Assert.False(form.btnSetCrop.Enabled)
                       form.btnSetCrop.PerformClick()
                       Assert.Equal(0, Title(form, 3).CropStart)

                       form.fromMinute.Value = 0
                       form.fromSecond.Value = 30
                       form.ToMinute.Value = 5
                       form.chkSplit.Checked = True
                       form.txtChunkSize.Text = "2"
                       form.btnSetCrop.PerformClick()
                       Assert.False(form.tabCrop.Visible)
                       Assert.Equal(30, Title(form, 3).CropStart)
                       Assert.Equal(300, Title(form, 3).CropEnd)
                       Assert.True(Title(form, 3).Splitted)
                       Assert.Equal(2, Title(form, 3).SplitEvery)
                       ' The link cell shows the cropped length, 300 − 30 = 270 s, as 00:04:30.
                       Assert.Equal("00:04:30", grid.Rows(2).Cells("clmLinks").Value)

                       CallPrivate(grid, "OnCellContentClick", New DataGridViewCellEventArgs(grid.Columns("clmLinks").Index, 0))
                       Assert.True(form.tabCrop.Visible)
                       form.btnCancelCrop.PerformClick()
                       Assert.False(form.tabCrop.Visible)
                       ' Cancel on title 1 closes the panel and leaves its crop end at the full 30
                       ' s.
                       Assert.Equal(30, Title(form, 1).CropEnd)
                   Finally
                       form.btnEasyMode.RaiseClick()
                   End Try
               End Sub)
    End Sub
End Class
