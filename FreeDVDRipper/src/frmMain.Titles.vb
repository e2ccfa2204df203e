' Builds and drives the DVD source, title list, preview and crop parts of the main ribbon form, in
' both easy and expert modes. Opening a disc goes from a drive button or a folder choice through
' subOpenDVD, which hands the path to DVDR and then runs cleanUpSession and prepareDVD. Per-title
' choices such as audio track, subtitle, crop start/end and split size are stored on currentDVD
' entries and read back later by runPreview and the crop handlers. The crop tab keeps its pending
' times in TitleSelectedForCrop, TitleNewStart and TitleNewEnd, and nothing is written to the
' title until btnSetCrop_Click runs.
Imports DevComponents.DotNetBar
Imports DevComponents.AdvTree
Imports System.Xml.XPath
Imports System
Imports System.IO
Imports System.IO.Directory


Partial Public Class frmMain
    Inherits Office2007RibbonForm

    ''' <summary>
    ''' Rebuilds the Open DVD submenu with one button per ready CD-ROM drive. Clearing first keeps
    ''' repeated calls from adding duplicates. Any failure is only written to the console, so the
    ''' menu may be left partly filled.
    ''' </summary>
    Private Sub LoadDrives()
        Try
            btnOpenDVD.SubItems.Clear()
            For i As Integer = 0 To My.Computer.FileSystem.Drives.Count - 1
                If (My.Computer.FileSystem.Drives.Item(i).DriveType = IO.DriveType.CDRom) Then
                    If My.Computer.FileSystem.Drives.Item(i).IsReady Then
                        Dim btn As New DevComponents.DotNetBar.ButtonItem
                        btn.Image = imgMenuItems.Images("dvd")
                        btn.Name = "btnSetDrive" & i
                        Dim drvLabel As String = My.Computer.FileSystem.Drives.Item(i).VolumeLabel
                        If drvLabel.Length > 0 Then
                            drvLabel = String.Format(" [{0}]", drvLabel)
                        End If
                        ' With a volume label of MOVIE, drvLabel becomes " [MOVIE]" and the text
                        ' reads "D:\  [MOVIE]". With no label, only the root and a trailing space
                        ' remain.
                        btn.Text = String.Format("{0} {1}", My.Computer.FileSystem.Drives.Item(i).RootDirectory, drvLabel)
                        ' OpenDriveButton reads this tag back through ToString to get the drive
                        ' root path.
                        btn.Tag = My.Computer.FileSystem.Drives.Item(i).RootDirectory
                        AddHandler btn.Click, AddressOf OpenDriveButton
                        btnOpenDVD.SubItems.Add(btn)
                    End If 
                End If
            Next

        Catch ex As Exception
            Console.WriteLine("LoadDrives()=>""" & ex.Message & """")
        End Try

    End Sub 

    ''' <summary>
    ''' The buttons are tested from highest quality down, and the first checked one picks the
    ''' profile name passed to UpdateSettings.
    ''' </summary>
    Private Sub setEasyQuality()

        If btnQty1080p.Checked Then

        ElseIf btnQty720p.Checked Then
            UpdateSettings("HD720P")
        ElseIf btnQtyHigh.Checked Then
            UpdateSettings("HIGH")
        ElseIf btnQtyMed.Checked Then
            UpdateSettings("MEDIUM")
        ElseIf btnQtyStd.Checked Then
            UpdateSettings("STANDARD")
        End If
    End Sub

    ''' <summary>
    ''' The order here matters: stop playback, clear both stored paths, resolve and check the path,
    ''' hand it to DVDR, and only on success reset the session and load the disc. Afterwards at most
    ''' one of sDVDPath and iDVDPath holds the new path.
    ''' </summary>
    Private Sub subOpenDVD(Optional ByVal SrcPathDVD As String = "", Optional ByVal sender As Object = Nothing)

        Dim result As Boolean
        Try
            'if user selects mode by DVD path make sure its valid
            'if user selects mode by ISO path pass that on
            'and assume ISO file is valid... ;)

            DVDR.Stop()
            sDVDPath = Nothing
            iDVDPath = Nothing

            ' An empty argument means no drive was chosen, so the user is asked to browse for a
            ' folder.
            If SrcPathDVD.Length = 0 Then
                SrcPathDVD = DVDR.BrowseFolder(Me.getLangString("item35"))

            End If

            ' A folder without a VIDEO_TS subfolder needs the user's confirmation to go on. An
            ' empty path skips the prompt, and the Length test further down then stops it from
            ' loading.
            If System.IO.Directory.Exists(System.IO.Path.Combine(SrcPathDVD, "VIDEO_TS")) = False Then
                If Len(SrcPathDVD) Then
                    If MessageBox.Show(Me.getLangString("item34"), "Invalid DVD path", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                        Exit Sub
                    End If
                End If
            End If

            ' Only the folder button opens the path as an image through SetDVDImagePath. No
            ' sender, or any other sender, opens it as a DVD folder.
            If sender Is Nothing Then
                result = DVDR.SetDVDPath(SrcPathDVD)
                sDVDPath = SrcPathDVD

            ElseIf sender.name = btnOpenFolder.Name Then
                result = DVDR.SetDVDImagePath(SrcPathDVD)
                iDVDPath = SrcPathDVD

            Else
                result = DVDR.SetDVDPath(SrcPathDVD)
                sDVDPath = SrcPathDVD

            End If

            ' AppendOutputPath receives the disc title before cleanUpSession and prepareDVD
            ' rebuild the session for the new disc.
            If SrcPathDVD.Length > 0 And result = True Then
                AppendOutputPath(ReadDiskTitle(SrcPathDVD))
                cleanUpSession()
                prepareDVD()

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Invalid DVD path", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Errors are ignored here. The tag's text (for example "D:\") is cut to three characters for
    ''' the stored paths. subOpenDVD is called without a sender, so it takes the DVD-folder branch.
    ''' </summary>
    Private Sub OpenDriveButton(ByVal sender As Object, ByVal e As EventArgs)
        On Error Resume Next
        'set the source path...

        srcPathDVD = Strings.Left(sender.tag.ToString, 3)
        sDVDPath = Strings.Left(sender.tag.ToString, 3)

        subOpenDVD(sender.tag.ToString)

    End Sub

    ''' <summary>
    ''' Appends one easy-mode menu item per audio track of the title. The tracks are read from index
    ''' 1, but each Tag is zero-based, so the first track is Tag 0 and is marked with the "ok" image
    ''' as the default. Existing items are not cleared.
    ''' </summary>
    Private Sub LoadAudioTracksEasyMode(ByVal titleNum As Integer)
        If currentDVD(titleNum).AudioTracks.Count > 0 Then
            Dim btn As ButtonItem
            For i As Integer = 1 To currentDVD(titleNum).AudioTracks.Count
                btn = New ButtonItem
                If i = 1 Then
                    btn.Image = imgMenuItems.Images.Item("ok")
                End If
                btn.Name = "btnSetAudio" & i
                btn.Text = "Audio " & i & ": " & currentDVD(titleNum).AudioTracks(i).ToString
                AddHandler btn.Click, AddressOf Me.easyModeSelectAudioButton
                btn.Tag = i - 1
                btnMovie.SubItems.Add(btn)
            Next
        End If
    End Sub 

    ''' <summary>
    ''' Moves the "ok" mark to the clicked item and stores its zero-based Tag as the main title's
    ''' language. The preview is then stopped, so the next play picks up the new language in
    ''' runPreview.
    ''' </summary>
    Private Sub easyModeSelectAudioButton(ByVal sender As Object, ByVal e As EventArgs)
        On Error Resume Next
        For Each itm As ButtonItem In btnMovie.SubItems
            itm.Image = Nothing
        Next
        sender.Image = imgMenuItems.Images.Item("ok")
        currentDVD(currentDVD.MainTitleNum).SelectedLanguage = btnMovie.SubItems.Item(sender.name).Tag

        btnPreviewStop_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Same pattern as the audio selector, but for btnSubtitles and the main title's
    ''' SelectedSubtitle.
    ''' </summary>
    Private Sub easyModeSelectSubtitleButton(ByVal sender As Object, ByVal e As EventArgs)
        On Error Resume Next
        For Each itm As ButtonItem In btnSubtitles.SubItems
            itm.Image = Nothing
        Next
        sender.Image = imgMenuItems.Images.Item("ok")
        currentDVD(currentDVD.MainTitleNum).SelectedSubtitle = btnSubtitles.SubItems.Item(sender.name).Tag
        btnPreviewStop_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Adds one grid row for a title. DVDR changes title only when the selection actually changes,
    ''' and numbers below 1 are ignored. Errors are skipped line by line, so a failing cell does not
    ''' stop the rest of the row from filling.
    ''' </summary>
    Private Sub DisplayTitle(ByRef titleNum As Integer)

        On Error Resume Next
        Dim indx As Integer
        Dim chkInclude As DataGridViewCheckBoxCell
        Dim cboAudio As DataGridViewComboBoxCell
        Dim cboSubtitles As DataGridViewComboBoxCell

        If titleNum < 1 Then
            Exit Sub
        End If

        If (currentDVD.SelectedTitle <> titleNum) Then
            currentDVD.SelectedTitle = titleNum
            DVDR.SetTitle(titleNum)

        Else

        End If
        indx = titlesBox.Rows.Add(1)

        titlesBox.Rows.Item(indx).Cells(0).Value = titleNum.ToString
        titlesBox.Rows.Item(indx).Cells("clmLen").Value = formatTimeLen(currentDVD(titleNum).Duration)
        If currentDVD(titleNum).AudioTracks.Count > 0 Then
            cboAudio = titlesBox.Rows.Item(indx).Cells("clmLangs")
            cboAudio.Items.Clear()
            For i As Integer = 1 To currentDVD(titleNum).AudioTracks.Count
                ' The labels count from zero ("Track 0 ..."), which matches the zero-based audio
                ' Tags used in easy mode.
                cboAudio.Items.Add("Track " & i - 1 & " " & currentDVD(titleNum).AudioTracks(i).ToString)
            Next
            cboAudio.Value = cboAudio.Items.Item(0)
        End If

        If currentDVD(titleNum).SubTitles.Count > 0 Then
            cboSubtitles = titlesBox.Rows.Item(indx).Cells("clmSubtitles")
            cboSubtitles.Items.Clear()
            For i As Integer = 1 To currentDVD(titleNum).SubTitles.Count
                cboSubtitles.Items.Add(currentDVD(titleNum).SubTitles(i).ToString)
            Next
            cboSubtitles.Value = cboSubtitles.Items.Item(0)
        End If

        titlesBox.Rows.Item(indx).Cells("clmLinks").Value = "Full"
        ' Durations are in seconds (see formatTimeLen), so only titles longer than one minute
        ' start out included.
        If currentDVD(titleNum).Duration > 60 Then
            chkInclude = titlesBox.Rows.Item(indx).Cells("clmInclude")
            chkInclude.Value = True
        End If

    End Sub

    ''' <summary>
    ''' Adds the seconds to DateTime's zero value and prints only the time of day. This means 3725
    ''' gives "01:02:05", while 90000 (25 hours) wraps to "01:00:00". A negative value falls before
    ''' DateTime.MinValue, throws, and returns "00:00:00".
    ''' </summary>
    Private Function formatTimeLen(ByRef secs As Double) As String

        Dim d As New DateTime

        Try
            Return d.AddSeconds(secs).ToString("HH:mm:ss")
        Catch ex As Exception
            Return "00:00:00"
        End Try
    End Function
    Private Sub btnPreview_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.ValueChanged
        ' Turning the preview switch off stops playback, but never during a rip, because DVDR is
        ' then busy ripping.
        If Not btnPreview.Value And Not currentStat = appStatus.statRipping Then
            DVDR.Stop()
        End If
    End Sub

    Private Sub btnPreviewStop_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPreviewStop.Click
        'preview stop button was pressed

        On Error Resume Next
        DVDR.Stop()
        btnPreviewStop.Enabled = False
        btnPreviewPlay.Enabled = True


    End Sub
    ''' <summary>
    ''' Play is disabled first so a second click cannot start another preview. It comes back only if
    ''' runPreview throws, or when the stop handler runs.
    ''' </summary>
    Private Sub btnPreviewPlay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPreviewPlay.Click
        'preview play button was pressed...
        btnPreviewPlay.Enabled = False
        Try
            Call runPreview(currentDVD.SelectedTitle)
        Catch ex As Exception
            btnPreviewPlay.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' First hides every tab whose name holds "Adv" or "Easy". In expert mode it then shows the
    ''' first tab whose name contains the checked format button's name without "btn", so a button
    ''' "btnX" reveals a tab named with "X". Exit Sub makes sure only one tab is shown.
    ''' </summary>
    Private Sub updateTabs()

        For Each tab As SuperTabItem In superTabOutPut.Tabs
            If tab.Name.Contains("Adv") And tab.Visible Then
                tab.Visible = False
            End If
            If tab.Name.Contains("Easy") And tab.Visible Then
                tab.Visible = False
            End If

        Next

        If btnEasyMode.Checked Then
            tabEasyOutQuality.Visible = Not tabOutPutDevice.IsSelected
            refreshQualityButtons()

        ElseIf btnExpertMode.Checked Then
            For Each btn As ButtonItem In rbnOutputFormats.Items
                If btn.Checked Then
                    For Each tab As SuperTabItem In superTabOutPut.Tabs
                        If tab.Name.Contains(btn.Name.Replace("btn", "")) Then
                            tab.Visible = True
                            Exit Sub
                        End If
                    Next
                End If
            Next
        End If

    End Sub

    Private Sub btnEasyMode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnEasyMode.Click
        panelOutPut.Top = 211
        easyBar.Visible = sender.checked
        tabExpertMode.Visible = Not sender.checked
        updateTabs()
    End Sub

    ''' <summary>
    ''' When leaving easy mode with titles still unread, the user is offered a full disc scan. Any
    ''' running preview is stopped first. If they decline, btnLoadAllTitles stays visible so the
    ''' scan can be started later.
    ''' </summary>
    Private Sub btnExpertMode_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExpertMode.Click
        easyBar.Visible = Not sender.checked
        panelOutPut.Top = 231
        backPanel.Refresh()

        tabExpertMode.Visible = sender.checked
        updateTabs()
        If Not currentDVD Is Nothing Then
            If Not currentStat = appStatus.statRipping Then
                If Not currentDVD.isFullMap And currentDVD.titleCount > currentDVD.titlesRead Then
                    If MessageBox.Show(Me.getLangString("item36"), Me.getLangString("item27"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        Me.Refresh()
                        If btnPreviewStop.Enabled = True Then
                            btnPreviewStop_Click(btnPreview, e)
                        End If
                        readFullDVDMap()
                    Else
                        btnLoadAllTitles.Visible = True
                    End If
                Else
                    btnLoadAllTitles.Visible = False

                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Subtitles can be switched on only while Movie or Extras is checked.
    ''' </summary>
    Private Sub btnSubtitles_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSubtitles.Click
        'easy mode || expert mode 
        btnSubtitles.Checked = Not btnSubtitles.Checked And (btnMovie.Checked Or btnExtras.Checked)

    End Sub

    Private Sub Main_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Main.Click

    End Sub

    Private Sub btnMovie_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMovie.Click
        'easy mode
        btnMovie.Checked = Not btnMovie.Checked
        ' Switching off both Movie and Extras also clears Subtitles, which keeps that rule.
        btnSubtitles.Checked = btnSubtitles.Checked And (btnMovie.Checked Or btnExtras.Checked)

    End Sub

    Private Sub btnExtras_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExtras.Click
        'easy mode
        btnExtras.Checked = Not btnExtras.Checked
        btnSubtitles.Checked = btnSubtitles.Checked And (btnMovie.Checked Or btnExtras.Checked)


    End Sub

    ''' <summary>
    ''' Leaves the Start button alone during a rip. In easy mode it needs Movie or Extras checked.
    ''' </summary>
    Sub refreshStartButtonState()
        ' called when we need to refresh the state once titles are read or m/m/e button chages
        If Not currentStat = appStatus.statRipping Then
            If btnEasyMode.Checked Then
                btnStart.Enabled = btnMovie.Checked Or btnExtras.Checked
            Else
                btnStart.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the crop tab for the row's title when its clmLinks cell is clicked. lastIndex starts
    ''' at -1, so a click reported with row index -1 leaves here.
    ''' </summary>
    Private Sub titlesBox_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles titlesBox.CellContentClick
        Static lastIndex As Integer = -1
        If lastIndex = e.RowIndex Then
            Exit Sub
        End If
        If sender.rows.count > 0 Then
            If titlesBox.Columns(e.ColumnIndex).Name = "clmLinks" Then
                ToHour.Value = 0
                ToMinute.Value = 0
                ToSecond.Value = 0

                fromHour.Value = 0
                fromMinute.Value = 0
                fromSecond.Value = 0

                Dim origDuration As Double
                Dim tNum As Integer
                ' Each spinner change below fires UpdateNewLength, so TitleSelectedForCrop must be
                ' set before the spinners are loaded.
                tNum = Val(titlesBox.Rows(e.RowIndex).Cells("clmTitle").Value)
                TitleSelectedForCrop = tNum
                origDuration = currentDVD(tNum).CropStart

                ' The seconds are split into hours, minutes and seconds. For example, 3725 gives
                ' hour Int(3725/3600)=1, 3725 Mod 3600 = 125, second 125 Mod 60 = 5, and minute
                ' Int(125/60) = 2.
                fromHour.Value = Int(origDuration / 3600)
                fromSecond.Value = Int((origDuration Mod 3600) Mod 60)
                fromMinute.Value = Int((origDuration Mod 3600) / 60)

                origDuration = currentDVD(tNum).CropEnd

                ToHour.Value = Int(origDuration / 3600)
                ToSecond.Value = Int((origDuration Mod 3600) Mod 60)
                ToMinute.Value = Int((origDuration Mod 3600) / 60)
                ' These are set again after the spinner events, so the pending range matches the
                ' stored crop and not any intermediate handler result.
                TitleNewEnd = origDuration
                TitleNewStart = currentDVD(tNum).CropStart
                chkSplit.Checked = currentDVD(tNum).Splitted
                ' A SplitEvery of 0 means no size has been stored yet, so 10 is shown instead.
                If currentDVD(tNum).SplitEvery = 0 Then
                    txtChunkSize.Text = 10
                Else
                    txtChunkSize.Text = currentDVD(tNum).SplitEvery
                End If
                lblCurrentDuration.Text = formatTimeLen(currentDVD(tNum).Duration)
                lblNewduration.Text = formatTimeLen(TitleNewEnd - TitleNewStart)
                tabCrop.Visible = True
                tabExpertMode.SelectedTab = tabCrop

            End If
        End If

    End Sub


    ''' <summary>
    ''' Playback starts from the crop start when the title changes, or resumes from previewPos on
    ''' the same title. In both cases it runs to CropEnd. Language and subtitle must be set after
    ''' Stop and before InitControl and Preview.
    ''' </summary>
    Private Sub runPreview(ByVal titleNum As Integer)

        Dim tmpCropEnd As Double
        Dim tmpCropStart As Double
        Dim subTitles As Boolean

        If currentDVD.SelectedTitle <> titleNum Then
            DVDR.SetTitle(titleNum)
            currentDVD.SelectedTitle = titleNum
            tmpCropStart = currentDVD(titleNum).CropStart
            tmpCropEnd = currentDVD(titleNum).CropEnd

        Else
            tmpCropStart = currentDVD(titleNum).previewPos
            tmpCropEnd = currentDVD(titleNum).CropEnd
        End If
        If btnEasyMode.Checked Then
            subTitles = btnSubtitles.Checked

        ElseIf btnExpertMode.Checked Then
            ' In expert mode a checked chkSubtitles hides the subtitle column (see
            ' chkSubtitles_CheckedChanged), so checked means no subtitles here.
            subTitles = Not chkSubtitles.Checked
        End If

        DVDR.Stop()
        DVDR.Language = currentDVD(titleNum).SelectedLanguage

        If subTitles Then
            DVDR.SubTitle = currentDVD(titleNum).SelectedSubtitle
        Else
            ' -1 tells DVDR to play without subtitles.
            DVDR.SubTitle = -1
        End If
        DVDR.InitControl()

        DVDR.Preview(tmpCropStart, tmpCropEnd)

    End Sub

    Private Sub chkSubtitles_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSubtitles.CheckedChanged
        Dim col As DataGridViewColumn
        col = titlesBox.Columns("clmSubtitles")
        col.Visible = Not chkSubtitles.Checked
    End Sub

    Private Sub btnCancelCrop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelCrop.Click
        tabCrop.Visible = False
    End Sub

    ''' <summary>
    ''' Previews the pending crop range, not the stored one. UpdateNewLength runs first so the
    ''' enabled state of btnSetCrop reflects the current spinners. Errors are silently ignored.
    ''' </summary>
    Private Sub btnCropPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCropPreview.Click
        Try
            UpdateNewLength(sender, e)
            If btnSetCrop.Enabled Then
                currentDVD.SelectedTitle = TitleSelectedForCrop
                DVDR.Language = currentDVD(currentDVD.SelectedTitle).SelectedLanguage
                DVDR.SubTitle = currentDVD(currentDVD.SelectedTitle).SelectedSubtitle

                DVDR.SetTitle(currentDVD.SelectedTitle)
                DVDR.Stop()
                DVDR.Preview(TitleNewStart, TitleNewEnd)

            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub lblNewDurationText_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblNewDurationText.LinkClicked
        If MessageBox.Show(Me.getLangString("item37"), "Reset", System.Windows.Forms.MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

        End If

    End Sub
    ''' <summary>
    ''' Turns both time triples into seconds. For example, from 0:01:05 to 0:10:00 gives newF 65 and
    ''' newH 600, a label of "00:08:55", and Set enabled if 600 is within the title's duration. The
    ''' start must be strictly before the end. Any error, such as a bad TitleSelectedForCrop, leaves
    ''' the previous state unchanged.
    ''' </summary>
    Public Sub UpdateNewLength(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fromHour.ValueChanged, fromMinute.ValueChanged, fromSecond.ValueChanged, ToHour.ValueChanged, ToMinute.ValueChanged, ToSecond.ValueChanged
        Dim newF As Double
        Dim newH As Double
        Try

            newF = fromHour.Value * 3600
            newF = newF + (fromMinute.Value * 60)
            newF = newF + fromSecond.Value


            newH = (ToHour.Value * 3600)
            newH = newH + (ToMinute.Value * 60)
            newH = newH + ToSecond.Value

            btnSetCrop.Enabled = (newH <= currentDVD(TitleSelectedForCrop).Duration) And newF < newH And newF <= currentDVD(TitleSelectedForCrop).Duration

            TitleNewStart = newF
            TitleNewEnd = newH
            lblNewduration.Text = formatTimeLen(newH - newF)

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Re-validates through UpdateNewLength before writing, so a range that has become invalid is
    ''' never stored.
    ''' </summary>
    Private Sub btnSetCrop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetCrop.Click

        Dim i As Integer
        Try

            UpdateNewLength(sender, e)
            If btnSetCrop.Enabled Then
                currentDVD(TitleSelectedForCrop).CropEnd = TitleNewEnd
                currentDVD(TitleSelectedForCrop).CropStart = TitleNewStart
                If chkSplit.Checked Then
                    ' Non-numeric chunk text throws here. The catch then shows the error and leaves
                    ' the tab open, with the new start and end already stored but the split setting
                    ' unchanged.
                    currentDVD(TitleSelectedForCrop).SplitEvery = Convert.ToInt32(txtChunkSize.Text.ToString)
                    currentDVD(TitleSelectedForCrop).Splitted = chkSplit.Checked
                Else
                    currentDVD(TitleSelectedForCrop).Splitted = False
                End If
                ' Writes the new length into the clmLinks cell of the matching row. Only the first
                ' matching row is updated.
                For i = 0 To titlesBox.Rows.Count - 1
                    If Val(titlesBox.Rows(i).Cells("clmTitle").Value) = TitleSelectedForCrop Then
                        titlesBox.Rows(i).Cells("clmLinks").Value = formatTimeLen(TitleNewEnd - TitleNewStart)
                        Exit For
                    End If
                Next
                ' The crop tab closes and the titles tab comes back only after everything has been
                ' stored without error.
                tabCrop.Visible = False
                tabExpertMode.SelectedTab = tabTitles
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Set crop", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
