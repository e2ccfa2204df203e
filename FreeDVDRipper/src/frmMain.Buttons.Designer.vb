Imports System.ComponentModel
Imports DevComponents.DotNetBar
Imports AxdvdripperLib

Partial Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <DebuggerStepThrough()> _
    Private Sub InitializeButtons()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        '
        'SuperTabControlPanel14
        '
        Me.SuperTabControlPanel14.Controls.Add(Me.wavBitsPerSample)
        Me.SuperTabControlPanel14.Controls.Add(Me.Label64)
        Me.SuperTabControlPanel14.Controls.Add(Me.wavsamplepersec)
        Me.SuperTabControlPanel14.Controls.Add(Me.Label65)
        Me.SuperTabControlPanel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel14.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel14.Name = "SuperTabControlPanel14"
        Me.SuperTabControlPanel14.Size = New System.Drawing.Size(756, 145)
        Me.SuperTabControlPanel14.TabIndex = 8
        Me.SuperTabControlPanel14.TabItem = Me.tabAdvWAV
        '
        'wavchannels
        '
        Me.wavchannels.Location = New System.Drawing.Point(331, 26)
        Me.wavchannels.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.wavchannels.Name = "wavchannels"
        Me.wavchannels.Size = New System.Drawing.Size(97, 20)
        Me.wavchannels.TabIndex = 25
        Me.wavchannels.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(232, 28)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(51, 13)
        Me.Label63.TabIndex = 24
        Me.Label63.Text = "Channels"
        '
        'wavBitsPerSample
        '
        Me.wavBitsPerSample.Location = New System.Drawing.Point(331, 78)
        Me.wavBitsPerSample.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.wavBitsPerSample.Name = "wavBitsPerSample"
        Me.wavBitsPerSample.Size = New System.Drawing.Size(97, 20)
        Me.wavBitsPerSample.TabIndex = 23
        Me.wavBitsPerSample.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(232, 80)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(81, 13)
        Me.Label64.TabIndex = 22
        Me.Label64.Text = "Bits Per Sample"
        '
        'wavsamplepersec
        '
        Me.wavsamplepersec.Location = New System.Drawing.Point(331, 52)
        Me.wavsamplepersec.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.wavsamplepersec.Name = "wavsamplepersec"
        Me.wavsamplepersec.Size = New System.Drawing.Size(97, 20)
        Me.wavsamplepersec.TabIndex = 21
        Me.wavsamplepersec.Value = New Decimal(New Integer() {44100, 0, 0, 0})
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(232, 54)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(88, 13)
        Me.Label65.TabIndex = 20
        Me.Label65.Text = "Samples Per Sec"
        '
        'tabAdvWAV
        '
        Me.tabAdvWAV.AttachedControl = Me.SuperTabControlPanel14
        Me.tabAdvWAV.GlobalItem = False
        Me.tabAdvWAV.Name = "tabAdvWAV"
        Me.tabAdvWAV.Text = "WAV"
        Me.tabAdvWAV.Visible = False
        '
        'chkSplitChunks
        '
        Me.chkSplitChunks.AutoSize = True
        Me.chkSplitChunks.BackColor = System.Drawing.Color.Transparent
        Me.chkSplitChunks.ForeColor = System.Drawing.Color.White
        Me.chkSplitChunks.Location = New System.Drawing.Point(23, 188)
        Me.chkSplitChunks.Name = "chkSplitChunks"
        Me.chkSplitChunks.Size = New System.Drawing.Size(75, 17)
        Me.chkSplitChunks.TabIndex = 44
        Me.chkSplitChunks.Text = "Split every"
        Me.chkSplitChunks.UseVisualStyleBackColor = False
        '
        'cboChunkSize
        '
        Me.cboChunkSize.Location = New System.Drawing.Point(119, 187)
        Me.cboChunkSize.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.cboChunkSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cboChunkSize.Name = "cboChunkSize"
        Me.cboChunkSize.Size = New System.Drawing.Size(47, 20)
        Me.cboChunkSize.TabIndex = 52
        Me.cboChunkSize.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lblMinutes
        '
        Me.lblMinutes.AutoSize = True
        Me.lblMinutes.BackColor = System.Drawing.Color.Transparent
        Me.lblMinutes.ForeColor = System.Drawing.Color.White
        Me.lblMinutes.Location = New System.Drawing.Point(174, 189)
        Me.lblMinutes.Name = "lblMinutes"
        Me.lblMinutes.Size = New System.Drawing.Size(43, 13)
        Me.lblMinutes.TabIndex = 53
        Me.lblMinutes.Text = "minutes"
        '
        'imgMenuItems
        '
        Me.imgMenuItems.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imgMenuItems.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgMenuItems.TransparentColor = System.Drawing.Color.Transparent
        '
        'tmrPushQueue
        '
        Me.tmrPushQueue.Interval = 2000
        '
        'DataGridViewLabelXColumn1
        '
        Me.DataGridViewLabelXColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewLabelXColumn1.FillWeight = 15.22843!
        Me.DataGridViewLabelXColumn1.HeaderText = "Title Number"
        Me.DataGridViewLabelXColumn1.MinimumWidth = 20
        Me.DataGridViewLabelXColumn1.Name = "DataGridViewLabelXColumn1"
        Me.DataGridViewLabelXColumn1.ReadOnly = True
        Me.DataGridViewLabelXColumn1.Text = ""
        Me.DataGridViewLabelXColumn1.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'DVDR
        '
        Me.DVDR.Enabled = True
        Me.DVDR.Location = New System.Drawing.Point(412, 6)
        Me.DVDR.Name = "DVDR"
        Me.DVDR.OcxState = CType(resources.GetObject("DVDR.OcxState"), System.Windows.Forms.AxHost.State)
        Me.DVDR.Size = New System.Drawing.Size(339, 226)
        Me.DVDR.TabIndex = 26
        '
        'btnMPG
        '
        Me.btnMPG.AutoCheckOnClick = True
        Me.btnMPG.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnMPG.Checked = True
        Me.btnMPG.Image = My.Resources.Resources.mpg__2_
        Me.btnMPG.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnMPG.Name = "btnMPG"
        Me.btnMPG.OptionGroup = "gpFormato"
        Me.btnMPG.SubItemsExpandWidth = 14
        Me.btnMPG.Text = "MPG"
        '
        'btnFLV
        '
        Me.btnFLV.AutoCheckOnClick = True
        Me.btnFLV.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnFLV.Image = My.Resources.Resources.FLV_1
        Me.btnFLV.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnFLV.Name = "btnFLV"
        Me.btnFLV.OptionGroup = "gpFormato"
        Me.btnFLV.SubItemsExpandWidth = 14
        Me.btnFLV.Text = "FLV"
        '
        'btnWMV
        '
        Me.btnWMV.AutoCheckOnClick = True
        Me.btnWMV.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnWMV.Image = My.Resources.Resources.WMV1
        Me.btnWMV.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnWMV.Name = "btnWMV"
        Me.btnWMV.OptionGroup = "gpFormato"
        Me.btnWMV.SubItemsExpandWidth = 14
        Me.btnWMV.Text = "WMV"
        '
        'btnRMVB
        '
        Me.btnRMVB.AutoCheckOnClick = True
        Me.btnRMVB.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnRMVB.Image = My.Resources.Resources.RM
        Me.btnRMVB.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnRMVB.Name = "btnRMVB"
        Me.btnRMVB.OptionGroup = "gpFormato"
        Me.btnRMVB.SubItemsExpandWidth = 14
        Me.btnRMVB.Text = "RMVB"
        '
        'btnMP4
        '
        Me.btnMP4.AutoCheckOnClick = True
        Me.btnMP4.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnMP4.Image = My.Resources.Resources.mp4_1
        Me.btnMP4.ImagePaddingVertical = 14
        Me.btnMP4.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnMP4.Name = "btnMP4"
        Me.btnMP4.OptionGroup = "gpFormato"
        Me.btnMP4.SubItemsExpandWidth = 14
        Me.btnMP4.Text = "MP4"
        '
        'btnAVI
        '
        Me.btnAVI.AutoCheckOnClick = True
        Me.btnAVI.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnAVI.Image = My.Resources.Resources.AVI_11
        Me.btnAVI.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnAVI.Name = "btnAVI"
        Me.btnAVI.OptionGroup = "gpFormato"
        Me.btnAVI.SubItemsExpandWidth = 14
        Me.btnAVI.Text = "AVI"
        '
        'btn3GP
        '
        Me.btn3GP.AutoCheckOnClick = True
        Me.btn3GP.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btn3GP.Image = My.Resources.Resources._3GP_42
        Me.btn3GP.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btn3GP.Name = "btn3GP"
        Me.btn3GP.OptionGroup = "gpFormato"
        Me.btn3GP.SubItemsExpandWidth = 14
        Me.btn3GP.Text = "3GP"
        '
        'btnWAV
        '
        Me.btnWAV.AutoCheckOnClick = True
        Me.btnWAV.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnWAV.Image = My.Resources.Resources.WAV_1
        Me.btnWAV.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnWAV.Name = "btnWAV"
        Me.btnWAV.OptionGroup = "gpFormato"
        Me.btnWAV.SubItemsExpandWidth = 14
        Me.btnWAV.Text = "WAV"
        '
        'btnMP3
        '
        Me.btnMP3.AutoCheckOnClick = True
        Me.btnMP3.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnMP3.Image = My.Resources.Resources.MP3_7
        Me.btnMP3.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnMP3.Name = "btnMP3"
        Me.btnMP3.OptionGroup = "gpFormato"
        Me.btnMP3.SubItemsExpandWidth = 14
        Me.btnMP3.Text = "MP3"
        '
        'btnWMA
        '
        Me.btnWMA.AutoCheckOnClick = True
        Me.btnWMA.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnWMA.Image = My.Resources.Resources.WMA1
        Me.btnWMA.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnWMA.Name = "btnWMA"
        Me.btnWMA.OptionGroup = "gpFormato"
        Me.btnWMA.SubItemsExpandWidth = 14
        Me.btnWMA.Text = "WMA"
        '
        'btnQty1080p
        '
        Me.btnQty1080p.AutoCheckOnClick = True
        Me.btnQty1080p.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnQty1080p.Image = My.Resources.Resources.alta_deficnicion_1080
        Me.btnQty1080p.ImagePaddingVertical = 14
        Me.btnQty1080p.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnQty1080p.Name = "btnQty1080p"
        Me.btnQty1080p.OptionGroup = "gpQuality"
        Me.btnQty1080p.SubItemsExpandWidth = 14
        Me.btnQty1080p.Text = "HD 1080p"
        Me.btnQty1080p.Visible = False
        '
        'btnQty720p
        '
        Me.btnQty720p.AutoCheckOnClick = True
        Me.btnQty720p.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnQty720p.Image = My.Resources.Resources.alta_definicion_720
        Me.btnQty720p.ImagePaddingVertical = 14
        Me.btnQty720p.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnQty720p.Name = "btnQty720p"
        Me.btnQty720p.OptionGroup = "gpQuality"
        Me.btnQty720p.SubItemsExpandWidth = 14
        Me.btnQty720p.Text = "HD 720p"
        '
        'btnQtyHigh
        '
        Me.btnQtyHigh.AutoCheckOnClick = True
        Me.btnQtyHigh.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnQtyHigh.Image = My.Resources.Resources.Quality_High
        Me.btnQtyHigh.ImagePaddingVertical = 14
        Me.btnQtyHigh.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnQtyHigh.Name = "btnQtyHigh"
        Me.btnQtyHigh.OptionGroup = "gpQuality"
        Me.btnQtyHigh.SubItemsExpandWidth = 14
        Me.btnQtyHigh.Text = "High"
        '
        'btnQtyMed
        '
        Me.btnQtyMed.AutoCheckOnClick = True
        Me.btnQtyMed.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnQtyMed.Image = My.Resources.Resources.Calidad_Media_1
        Me.btnQtyMed.ImagePaddingVertical = 14
        Me.btnQtyMed.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnQtyMed.Name = "btnQtyMed"
        Me.btnQtyMed.OptionGroup = "gpQuality"
        Me.btnQtyMed.SubItemsExpandWidth = 14
        Me.btnQtyMed.Text = "Medium"
        '
        'btnQtyStd
        '
        Me.btnQtyStd.AutoCheckOnClick = True
        Me.btnQtyStd.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnQtyStd.Checked = True
        Me.btnQtyStd.Image = My.Resources.Resources.Calidad_standar
        Me.btnQtyStd.ImagePaddingVertical = 14
        Me.btnQtyStd.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnQtyStd.Name = "btnQtyStd"
        Me.btnQtyStd.OptionGroup = "gpQuality"
        Me.btnQtyStd.SubItemsExpandWidth = 14
        Me.btnQtyStd.Text = "Standard"
        '
        'btnQtyPortable
        '
        Me.btnQtyPortable.AutoCheckOnClick = True
        Me.btnQtyPortable.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnQtyPortable.Image = My.Resources.Resources.calidad_portable
        Me.btnQtyPortable.ImagePaddingVertical = 14
        Me.btnQtyPortable.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnQtyPortable.Name = "btnQtyPortable"
        Me.btnQtyPortable.OptionGroup = "gpQuality"
        Me.btnQtyPortable.SubItemsExpandWidth = 14
        Me.btnQtyPortable.Text = "Portable"
        '
        'btnQtyWeb
        '
        Me.btnQtyWeb.AutoCheckOnClick = True
        Me.btnQtyWeb.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnQtyWeb.Image = My.Resources.Resources.calidad_web
        Me.btnQtyWeb.ImagePaddingVertical = 14
        Me.btnQtyWeb.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnQtyWeb.Name = "btnQtyWeb"
        Me.btnQtyWeb.OptionGroup = "gpQuality"
        Me.btnQtyWeb.SubItemsExpandWidth = 14
        Me.btnQtyWeb.Text = "Web"
        '
        'btnIpodTouch
        '
        Me.btnIpodTouch.AutoCheckOnClick = True
        Me.btnIpodTouch.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnIpodTouch.Image = My.Resources.Resources.Ipod
        Me.btnIpodTouch.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnIpodTouch.Name = "btnIpodTouch"
        Me.btnIpodTouch.OptionGroup = "gpFormato"
        Me.btnIpodTouch.SubItemsExpandWidth = 14
        Me.btnIpodTouch.Text = "Ipod Touch"
        '
        'ButtonItem20
        '
        Me.ButtonItem20.AutoCheckOnClick = True
        Me.ButtonItem20.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem20.Image = My.Resources.Resources.Ipad1
        Me.ButtonItem20.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem20.Name = "ButtonItem20"
        Me.ButtonItem20.OptionGroup = "gpFormato"
        Me.ButtonItem20.SubItemsExpandWidth = 14
        Me.ButtonItem20.Text = "Ipad 1"
        '
        'ButtonItem21
        '
        Me.ButtonItem21.AutoCheckOnClick = True
        Me.ButtonItem21.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem21.Image = My.Resources.Resources.Ipad_2
        Me.ButtonItem21.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem21.Name = "ButtonItem21"
        Me.ButtonItem21.OptionGroup = "gpFormato"
        Me.ButtonItem21.SubItemsExpandWidth = 14
        Me.ButtonItem21.Text = "Ipad 2"
        '
        'ButtonItem22
        '
        Me.ButtonItem22.AutoCheckOnClick = True
        Me.ButtonItem22.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem22.Image = My.Resources.Resources.Apple_TV
        Me.ButtonItem22.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem22.Name = "ButtonItem22"
        Me.ButtonItem22.OptionGroup = "gpFormato"
        Me.ButtonItem22.SubItemsExpandWidth = 14
        Me.ButtonItem22.Text = "Apple TV"
        '
        'ButtonItem23
        '
        Me.ButtonItem23.AutoCheckOnClick = True
        Me.ButtonItem23.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem23.Image = My.Resources.Resources.HTC
        Me.ButtonItem23.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem23.Name = "ButtonItem23"
        Me.ButtonItem23.OptionGroup = "gpFormato"
        Me.ButtonItem23.SubItemsExpandWidth = 14
        Me.ButtonItem23.Text = "Android"
        '
        'ButtonItem25
        '
        Me.ButtonItem25.AutoCheckOnClick = True
        Me.ButtonItem25.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem25.Image = My.Resources.Resources.blackberry
        Me.ButtonItem25.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem25.Name = "ButtonItem25"
        Me.ButtonItem25.OptionGroup = "gpFormato"
        Me.ButtonItem25.SubItemsExpandWidth = 14
        Me.ButtonItem25.Text = "Black Berry"
        '
        'ButtonItem19
        '
        Me.ButtonItem19.AutoCheckOnClick = True
        Me.ButtonItem19.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem19.Image = My.Resources.Resources.windows_mobile1
        Me.ButtonItem19.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem19.Name = "ButtonItem19"
        Me.ButtonItem19.OptionGroup = "gpFormato"
        Me.ButtonItem19.SubItemsExpandWidth = 14
        Me.ButtonItem19.Text = "Windows Mobile"
        '
        'ButtonItem26
        '
        Me.ButtonItem26.AutoCheckOnClick = True
        Me.ButtonItem26.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem26.Image = My.Resources.Resources._3GP1
        Me.ButtonItem26.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem26.Name = "ButtonItem26"
        Me.ButtonItem26.OptionGroup = "gpFormato"
        Me.ButtonItem26.SubItemsExpandWidth = 14
        Me.ButtonItem26.Text = "Mobile Phone 3GP"
        '
        'ButtonItem24
        '
        Me.ButtonItem24.AutoCheckOnClick = True
        Me.ButtonItem24.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem24.Image = My.Resources.Resources.PSP2
        Me.ButtonItem24.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem24.Name = "ButtonItem24"
        Me.ButtonItem24.OptionGroup = "gpFormato"
        Me.ButtonItem24.SubItemsExpandWidth = 14
        Me.ButtonItem24.Text = "PSP"
        '
        'ButtonItem27
        '
        Me.ButtonItem27.AutoCheckOnClick = True
        Me.ButtonItem27.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem27.Image = My.Resources.Resources.MP4_player1
        Me.ButtonItem27.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.ButtonItem27.Name = "ButtonItem27"
        Me.ButtonItem27.OptionGroup = "gpFormato"
        Me.ButtonItem27.SubItemsExpandWidth = 14
        Me.ButtonItem27.Text = "MP4 Player"
        '
        'btnMovie
        '
        Me.btnMovie.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnMovie.Checked = True
        Me.btnMovie.Image = My.Resources.Resources.avidemux1
        Me.btnMovie.ImagePaddingVertical = 16
        Me.btnMovie.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnMovie.Name = "btnMovie"
        Me.btnMovie.SubItemsExpandWidth = 14
        Me.btnMovie.Text = "Movie"
        Me.btnMovie.Tooltip = "This function copy the main title from the DVD"
        '
        'btnExtras
        '
        Me.btnExtras.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnExtras.Image = My.Resources.Resources.extra6
        Me.btnExtras.ImagePaddingVertical = 16
        Me.btnExtras.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnExtras.Name = "btnExtras"
        Me.btnExtras.SubItemsExpandWidth = 14
        Me.btnExtras.Text = "Extras"
        Me.btnExtras.Tooltip = "This function includes in the ripping all the additional titles in your DVD"
        '
        'btnSubtitles
        '
        Me.btnSubtitles.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnSubtitles.Image = My.Resources.Resources.ksirc_11
        Me.btnSubtitles.ImagePaddingVertical = 16
        Me.btnSubtitles.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnSubtitles.Name = "btnSubtitles"
        Me.btnSubtitles.SubItemsExpandWidth = 14
        Me.btnSubtitles.Text = "Subtitles"
        Me.btnSubtitles.Tooltip = "Select the language for the subtitles"
        '
        'btnPreviewPlay
        '
        Me.btnPreviewPlay.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPreviewPlay.BackColor = System.Drawing.Color.Transparent
        Me.btnPreviewPlay.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnPreviewPlay.Enabled = False
        Me.btnPreviewPlay.Image = My.Resources.Resources.play1
        Me.btnPreviewPlay.ImageTextSpacing = 3
        Me.btnPreviewPlay.Location = New System.Drawing.Point(3, 3)
        Me.btnPreviewPlay.Name = "btnPreviewPlay"
        Me.btnPreviewPlay.Size = New System.Drawing.Size(81, 38)
        Me.btnPreviewPlay.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnPreviewPlay.TabIndex = 33
        Me.btnPreviewPlay.Text = "Play"
        Me.btnPreviewPlay.TextAlignment = DevComponents.DotNetBar.eButtonTextAlignment.Center
        '
        'btnPreviewStop
        '
        Me.btnPreviewStop.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPreviewStop.BackColor = System.Drawing.Color.Transparent
        Me.btnPreviewStop.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnPreviewStop.Enabled = False
        Me.btnPreviewStop.Image = My.Resources.Resources._stop
        Me.btnPreviewStop.Location = New System.Drawing.Point(102, 3)
        Me.btnPreviewStop.Name = "btnPreviewStop"
        Me.btnPreviewStop.Size = New System.Drawing.Size(81, 38)
        Me.btnPreviewStop.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.btnPreviewStop.TabIndex = 31
        Me.btnPreviewStop.Text = "Stop"
        '
        'btnDonate
        '
        Me.btnDonate.Image = My.Resources.Resources.favorites
        Me.btnDonate.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnDonate.Name = "btnDonate"
        Me.btnDonate.SubItemsExpandWidth = 14
        Me.btnDonate.Text = "Make a donation"
        '
        'btnRegister
        '
        Me.btnRegister.Image = My.Resources.Resources.user
        Me.btnRegister.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnRegister.Name = "btnRegister"
        Me.btnRegister.SubItemsExpandWidth = 14
        Me.btnRegister.Text = "Register"
        Me.btnRegister.Visible = False
        '
        'btnHelp
        '
        Me.btnHelp.Image = My.Resources.Resources.question
        Me.btnHelp.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.SubItemsExpandWidth = 14
        Me.btnHelp.Text = "Help"
        '
        'btnShare
        '
        Me.btnShare.Image = My.Resources.Resources.message
        Me.btnShare.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnShare.Name = "btnShare"
        Me.btnShare.SubItemsExpandWidth = 14
        Me.btnShare.Text = "Share"
        '
        'btnWebSite
        '
        Me.btnWebSite.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnWebSite.Image = My.Resources.Resources.mail
        Me.btnWebSite.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnWebSite.Name = "btnWebSite"
        Me.btnWebSite.SubItemsExpandWidth = 14
        Me.btnWebSite.Text = "Visit Web Site"
        '
        'btnCheckUpdates
        '
        Me.btnCheckUpdates.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnCheckUpdates.Image = My.Resources.Resources.wizard
        Me.btnCheckUpdates.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnCheckUpdates.Name = "btnCheckUpdates"
        Me.btnCheckUpdates.SubItemsExpandWidth = 14
        Me.btnCheckUpdates.Text = "Check for Updates"
        '
        'btnMovieInfo
        '
        Me.btnMovieInfo.Enabled = False
        Me.btnMovieInfo.Image = My.Resources.Resources.favorites
        Me.btnMovieInfo.ImagePaddingVertical = 14
        Me.btnMovieInfo.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnMovieInfo.Name = "btnMovieInfo"
        Me.btnMovieInfo.SubItemsExpandWidth = 14
        Me.btnMovieInfo.Text = "Show"
        '
        'btnStart
        '
        Me.btnStart.Image = My.Resources.Resources.tools_wizard
        Me.btnStart.Name = "btnStart"
        Me.btnStart.SubItemsExpandWidth = 14
        Me.btnStart.Text = "ButtonItem29"
        '
        'btnCancelRip
        '
        Me.btnCancelRip.Enabled = False
        Me.btnCancelRip.Image = My.Resources.Resources.dialog_cancel
        Me.btnCancelRip.Name = "btnCancelRip"
        Me.btnCancelRip.SubItemsExpandWidth = 14
        Me.btnCancelRip.Text = "ButtonItem9"
        '
        'btnEasyMode
        '
        Me.btnEasyMode.AutoCheckOnClick = True
        Me.btnEasyMode.Checked = True
        Me.btnEasyMode.Image = My.Resources.Resources.ksmiletris
        Me.btnEasyMode.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnEasyMode.Name = "btnEasyMode"
        Me.btnEasyMode.OptionGroup = "copyMode"
        Me.btnEasyMode.SubItemsExpandWidth = 14
        Me.btnEasyMode.Text = "Easy"
        '
        'btnExpertMode
        '
        Me.btnExpertMode.AutoCheckOnClick = True
        Me.btnExpertMode.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnExpertMode.Image = My.Resources.Resources.contact
        Me.btnExpertMode.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnExpertMode.Name = "btnExpertMode"
        Me.btnExpertMode.OptionGroup = "copyMode"
        Me.btnExpertMode.SubItemsExpandWidth = 14
        Me.btnExpertMode.Text = "Expert"
        '
        'btnOpenDVD
        '
        Me.btnOpenDVD.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnOpenDVD.Image = My.Resources.Resources.media_optical_dvd_video
        Me.btnOpenDVD.ImagePaddingVertical = 14
        Me.btnOpenDVD.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnOpenDVD.Name = "btnOpenDVD"
        Me.btnOpenDVD.SubItemsExpandWidth = 14
        Me.btnOpenDVD.Text = "Open DVD"
        '
        'btnOpenFolder
        '
        Me.btnOpenFolder.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnOpenFolder.Image = My.Resources.Resources.folder_movies
        Me.btnOpenFolder.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.btnOpenFolder.Name = "btnOpenFolder"
        Me.btnOpenFolder.SubItemsExpandWidth = 14
        Me.btnOpenFolder.Text = "Open Folder"
        '
        'tmrCheckUpdates
        '
        Me.tmrCheckUpdates.Interval = 1000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(766, 631)
        Me.Controls.Add(Me.backPanel)
        Me.Controls.Add(Me.Bar1)
        Me.Controls.Add(Me.Main)
        Me.EnableGlass = False
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DA DVD Ripper 2.57 (Beta Version) - 100% Freeware - Personal Use Only"
        Me.Main.ResumeLayout(False)
        Me.Main.PerformLayout()
        Me.RibbonPanel1.ResumeLayout(False)
        Me.RibbonPanel2.ResumeLayout(False)
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.titlesBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.backPanel.ResumeLayout(False)
        Me.backPanel.PerformLayout()
        CType(Me.tabExpertMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabExpertMode.ResumeLayout(False)
        Me.SuperTabControlPanel1.ResumeLayout(False)
        Me.SuperTabControlPanel3.ResumeLayout(False)
        Me.SuperTabControlPanel3.PerformLayout()
        Me.GrpTo.ResumeLayout(False)
        Me.GrpTo.PerformLayout()
        CType(Me.ToHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToMinute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToSecond, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpFrom.ResumeLayout(False)
        Me.grpFrom.PerformLayout()
        CType(Me.fromHour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fromMinute, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fromSecond, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel2.ResumeLayout(False)
        Me.panelOutPut.ResumeLayout(False)
        Me.panelOutPut.PerformLayout()
        CType(Me.superTabOutPut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.superTabOutPut.ResumeLayout(False)
        Me.SuperTabControlPanel4.ResumeLayout(False)
        Me.SuperTabControlPanel5.ResumeLayout(False)
        Me.SuperTabControlPanel7.ResumeLayout(False)
        Me.SuperTabControlPanel7.PerformLayout()
        CType(Me.mp4Height, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mp4AudioSample, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mp4AudioChannels, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mp4AudioBitRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mp4Width, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mp4FrameRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mp4VideoBitRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel6.ResumeLayout(False)
        Me.SuperTabControlPanel16.ResumeLayout(False)
        Me.SuperTabControlPanel16.PerformLayout()
        Me.SuperTabControlPanel13.ResumeLayout(False)
        Me.SuperTabControlPanel13.PerformLayout()
        CType(Me.n3gpwidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.n3gpAudioSampleRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.n3gpheight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.n3gpvideobitrate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel11.ResumeLayout(False)
        Me.SuperTabControlPanel11.PerformLayout()
        CType(Me.txtaviheight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaviframerate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtaviwidth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel12.ResumeLayout(False)
        Me.SuperTabControlPanel12.PerformLayout()
        Me.SuperTabControlPanel10.ResumeLayout(False)
        Me.SuperTabControlPanel10.PerformLayout()
        Me.SuperTabControlPanel9.ResumeLayout(False)
        Me.SuperTabControlPanel9.PerformLayout()
        CType(Me.MPEGAudioChannel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mpegHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.mpegWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AudioBitRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VideoBitRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel8.ResumeLayout(False)
        Me.SuperTabControlPanel8.PerformLayout()
        CType(Me.flvHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flvAudioSampleRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flvAudioChannels, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flvAudioBitRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flvWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flvFrameRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.flvVideoBitRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel15.ResumeLayout(False)
        Me.SuperTabControlPanel15.PerformLayout()
        CType(Me.mp3samplerate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SuperTabControlPanel14.ResumeLayout(False)
        Me.SuperTabControlPanel14.PerformLayout()
        CType(Me.wavchannels, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wavBitsPerSample, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wavsamplepersec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboChunkSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DVDR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
