Partial Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeFormatTabs()
        '
        'mp4Width
        '
        Me.mp4Width.Location = New System.Drawing.Point(164, 86)
        Me.mp4Width.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.mp4Width.Name = "mp4Width"
        Me.mp4Width.Size = New System.Drawing.Size(80, 20)
        Me.mp4Width.TabIndex = 43
        Me.mp4Width.Value = New Decimal(New Integer() {320, 0, 0, 0})
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(102, 88)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(35, 13)
        Me.Label30.TabIndex = 42
        Me.Label30.Text = "Width"
        '
        'cbomp4Codec
        '
        Me.cbomp4Codec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomp4Codec.FormattingEnabled = True
        Me.cbomp4Codec.Items.AddRange(New Object() {"MPEG-4", "H.264"})
        Me.cbomp4Codec.Location = New System.Drawing.Point(164, 59)
        Me.cbomp4Codec.Name = "cbomp4Codec"
        Me.cbomp4Codec.Size = New System.Drawing.Size(80, 21)
        Me.cbomp4Codec.TabIndex = 41
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(71, 62)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(68, 13)
        Me.Label29.TabIndex = 40
        Me.Label29.Text = "Video Codec"
        '
        'mp4FrameRate
        '
        Me.mp4FrameRate.Location = New System.Drawing.Point(164, 33)
        Me.mp4FrameRate.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.mp4FrameRate.Name = "mp4FrameRate"
        Me.mp4FrameRate.Size = New System.Drawing.Size(80, 20)
        Me.mp4FrameRate.TabIndex = 39
        Me.mp4FrameRate.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(71, 35)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(87, 13)
        Me.Label28.TabIndex = 38
        Me.Label28.Text = "Video Frame rate"
        '
        'mp4VideoBitRate
        '
        Me.mp4VideoBitRate.Location = New System.Drawing.Point(164, 7)
        Me.mp4VideoBitRate.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.mp4VideoBitRate.Name = "mp4VideoBitRate"
        Me.mp4VideoBitRate.Size = New System.Drawing.Size(80, 20)
        Me.mp4VideoBitRate.TabIndex = 37
        Me.mp4VideoBitRate.Value = New Decimal(New Integer() {4600000, 0, 0, 0})
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(71, 9)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(67, 13)
        Me.Label27.TabIndex = 36
        Me.Label27.Text = "Video Bitrate"
        '
        'tabAdvMP4
        '
        Me.tabAdvMP4.AttachedControl = Me.SuperTabControlPanel7
        Me.tabAdvMP4.GlobalItem = False
        Me.tabAdvMP4.Name = "tabAdvMP4"
        Me.tabAdvMP4.Text = "MP4"
        Me.tabAdvMP4.Visible = False
        '
        'SuperTabControlPanel6
        '
        Me.SuperTabControlPanel6.Controls.Add(Me.rbnOutputDevices)
        Me.SuperTabControlPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel6.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel6.Name = "SuperTabControlPanel6"
        Me.SuperTabControlPanel6.Size = New System.Drawing.Size(756, 145)
        Me.SuperTabControlPanel6.TabIndex = 0
        Me.SuperTabControlPanel6.TabItem = Me.tabOutPutDevice
        '
        'rbnOutputDevices
        '
        Me.rbnOutputDevices.AutoOverflowEnabled = True
        Me.rbnOutputDevices.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnOutputDevices.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnOutputDevices.ContainerControlProcessDialogKey = True
        Me.rbnOutputDevices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbnOutputDevices.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.rbnOutputDevices.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnIpodTouch, Me.ButtonItem20, Me.ButtonItem21, Me.ButtonItem22, Me.ButtonItem23, Me.ButtonItem25, Me.ButtonItem19, Me.ButtonItem26, Me.ButtonItem24, Me.ButtonItem27})
        Me.rbnOutputDevices.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rbnOutputDevices.Location = New System.Drawing.Point(0, 0)
        Me.rbnOutputDevices.Name = "rbnOutputDevices"
        Me.rbnOutputDevices.Size = New System.Drawing.Size(756, 145)
        Me.rbnOutputDevices.Style = DevComponents.DotNetBar.eDotNetBarStyle.Metro
        Me.rbnOutputDevices.TabIndex = 1
        Me.rbnOutputDevices.Text = "Select Output Device"
        Me.rbnOutputDevices.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnOutputDevices.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnOutputDevices.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'tabOutPutDevice
        '
        Me.tabOutPutDevice.AttachedControl = Me.SuperTabControlPanel6
        Me.tabOutPutDevice.GlobalItem = False
        Me.tabOutPutDevice.Name = "tabOutPutDevice"
        Me.tabOutPutDevice.Text = "Output Device"
        Me.tabOutPutDevice.Visible = False
        '
        'SuperTabControlPanel16
        '
        Me.SuperTabControlPanel16.Controls.Add(Me.wmvAudioComboBox)
        Me.SuperTabControlPanel16.Controls.Add(Me.Label55)
        Me.SuperTabControlPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel16.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel16.Name = "SuperTabControlPanel16"
        Me.SuperTabControlPanel16.Size = New System.Drawing.Size(756, 145)
        Me.SuperTabControlPanel16.TabIndex = 10
        Me.SuperTabControlPanel16.TabItem = Me.tabAdvWMA
        '
        'wmvAudioComboBox
        '
        Me.wmvAudioComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.wmvAudioComboBox.FormattingEnabled = True
        Me.wmvAudioComboBox.Location = New System.Drawing.Point(189, 44)
        Me.wmvAudioComboBox.Name = "wmvAudioComboBox"
        Me.wmvAudioComboBox.Size = New System.Drawing.Size(430, 21)
        Me.wmvAudioComboBox.TabIndex = 6
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(117, 47)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(66, 13)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = "WMA Profile"
        '
        'tabAdvWMA
        '
        Me.tabAdvWMA.AttachedControl = Me.SuperTabControlPanel16
        Me.tabAdvWMA.GlobalItem = False
        Me.tabAdvWMA.Name = "tabAdvWMA"
        Me.tabAdvWMA.Text = "WMA"
        Me.tabAdvWMA.Visible = False
        '
        'SuperTabControlPanel13
        '
        Me.SuperTabControlPanel13.Controls.Add(Me.cbo3gpAudioCodec)
        Me.SuperTabControlPanel13.Controls.Add(Me.Label61)
        Me.SuperTabControlPanel13.Controls.Add(Me.n3gpwidth)
        Me.SuperTabControlPanel13.Controls.Add(Me.Label51)
        Me.SuperTabControlPanel13.Controls.Add(Me.n3gpAudioSampleRate)
        Me.SuperTabControlPanel13.Controls.Add(Me.Label54)
        Me.SuperTabControlPanel13.Controls.Add(Me.n3gpheight)
        Me.SuperTabControlPanel13.Controls.Add(Me.Label57)
        Me.SuperTabControlPanel13.Controls.Add(Me.cbo3gpVideoCodec)
        Me.SuperTabControlPanel13.Controls.Add(Me.Label58)
        Me.SuperTabControlPanel13.Controls.Add(Me.n3gpvideobitrate)
        Me.SuperTabControlPanel13.Controls.Add(Me.Label60)
        Me.SuperTabControlPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel13.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel13.Name = "SuperTabControlPanel13"
        Me.SuperTabControlPanel13.Size = New System.Drawing.Size(756, 145)
        Me.SuperTabControlPanel13.TabIndex = 7
        Me.SuperTabControlPanel13.TabItem = Me.tabAdv3GP
        '
        'cbo3gpAudioCodec
        '
        Me.cbo3gpAudioCodec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo3gpAudioCodec.FormattingEnabled = True
        Me.cbo3gpAudioCodec.Items.AddRange(New Object() {"AMR-NB", "AAC"})
        Me.cbo3gpAudioCodec.Location = New System.Drawing.Point(478, 20)
        Me.cbo3gpAudioCodec.Name = "cbo3gpAudioCodec"
        Me.cbo3gpAudioCodec.Size = New System.Drawing.Size(132, 21)
        Me.cbo3gpAudioCodec.TabIndex = 55
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(379, 23)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(68, 13)
        Me.Label61.TabIndex = 54
        Me.Label61.Text = "Audio Codec"
        '
        'n3gpwidth
        '
        Me.n3gpwidth.Location = New System.Drawing.Point(478, 73)
        Me.n3gpwidth.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.n3gpwidth.Name = "n3gpwidth"
        Me.n3gpwidth.Size = New System.Drawing.Size(132, 20)
        Me.n3gpwidth.TabIndex = 53
        Me.n3gpwidth.Value = New Decimal(New Integer() {176, 0, 0, 0})
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(121, 80)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(38, 13)
        Me.Label51.TabIndex = 52
        Me.Label51.Text = "Height"
        '
        'n3gpAudioSampleRate
        '
        Me.n3gpAudioSampleRate.Location = New System.Drawing.Point(478, 47)
        Me.n3gpAudioSampleRate.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.n3gpAudioSampleRate.Name = "n3gpAudioSampleRate"
        Me.n3gpAudioSampleRate.Size = New System.Drawing.Size(132, 20)
        Me.n3gpAudioSampleRate.TabIndex = 51
        Me.n3gpAudioSampleRate.Value = New Decimal(New Integer() {22050, 0, 0, 0})
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(379, 49)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(93, 13)
        Me.Label54.TabIndex = 50
        Me.Label54.Text = "Audio Sample rate"
        '
        'n3gpheight
        '
        Me.n3gpheight.Location = New System.Drawing.Point(189, 75)
        Me.n3gpheight.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.n3gpheight.Name = "n3gpheight"
        Me.n3gpheight.Size = New System.Drawing.Size(132, 20)
        Me.n3gpheight.TabIndex = 49
        Me.n3gpheight.Value = New Decimal(New Integer() {144, 0, 0, 0})
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(433, 78)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(35, 13)
        Me.Label57.TabIndex = 48
        Me.Label57.Text = "Width"
        '
        'cbo3gpVideoCodec
        '
        Me.cbo3gpVideoCodec.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbo3gpVideoCodec.FormattingEnabled = True
        Me.cbo3gpVideoCodec.Items.AddRange(New Object() {"H.263", "MPEG-4"})
        Me.cbo3gpVideoCodec.Location = New System.Drawing.Point(189, 22)
        Me.cbo3gpVideoCodec.Name = "cbo3gpVideoCodec"
        Me.cbo3gpVideoCodec.Size = New System.Drawing.Size(132, 21)
        Me.cbo3gpVideoCodec.TabIndex = 47
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(96, 25)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(68, 13)
        Me.Label58.TabIndex = 46
        Me.Label58.Text = "Video Codec"
        '
        'n3gpvideobitrate
        '
        Me.n3gpvideobitrate.Location = New System.Drawing.Point(189, 49)
        Me.n3gpvideobitrate.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.n3gpvideobitrate.Name = "n3gpvideobitrate"
        Me.n3gpvideobitrate.Size = New System.Drawing.Size(132, 20)
        Me.n3gpvideobitrate.TabIndex = 45
        Me.n3gpvideobitrate.Value = New Decimal(New Integer() {190000, 0, 0, 0})
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(96, 51)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(67, 13)
        Me.Label60.TabIndex = 44
        Me.Label60.Text = "Video Bitrate"
        '
        'tabAdv3GP
        '
        Me.tabAdv3GP.AttachedControl = Me.SuperTabControlPanel13
        Me.tabAdv3GP.GlobalItem = False
        Me.tabAdv3GP.Name = "tabAdv3GP"
        Me.tabAdv3GP.Text = "3GP"
        Me.tabAdv3GP.Visible = False
        '
        'SuperTabControlPanel11
        '
        Me.SuperTabControlPanel11.Controls.Add(Me.cboaudiocomp)
        Me.SuperTabControlPanel11.Controls.Add(Me.cbovideocomp)
        Me.SuperTabControlPanel11.Controls.Add(Me.txtaviheight)
        Me.SuperTabControlPanel11.Controls.Add(Me.Label15)
        Me.SuperTabControlPanel11.Controls.Add(Me.txtaviframerate)
        Me.SuperTabControlPanel11.Controls.Add(Me.Label14)
        Me.SuperTabControlPanel11.Controls.Add(Me.txtaviwidth)
        Me.SuperTabControlPanel11.Controls.Add(Me.Label13)
        Me.SuperTabControlPanel11.Controls.Add(Me.Label10)
        Me.SuperTabControlPanel11.Controls.Add(Me.Label9)
        Me.SuperTabControlPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel11.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel11.Name = "SuperTabControlPanel11"
        Me.SuperTabControlPanel11.Size = New System.Drawing.Size(756, 145)
        Me.SuperTabControlPanel11.TabIndex = 5
        Me.SuperTabControlPanel11.TabItem = Me.tabAdvAVI
        '
        'cboaudiocomp
        '
        Me.cboaudiocomp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboaudiocomp.FormattingEnabled = True
        Me.cboaudiocomp.Location = New System.Drawing.Point(214, 53)
        Me.cboaudiocomp.Name = "cboaudiocomp"
        Me.cboaudiocomp.Size = New System.Drawing.Size(169, 21)
        Me.cboaudiocomp.TabIndex = 25
        '
        'cbovideocomp
        '
        Me.cbovideocomp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbovideocomp.FormattingEnabled = True
        Me.cbovideocomp.Location = New System.Drawing.Point(214, 26)
        Me.cbovideocomp.Name = "cbovideocomp"
        Me.cbovideocomp.Size = New System.Drawing.Size(169, 21)
        Me.cbovideocomp.TabIndex = 24
        '
        'txtaviheight
        '
        Me.txtaviheight.Location = New System.Drawing.Point(499, 76)
        Me.txtaviheight.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.txtaviheight.Name = "txtaviheight"
        Me.txtaviheight.Size = New System.Drawing.Size(97, 20)
        Me.txtaviheight.TabIndex = 23
        Me.txtaviheight.Value = New Decimal(New Integer() {240, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(431, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 22
        Me.Label15.Text = "Height"
        '
        'txtaviframerate
        '
        Me.txtaviframerate.Location = New System.Drawing.Point(499, 50)
        Me.txtaviframerate.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.txtaviframerate.Name = "txtaviframerate"
        Me.txtaviframerate.Size = New System.Drawing.Size(97, 20)
        Me.txtaviframerate.TabIndex = 21
        Me.txtaviframerate.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(431, 52)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 13)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "Frame Rate"
        '
        'txtaviwidth
        '
        Me.txtaviwidth.Location = New System.Drawing.Point(499, 24)
        Me.txtaviwidth.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.txtaviwidth.Name = "txtaviwidth"
        Me.txtaviwidth.Size = New System.Drawing.Size(97, 20)
        Me.txtaviwidth.TabIndex = 19
        Me.txtaviwidth.Value = New Decimal(New Integer() {320, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(431, 26)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(35, 13)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "Width"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(103, 57)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 13)
        Me.Label10.TabIndex = 17
        Me.Label10.Text = "Audio Compressor"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(103, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Video Compressor"
        '
        'tabAdvAVI
        '
        Me.tabAdvAVI.AttachedControl = Me.SuperTabControlPanel11
        Me.tabAdvAVI.GlobalItem = False
        Me.tabAdvAVI.Name = "tabAdvAVI"
        Me.tabAdvAVI.Text = "AVI"
        Me.tabAdvAVI.Visible = False
        '
        'SuperTabControlPanel12
        '
        Me.SuperTabControlPanel12.Controls.Add(Me.cborm)
        Me.SuperTabControlPanel12.Controls.Add(Me.Label3)
        Me.SuperTabControlPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel12.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel12.Name = "SuperTabControlPanel12"
        Me.SuperTabControlPanel12.Size = New System.Drawing.Size(756, 145)
        Me.SuperTabControlPanel12.TabIndex = 6
        Me.SuperTabControlPanel12.TabItem = Me.tabAdvRMVB
        '
        'cborm
        '
        Me.cborm.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cborm.FormattingEnabled = True
        Me.cborm.Location = New System.Drawing.Point(237, 47)
        Me.cborm.Name = "cborm"
        Me.cborm.Size = New System.Drawing.Size(284, 21)
        Me.cborm.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(147, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "RM Profiles"
        '
        'tabAdvRMVB
        '
        Me.tabAdvRMVB.AttachedControl = Me.SuperTabControlPanel12
        Me.tabAdvRMVB.GlobalItem = False
        Me.tabAdvRMVB.Name = "tabAdvRMVB"
        Me.tabAdvRMVB.Text = "RMVB"
        Me.tabAdvRMVB.Visible = False
        '
        'SuperTabControlPanel10
        '
        Me.SuperTabControlPanel10.Controls.Add(Me.cboWMV9)
        Me.SuperTabControlPanel10.Controls.Add(Me.Label17)
        Me.SuperTabControlPanel10.Controls.Add(Me.wmvComboBox)
        Me.SuperTabControlPanel10.Controls.Add(Me.Label16)
        Me.SuperTabControlPanel10.Controls.Add(Me.chkUseWMV9)
        Me.SuperTabControlPanel10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel10.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel10.Name = "SuperTabControlPanel10"
        Me.SuperTabControlPanel10.Size = New System.Drawing.Size(756, 145)
        Me.SuperTabControlPanel10.TabIndex = 4
        Me.SuperTabControlPanel10.TabItem = Me.tabAdvWMV
        '
        'cboWMV9
        '
        Me.cboWMV9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWMV9.FormattingEnabled = True
        Me.cboWMV9.Location = New System.Drawing.Point(189, 71)
        Me.cboWMV9.Name = "cboWMV9"
        Me.cboWMV9.Size = New System.Drawing.Size(420, 21)
        Me.cboWMV9.TabIndex = 10
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(104, 74)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(43, 13)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "WMV 9"
        '
        'wmvComboBox
        '
        Me.wmvComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.wmvComboBox.FormattingEnabled = True
        Me.wmvComboBox.Location = New System.Drawing.Point(189, 44)
        Me.wmvComboBox.Name = "wmvComboBox"
        Me.wmvComboBox.Size = New System.Drawing.Size(420, 21)
        Me.wmvComboBox.TabIndex = 8
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(104, 47)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(43, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "WMV 8"
        '
        'chkUseWMV9
        '
        Me.chkUseWMV9.AutoSize = True
        Me.chkUseWMV9.Location = New System.Drawing.Point(104, 21)
        Me.chkUseWMV9.Name = "chkUseWMV9"
        Me.chkUseWMV9.Size = New System.Drawing.Size(84, 17)
        Me.chkUseWMV9.TabIndex = 6
        Me.chkUseWMV9.Text = "Use WMV 9"
        Me.chkUseWMV9.UseVisualStyleBackColor = True
        '
        'tabAdvWMV
        '
        Me.tabAdvWMV.AttachedControl = Me.SuperTabControlPanel10
        Me.tabAdvWMV.GlobalItem = False
        Me.tabAdvWMV.Name = "tabAdvWMV"
        Me.tabAdvWMV.Text = "WMV"
        Me.tabAdvWMV.Visible = False
        '
        'SuperTabControlPanel9
        '
        Me.SuperTabControlPanel9.Controls.Add(Me.MPEGAudioChannel)
        Me.SuperTabControlPanel9.Controls.Add(Me.Label26)
        Me.SuperTabControlPanel9.Controls.Add(Me.mpegHeight)
        Me.SuperTabControlPanel9.Controls.Add(Me.Label25)
        Me.SuperTabControlPanel9.Controls.Add(Me.mpegWidth)
        Me.SuperTabControlPanel9.Controls.Add(Me.Label24)
        Me.SuperTabControlPanel9.Controls.Add(Me.cboAudioSampleRate)
        Me.SuperTabControlPanel9.Controls.Add(Me.Label23)
        Me.SuperTabControlPanel9.Controls.Add(Me.cboMpegFrameRate)
        Me.SuperTabControlPanel9.Controls.Add(Me.Label22)
        Me.SuperTabControlPanel9.Controls.Add(Me.AudioBitRate)
        Me.SuperTabControlPanel9.Controls.Add(Me.Label21)
        Me.SuperTabControlPanel9.Controls.Add(Me.VideoBitRate)
        Me.SuperTabControlPanel9.Controls.Add(Me.Label20)
        Me.SuperTabControlPanel9.Controls.Add(Me.cboMpegType)
        Me.SuperTabControlPanel9.Controls.Add(Me.Label19)
        Me.SuperTabControlPanel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel9.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel9.Name = "SuperTabControlPanel9"
        Me.SuperTabControlPanel9.Size = New System.Drawing.Size(756, 145)
        Me.SuperTabControlPanel9.TabIndex = 3
        Me.SuperTabControlPanel9.TabItem = Me.tabAdvMPG
        '
        'MPEGAudioChannel
        '
        Me.MPEGAudioChannel.Location = New System.Drawing.Point(381, 75)
        Me.MPEGAudioChannel.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.MPEGAudioChannel.Name = "MPEGAudioChannel"
        Me.MPEGAudioChannel.Size = New System.Drawing.Size(97, 20)
        Me.MPEGAudioChannel.TabIndex = 33
        Me.MPEGAudioChannel.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(279, 77)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(81, 13)
        Me.Label26.TabIndex = 32
        Me.Label26.Text = "Audio Channels"
        '
        'mpegHeight
        '
        Me.mpegHeight.Location = New System.Drawing.Point(584, 55)
        Me.mpegHeight.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.mpegHeight.Name = "mpegHeight"
        Me.mpegHeight.Size = New System.Drawing.Size(97, 20)
        Me.mpegHeight.TabIndex = 31
        Me.mpegHeight.Value = New Decimal(New Integer() {240, 0, 0, 0})
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(528, 55)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 13)
        Me.Label25.TabIndex = 30
        Me.Label25.Text = "Height"
        '
        'mpegWidth
        '
        Me.mpegWidth.Location = New System.Drawing.Point(584, 23)
        Me.mpegWidth.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.mpegWidth.Name = "mpegWidth"
        Me.mpegWidth.Size = New System.Drawing.Size(97, 20)
        Me.mpegWidth.TabIndex = 29
        Me.mpegWidth.Value = New Decimal(New Integer() {320, 0, 0, 0})
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(531, 25)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(35, 13)
        Me.Label24.TabIndex = 28
        Me.Label24.Text = "Width"
        '
        'cboAudioSampleRate
        '
        Me.cboAudioSampleRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAudioSampleRate.FormattingEnabled = True
        Me.cboAudioSampleRate.Items.AddRange(New Object() {"32000", "44100", "48000"})
        Me.cboAudioSampleRate.Location = New System.Drawing.Point(381, 48)
        Me.cboAudioSampleRate.Name = "cboAudioSampleRate"
        Me.cboAudioSampleRate.Size = New System.Drawing.Size(121, 21)
        Me.cboAudioSampleRate.TabIndex = 27
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(279, 51)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(93, 13)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "Audio Sample rate"
        '
        'cboMpegFrameRate
        '
        Me.cboMpegFrameRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMpegFrameRate.FormattingEnabled = True
        Me.cboMpegFrameRate.Items.AddRange(New Object() {"23.976", "25", "29.97"})
        Me.cboMpegFrameRate.Location = New System.Drawing.Point(381, 21)
        Me.cboMpegFrameRate.Name = "cboMpegFrameRate"
        Me.cboMpegFrameRate.Size = New System.Drawing.Size(121, 21)
        Me.cboMpegFrameRate.TabIndex = 25
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(279, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(96, 13)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "MPEG Frame Rate"
        '
        'AudioBitRate
        '
        Me.AudioBitRate.Location = New System.Drawing.Point(161, 74)
        Me.AudioBitRate.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.AudioBitRate.Name = "AudioBitRate"
        Me.AudioBitRate.Size = New System.Drawing.Size(97, 20)
        Me.AudioBitRate.TabIndex = 23
        Me.AudioBitRate.Value = New Decimal(New Integer() {224000, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(62, 76)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(67, 13)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "Audio Bitrate"
        '
        'VideoBitRate
        '
        Me.VideoBitRate.Location = New System.Drawing.Point(161, 48)
        Me.VideoBitRate.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.VideoBitRate.Name = "VideoBitRate"
        Me.VideoBitRate.Size = New System.Drawing.Size(97, 20)
        Me.VideoBitRate.TabIndex = 21
        Me.VideoBitRate.Value = New Decimal(New Integer() {4600000, 0, 0, 0})
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(62, 50)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(67, 13)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "Video Bitrate"
        '
        'cboMpegType
        '
        Me.cboMpegType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMpegType.FormattingEnabled = True
        Me.cboMpegType.Items.AddRange(New Object() {"MPEG-1", "MPEG-2", "MPEG-4 AVI", "MPEG-4 3ivx", "MPEG-4 DivX", "MPEG-4 XviD", "VCD", "SVCD"})
        Me.cboMpegType.Location = New System.Drawing.Point(137, 21)
        Me.cboMpegType.Name = "cboMpegType"
        Me.cboMpegType.Size = New System.Drawing.Size(121, 21)
        Me.cboMpegType.TabIndex = 19
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(61, 24)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 13)
        Me.Label19.TabIndex = 18
        Me.Label19.Text = "MPEG Type"
        '
        'tabAdvMPG
        '
        Me.tabAdvMPG.AttachedControl = Me.SuperTabControlPanel9
        Me.tabAdvMPG.GlobalItem = False
        Me.tabAdvMPG.Name = "tabAdvMPG"
        Me.tabAdvMPG.Text = "MPG"
        Me.tabAdvMPG.Visible = False
        '
        'SuperTabControlPanel8
        '
        Me.SuperTabControlPanel8.Controls.Add(Me.flvHeight)
        Me.SuperTabControlPanel8.Controls.Add(Me.Label46)
        Me.SuperTabControlPanel8.Controls.Add(Me.flvAudioSampleRate)
        Me.SuperTabControlPanel8.Controls.Add(Me.Label47)
        Me.SuperTabControlPanel8.Controls.Add(Me.flvAudioChannels)
        Me.SuperTabControlPanel8.Controls.Add(Me.Label48)
        Me.SuperTabControlPanel8.Controls.Add(Me.flvAudioBitRate)
        Me.SuperTabControlPanel8.Controls.Add(Me.Label49)
        Me.SuperTabControlPanel8.Controls.Add(Me.flvWidth)
        Me.SuperTabControlPanel8.Controls.Add(Me.Label50)
        Me.SuperTabControlPanel8.Controls.Add(Me.flvFrameRate)
        Me.SuperTabControlPanel8.Controls.Add(Me.Label52)
        Me.SuperTabControlPanel8.Controls.Add(Me.flvVideoBitRate)
        Me.SuperTabControlPanel8.Controls.Add(Me.Label53)
        Me.SuperTabControlPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel8.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel8.Name = "SuperTabControlPanel8"
        Me.SuperTabControlPanel8.Size = New System.Drawing.Size(756, 145)
        Me.SuperTabControlPanel8.TabIndex = 2
        Me.SuperTabControlPanel8.TabItem = Me.tabAdvFLV
        '
        'flvHeight
        '
        Me.flvHeight.Location = New System.Drawing.Point(529, 22)
        Me.flvHeight.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.flvHeight.Name = "flvHeight"
        Me.flvHeight.Size = New System.Drawing.Size(72, 20)
        Me.flvHeight.TabIndex = 55
        Me.flvHeight.Value = New Decimal(New Integer() {240, 0, 0, 0})
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(485, 24)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(38, 13)
        Me.Label46.TabIndex = 54
        Me.Label46.Text = "Height"
        '
        'flvAudioSampleRate
        '
        Me.flvAudioSampleRate.Location = New System.Drawing.Point(399, 74)
        Me.flvAudioSampleRate.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.flvAudioSampleRate.Name = "flvAudioSampleRate"
        Me.flvAudioSampleRate.Size = New System.Drawing.Size(80, 20)
        Me.flvAudioSampleRate.TabIndex = 53
        Me.flvAudioSampleRate.Value = New Decimal(New Integer() {44100, 0, 0, 0})
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(301, 76)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(93, 13)
        Me.Label47.TabIndex = 52
        Me.Label47.Text = "Audio Sample rate"
        '
        'flvAudioChannels
        '
        Me.flvAudioChannels.Location = New System.Drawing.Point(220, 74)
        Me.flvAudioChannels.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.flvAudioChannels.Name = "flvAudioChannels"
        Me.flvAudioChannels.Size = New System.Drawing.Size(72, 20)
        Me.flvAudioChannels.TabIndex = 51
        Me.flvAudioChannels.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(122, 76)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(81, 13)
        Me.Label48.TabIndex = 50
        Me.Label48.Text = "Audio Channels"
        '
        'flvAudioBitRate
        '
        Me.flvAudioBitRate.Location = New System.Drawing.Point(220, 48)
        Me.flvAudioBitRate.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.flvAudioBitRate.Name = "flvAudioBitRate"
        Me.flvAudioBitRate.Size = New System.Drawing.Size(72, 20)
        Me.flvAudioBitRate.TabIndex = 49
        Me.flvAudioBitRate.Value = New Decimal(New Integer() {128000, 0, 0, 0})
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(122, 50)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(67, 13)
        Me.Label49.TabIndex = 48
        Me.Label49.Text = "Audio Bitrate"
        '
        'flvWidth
        '
        Me.flvWidth.Location = New System.Drawing.Point(399, 22)
        Me.flvWidth.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.flvWidth.Name = "flvWidth"
        Me.flvWidth.Size = New System.Drawing.Size(80, 20)
        Me.flvWidth.TabIndex = 47
        Me.flvWidth.Value = New Decimal(New Integer() {320, 0, 0, 0})
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(331, 24)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(35, 13)
        Me.Label50.TabIndex = 46
        Me.Label50.Text = "Width"
        '
        'flvFrameRate
        '
        Me.flvFrameRate.Location = New System.Drawing.Point(399, 48)
        Me.flvFrameRate.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.flvFrameRate.Name = "flvFrameRate"
        Me.flvFrameRate.Size = New System.Drawing.Size(80, 20)
        Me.flvFrameRate.TabIndex = 45
        Me.flvFrameRate.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(331, 50)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(62, 13)
        Me.Label52.TabIndex = 44
        Me.Label52.Text = "Frame Rate"
        '
        'flvVideoBitRate
        '
        Me.flvVideoBitRate.Location = New System.Drawing.Point(220, 22)
        Me.flvVideoBitRate.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.flvVideoBitRate.Name = "flvVideoBitRate"
        Me.flvVideoBitRate.Size = New System.Drawing.Size(72, 20)
        Me.flvVideoBitRate.TabIndex = 43
        Me.flvVideoBitRate.Value = New Decimal(New Integer() {512000, 0, 0, 0})
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(122, 24)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(67, 13)
        Me.Label53.TabIndex = 42
        Me.Label53.Text = "Video Bitrate"
        '
        'tabAdvFLV
        '
        Me.tabAdvFLV.AttachedControl = Me.SuperTabControlPanel8
        Me.tabAdvFLV.GlobalItem = False
        Me.tabAdvFLV.Name = "tabAdvFLV"
        Me.tabAdvFLV.Text = "FLV"
        Me.tabAdvFLV.Visible = False
        '
        'SuperTabControlPanel15
        '
        Me.SuperTabControlPanel15.Controls.Add(Me.mp3samplerate)
        Me.SuperTabControlPanel15.Controls.Add(Me.Label59)
        Me.SuperTabControlPanel15.Controls.Add(Me.cbomp3BitRate)
        Me.SuperTabControlPanel15.Controls.Add(Me.Label56)
        Me.SuperTabControlPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel15.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel15.Name = "SuperTabControlPanel15"
        Me.SuperTabControlPanel15.Size = New System.Drawing.Size(756, 145)
        Me.SuperTabControlPanel15.TabIndex = 9
        Me.SuperTabControlPanel15.TabItem = Me.tabAdvMP3
        '
        'mp3samplerate
        '
        Me.mp3samplerate.Location = New System.Drawing.Point(336, 61)
        Me.mp3samplerate.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.mp3samplerate.Name = "mp3samplerate"
        Me.mp3samplerate.Size = New System.Drawing.Size(97, 20)
        Me.mp3samplerate.TabIndex = 21
        Me.mp3samplerate.Value = New Decimal(New Integer() {44100, 0, 0, 0})
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(237, 63)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(68, 13)
        Me.Label59.TabIndex = 20
        Me.Label59.Text = "Sample Rate"
        '
        'cbomp3BitRate
        '
        Me.cbomp3BitRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbomp3BitRate.FormattingEnabled = True
        Me.cbomp3BitRate.Items.AddRange(New Object() {"64", "96", "128", "160", "192", "256", "320"})
        Me.cbomp3BitRate.Location = New System.Drawing.Point(336, 34)
        Me.cbomp3BitRate.Name = "cbomp3BitRate"
        Me.cbomp3BitRate.Size = New System.Drawing.Size(121, 21)
        Me.cbomp3BitRate.TabIndex = 19
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(234, 37)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(40, 13)
        Me.Label56.TabIndex = 18
        Me.Label56.Text = "Bit rate"
        '
        'tabAdvMP3
        '
        Me.tabAdvMP3.AttachedControl = Me.SuperTabControlPanel15
        Me.tabAdvMP3.GlobalItem = False
        Me.tabAdvMP3.Name = "tabAdvMP3"
        Me.tabAdvMP3.Text = "MP3"
        Me.tabAdvMP3.Visible = False
        '
        'SuperTabControlPanel14
        '
        Me.SuperTabControlPanel14.Controls.Add(Me.wavchannels)
        Me.SuperTabControlPanel14.Controls.Add(Me.Label63)
    End Sub

End Class
