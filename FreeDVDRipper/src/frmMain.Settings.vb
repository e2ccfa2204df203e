' This form part translates the ribbon and tabs from XML language files, checks a web endpoint for
' a newer build, applies preset encoding profiles to the per-format output controls, and reacts to
' ripper progress events. loadLanguage finds the file whose language name matches, saves the
' choice in settings, copies each itemN element's value attribute into a control caption, and
' keeps the parsed document in xmlLang. The quality buttons each pass one fixed profile key to
' UpdateSettings. A timer runs one silent update check, while DVDR events drive the progress bar,
' elapsed-time label, currentStat and status text. Most methods run under On Error Resume Next, so
' a failing statement is skipped and the next one still runs.
Imports AxdvdripperLib
Imports System.IO
Imports System.Xml

Partial Public Class frmMain
  Inherits DevComponents.DotNetBar.Office2007RibbonForm

  ''' <summary>
  ''' States stored in currentStat; in this file the ripping event sets statRipping and the
  ''' preview-completed event sets statCompleted.
  ''' </summary>
  Enum appStatus
    statRipping = 1
    statPreview = 2
    statReady = 3
    statCompleted = 4
    statError = 5
  End Enum

  ''' <summary>
  ''' Mirrors the Win32 device-change broadcast header, so the field order and the Integer widths
  ''' must match the native layout for marshaling.
  ''' </summary>
  Private Structure DEV_BROADCAST_HDR
    Dim dbch_size As Integer
    Dim dbch_devicetype As Integer
    Dim dbch_reserved As Integer
  End Structure

  ''' <summary>
  ''' Volume variant of the device broadcast: the same three header fields first, followed by the
  ''' drive mask and a 16-bit flags word.
  ''' </summary>
  Private Structure DEV_BROADCAST_VOLUME
    Dim dbcv_size As Integer
    Dim dbcv_devicetype As Integer
    Dim dbcv_reserved As Integer
    ''' <summary>
    ''' One bit per drive letter, counted from bit 0 for A:, so a mask of &amp;H10 (bit 4) names
    ''' drive E:.
    ''' </summary>
    Dim dbcv_unitmask As Integer
    Dim dbcv_flags As Short
  End Structure

  ''' <summary>
  ''' Returns True once a language file matches, even if parsing or some captions fail. The first
  ''' file whose language name matches case-insensitively wins. A missing itemN element makes that
  ''' one assignment throw and be skipped, so that control keeps its previous caption.
  ''' </summary>
  Public Function loadLanguage(ByVal lngName As String) As Boolean
    On Error Resume Next
    ' The VB Collection is 1-based, which is why the loop runs from 1 to Count.
    Dim thisLng As Microsoft.VisualBasic.Collection = getLangFiles()
    Dim langFile As String = ""

    For L = 1 To thisLng.Count
      ' Both sides are lowered, so "English" and "english" match.
      Dim CurLang = getLanguageName(thisLng.Item(L)).ToLower

      If lngName.ToLower.Equals(CurLang) Then
        langFile = thisLng.Item(L)
        Exit For
      End If

    Next

    ' An empty langFile means nothing matched, so the code drops to the False result without
    ' touching captions or the saved setting.
    If Len(langFile) > 0 Then
      loadLanguage = True
      ' The choice is persisted before the file is read, so it stays saved even if the XML later
      ' fails to load.
      My.Settings.languageSelected = lngName
      My.Settings.Save()
      'Load language file
      Dim LangStream As TextReader = New StreamReader(langFile)
      ' The whole file is read into a string and the reader closed before parsing, so the file
      ' handle is not held during caption updates.
      Dim xmlContent As String = LangStream.ReadToEnd

      LangStream.Close()

      Dim xmlDoc As New XmlDocument
      ' If LoadXml fails, the document stays empty, every caption lookup below is skipped, and the
      ' empty document is still stored in xmlLang.
      xmlDoc.LoadXml(xmlContent)
      'set Language
      'Ribbon Home
      tabHome.Text = xmlDoc.GetElementsByTagName("item1").Item(0).Attributes("value").Value
      'Ribbon Settings
      Settings.Text = xmlDoc.GetElementsByTagName("item2").Item(0).Attributes("value").Value

      'Home
      rbnSource.Text = xmlDoc.GetElementsByTagName("item3").Item(0).Attributes("value").Value
      btnOpenDVD.Text = xmlDoc.GetElementsByTagName("item4").Item(0).Attributes("value").Value
      btnOpenFolder.Text = xmlDoc.GetElementsByTagName("item5").Item(0).Attributes("value").Value
      rbnCopyMode.Text = xmlDoc.GetElementsByTagName("item6").Item(0).Attributes("value").Value

      btnEasyMode.Text = xmlDoc.GetElementsByTagName("item7").Item(0).Attributes("value").Value
      btnExpertMode.Text = xmlDoc.GetElementsByTagName("item8").Item(0).Attributes("value").Value


      'Titles Tab
      rbnMovieInfo.Text = xmlDoc.GetElementsByTagName("item9").Item(0).Attributes("value").Value
      btnMovieInfo.Text = xmlDoc.GetElementsByTagName("item10").Item(0).Attributes("value").Value

      lblSaveTo.Text = xmlDoc.GetElementsByTagName("item11").Item(0).Attributes("value").Value
      lblTitleNum.Text = xmlDoc.GetElementsByTagName("item12").Item(0).Attributes("value").Value

      tabExpertMode.Tabs("tabTitles").Text = xmlDoc.GetElementsByTagName("item13").Item(0).Attributes("value").Value
      tabExpertMode.Tabs("tabSettings").Text = xmlDoc.GetElementsByTagName("item14").Item(0).Attributes("value").Value
      tabExpertMode.Tabs("tabCrop").Text = xmlDoc.GetElementsByTagName("item15").Item(0).Attributes("value").Value

      tabExpertMode.Tabs("btnLoadAllTitles").Text = xmlDoc.GetElementsByTagName("item16").Item(0).Attributes("value").Value

      ' item12 serves both lblTitleNum and this column header, and item27 serves both the
      ' subtitles column and btnSubtitles, so editing one entry changes both places.
      titlesBox.Columns("clmTitle").HeaderText = xmlDoc.GetElementsByTagName("item12").Item(0).Attributes("value").Value
      titlesBox.Columns("clmLangs").HeaderText = xmlDoc.GetElementsByTagName("item17").Item(0).Attributes("value").Value
      titlesBox.Columns("clmSubtitles").HeaderText = xmlDoc.GetElementsByTagName("item27").Item(0).Attributes("value").Value
      titlesBox.Columns("clmLen").HeaderText = xmlDoc.GetElementsByTagName("item18").Item(0).Attributes("value").Value
      titlesBox.Columns("clmLinks").HeaderText = xmlDoc.GetElementsByTagName("item19").Item(0).Attributes("value").Value
      titlesBox.Columns("clmInclude").HeaderText = xmlDoc.GetElementsByTagName("item20").Item(0).Attributes("value").Value

      rbnCopy.Text = xmlDoc.GetElementsByTagName("item21").Item(0).Attributes("value").Value
      rbnPreview.Text = xmlDoc.GetElementsByTagName("item22").Item(0).Attributes("value").Value
      chkSplitChunks.Text = xmlDoc.GetElementsByTagName("item23").Item(0).Attributes("value").Value

      lblMinutes.Text = xmlDoc.GetElementsByTagName("item24").Item(0).Attributes("value").Value
      lblIncludeItems.Text = xmlDoc.GetElementsByTagName("item28").Item(0).Attributes("value").Value

      btnMovie.Text = xmlDoc.GetElementsByTagName("item25").Item(0).Attributes("value").Value
      btnExtras.Text = xmlDoc.GetElementsByTagName("item26").Item(0).Attributes("value").Value
      btnSubtitles.Text = xmlDoc.GetElementsByTagName("item27").Item(0).Attributes("value").Value

      superTabOutPut.Tabs("tabOutFormat").Text = xmlDoc.GetElementsByTagName("item29").Item(0).Attributes("value").Value
      superTabOutPut.Tabs("tabEasyOutQuality").Text = xmlDoc.GetElementsByTagName("item30").Item(0).Attributes("value").Value

      rbnOutputFormats.Text = xmlDoc.GetElementsByTagName("item31").Item(0).Attributes("value").Value

      rbnOutputQuality.Text = xmlDoc.GetElementsByTagName("item32").Item(0).Attributes("value").Value
      btnWebSite.Text = xmlDoc.GetElementsByTagName("item45").Item(0).Attributes("value").Value
      btnCheckUpdates.Text = xmlDoc.GetElementsByTagName("item46").Item(0).Attributes("value").Value

      rbnLights.Text = xmlDoc.GetElementsByTagName("item47").Item(0).Attributes("value").Value
      btnDonate.Text = xmlDoc.GetElementsByTagName("item48").Item(0).Attributes("value").Value
      btnRegister.Text = xmlDoc.GetElementsByTagName("item49").Item(0).Attributes("value").Value
      btnHelp.Text = xmlDoc.GetElementsByTagName("item50").Item(0).Attributes("value").Value
      btnShare.Text = xmlDoc.GetElementsByTagName("item51").Item(0).Attributes("value").Value

      rbnSupport.Text = xmlDoc.GetElementsByTagName("item52").Item(0).Attributes("value").Value
      easyBar.Text = xmlDoc.GetElementsByTagName("item53").Item(0).Attributes("value").Value
      ' The document is assigned only after all caption assignments have been attempted.
      xmlLang = xmlDoc

      ' Leaving here skips the False assignment below.
      Exit Function
    End If

    'No Defaults found :(
    loadLanguage = False

  End Function

  Public Sub CheckUpdates(ByRef NoSilent As Boolean)
    On Error Resume Next
    Dim newVersion As String
    Dim vUpdate As String
    Dim currVersion As Version

    Dim MyWebClient As New Net.WebClient
    ' Uses the system-configured proxy, so the request follows the machine's proxy settings.
    MyWebClient.Proxy = Net.WebRequest.GetSystemWebProxy()

    currVersion = My.Application.Info.Version

    vUpdate = MyWebClient.DownloadString(String.Format("http://www.product-site.example/API/update.php?version={0}.{1}.{2}.{3}", currVersion.Major, currVersion.Minor, currVersion.Build, currVersion.Revision))
    ' Err is checked right after the download. If the download failed, vUpdate stays Nothing and,
    ' when silent, nothing is reported.
    If Err.Number <> 0 And NoSilent Then MessageBox.Show(Err.Description, "No updates", MessageBoxButtons.OK, MessageBoxIcon.Error)
    newVersion = GetQueryStringVar(vUpdate, " current")

    ' Len is used as a Boolean: an empty or Nothing result gives 0, and only the button re-enable
    ' below runs.
    If Len(newVersion) Then
      ' A malformed string makes this constructor throw, which leaves thisVersion Nothing.
      ' Version.CompareTo(Nothing) returns 1, so that case falls into the "no updates" branch.
      Dim thisVersion As New Version(newVersion)

      If My.Application.Info.Version.CompareTo(thisVersion) < 0 Then
        'Update Found!
        If MessageBox.Show(String.Format(getLangString("item43"), newVersion), "New update", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
          ' The link is handed to explorer, which opens it with the default handler for http
          ' links.
          Shell("explorer ""http://www.product-site.example/download_update.php""")
        End If
      Else
        If NoSilent Then MessageBox.Show(getLangString("item44"), "No updates", MessageBoxButtons.OK, MessageBoxIcon.Information)
      End If
    End If

    ' Reached on every path, because no statement above exits early and errors are resumed.
    btnCheckUpdates.Enabled = True

  End Sub

#Region "Buttons"
  ''' <summary>
  ''' Opens the donation page through explorer in the same way as the update download.
  ''' </summary>
  Private Sub btnDonate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDonate.Click
    Shell("explorer ""http://www.product-site.example/donate.html""")
  End Sub

  ''' <summary>
  ''' Needs currentDVD.DVDInfo to be loaded first. It fills the default frmMovieInfo instance, owned
  ''' by this form, with the loaded title's metadata. Any field that fails to convert or assign is
  ''' skipped.
  ''' </summary>
  Private Sub btnMovieInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMovieInfo.Click
    On Error Resume Next
    If currentDVD.DVDInfo Is Nothing Then
      MsgBox("Please insert and load a DVD Movie first", MsgBoxStyle.Information, "Movie not found!")
      Exit Sub
    End If

    Dim infoLoaded As clsDVDInformation = currentDVD.DVDInfo

    With frmMovieInfo
      .Show(Me)


      .lnkTitle.Text = infoLoaded.Title
      .lnkYear.Text = infoLoaded.Year
      .lnkLength.Text = infoLoaded.Length
      .lnkRating.Text = infoLoaded.Rating
      .lnkGenre.Text = infoLoaded.Genre
      .lnkStudio.Text = infoLoaded.Studio
      .lnkCasting.Text = infoLoaded.Cast

      .textDescription.Text = infoLoaded.Plot

      ' A cover is copied only when one exists; otherwise picBox keeps whatever image it already
      ' held.
      If infoLoaded.CoverFile.Image Is Nothing Then
      Else
        .picBox.Image = infoLoaded.CoverFile.Image
      End If

      .Show(Me)

    End With

  End Sub

  ''' <summary>
  ''' Only the exact, case-sensitive key "IPOD" is handled. It selects MP4 output and sets its
  ''' fields, and any other name leaves every control unchanged. There is no error trap here, so a
  ''' failing assignment propagates to the caller.
  ''' </summary>
  Public Sub SetOutPutDevice(ByRef profName As String)

    Select Case profName
      Case "IPOD"
        btnMP4.Checked = True
        mp4VideoBitRate.Value = 512000
        mp4AudioBitRate.Value = 128000
        mp4FrameRate.Value = 25
        cbomp4Codec.SelectedIndex = 1
        mp4Width.Value = 480
        mp4Height.Value = 362

        mp4AudioChannels.Value = 2
        mp4AudioSample.Value = 44100

    End Select


  End Sub
  ''' <summary>
  ''' The three codec combos are first reset to defaults. The profile key is then uppercased, so
  ''' matching ignores case, and the chosen profile fills the MP4, FLV, MPEG, WMV/RM, AVI and 3GP
  ''' controls together. An unknown key changes only those three defaults.
  ''' </summary>
  Public Sub UpdateSettings(ByVal profName As String)
    On Error Resume Next
    'MP4

    cbovideocomp.SelectedIndex = cbovideocomp.FindString("Xvid", 0)
    cboaudiocomp.SelectedIndex = cboaudiocomp.FindString("mpeg", 0)
    ' FindString does a prefix match and returns -1 when nothing matches, which clears the combo's
    ' selection instead of keeping the old one.
    wmvAudioComboBox.SelectedIndex = wmvAudioComboBox.FindString("128")

    Select Case profName.ToUpper

      ' HD profile: 1280x720 at 25 fps for MP4, FLV, MPEG and AVI, while 3GP stays at 320x240.
      Case "HD720P"


        mp4VideoBitRate.Value = 1200000
        mp4AudioBitRate.Value = 192000
        mp4FrameRate.Value = 25
        cbomp4Codec.SelectedIndex = 1
        mp4Width.Value = 1280
        mp4Height.Value = 720

        mp4AudioChannels.Value = 2
        mp4AudioSample.Value = 44100


        flvVideoBitRate.Value = 1200000
        flvAudioBitRate.Value = 192000
        flvAudioChannels.Value = 2
        flvWidth.Value = 1280
        flvHeight.Value = 720
        flvFrameRate.Value = 25
        flvAudioSampleRate.Value = 44100


        AudioBitRate.Value = 192000
        VideoBitRate.Value = 2000000
        mpegWidth.Value = 1280
        mpegHeight.Value = 720
        cboMpegFrameRate.SelectedText = "25"
        cboMpegType.SelectedIndex = 6
        cboAudioSampleRate.SelectedIndex = 1

        chkUseWMV9.Checked = True
        ' WMV and RM presets are chosen by caption prefix, so the list text must start with
        ' exactly these strings, or the selection is cleared.
        cboWMV9.SelectedIndex = cboWMV9.FindString("Windows Media Video 9 1280x720 HD 4 Mbps")
        cborm.SelectedIndex = cborm.FindString("100% Quality Download (VBR)")

        txtaviheight.Value = 720
        txtaviwidth.Value = 1280
        txtaviframerate.Value = 25

        ' The 3GP settings are the same in HD720P and HIGH (320x240, 256000). The lower profiles
        ' use 190000, and WEB drops to 176x144.
        cbo3gpAudioCodec.SelectedIndex = 0
        cbo3gpVideoCodec.SelectedIndex = 0
        n3gpheight.Value = 240
        n3gpwidth.Value = 320
        n3gpAudioSampleRate.Value = 32000
        n3gpvideobitrate.Value = 256000


      ' HIGH uses 720x480 for every format except 3GP.
      Case "HIGH"

        mp4VideoBitRate.Value = 1000000
        mp4AudioBitRate.Value = 128000
        mp4FrameRate.Value = 25
        cbomp4Codec.SelectedIndex = 1
        mp4Width.Value = 720
        mp4Height.Value = 480

        mp4AudioChannels.Value = 2
        mp4AudioSample.Value = 44100


        flvVideoBitRate.Value = 1000000
        flvAudioBitRate.Value = 128000
        flvAudioChannels.Value = 2
        flvWidth.Value = 720
        flvHeight.Value = 480
        flvFrameRate.Value = 25
        flvAudioSampleRate.Value = 44100

        AudioBitRate.Value = 192000
        VideoBitRate.Value = 1500000
        mpegWidth.Value = 720
        mpegHeight.Value = 480
        cboMpegFrameRate.SelectedText = "25"
        cboMpegType.SelectedIndex = 6
        cboAudioSampleRate.SelectedIndex = 1

        chkUseWMV9.Checked = True
        cboWMV9.SelectedIndex = cboWMV9.FindString("Windows Media Video 9 720x480 Higher Quality 2.5Mbps")
        cborm.SelectedIndex = cborm.FindString("80% Quality Download (VBR)")

        txtaviheight.Value = 480
        txtaviwidth.Value = 720
        txtaviframerate.Value = 25
        cbo3gpAudioCodec.SelectedIndex = 0
        cbo3gpVideoCodec.SelectedIndex = 0
        n3gpheight.Value = 240
        n3gpwidth.Value = 320
        n3gpAudioSampleRate.Value = 32000
        n3gpvideobitrate.Value = 256000

      ' MEDIUM uses 640x480, with the MP4 and FLV video rate at 900000.
      Case "MEDIUM"
        mp4VideoBitRate.Value = 900000
        mp4AudioBitRate.Value = 128000
        mp4FrameRate.Value = 25
        cbomp4Codec.SelectedIndex = 1
        mp4Width.Value = 640
        mp4Height.Value = 480

        mp4AudioChannels.Value = 2
        mp4AudioSample.Value = 44100

        flvVideoBitRate.Value = 900000
        flvAudioBitRate.Value = 128000
        flvAudioChannels.Value = 2
        flvWidth.Value = 640
        flvHeight.Value = 480
        flvFrameRate.Value = 25
        flvAudioSampleRate.Value = 44100


        AudioBitRate.Value = 192000
        VideoBitRate.Value = 1200000
        mpegWidth.Value = 640
        mpegHeight.Value = 480
        cboMpegFrameRate.SelectedText = "25"
        cboMpegType.SelectedIndex = 6
        cboAudioSampleRate.SelectedIndex = 1

        chkUseWMV9.Checked = True
        cboWMV9.SelectedIndex = cboWMV9.FindString("Windows Media Video 9 Good Quality for Local Playback 2Mbps")

        cborm.SelectedIndex = cborm.FindString("70% Quality Download (VBR)")

        txtaviheight.Value = 480
        txtaviwidth.Value = 640
        txtaviframerate.Value = 25
        cbo3gpAudioCodec.SelectedIndex = 0
        cbo3gpVideoCodec.SelectedIndex = 0
        n3gpheight.Value = 240
        n3gpwidth.Value = 320
        n3gpAudioSampleRate.Value = 32000
        n3gpvideobitrate.Value = 190000

      ' STANDARD uses 352x288. Its FLV rates (1200000 and 192000) are higher than its MP4 rates
      ' (760000 and 128000).
      Case "STANDARD"

        mp4VideoBitRate.Value = 760000
        mp4AudioBitRate.Value = 128000
        mp4FrameRate.Value = 25
        cbomp4Codec.SelectedIndex = 1
        mp4Width.Value = 352
        mp4Height.Value = 288

        mp4AudioChannels.Value = 2
        mp4AudioSample.Value = 44100

        flvVideoBitRate.Value = 1200000
        flvAudioBitRate.Value = 192000
        flvAudioChannels.Value = 2
        flvWidth.Value = 352
        flvHeight.Value = 288
        flvFrameRate.Value = 25
        flvAudioSampleRate.Value = 44100

        AudioBitRate.Value = 128000
        VideoBitRate.Value = 1000000
        mpegWidth.Value = 352
        mpegHeight.Value = 288
        cboMpegFrameRate.SelectedText = "25"
        cboMpegType.SelectedIndex = 6
        cboAudioSampleRate.SelectedIndex = 1

        chkUseWMV9.Checked = True
        cboWMV9.SelectedIndex = cboWMV9.FindString("Windows Media Video 9 Standard Quality for Local Playback 1Mbps")
        cborm.SelectedIndex = cborm.FindString("50% Quality Download (VBR)")
        txtaviheight.Value = 288
        txtaviwidth.Value = 352
        txtaviframerate.Value = 25

        cbo3gpAudioCodec.SelectedIndex = 0
        cbo3gpVideoCodec.SelectedIndex = 0
        n3gpheight.Value = 240
        n3gpwidth.Value = 320
        n3gpAudioSampleRate.Value = 32000
        n3gpvideobitrate.Value = 190000

      ' PORTABLE uses 320x240 everywhere and has the lowest MPEG rates, 64000 audio and 800000
      ' video.
      Case "PORTABLE"

        mp4VideoBitRate.Value = 420000
        mp4AudioBitRate.Value = 128000
        mp4FrameRate.Value = 25
        cbomp4Codec.SelectedIndex = 1
        mp4Width.Value = 320
        mp4Height.Value = 240

        mp4AudioChannels.Value = 2
        mp4AudioSample.Value = 44100

        flvVideoBitRate.Value = 420000
        flvAudioBitRate.Value = 192000
        flvAudioChannels.Value = 2
        flvWidth.Value = 320
        flvHeight.Value = 240
        flvFrameRate.Value = 25
        flvAudioSampleRate.Value = 44100

        AudioBitRate.Value = 64000
        VideoBitRate.Value = 800000
        mpegWidth.Value = 320
        mpegHeight.Value = 240
        cboMpegFrameRate.SelectedText = "25"
        cboMpegType.SelectedIndex = 6
        cboAudioSampleRate.SelectedIndex = 1

        chkUseWMV9.Checked = True
        cboWMV9.SelectedIndex = cboWMV9.FindString("Windows Media Video 9 320x240 Portable / Mobile 1000 kbps")
        cborm.SelectedIndex = cborm.FindString("750k Download (VBR)")

        txtaviheight.Value = 240
        txtaviwidth.Value = 320
        txtaviframerate.Value = 25
        cbo3gpAudioCodec.SelectedIndex = 0
        cbo3gpVideoCodec.SelectedIndex = 0
        n3gpheight.Value = 240
        n3gpwidth.Value = 320
        n3gpAudioSampleRate.Value = 32000
        n3gpvideobitrate.Value = 190000

      ' WEB uses 640x480. Its MP4 audio rate of 300000 is the highest of all the profiles.
      Case "WEB"

        mp4VideoBitRate.Value = 1000000
        mp4AudioBitRate.Value = 300000
        mp4FrameRate.Value = 25
        cbomp4Codec.SelectedIndex = 1
        mp4Width.Value = 640
        mp4Height.Value = 480

        mp4AudioChannels.Value = 2
        mp4AudioSample.Value = 44100


        flvVideoBitRate.Value = 1200000
        flvAudioBitRate.Value = 192000
        flvAudioChannels.Value = 2
        flvWidth.Value = 640
        flvHeight.Value = 480
        flvFrameRate.Value = 25
        flvAudioSampleRate.Value = 44100

        AudioBitRate.Value = 128000
        VideoBitRate.Value = 1000000
        mpegWidth.Value = 640
        mpegHeight.Value = 480
        cboMpegFrameRate.SelectedText = "25"
        cboMpegType.SelectedIndex = 6
        cboAudioSampleRate.SelectedIndex = 1

        chkUseWMV9.Checked = True
        cboWMV9.SelectedIndex = cboWMV9.FindString("Windows Media Video 9 Web 768 kbps")
        cborm.SelectedIndex = cborm.FindString("512k DSL or Cable")

        txtaviheight.Value = 480
        txtaviwidth.Value = 640
        txtaviframerate.Value = 25
        cbo3gpAudioCodec.SelectedIndex = 0
        cbo3gpVideoCodec.SelectedIndex = 0
        n3gpheight.Value = 144
        n3gpwidth.Value = 176
        n3gpAudioSampleRate.Value = 32000
        n3gpvideobitrate.Value = 190000
    End Select
  End Sub

  Private Sub btnQty1080p_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQty1080p.Click
  End Sub

  ''' <summary>
  ''' Each quality button passes one fixed key. UpdateSettings uppercases it, so the spelling must
  ''' match but the case does not.
  ''' </summary>
  Private Sub btnQty720p_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQty720p.Click
    UpdateSettings("HD720P")
  End Sub

  Private Sub btnQtyHigh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtyHigh.Click
    UpdateSettings("HIGH")
  End Sub

  Private Sub btnQtyWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtyWeb.Click
    UpdateSettings("WEB")
  End Sub


  Private Sub btnQtyPortable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQtyPortable.Click
    UpdateSettings("PORTABLE")
  End Sub

#End Region

  ''' <summary>
  ''' The return value is ignored, so a name with no matching file leaves both the captions and the
  ''' saved language unchanged.
  ''' </summary>
  Private Sub cboLanguages_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    On Error Resume Next
    loadLanguage(cboLanguages.Text)

  End Sub

  ''' <summary>
  ''' Raised by the ripper control when a preview finishes.
  ''' </summary>
  Private Sub DVDR_PreviewCompleted() Handles DVDR.PreviewCompleted
    currentStat = appStatus.statCompleted
  End Sub

  ''' <summary>
  ''' e.iPos is the current ripping position. The UI is touched only when it differs from the bar's
  ''' value. The bar is set only while the position is below Maximum, so with a Maximum of 3600 a
  ''' position of 3600 still updates the time label but leaves the bar unchanged.
  ''' </summary>
  Private Sub DVDR_Ripping(ByVal sender As Object, ByVal e As AxdvdripperLib._DdvdripperEvents_RippingEvent) Handles DVDR.Ripping
    On Error Resume Next

    If e.iPos <> pBar.Value Then
      If pBar.Maximum > e.iPos Then pBar.Value = e.iPos
      lblTime.Text = formatTimeLen(e.iPos)
      currentStat = appStatus.statRipping
      ' The item54 template gets the selected title and the number of queued RipperJobs.
      statusBarText.Text = String.Format(getLangString("item54"), currentDVD.SelectedTitle, RipperJobs.Count)
    End If

  End Sub

  ''' <summary>
  ''' The timer disables itself first, so each time it is enabled the check runs only once. Passing
  ''' False keeps the check quiet unless a newer version is found.
  ''' </summary>
  Private Sub tmrCheckUpdates_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrCheckUpdates.Tick
    On Error Resume Next
    tmrCheckUpdates.Enabled = False

    CheckUpdates(False)
  End Sub

End Class
