' Builds and runs the ripping job queue for the loaded disc, and handles the form events around
' it. CreateTasks fills the shared RipperJobs queue with RipTask items, using either the easy-mode
' buttons or the expert-mode grid rows. pushTaskQueue dequeues one job and hands it to RipTitle,
' which configures the DVDR control for the checked output format and starts the rip. When DVDR
' raises RipCompleted, tmrPushQueue is enabled, and its tick pushes the next job. This repeats
' until the queue is empty. currentDVD, currentStat and pBar are shared by these steps, so
' CreateTasks must run before the first pushTaskQueue.
Imports System.Xml
Imports System.IO


Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Writes the grid combo's SelectedIndex back to the disc title of the edited row. The language
    ''' column sets SelectedLanguage and the subtitle column sets SelectedSubtitle. AddJob and
    ''' RipTitle later read these values. Any exception, such as a title missing from currentDVD, is
    ''' swallowed.
    ''' </summary>
    Private Sub ComboBoxValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim cbo As DataGridViewComboBoxEditingControl
            cbo = sender
            ' A combo with no items is skipped, so its -1 index never overwrites a stored choice.
            If cbo.Items.Count > 0 Then
                ' The target column comes from the grid's current cell, because this one handler
                ' serves both combo columns.
                If titlesBox.Columns.Item("clmLangs").Index = titlesBox.CurrentCell.ColumnIndex Then
                    ' Val turns the clmTitle cell into the title key, e.g. "3" gives 3; text that
                    ' is not numeric gives 0.
                    currentDVD.Item(Val(titlesBox.Rows(cbo.EditingControlRowIndex).Cells("clmTitle").Value)).SelectedLanguage = cbo.SelectedIndex
                ElseIf titlesBox.Columns.Item("clmSubtitles").Index = titlesBox.CurrentCell.ColumnIndex Then
                    currentDVD.Item(Val(titlesBox.Rows(cbo.EditingControlRowIndex).Cells("clmTitle").Value)).SelectedSubtitle = cbo.SelectedIndex
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A double-click on a row previews that row's title, but only while btnStart is checked and
    ''' the grid has rows.
    ''' </summary>
    Private Sub titlesBox_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles titlesBox.CellContentDoubleClick

        On Error Resume Next

        If titlesBox.RowCount = 0 Then
            Exit Sub
        End If

        If btnStart.Checked = True Then
            runPreview(e.RowIndex)
        End If

    End Sub

    ''' <summary>
    ''' Attaches ComboBoxValueChanged to every combo editing control the grid shows.
    ''' </summary>
    Private Sub titlesBox_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles titlesBox.EditingControlShowing
        Try
            If TypeOf (e.Control) Is DataGridViewComboBoxEditingControl Then
                Dim CBO As DataGridViewComboBoxEditingControl
                CBO = e.Control
                ' Removing the handler before adding it keeps a single subscription when the grid
                ' hands out the same editing control again. Without this, one selection change
                ' would run the handler several times.
                RemoveHandler CBO.SelectedValueChanged, AddressOf ComboBoxValueChanged
                AddHandler CBO.SelectedValueChanged, AddressOf ComboBoxValueChanged
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub startRipper()

        If (btnEasyMode.Checked = True) Then
            If btnMovie.Checked Then

            End If
        ElseIf btnExpertMode.Checked Then

        End If


    End Sub

    ''' <summary>
    ''' A path is accepted only if it is non-empty and names an existing folder. It is stored in
    ''' both baseOutPath and txtOutPut, and RipTitle reads txtOutPut.Text.
    ''' </summary>
    Private Sub btnBrowsePath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowsePath.Click
        Dim selectedPath As String = DVDR.BrowseFolder("Browse for folder to store your video")
        If FileIO.FileSystem.DirectoryExists(selectedPath) = True And selectedPath.Length > 0 Then
            baseOutPath = selectedPath
            txtOutPut.Text = selectedPath
        End If
    End Sub

    Private Sub btn3GP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn3GP.Click

    End Sub

    ''' <summary>
    ''' With no disc loaded, only a message is shown. If jobs remain queued and the user answers
    ''' Yes, the old queue is resumed without rebuilding it. Otherwise CreateTasks clears and
    ''' rebuilds the queue, and the first job is pushed.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        Dim bRipping As Boolean
        If currentDVD Is Nothing Then
            MsgBox(getLangString("item41"), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, getLangString("item40"))
            Exit Sub
        End If

        If RipperJobs.Count <> 0 Then
            If (MessageBox.Show(getLangString("item38"), getLangString("item39"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes) Then
                bRipping = pushTaskQueue()
                RipButtons(bRipping)
                Exit Sub
            End If
        End If

        ' Start is disabled before CreateTasks runs, because CreateTasks may read the full disc
        ' map first.
        bRipping = True
        RipButtons(bRipping)

        CreateTasks()

        ' When nothing was queued, the buttons go back to their idle state at once.
        If RipperJobs.Count <> 0 Then
            bRipping = pushTaskQueue()
            RipButtons(bRipping)
        Else
            bRipping = False
            RipButtons(bRipping)
        End If

    End Sub

    ''' <summary>
    ''' Starts one job and returns True once StartRip has been called. It stops the control, makes
    ''' sure the output folder exists and selects the job's title. It then applies the settings of
    ''' each checked format button, builds a file path that does not collide with an existing file,
    ''' and starts the rip.
    ''' </summary>
    Private Function RipTitle(ByRef job As RipTask) As Boolean
        Dim myOutputDir, myFileName As String

        ' Any preview or rip still running is stopped before the control is reconfigured.
        DVDR.Stop()

        With DVDR
            Dim bUseSubtitles As Boolean
            Dim subtitleIndex As Integer

            myOutputDir = txtOutPut.Text
            myFileName = ""

            If My.Computer.FileSystem.DirectoryExists(myOutputDir) = False Then
                Try
                    My.Computer.FileSystem.CreateDirectory(myOutputDir)
                Catch ex As Exception
                    ' If the folder cannot be created, no rip is started, no status is changed and
                    ' the caller gets False.
                    MessageBox.Show(ex.Message, "Save to", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return False

                End Try
            End If
            ' SelectedTitle is set first, because the language and subtitle values further down
            ' are read through it.
            currentDVD.SelectedTitle = job.numTitle

            ' Each format block is a separate If. If several buttons were checked, the last block
            ' to run sets OutputType and the file extension.
            If btnFLV.Checked = True Then
                .FLVAudioBitrate = Convert.ToInt32(Me.flvAudioBitRate.Value)
                .FLVAudioChannels = Convert.ToInt16(Me.flvAudioChannels.Value)
                .FLVAudioSampleRate = Convert.ToInt32(Me.flvAudioSampleRate.Value)
                .FLVVideoBitrate = Convert.ToInt32(Me.flvVideoBitRate.Value)
                .FLVHeight = Convert.ToInt16(Me.flvHeight.Value)
                .FLVWidth = Convert.ToInt16(Me.flvWidth.Value)
                .FLVFrameRate = Convert.ToInt16(Me.flvFrameRate.Value)
                .OutputType = dvdripperLib.MYOUTPUT.FLV

                myFileName = "flv"
            End If

            If btnMP4.Checked = True Then
                .OutputType = dvdripperLib.MYOUTPUT.MP4
                .MP4Width = Convert.ToInt16(Me.mp4Width.Value)
                .MP4Height = Convert.ToInt16(Me.mp4Height.Value)
                .MP4VideoBitrate = Convert.ToInt32(Me.mp4VideoBitRate.Value)
                .MP4AudioBitrate = Convert.ToInt32(Me.mp4AudioBitRate.Value)
                .MP4Framerate = Convert.ToInt16(Me.mp4FrameRate.Value)
                .MP4AudioChannels = Convert.ToInt16(Me.mp4AudioChannels.Value)
                .MP4AudioSampleRate = Convert.ToInt32(Me.mp4AudioSample.Value)
                .MP4Codec = cbomp4Codec.SelectedIndex
                .MP4Title = txtMP4Title.Text
                .MP4Author = txtMP4Author.Text
                .MP4Comment = txtMP4Comment.Text
                .MP4Copyright = txtMP4Copyright.Text
                .MP4Album = txtMP4Album.Text
                myFileName = "mp4"
            End If

            If btnMPG.Checked = True Then
                ' Combo indexes 0 to 7 map to output types. The MPEG frame rate, audio and size
                ' fields are set only for VCD (6) and SVCD (7). For any other index, OutputType is
                ' not assigned in this block.
                Select Case Me.cboMpegType.SelectedIndex
                    Case 0
                        .OutputType = dvdripperLib.MYOUTPUT.MPEG1
                    Case 1
                        .OutputType = dvdripperLib.MYOUTPUT.MPEG2
                    Case 2
                        .OutputType = dvdripperLib.MYOUTPUT.MPEG4_AVI
                    Case 3
                        .OutputType = dvdripperLib.MYOUTPUT.MPEG4_3IVX
                    Case 4
                        .OutputType = dvdripperLib.MYOUTPUT.MPEG4_DIVX
                    Case 5
                        .OutputType = dvdripperLib.MYOUTPUT.MPEG4_XVID
                    Case 6
                        .OutputType = dvdripperLib.MYOUTPUT.VCD_PAL

                        .MPEGFrameRate = CType(Me.cboMpegFrameRate.SelectedItem, Double)
                        .MPEGAudioSampleRate = CType(Me.cboAudioSampleRate.SelectedItem, Integer)
                        .MPEGAudioBitrate = Convert.ToInt32(Me.AudioBitRate.Value)
                        .MPEGAudioChannels = Convert.ToInt16(Me.MPEGAudioChannel.Value)
                        .MPEGVideoBitrate = Convert.ToInt32(Me.VideoBitRate.Value)
                        .MPEGWidth = Convert.ToInt16(Me.mpegWidth.Value)
                        .MPEGHeight = Convert.ToInt16(Me.mpegHeight.Value)

                    Case 7
                        .OutputType = dvdripperLib.MYOUTPUT.SVCD_PAL

                        .MPEGFrameRate = CType(Me.cboMpegFrameRate.SelectedItem, Double)
                        .MPEGAudioSampleRate = CType(Me.cboAudioSampleRate.SelectedItem, Integer)
                        .MPEGAudioBitrate = Convert.ToInt32(Me.AudioBitRate.Value)
                        .MPEGAudioChannels = Convert.ToInt16(Me.MPEGAudioChannel.Value)
                        .MPEGVideoBitrate = Convert.ToInt32(Me.VideoBitRate.Value)
                        .MPEGWidth = Convert.ToInt16(Me.mpegWidth.Value)
                        .MPEGHeight = Convert.ToInt16(Me.mpegHeight.Value)

                End Select
                myFileName = "mpg"
            End If

            If btnAVI.Checked = True Then

                .OutputType = dvdripperLib.MYOUTPUT.AVI
                .AVIFrameRate = Convert.ToDouble(Me.txtaviframerate.Value)
                .AVIWidth = Convert.ToInt16(Me.txtaviwidth.Value)
                .AVIHeight = Convert.ToInt16(Me.txtaviheight.Value)
                .UseAudioCompressor = True
                .UseVideoCompressor = True

                .VideoCompressor = Me.cbovideocomp.SelectedIndex
                .AudioCompressor = Me.cboaudiocomp.SelectedIndex

                myFileName = "avi"

            End If

            If btn3GP.Checked = True Then
                .Video3GPVideoCodec = Me.cbo3gpVideoCodec.SelectedIndex
                .Video3GPAudioCodec = Me.cbo3gpAudioCodec.SelectedIndex
                .Video3GPVideoBitrate = Me.n3gpvideobitrate.Value
                .Video3GPAudioSampleRate = Me.n3gpAudioSampleRate.Value
                .Video3GPHeight = Me.n3gpheight.Value
                .Video3GPWidth = Me.n3gpwidth.Value
                .OutputType = dvdripperLib.MYOUTPUT.VIDEO3GP
                myFileName = "3gp"
            End If

            If btnMP3.Checked Then
                .OutputType = dvdripperLib.MYOUTPUT.MP3
                .MP3BitRate = Me.cbomp3BitRate.SelectedItem
                .MP3SampleRate = Me.mp3samplerate.Value
                myFileName = "mp3"
            End If

            If btnWMA.Checked Then

                ' The WMA profile is looked up by the text of the selected audio combo item.
                .WMVProfile = .FindWMVProfile(CType(Me.wmvAudioComboBox.SelectedItem, String))
                .OutputType = dvdripperLib.MYOUTPUT.WMA

                myFileName = "wma"
            End If

            If btnWMV.Checked Then
                Dim strProfile As String
                If chkUseWMV9.Checked Then
                    ' The profile collection is read at SelectedIndex + 1, so combo index 0 reads
                    ' item 1.
                    strProfile = ConversionProfiles.WMProfiles.Item(cboWMV9.SelectedIndex + 1).WMProfilePath
                    .WMVCustomFileName = strProfile
                Else
                    .WMVProfile = .FindWMVProfile(CType(Me.wmvComboBox.SelectedItem, String))
                    ' The custom profile path is cleared, so a path left over from an earlier WMV9
                    ' rip is not used with the named profile.
                    .WMVCustomFileName = ""
                End If

                .OutputType = dvdripperLib.MYOUTPUT.WMV
                myFileName = "wmv"
            End If

            If btnWAV.Checked Then
                .WaveBitsPerSample = Convert.ToInt16(Me.wavBitsPerSample.Value)
                .WaveChannels = Convert.ToInt16(Me.wavchannels.Value)
                .WaveSamplesPerSec = Convert.ToInt32(Me.wavsamplepersec.Value)
                .OutputType = dvdripperLib.MYOUTPUT.WAV
                myFileName = "wav"
            End If



            If btnRMVB.Checked = True Then
                .RMProfile = Me.cborm.SelectedIndex
                .OutputType = dvdripperLib.MYOUTPUT.RM
                myFileName = "rmvb"
            End If


            .SetTitle(job.numTitle)
            ' The audio language comes from the title's current setting, not from job.langTitle.
            .Language = currentDVD.Item(currentDVD.SelectedTitle).SelectedLanguage

            ' Easy mode uses btnSubtitles. Expert mode uses the negation of chkSubtitles. If
            ' neither mode is checked, bUseSubtitles stays False.
            If btnEasyMode.Checked = True Then
                bUseSubtitles = btnSubtitles.Checked
            ElseIf btnExpertMode.Checked Then
                bUseSubtitles = Not chkSubtitles.Checked
            End If

            If bUseSubtitles Then
                subtitleIndex = currentDVD.Item(currentDVD.SelectedTitle).SelectedSubtitle
            Else
                ' -1 is what the control receives as SubTitle when subtitles are off.
                subtitleIndex = -1
            End If

            Dim copyNumber As Integer
            copyNumber = 1

            ' Builds "<DiskTitle>_Title_<n>.<ext>". For disc "MOVIE", title 2 and mp4, that gives
            ' MOVIE_Title_2.mp4. While that file exists, the loop tries MOVIE_Title_2_[2].mp4,
            ' then _[3], and so on. myOutputDir now holds the full file path, so GetParentPath
            ' recovers the folder on each try.
            myOutputDir = My.Computer.FileSystem.CombinePath(myOutputDir, String.Format("{0}_Title_{1}.{2}", currentDVD.DiskTitle, job.numTitle, myFileName))
            While File.Exists(myOutputDir)
                copyNumber = copyNumber + 1
                myOutputDir = My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.GetParentPath(myOutputDir), String.Format("{0}_Title_{1}_[{3}].{2}", currentDVD.DiskTitle, job.numTitle, myFileName, copyNumber))
            End While


            .SubTitle = subtitleIndex

            .UseDeinterlace = chkDeinterlace.Checked
            ' InitControl runs after every property has been set and before StartRip.
            .InitControl()

            ' The progress bar range matches the job's start and end positions, so its value
            ' follows the control's position within this chunk.
            pBar.Minimum = job.fromPos
            pBar.Value = job.fromPos
            pBar.Maximum = job.toPos
            Console.WriteLine(String.Format("From: {0} To: {1} Archivo: {2}", job.fromPos, job.toPos, myOutputDir))
            .StartRip(job.fromPos, job.toPos, myOutputDir)

            ' currentStat and the status text change only after the rip has been started.
            currentStat = appStatus.statRipping
            statusBarText.Text = String.Format(getLangString("item55"), job.numTitle)

        End With
        Return True
    End Function

    ''' <summary>
    ''' Cancelling stops the control and resets the UI, but RipperJobs is not cleared. The next
    ''' Start click therefore offers to resume the remaining jobs.
    ''' </summary>
    Private Sub btnCancelRip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelRip.Click
        RipButtons(False)
        DVDR.Stop()
        statusBarText.Text = getLangString("item57")
        pBar.Value = pBar.Minimum
    End Sub

    ''' <summary>
    ''' The flag is only read here. Start and Cancel are always enabled opposite to each other, and
    ''' the animation runs while ripping.
    ''' </summary>
    Private Sub RipButtons(ByRef ActiveRipping As Boolean)

        btnStart.Enabled = Not ActiveRipping
        btnCancelRip.Enabled = ActiveRipping

        If ActiveRipping = True Then
            progressAnim.Start()
        Else
            progressAnim.Stop()
        End If
    End Sub

    ''' <summary>
    ''' Handles position updates during preview. It updates the position and length labels, enables
    ''' Stop and disables Play, sets currentStat to statPreview and stores the position in the
    ''' title's previewPos. Errors, such as a missing language element, are swallowed.
    ''' </summary>
    Private Sub DVDR_Playing(ByVal sender As Object, ByVal e As AxdvdripperLib._DdvdripperEvents_PlayingEvent) Handles DVDR.Playing
        Try
            lblPosition.Text = formatTimeLen(e.iPos)
            ' The total length shown is the selected title's CropEnd.
            lblTotalDuration.Text = formatTimeLen(currentDVD.Item(currentDVD.SelectedTitle).CropEnd)

            lblTitleNum.Text = xmlLang.GetElementsByTagName("item12").Item(0).Attributes("value").Value & ": " & currentDVD.SelectedTitle
            If btnPreviewStop.Enabled = False Then btnPreviewStop.Enabled = True
            If btnPreviewPlay.Enabled = True Then btnPreviewPlay.Enabled = False
            currentStat = appStatus.statPreview
            currentDVD.Item(currentDVD.SelectedTitle).previewPos = e.iPos
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Resets the bar and labels and marks the job completed. The next job is not started here:
    ''' tmrPushQueue is enabled, so the next StartRip happens in the timer tick after this event
    ''' handler has returned.
    ''' </summary>
    Private Sub DVDR_RipCompleted() Handles DVDR.RipCompleted
        pBar.Value = pBar.Minimum
        statusBarText.Text = xmlLang.GetElementsByTagName("readyText").Item(0).Attributes("value").Value
        currentStat = appStatus.statCompleted
        pBar.Text = Nothing
        lblTime.Text = "00:00:00"
        tmrPushQueue.Enabled = True
    End Sub

    Private Sub swLights_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles swLights.Click

    End Sub

    ''' <summary>
    ''' Applies the theme at once and saves the switch value to the settings on every change.
    ''' </summary>
    Private Sub swLights_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles swLights.ValueChanged
        updateTheme()
        My.Settings.SettingsKey = "HKCU\Software\EVNOMEX Ripper\Settings"
        My.Settings.lgth = Me.swLights.Value
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' On is a light theme with blue link and progress colours. Off is a dark theme with white
    ''' ones.
    ''' </summary>
    Private Sub updateTheme()
        If swLights.Value Then
            lblSaveTo.LinkColor = Color.Blue
            progressAnim.ProgressColor = Color.MidnightBlue
            StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Windows7Blue
        Else
            progressAnim.ProgressColor = Color.White
            lblSaveTo.LinkColor = Color.White
            StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Office2010Black

        End If
    End Sub

    ''' <summary>
    ''' Any running preview is stopped before the full disc map is read. The button is then hidden,
    ''' so this path runs once.
    ''' </summary>
    Private Sub btnLoadAllTitles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadAllTitles.Click

        If Me.btnPreviewStop.Enabled = True Then
            btnPreviewStop_Click(btnPreview, e)
        End If
        btnLoadAllTitles.Visible = False
        readFullDVDMap()

    End Sub

    Private Sub lblSaveTo_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblSaveTo.LinkClicked
        Try
            ' The folder path is wrapped in quotes so a path with spaces reaches Explorer as one
            ' argument. Failures are ignored.
            Shell("explorer """ + Me.txtOutPut.Text + """", AppWinStyle.NormalFocus)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Queues one title either as a single job or as chunks of chunkSize × 60 position units.
    ''' </summary>
    Public Sub CreateSplittedTask(ByVal titleNum As Long, ByVal chunkSize As Long)
        Dim chunkEnd, chunkLength As Double


        chunkLength = chunkSize * 60
        Dim chunkLimit As Double

        chunkLimit = currentDVD.Item(titleNum).CropStart + currentDVD.Item(titleNum).CropEnd
        ' Splitting happens only when the chunk length is above 0 and below CropStart + CropEnd.
        ' Otherwise the whole cropped range becomes a single job.
        If chunkLength > 0 And chunkLength < chunkLimit Then
            ' Worked example: CropStart 0, CropEnd 1500, chunkSize 10. chunkLength is 600 and the
            ' limit is 1500, so the loop visits I = 0, 600 and 1200. It queues 0–599, 600–1199,
            ' and finally 1200–1500, because 1200 + 599 reaches past CropEnd. Each chunk ends one
            ' unit before the next one starts.
            For I As Double = currentDVD.Item(titleNum).CropStart To currentDVD.Item(titleNum).CropEnd Step chunkLength
                If (I + chunkLength - 1) >= currentDVD.Item(titleNum).CropEnd Then
                    chunkEnd = currentDVD.Item(titleNum).CropEnd
                Else
                    chunkEnd = (I + chunkLength - 1)
                End If
                Console.WriteLine(String.Format("start: {0} end: {1}", I, chunkEnd))
                AddJob(titleNum, I, chunkEnd)
            Next
        Else
            AddJob(titleNum, currentDVD.Item(titleNum).CropStart, currentDVD.Item(titleNum).CropEnd)
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds RipperJobs from scratch, so any jobs still pending are dropped. In easy mode, Movie
    ''' queues the main title and Extras queues every other title. If both are checked, the main
    ''' title is queued first. In expert mode, the grid rows are queued in display order.
    ''' </summary>
    Public Sub CreateTasks()
        Dim i As Integer
        RipperJobs.Clear()

        'Crear La cola de trabajos a procesar

        If Me.btnEasyMode.Checked Then
            If Me.btnMovie.Checked Then
                If Me.chkSplitChunks.Checked Then
                    CreateSplittedTask(currentDVD.MainTitleNum, Me.cboChunkSize.Value)
                Else
                    AddJob(currentDVD.MainTitleNum, currentDVD.Item(currentDVD.MainTitleNum).CropStart, currentDVD.Item(currentDVD.MainTitleNum).CropEnd)
                End If
            End If
            ' The full map is read first, so titleCount covers every title on the disc.
            If Me.btnExtras.Checked Then
                If currentDVD.isFullMap = False Then
                    readFullDVDMap()
                End If

                ' Titles are numbered 1 to titleCount. The main title is skipped, so it is never
                ' queued twice.
                For i = 1 To currentDVD.titleCount
                    If i <> currentDVD.MainTitleNum Then
                        If Me.chkSplitChunks.Checked Then
                            CreateSplittedTask(i, Me.cboChunkSize.Value)
                        Else
                            AddJob(i, currentDVD.Item(i).CropStart, currentDVD.Item(i).CropEnd)
                        End If

                    End If

                Next
            End If

        ElseIf Me.btnExpertMode.Checked Then
            Dim bInclude As Boolean
            ' Row i stands for the title in its clmTitle cell, as only the main title may be shown.
            ' An empty include cell counts as not included.
            For i = 0 To Me.titlesBox.RowCount - 1
                Dim tNum As Integer = Val(Me.titlesBox.Rows(i).Cells("clmTitle").Value)
                If Not Me.titlesBox.Rows(i).Cells("clmInclude").Value Is Nothing Then
                    bInclude = CType(Me.titlesBox.Rows(i).Cells("clmInclude").Value, Boolean)
                Else
                    bInclude = False
                End If

                If bInclude Then
                    ' Expert mode uses each title's own Splitted and SplitEvery settings, not
                    ' chkSplitChunks.
                    If currentDVD.Item(tNum).Splitted Then
                        CreateSplittedTask(tNum, currentDVD.Item(tNum).SplitEvery)
                    Else
                        AddJob(tNum, currentDVD.Item(tNum).CropStart, currentDVD.Item(tNum).CropEnd)
                    End If
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Queues one job. The title's subtitle and language are copied as they are at queue time.
    ''' numTitle comes from the title's Number, not from the key passed in. useSubtitles always
    ''' comes from btnSubtitles, whatever the mode.
    ''' </summary>
    Public Sub AddJob(ByVal titlenum As Integer, ByVal sPos As Double, ByVal ePos As Double)

        Dim Task As New RipTask

        Task.fromPos = sPos
        Task.toPos = ePos

        Task.subTitle = currentDVD.Item(titlenum).SelectedSubtitle
        Task.langTitle = currentDVD.Item(titlenum).SelectedLanguage
        Task.numTitle = currentDVD.Item(titlenum).Number
        Task.useSubtitles = btnSubtitles.Checked


        RipperJobs.Enqueue(Task)
    End Sub

    ''' <summary>
    ''' Starts the next queued job and returns whether a rip is now running. Its result feeds
    ''' RipButtons. The job is dequeued before RipTitle runs, so a job whose folder cannot be
    ''' created is not queued again. With an empty queue, it offers to open the output folder and
    ''' returns False. Errors are ignored.
    ''' </summary>
    Public Function pushTaskQueue() As Boolean
        On Error Resume Next
        If RipperJobs.Count <> 0 Then

            Dim Task = RipperJobs.Dequeue()

            Return RipTitle(Task)
        Else
            If (MessageBox.Show(getLangString("item42"), "Done", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes) Then
                ' A new link argument lets the link label's click handler be reused to open the
                ' folder.
                Dim evt As New LinkLabelLinkClickedEventArgs(New LinkLabel.Link)

                lblSaveTo_LinkClicked(lblSaveTo, evt)
            End If
            Return False
        End If

    End Function

    ''' <summary>
    ''' The timer disables itself first, so each RipCompleted leads to exactly one dequeue.
    ''' </summary>
    Private Sub tmrPushQueue_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPushQueue.Tick
        tmrPushQueue.Enabled = False
        RipButtons(pushTaskQueue())
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Try
            ' The drive list is reloaded whenever a message has WParam DBT_DEVICEARRIVAL or
            ' DBT_DEVICEREMOVECOMPLETE. Every message is still passed on to the base handler
            ' afterwards.
            Select Case (m.WParam.ToInt32())
                Case DBT_DEVICEARRIVAL
                    LoadDrives()
                Case DBT_DEVICEREMOVECOMPLETE
                    LoadDrives()
            End Select
            MyBase.WndProc(m)
        Catch ex As Exception
            ' An exception is passed to the application's thread-exception handling instead of
            ' leaving the message loop.
            Application.OnThreadException(ex)
        End Try

    End Sub

    Private Sub btnWAV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWAV.Click

    End Sub

    Private Sub btnRMVB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRMVB.Click

    End Sub

    Private Sub rbnOutputDevices_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbnOutputDevices.ItemClick

    End Sub

    ''' <summary>
    ''' Preset names are passed to UpdateSettings as plain strings.
    ''' </summary>
    Private Sub btnQtyMed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtyMed.Click
        UpdateSettings("MEDIUM")
    End Sub

    Private Sub btnRegister_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRegister.Click

        Shell("explorer ""http://www.videotool.example/register.html""", AppWinStyle.MinimizedFocus)
    End Sub

    ''' <summary>
    ''' End stops the process at once, so form closing events do not run.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click, btnExitFooter.Click
        End
    End Sub

    Private Sub btnIpodTouch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIpodTouch.Click
        SetOutPutDevice("IPOD")

    End Sub

    Private Sub tabHome_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabHome.Click

    End Sub

    Private Sub tabHome_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabHome.DoubleClick

    End Sub

    Private Sub btnQtyStd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtyStd.Click
        UpdateSettings("STANDARD")
    End Sub

    Private Sub backPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles backPanel.Click

    End Sub

    Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Shell("explorer ""http://www.videotool.example/help.html""", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub btnWebSite_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWebSite.Click
        Shell("explorer ""http://www.videotool.example/""", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub btnCheckUpdates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCheckUpdates.Click
        On Error Resume Next
        ' The button stays disabled after this. Errors from CheckUpdates are ignored.
        btnCheckUpdates.Enabled = False
        CheckUpdates(True)
    End Sub

    ''' <summary>
    ''' Collects the paths of the .xml files in the Languages folder under the application path. The
    ''' result is a Visual Basic Collection, which is indexed from 1. Errors are ignored.
    ''' </summary>
    Public Function getLangFiles() As Microsoft.VisualBasic.Collection
        On Error Resume Next
        Dim asLocales As String()
        asLocales = Directory.GetFiles(Path.Combine(getAppPath, "Languages"), "*.xml")
        getLangFiles = New Microsoft.VisualBasic.Collection
        Dim i As Integer
        For i = 0 To asLocales.GetLength(0)
            getLangFiles.Add(asLocales(i))
        Next
    End Function

    ''' <summary>
    ''' Reads a language file and returns the name attribute of its first language element. A
    ''' document with no nodes gives an empty string.
    ''' </summary>
    Public Function getLanguageName(ByRef langFilePath As String) As String
        On Error Resume Next
        Dim f As TextReader = New StreamReader(langFilePath)
        Dim s As String = f.ReadToEnd
        f.Close()
        Dim xm As New XmlDocument
        ' With no resolver, parsing does not fetch any external resource the file may refer to.
        xm.XmlResolver = Nothing
        xm.LoadXml(s)
        If xm.HasChildNodes Then
            Return xm.GetElementsByTagName("language").Item(0).Attributes("name").Value
        Else
            Return ""
        End If
    End Function

End Class
