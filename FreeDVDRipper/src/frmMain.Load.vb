Imports System.IO
Imports DevComponents.DotNetBar

Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The queue is created first because cleanUpSession clears it and btnStart_Click reads its
        ' Count.
        RipperJobs = New RipTaskQueue
        baseOutPath = Environment.GetFolderPath(Environment.SpecialFolder.MyVideos)
        ' If the Videos folder path comes back with no characters, the Documents folder is used as
        ' the base output folder instead.
        If baseOutPath.Length = 0 Then
            baseOutPath = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        End If
        txtOutPut.Text = baseOutPath

        For Each langFile As String In getLangFiles()
            cboLanguages.Items.Add(getLanguageName(langFile))
        Next
        loadLanguage(My.Settings.languageSelected)
        ' IndexOf gives -1 when the saved language name is not among the listed files, and that
        ' leaves the combo with no selection.
        cboLanguages.SelectedIndex = cboLanguages.Items.IndexOf(My.Settings.languageSelected)
        ' The handler is attached only after the saved language is loaded and selected, so setting
        ' SelectedIndex here does not trigger a second language change.
        AddHandler cboLanguages.SelectedIndexChanged, AddressOf cboLanguages_SelectedIndexChanged

        ' The menu marks, blank placeholders for art that is missing.
        imgMenuItems.Images.Add("dvd", New Bitmap(16, 16))
        ' prepareDVD uses the "ok" key to mark the first subtitle button.
        imgMenuItems.Images.Add("ok", New Bitmap(16, 16))
        btnMovieInfo.Enabled = True

        swLights.Value = My.Settings.lgth
        ' The theme is applied after the saved switch value is restored, so the form opens in the
        ' stored style.
        updateTheme()
        LoadDrives()

        ' The engine's profile and compressor lists for the output settings.
        For i As Short = 0 To DVDR.GetWMVProfileCount() - 1
            ' Audio-only profiles go to the list that RipTitle reads for WMA output. All other
            ' profiles go to the list it reads for WMV output.
            If DVDR.WMVProfileIsAudioOnly(i) Then
                wmvAudioComboBox.Items.Add(DVDR.GetWMVProfileName(i))
            Else
                wmvComboBox.Items.Add(DVDR.GetWMVProfileName(i))
            End If
        Next
        ' The RM profiles are loaded before their count is read.
        DVDR.LoadRmProfiles()
        For i As Short = 0 To DVDR.GetRMProfilesCount() - 1
            cborm.Items.Add(DVDR.GetRMProfileName(i))
        Next
        For i As Short = 0 To DVDR.GetVideoCompressorCount() - 1
            cbovideocomp.Items.Add(DVDR.GetVideoCompressorName(i))
        Next
        For i As Short = 0 To DVDR.GetAudioCompressorCount() - 1
            cboaudiocomp.Items.Add(DVDR.GetAudioCompressorName(i))
        Next
        WMprofilesDir = Path.Combine(getAppPath(), "Profiles")
        ' The profiles folder path is set before the WM9 profiles are loaded.
        ConversionProfiles.LoadWM9Profiles()
        refreshQualityButtons()

        statusBarText.Text = getLangString("readyText")
        currentStat = appStatus.statReady
        tmrCheckUpdates.Enabled = True
    End Sub

    ''' <summary>
    ''' The text of a key in the loaded language file.
    ''' </summary>
    Public Function getLangString(ByVal key As String) As String
        Return xmlLang.GetElementsByTagName(key).Item(0).Attributes("value").Value
    End Function

    Public Function getAppPath() As String
        Return Path.GetDirectoryName(GetType(frmMain).Assembly.Location)
    End Function

    Private Sub btnOpenDVD_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenDVD.Click
        subOpenDVD()
    End Sub

    Private Sub btnOpenFolder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOpenFolder.Click
        subOpenDVD(, btnOpenFolder)
    End Sub

    Private Sub chkUseWMV9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseWMV9.CheckedChanged
        cboWMV9.Enabled = chkUseWMV9.Checked
        ' Only one of the two WMV profile lists is enabled at a time, matching the branch RipTitle
        ' takes on chkUseWMV9.
        wmvComboBox.Enabled = Not chkUseWMV9.Checked
    End Sub

    ''' <summary>
    ''' The output settings follow the checked quality button.
    ''' </summary>
    Private Sub refreshQualityButtons()
        setEasyQuality()
    End Sub

    ''' <summary>
    ''' The volume label of a drive root that has one, else the folder's name.
    ''' </summary>
    Private Function ReadDiskTitle(ByVal path As String) As String
        Try
            ' This is true only for a bare drive root. For example, "D:\" reads the label, while
            ' "D:\VIDEO_TS" skips to the folder name "VIDEO_TS".
            If IO.Path.GetPathRoot(path) = path Then
                Dim label As String = New DriveInfo(path).VolumeLabel
                If label.Length > 0 Then
                    Return label
                End If
            End If
        Catch ex As Exception
        End Try
        ' An empty label or an exception, such as from a drive that is not ready, ends here.
        Return New DirectoryInfo(path).Name
    End Function

    Private Sub AppendOutputPath(ByVal title As String)
        ' The title is joined to baseOutPath, not to the current box text, so repeated opens do
        ' not nest folders.
        txtOutPut.Text = Path.Combine(baseOutPath, title)
    End Sub

    ''' <summary>
    ''' Forgets the disc opened before.
    ''' </summary>
    Private Sub cleanUpSession()
        titlesBox.Rows.Clear()
        btnMovie.SubItems.Clear()
        btnSubtitles.SubItems.Clear()
        ' Queued jobs from the previous disc are dropped, so btnStart_Click does not offer to
        ' resume them.
        RipperJobs.Clear()
        tabCrop.Visible = False
        lblPosition.Text = "00:00:00"
        lblTotalDuration.Text = "00:00:00"
        lblTitleNum.Text = getLangString("item12")
    End Sub

    ''' <summary>
    ''' Reads a title of the disc into currentDVD.
    ''' </summary>
    Private Sub ReadTitle(ByVal titleNum As Integer)
        Dim title As New DVDTitle
        title.Number = titleNum
        ' SetTitle both selects the title on the control and returns its length. The counts read
        ' next therefore describe this title.
        title.Duration = DVDR.SetTitle(titleNum)
        currentDVD.SelectedTitle = titleNum
        title.CropStart = 0
        ' The crop range starts as the whole title, from 0 to its length.
        title.CropEnd = title.Duration
        For i As Short = 0 To DVDR.GetLanguagesCount() - 1
            title.AudioTracks.Add(DVDR.GetLanguagesName(i))
        Next
        For i As Short = 0 To DVDR.GetSubTitleCount() - 1
            title.SubTitles.Add(DVDR.GetSubTitleName(i))
        Next
        currentDVD.Add(title)
    End Sub

    Private Sub prepareDVD()
        ' sDVDPath is used when it is set, otherwise iDVDPath.
        Dim discPath As String = If(sDVDPath, iDVDPath)
        ' Starting at -1 makes the first title win over any shorter one. On a tie, the earlier
        ' title is kept, so lengths 120, 5400, 5400 choose title 2.
        Dim longest As Double = -1

        DVDR.ReadTitlesInfo()
        currentDVD = New DVDMap
        currentDVD.titleCount = DVDR.GetTitleCount()
        currentDVD.DiskTitle = ReadDiskTitle(discPath)
        For i As Integer = 1 To currentDVD.titleCount
            Dim length As Double = DVDR.SetTitle(i)
            If length > longest Then
                longest = length
                currentDVD.MainTitleNum = i
            End If
        Next

        ' Only the main title is read here. The others wait for readFullDVDMap.
        ReadTitle(currentDVD.MainTitleNum)
        DisplayTitle(currentDVD.MainTitleNum)
        LoadAudioTracksEasyMode(currentDVD.MainTitleNum)
        Dim subTitles As Collection = currentDVD(currentDVD.MainTitleNum).SubTitles
        For i As Integer = 1 To subTitles.Count
            Dim btn As New ButtonItem
            If i = 1 Then
                btn.Image = imgMenuItems.Images.Item("ok")
            End If
            btn.Name = "btnSetSubtitle" & i
            btn.Text = "Subtitle " & i & ": " & subTitles(i).ToString
            AddHandler btn.Click, AddressOf Me.easyModeSelectSubtitleButton
            ' Tag holds a zero-based index, while the button's name and text count from 1.
            btn.Tag = i - 1
            btnSubtitles.SubItems.Add(btn)
        Next
        refreshStartButtonState()
        btnPreviewPlay.Enabled = True

        ' The disc's identifier, then its movie information, which arrives on another thread.
        Try
            ' The map is held in a local variable, so the callback writes to this disc's map even
            ' if currentDVD is replaced later.
            Dim dvdMap As DVDMap = currentDVD
            Dim idReader As New ReadDVDID
            dvdMap.DVDId = idReader.GetDVDID("""" & discPath & """").Trim()
            idReader.GetDVDInformation(dvdMap.DVDId, New pubDelegates.delGetDVDInformation(Sub(info) dvdMap.DVDInfo = info))
        Catch ex As Exception
            ' A failure is only logged, and the disc stays usable without an identifier or
            ' information.
            Console.WriteLine("prepareDVD()=>""" & ex.Message & """")
        End Try
    End Sub

    ''' <summary>
    ''' Reads every title of the disc and shows them all in title order.
    ''' </summary>
    Private Sub readFullDVDMap()
        Dim progress As New frmProgress
        progress.ProgressBar1.Maximum = currentDVD.titleCount
        progress.Show(Me)
        ' All rows are cleared, so the main title is shown again in its order.
        titlesBox.Rows.Clear()
        For i As Integer = 1 To currentDVD.titleCount
            ' The main title was already added by prepareDVD. Reading it again would add it twice.
            If i <> currentDVD.MainTitleNum Then
                ReadTitle(i)
            End If
            DisplayTitle(i)
            ' The bar's maximum is titleCount, so the value runs from 1 up to it.
            progress.ProgressBar1.Value = i
            progress.Refresh()
        Next
        ' CreateTasks checks this flag before reading the map on demand.
        currentDVD.isFullMap = True
        progress.Close()
    End Sub

End Class
