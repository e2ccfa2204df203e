Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Holds only ItemContainer5. That container is 120 px wide with a 96 px minimum and contains
    ''' btnMovieInfo.
    ''' </summary>
    Friend WithEvents rbnMovieInfo As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents ItemContainer5 As DevComponents.DotNetBar.ItemContainer
    Friend WithEvents lblLanguage As DevComponents.DotNetBar.LabelItem
    ''' <summary>
    ''' Sits in the File menu directly under lblLanguage, in the first column.
    ''' </summary>
    Friend WithEvents cboLanguages As DevComponents.DotNetBar.ComboBoxItem
    ''' <summary>
    ''' Starts at "00:00:00", the same hh:mm:ss form as lblPosition.
    ''' </summary>
    Friend WithEvents lblTime As DevComponents.DotNetBar.LabelItem
    ''' <summary>
    ''' AutoSizeMode None keeps this column at a fixed 40 px even though the grid fills its width.
    ''' Its FillWeight has no effect while that mode is set.
    ''' </summary>
    Friend WithEvents clmTitle As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    ''' <summary>
    ''' Subtitles is hidden, and Length and Fragment size to their content. That leaves this column
    ''' to take up the rest of the grid's width.
    ''' </summary>
    Friend WithEvents clmLangs As System.Windows.Forms.DataGridViewComboBoxColumn
    ''' <summary>
    ''' Hidden at start. It stays in the column list, so column indexes after it still count it.
    ''' </summary>
    Friend WithEvents clmSubtitles As System.Windows.Forms.DataGridViewComboBoxColumn
    ''' <summary>
    ''' Sized to its content (AllCells), so long duration strings widen it and narrow the languages
    ''' column.
    ''' </summary>
    Friend WithEvents clmLen As DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn
    Friend WithEvents clmLinks As System.Windows.Forms.DataGridViewLinkColumn
    ''' <summary>
    ''' Cell values are the strings "1" and "0", not Booleans, so compare against those strings. The
    ''' indeterminate state is also stored as "0" and so counts as not selected for copying.
    ''' </summary>
    Friend WithEvents clmInclude As System.Windows.Forms.DataGridViewCheckBoxColumn
    ''' <summary>
    ''' Created with the form's components container, so it is added to that container along with
    ''' imgMenuItems, StyleManager1 and tmrCheckUpdates.
    ''' </summary>
    Friend WithEvents tmrPushQueue As System.Windows.Forms.Timer
    Friend WithEvents ButtonItem25 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem19 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem27 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnHelp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnShare As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMovieInfo As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' Also registered in the components container, like tmrPushQueue.
    ''' </summary>
    Friend WithEvents tmrCheckUpdates As System.Windows.Forms.Timer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.QatCustomizeItem1 = New DevComponents.DotNetBar.QatCustomizeItem()
        Me.StyleManager1 = New DevComponents.DotNetBar.StyleManager(Me.components)
        Me.Main = New DevComponents.DotNetBar.RibbonControl()
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel()
        Me.rbnMovieInfo = New DevComponents.DotNetBar.RibbonBar()
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer()
        Me.rbnCopy = New DevComponents.DotNetBar.RibbonBar()
        Me.rbnCopyMode = New DevComponents.DotNetBar.RibbonBar()
        Me.rbnPreview = New DevComponents.DotNetBar.RibbonBar()
        Me.btnPreview = New DevComponents.DotNetBar.SwitchButtonItem()
        Me.rbnSource = New DevComponents.DotNetBar.RibbonBar()
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel()
        Me.rbnSupport = New DevComponents.DotNetBar.RibbonBar()
        Me.rbnLights = New DevComponents.DotNetBar.RibbonBar()
        Me.swLights = New DevComponents.DotNetBar.SwitchButtonItem()
        Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar()
        Me.Office2007StartButton1 = New DevComponents.DotNetBar.Office2007StartButton()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.lblLanguage = New DevComponents.DotNetBar.LabelItem()
        Me.cboLanguages = New DevComponents.DotNetBar.ComboBoxItem()
        Me.btnExit = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer()
        Me.btnExitFooter = New DevComponents.DotNetBar.ButtonItem()
        Me.tabHome = New DevComponents.DotNetBar.RibbonTabItem()
        Me.Settings = New DevComponents.DotNetBar.RibbonTabItem()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.QatCustomizeItem2 = New DevComponents.DotNetBar.QatCustomizeItem()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.progressAnim = New DevComponents.DotNetBar.CircularProgressItem()
        Me.statusBarText = New DevComponents.DotNetBar.LabelItem()
        Me.pBar = New DevComponents.DotNetBar.ProgressBarItem()
        Me.lblTime = New DevComponents.DotNetBar.LabelItem()
        Me.SwitchButtonItem1 = New DevComponents.DotNetBar.SwitchButtonItem()
        Me.lblPosition = New System.Windows.Forms.Label()
        Me.titlesBox = New DevComponents.DotNetBar.Controls.DataGridViewX()
        Me.clmTitle = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.clmLangs = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.clmSubtitles = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.clmLen = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.clmLinks = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.clmInclude = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.easyBar = New DevComponents.DotNetBar.RibbonBar()
        Me.lblIncludeItems = New DevComponents.DotNetBar.LabelX()
        Me.backPanel = New DevComponents.DotNetBar.Ribbon.RibbonClientPanel()
        Me.lblTitleNum = New System.Windows.Forms.Label()
        Me.lblSlash = New System.Windows.Forms.Label()
        Me.lblTotalDuration = New System.Windows.Forms.Label()
        Me.tabExpertMode = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel1 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.tabTitles = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel3 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.txtChunkSize = New System.Windows.Forms.MaskedTextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkSplit = New System.Windows.Forms.CheckBox()
        Me.lblNewDurationText = New System.Windows.Forms.LinkLabel()
        Me.lblNewduration = New DevComponents.DotNetBar.LabelX()
        Me.lblCurrentDuration = New DevComponents.DotNetBar.LabelX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.GrpTo = New System.Windows.Forms.GroupBox()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.ToHour = New System.Windows.Forms.NumericUpDown()
        Me.ToMinute = New System.Windows.Forms.NumericUpDown()
        Me.ToSecond = New System.Windows.Forms.NumericUpDown()
        Me.grpFrom = New System.Windows.Forms.GroupBox()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.fromHour = New System.Windows.Forms.NumericUpDown()
        Me.fromMinute = New System.Windows.Forms.NumericUpDown()
        Me.fromSecond = New System.Windows.Forms.NumericUpDown()
        Me.lblCropInfo = New DevComponents.DotNetBar.LabelX()
        Me.btnCancelCrop = New DevComponents.DotNetBar.ButtonX()
        Me.btnSetCrop = New DevComponents.DotNetBar.ButtonX()
        Me.btnCropPreview = New DevComponents.DotNetBar.ButtonX()
        Me.tabCrop = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel2 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.chkDeinterlace = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.chkSubtitles = New DevComponents.DotNetBar.Controls.CheckBoxX()
        Me.tabSettings = New DevComponents.DotNetBar.SuperTabItem()
        Me.btnLoadAllTitles = New DevComponents.DotNetBar.ButtonItem()
        Me.panelOutPut = New System.Windows.Forms.Panel()
        Me.lblSaveTo = New System.Windows.Forms.LinkLabel()
        Me.btnBrowsePath = New DevComponents.DotNetBar.ButtonX()
        Me.txtOutPut = New System.Windows.Forms.TextBox()
        Me.superTabOutPut = New DevComponents.DotNetBar.SuperTabControl()
        Me.SuperTabControlPanel4 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.rbnOutputFormats = New DevComponents.DotNetBar.RibbonBar()
        Me.tabOutFormat = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel5 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.rbnOutputQuality = New DevComponents.DotNetBar.RibbonBar()
        Me.tabEasyOutQuality = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel7 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.txtMP4Album = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtMP4Comment = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtMP4Copyright = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtMP4Author = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtMP4Title = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.mp4Height = New System.Windows.Forms.NumericUpDown()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.mp4AudioSample = New System.Windows.Forms.NumericUpDown()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.mp4AudioChannels = New System.Windows.Forms.NumericUpDown()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.mp4AudioBitRate = New System.Windows.Forms.NumericUpDown()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.mp4Width = New System.Windows.Forms.NumericUpDown()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.cbomp4Codec = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.mp4FrameRate = New System.Windows.Forms.NumericUpDown()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.mp4VideoBitRate = New System.Windows.Forms.NumericUpDown()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.tabAdvMP4 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel6 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.rbnOutputDevices = New DevComponents.DotNetBar.RibbonBar()
        Me.tabOutPutDevice = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel16 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.wmvAudioComboBox = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.tabAdvWMA = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel13 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.cbo3gpAudioCodec = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.n3gpwidth = New System.Windows.Forms.NumericUpDown()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.n3gpAudioSampleRate = New System.Windows.Forms.NumericUpDown()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.n3gpheight = New System.Windows.Forms.NumericUpDown()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.cbo3gpVideoCodec = New System.Windows.Forms.ComboBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.n3gpvideobitrate = New System.Windows.Forms.NumericUpDown()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.tabAdv3GP = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel11 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.cboaudiocomp = New System.Windows.Forms.ComboBox()
        Me.cbovideocomp = New System.Windows.Forms.ComboBox()
        Me.txtaviheight = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtaviframerate = New System.Windows.Forms.NumericUpDown()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtaviwidth = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.tabAdvAVI = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel12 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.cborm = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.tabAdvRMVB = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel10 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.cboWMV9 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.wmvComboBox = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.chkUseWMV9 = New System.Windows.Forms.CheckBox()
        Me.tabAdvWMV = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel9 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.MPEGAudioChannel = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.mpegHeight = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.mpegWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cboAudioSampleRate = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.cboMpegFrameRate = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.AudioBitRate = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.VideoBitRate = New System.Windows.Forms.NumericUpDown()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cboMpegType = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tabAdvMPG = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel8 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.flvHeight = New System.Windows.Forms.NumericUpDown()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.flvAudioSampleRate = New System.Windows.Forms.NumericUpDown()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.flvAudioChannels = New System.Windows.Forms.NumericUpDown()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.flvAudioBitRate = New System.Windows.Forms.NumericUpDown()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.flvWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.flvFrameRate = New System.Windows.Forms.NumericUpDown()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.flvVideoBitRate = New System.Windows.Forms.NumericUpDown()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.tabAdvFLV = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel15 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.mp3samplerate = New System.Windows.Forms.NumericUpDown()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.cbomp3BitRate = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.tabAdvMP3 = New DevComponents.DotNetBar.SuperTabItem()
        Me.SuperTabControlPanel14 = New DevComponents.DotNetBar.SuperTabControlPanel()
        Me.wavchannels = New System.Windows.Forms.NumericUpDown()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.wavBitsPerSample = New System.Windows.Forms.NumericUpDown()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.wavsamplepersec = New System.Windows.Forms.NumericUpDown()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.tabAdvWAV = New DevComponents.DotNetBar.SuperTabItem()
        Me.chkSplitChunks = New System.Windows.Forms.CheckBox()
        Me.cboChunkSize = New System.Windows.Forms.NumericUpDown()
        Me.lblMinutes = New System.Windows.Forms.Label()
        Me.imgMenuItems = New System.Windows.Forms.ImageList(Me.components)
        Me.tmrPushQueue = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewLabelXColumn1 = New DevComponents.DotNetBar.Controls.DataGridViewLabelXColumn()
        Me.DVDR = New AxdvdripperLib.Axdvdripper()
        Me.btnMPG = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFLV = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWMV = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRMVB = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMP4 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAVI = New DevComponents.DotNetBar.ButtonItem()
        Me.btn3GP = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWAV = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMP3 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWMA = New DevComponents.DotNetBar.ButtonItem()
        Me.btnQty1080p = New DevComponents.DotNetBar.ButtonItem()
        Me.btnQty720p = New DevComponents.DotNetBar.ButtonItem()
        Me.btnQtyHigh = New DevComponents.DotNetBar.ButtonItem()
        Me.btnQtyMed = New DevComponents.DotNetBar.ButtonItem()
        Me.btnQtyStd = New DevComponents.DotNetBar.ButtonItem()
        Me.btnQtyPortable = New DevComponents.DotNetBar.ButtonItem()
        Me.btnQtyWeb = New DevComponents.DotNetBar.ButtonItem()
        Me.btnIpodTouch = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem20 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem21 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem22 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem23 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem25 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem19 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem26 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem24 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem27 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMovie = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExtras = New DevComponents.DotNetBar.ButtonItem()
        Me.btnSubtitles = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPreviewPlay = New DevComponents.DotNetBar.ButtonX()
        Me.btnPreviewStop = New DevComponents.DotNetBar.ButtonX()
        Me.btnDonate = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRegister = New DevComponents.DotNetBar.ButtonItem()
        Me.btnHelp = New DevComponents.DotNetBar.ButtonItem()
        Me.btnShare = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWebSite = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCheckUpdates = New DevComponents.DotNetBar.ButtonItem()
        Me.btnMovieInfo = New DevComponents.DotNetBar.ButtonItem()
        Me.btnStart = New DevComponents.DotNetBar.ButtonItem()
        Me.btnCancelRip = New DevComponents.DotNetBar.ButtonItem()
        Me.btnEasyMode = New DevComponents.DotNetBar.ButtonItem()
        Me.btnExpertMode = New DevComponents.DotNetBar.ButtonItem()
        Me.btnOpenDVD = New DevComponents.DotNetBar.ButtonItem()
        Me.btnOpenFolder = New DevComponents.DotNetBar.ButtonItem()
        Me.tmrCheckUpdates = New System.Windows.Forms.Timer(Me.components)
        Me.Main.SuspendLayout()
        Me.RibbonPanel1.SuspendLayout()
        Me.RibbonPanel2.SuspendLayout()
        CType(Me.Bar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.titlesBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.backPanel.SuspendLayout()
        CType(Me.tabExpertMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabExpertMode.SuspendLayout()
        Me.SuperTabControlPanel1.SuspendLayout()
        Me.SuperTabControlPanel3.SuspendLayout()
        Me.GrpTo.SuspendLayout()
        CType(Me.ToHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToMinute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToSecond, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpFrom.SuspendLayout()
        CType(Me.fromHour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fromMinute, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fromSecond, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel2.SuspendLayout()
        Me.panelOutPut.SuspendLayout()
        CType(Me.superTabOutPut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.superTabOutPut.SuspendLayout()
        Me.SuperTabControlPanel4.SuspendLayout()
        Me.SuperTabControlPanel5.SuspendLayout()
        Me.SuperTabControlPanel7.SuspendLayout()
        CType(Me.mp4Height, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mp4AudioSample, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mp4AudioChannels, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mp4AudioBitRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mp4Width, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mp4FrameRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mp4VideoBitRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel6.SuspendLayout()
        Me.SuperTabControlPanel16.SuspendLayout()
        Me.SuperTabControlPanel13.SuspendLayout()
        CType(Me.n3gpwidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.n3gpAudioSampleRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.n3gpheight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.n3gpvideobitrate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel11.SuspendLayout()
        CType(Me.txtaviheight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaviframerate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtaviwidth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel12.SuspendLayout()
        Me.SuperTabControlPanel10.SuspendLayout()
        Me.SuperTabControlPanel9.SuspendLayout()
        CType(Me.MPEGAudioChannel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mpegHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.mpegWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AudioBitRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VideoBitRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel8.SuspendLayout()
        CType(Me.flvHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flvAudioSampleRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flvAudioChannels, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flvAudioBitRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flvWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flvFrameRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.flvVideoBitRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel15.SuspendLayout()
        CType(Me.mp3samplerate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuperTabControlPanel14.SuspendLayout()
        CType(Me.wavchannels, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wavBitsPerSample, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wavsamplepersec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboChunkSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DVDR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.Text = "ButtonItem1"
        '
        'QatCustomizeItem1
        '
        Me.QatCustomizeItem1.Name = "QatCustomizeItem1"
        '
        'StyleManager1
        '
        Me.StyleManager1.ManagerStyle = DevComponents.DotNetBar.eStyle.Metro
        Me.StyleManager1.MetroColorParameters = New DevComponents.DotNetBar.Metro.ColorTables.MetroColorGeneratorParameters(System.Drawing.Color.White, System.Drawing.Color.FromArgb(255, 163, 26))
        '
        'Main
        '
        Me.Main.AutoExpand = False
        Me.Main.AutoKeyboardExpand = False
        Me.Main.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.Main.CaptionVisible = True
        Me.Main.Controls.Add(Me.RibbonPanel1)
        Me.Main.Controls.Add(Me.RibbonPanel2)
        Me.Main.Dock = System.Windows.Forms.DockStyle.Top
        Me.Main.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Office2007StartButton1, Me.tabHome, Me.Settings})
        Me.Main.KeyTipsFont = New System.Drawing.Font("Tahoma", 7.0!)
        Me.Main.Location = New System.Drawing.Point(5, 1)
        Me.Main.Name = "Main"
        Me.Main.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
        Me.Main.QuickToolbarItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2, Me.QatCustomizeItem2})
        Me.Main.Size = New System.Drawing.Size(756, 173)
        Me.Main.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Main.SystemText.MaximizeRibbonText = "&Maximize the Ribbon"
        Me.Main.SystemText.MinimizeRibbonText = "Mi&nimize the Ribbon"
        Me.Main.SystemText.QatAddItemText = "&Add to Quick Access Toolbar"
        Me.Main.SystemText.QatCustomizeMenuLabel = "<b>Customize Quick Access Toolbar</b>"
        Me.Main.SystemText.QatCustomizeText = "&Customize Quick Access Toolbar..."
        Me.Main.SystemText.QatDialogAddButton = "&Add >>"
        Me.Main.SystemText.QatDialogCancelButton = "Cancel"
        Me.Main.SystemText.QatDialogCaption = "Customize Quick Access Toolbar"
        Me.Main.SystemText.QatDialogCategoriesLabel = "&Choose commands from:"
        Me.Main.SystemText.QatDialogOkButton = "OK"
        Me.Main.SystemText.QatDialogPlacementCheckbox = "&Place Quick Access Toolbar below the Ribbon"
        Me.Main.SystemText.QatDialogRemoveButton = "&Remove"
        Me.Main.SystemText.QatPlaceAboveRibbonText = "&Place Quick Access Toolbar above the Ribbon"
        Me.Main.SystemText.QatPlaceBelowRibbonText = "&Place Quick Access Toolbar below the Ribbon"
        Me.Main.SystemText.QatRemoveItemText = "&Remove from Quick Access Toolbar"
        Me.Main.TabGroupHeight = 14
        Me.Main.TabIndex = 14
        Me.Main.Text = "DA DVD Ripper"
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonPanel1.Controls.Add(Me.rbnMovieInfo)
        Me.RibbonPanel1.Controls.Add(Me.rbnCopy)
        Me.RibbonPanel1.Controls.Add(Me.rbnCopyMode)
        Me.RibbonPanel1.Controls.Add(Me.rbnPreview)
        Me.RibbonPanel1.Controls.Add(Me.rbnSource)
        Me.RibbonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel1.Location = New System.Drawing.Point(0, 53)
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel1.Size = New System.Drawing.Size(756, 118)
        Me.RibbonPanel1.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel1.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel1.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel1.TabIndex = 1
        '
        'rbnMovieInfo
        '
        Me.rbnMovieInfo.AutoOverflowEnabled = True
        Me.rbnMovieInfo.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnMovieInfo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnMovieInfo.ContainerControlProcessDialogKey = True
        Me.rbnMovieInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbnMovieInfo.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.rbnMovieInfo.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer5})
        Me.rbnMovieInfo.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rbnMovieInfo.Location = New System.Drawing.Point(629, 0)
        Me.rbnMovieInfo.Name = "rbnMovieInfo"
        Me.rbnMovieInfo.Size = New System.Drawing.Size(121, 115)
        Me.rbnMovieInfo.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbnMovieInfo.TabIndex = 6
        Me.rbnMovieInfo.Text = "Movie information"
        Me.rbnMovieInfo.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnMovieInfo.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer5
        '
        Me.ItemContainer5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer5.FixedSize = New System.Drawing.Size(120, 0)
        Me.ItemContainer5.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.ItemContainer5.MinimumSize = New System.Drawing.Size(96, 0)
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.ResizeItemsToFit = False
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMovieInfo})
        Me.ItemContainer5.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbnCopy
        '
        Me.rbnCopy.AutoOverflowEnabled = False
        Me.rbnCopy.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnCopy.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnCopy.ContainerControlProcessDialogKey = True
        Me.rbnCopy.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbnCopy.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.rbnCopy.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnStart, Me.btnCancelRip})
        Me.rbnCopy.ItemSpacing = 10
        Me.rbnCopy.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rbnCopy.Location = New System.Drawing.Point(457, 0)
        Me.rbnCopy.Name = "rbnCopy"
        Me.rbnCopy.Size = New System.Drawing.Size(172, 115)
        Me.rbnCopy.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbnCopy.TabIndex = 5
        Me.rbnCopy.Text = "Copy Now!"
        Me.rbnCopy.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnCopy.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbnCopyMode
        '
        Me.rbnCopyMode.AutoOverflowEnabled = False
        Me.rbnCopyMode.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnCopyMode.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnCopyMode.ContainerControlProcessDialogKey = True
        Me.rbnCopyMode.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbnCopyMode.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.rbnCopyMode.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnEasyMode, Me.btnExpertMode})
        Me.rbnCopyMode.ItemSpacing = 25
        Me.rbnCopyMode.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rbnCopyMode.Location = New System.Drawing.Point(281, 0)
        Me.rbnCopyMode.Name = "rbnCopyMode"
        Me.rbnCopyMode.Size = New System.Drawing.Size(176, 115)
        Me.rbnCopyMode.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbnCopyMode.TabIndex = 3
        Me.rbnCopyMode.Text = "Select DVD Copy mode"
        Me.rbnCopyMode.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnCopyMode.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbnPreview
        '
        Me.rbnPreview.AutoOverflowEnabled = True
        Me.rbnPreview.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnPreview.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnPreview.ContainerControlProcessDialogKey = True
        Me.rbnPreview.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbnPreview.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.rbnPreview.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnPreview})
        Me.rbnPreview.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rbnPreview.Location = New System.Drawing.Point(189, 0)
        Me.rbnPreview.Name = "rbnPreview"
        Me.rbnPreview.Size = New System.Drawing.Size(92, 115)
        Me.rbnPreview.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbnPreview.TabIndex = 2
        Me.rbnPreview.Text = "Auto preview"
        Me.rbnPreview.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnPreview.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnPreview
        '
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Value = True
        '
        'rbnSource
        '
        Me.rbnSource.AutoOverflowEnabled = False
        Me.rbnSource.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnSource.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnSource.ContainerControlProcessDialogKey = True
        Me.rbnSource.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbnSource.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.rbnSource.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnOpenDVD, Me.btnOpenFolder})
        Me.rbnSource.ItemSpacing = 25
        Me.rbnSource.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rbnSource.Location = New System.Drawing.Point(3, 0)
        Me.rbnSource.Name = "rbnSource"
        Me.rbnSource.Size = New System.Drawing.Size(186, 115)
        Me.rbnSource.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbnSource.TabIndex = 0
        Me.rbnSource.Text = "Select Source"
        Me.rbnSource.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnSource.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnSource.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonPanel2.Controls.Add(Me.rbnSupport)
        Me.RibbonPanel2.Controls.Add(Me.rbnLights)
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar3)
        Me.RibbonPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RibbonPanel2.Location = New System.Drawing.Point(0, 53)
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Padding = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.RibbonPanel2.Size = New System.Drawing.Size(756, 118)
        Me.RibbonPanel2.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel2.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel2.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonPanel2.TabIndex = 2
        Me.RibbonPanel2.Visible = False
        '
        'rbnSupport
        '
        Me.rbnSupport.AutoOverflowEnabled = True
        Me.rbnSupport.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnSupport.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnSupport.ContainerControlProcessDialogKey = True
        Me.rbnSupport.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbnSupport.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDonate, Me.btnRegister, Me.btnHelp, Me.btnShare})
        Me.rbnSupport.ItemSpacing = 5
        Me.rbnSupport.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rbnSupport.Location = New System.Drawing.Point(314, 0)
        Me.rbnSupport.Name = "rbnSupport"
        Me.rbnSupport.Size = New System.Drawing.Size(315, 115)
        Me.rbnSupport.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbnSupport.TabIndex = 2
        Me.rbnSupport.Text = "Support"
        Me.rbnSupport.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnSupport.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'rbnLights
        '
        Me.rbnLights.AutoOverflowEnabled = True
        Me.rbnLights.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnLights.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnLights.ContainerControlProcessDialogKey = True
        Me.rbnLights.Dock = System.Windows.Forms.DockStyle.Left
        Me.rbnLights.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.swLights})
        Me.rbnLights.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rbnLights.Location = New System.Drawing.Point(214, 0)
        Me.rbnLights.Name = "rbnLights"
        Me.rbnLights.Size = New System.Drawing.Size(100, 115)
        Me.rbnLights.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbnLights.TabIndex = 1
        Me.rbnLights.Text = "Lights"
        Me.rbnLights.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnLights.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'swLights
        '
        Me.swLights.Name = "swLights"
        '
        'RibbonBar3
        '
        Me.RibbonBar3.AutoOverflowEnabled = False
        Me.RibbonBar3.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar3.ContainerControlProcessDialogKey = True
        Me.RibbonBar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnWebSite, Me.btnCheckUpdates})
        Me.RibbonBar3.ItemSpacing = 35
        Me.RibbonBar3.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.RibbonBar3.Location = New System.Drawing.Point(3, 0)
        Me.RibbonBar3.Name = "RibbonBar3"
        Me.RibbonBar3.Size = New System.Drawing.Size(211, 115)
        Me.RibbonBar3.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.RibbonBar3.TabIndex = 0
        Me.RibbonBar3.Text = "RibbonBar3"
        Me.RibbonBar3.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar3.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.RibbonBar3.TitleVisible = False
        '
        'Office2007StartButton1
        '
        Me.Office2007StartButton1.AutoExpandOnClick = True
        Me.Office2007StartButton1.CanCustomize = False
        Me.Office2007StartButton1.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.Image
        Me.Office2007StartButton1.ImageFixedSize = New System.Drawing.Size(18, 18)
        Me.Office2007StartButton1.ImagePaddingHorizontal = 0
        Me.Office2007StartButton1.ImagePaddingVertical = 0
        Me.Office2007StartButton1.Name = "Office2007StartButton1"
        Me.Office2007StartButton1.ShowSubItems = False
        Me.Office2007StartButton1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.Office2007StartButton1.Text = "&File"
        '
        'ItemContainer1
        '
        Me.ItemContainer1.BackgroundStyle.Class = "RibbonFileMenuContainer"
        Me.ItemContainer1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer1.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2, Me.ItemContainer4})
        Me.ItemContainer1.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer2
        '
        Me.ItemContainer2.BackgroundStyle.Class = "RibbonFileMenuTwoColumnContainer"
        Me.ItemContainer2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer2.ItemSpacing = 0
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer3})
        Me.ItemContainer2.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ItemContainer3
        '
        Me.ItemContainer3.BackgroundStyle.Class = "RibbonFileMenuColumnOneContainer"
        Me.ItemContainer3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer3.LayoutOrientation = DevComponents.DotNetBar.eOrientation.Vertical
        Me.ItemContainer3.MinimumSize = New System.Drawing.Size(120, 0)
        Me.ItemContainer3.Name = "ItemContainer3"
        Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem6, Me.lblLanguage, Me.cboLanguages, Me.btnExit})
        Me.ItemContainer3.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'ButtonItem6
        '
        Me.ButtonItem6.BeginGroup = True
        Me.ButtonItem6.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.SubItemsExpandWidth = 24
        Me.ButtonItem6.Text = "S&hare..."
        Me.ButtonItem6.Visible = False
        '
        'lblLanguage
        '
        Me.lblLanguage.Name = "lblLanguage"
        Me.lblLanguage.Text = "Language"
        '
        'cboLanguages
        '
        Me.cboLanguages.DropDownHeight = 106
        Me.cboLanguages.ItemHeight = 14
        Me.cboLanguages.Name = "cboLanguages"
        '
        'btnExit
        '
        Me.btnExit.BeginGroup = True
        Me.btnExit.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnExit.Name = "btnExit"
        Me.btnExit.SubItemsExpandWidth = 24
        Me.btnExit.Text = "&Exit"
        '
        'ItemContainer4
        '
        Me.ItemContainer4.BackgroundStyle.Class = "RibbonFileMenuBottomContainer"
        Me.ItemContainer4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemContainer4.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Right
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnExitFooter})
        Me.ItemContainer4.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        '
        'btnExitFooter
        '
        Me.btnExitFooter.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnExitFooter.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExitFooter.Name = "btnExitFooter"
        Me.btnExitFooter.SubItemsExpandWidth = 24
        Me.btnExitFooter.Text = "E&xit"
        '
        'tabHome
        '
        Me.tabHome.Checked = True
        Me.tabHome.Name = "tabHome"
        Me.tabHome.Panel = Me.RibbonPanel1
        Me.tabHome.Text = "Main"
        '
        'Settings
        '
        Me.Settings.Name = "Settings"
        Me.Settings.Panel = Me.RibbonPanel2
        Me.Settings.Text = "Settings"
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "Iconize"
        Me.ButtonItem2.Visible = False
        '
        'QatCustomizeItem2
        '
        Me.QatCustomizeItem2.Name = "QatCustomizeItem2"
        Me.QatCustomizeItem2.Visible = False
        '
        'Bar1
        '
        Me.Bar1.AntiAlias = True
        Me.Bar1.BarType = DevComponents.DotNetBar.eBarType.StatusBar
        Me.Bar1.CanAutoHide = False
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Bar1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.progressAnim, Me.statusBarText, Me.pBar, Me.lblTime})
        Me.Bar1.ItemSpacing = 5
        Me.Bar1.Location = New System.Drawing.Point(5, 601)
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(756, 28)
        Me.Bar1.Stretch = True
        Me.Bar1.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.Bar1.TabIndex = 15
        Me.Bar1.TabStop = False
        Me.Bar1.Text = "Bar1"
        '
        'progressAnim
        '
        Me.progressAnim.ClickAutoRepeat = True
        Me.progressAnim.Name = "progressAnim"
        Me.progressAnim.ProgressColor = System.Drawing.Color.White
        '
        'statusBarText
        '
        Me.statusBarText.Name = "statusBarText"
        Me.statusBarText.Text = "Ready"
        '
        'pBar
        '
        Me.pBar.BackStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.pBar.ChunkGradientAngle = 0.0!
        Me.pBar.ClickAutoRepeat = True
        Me.pBar.ItemAlignment = DevComponents.DotNetBar.eItemAlignment.Far
        Me.pBar.MenuVisibility = DevComponents.DotNetBar.eMenuVisibility.VisibleAlways
        Me.pBar.Name = "pBar"
        Me.pBar.RecentlyUsed = False
        Me.pBar.TextVisible = True
        Me.pBar.Width = 250
        '
        'lblTime
        '
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Text = "00:00:00"
        '
        'SwitchButtonItem1
        '
        Me.SwitchButtonItem1.Name = "SwitchButtonItem1"
        Me.SwitchButtonItem1.Value = True
        '
        'lblPosition
        '
        Me.lblPosition.AutoSize = True
        Me.lblPosition.BackColor = System.Drawing.Color.Transparent
        Me.lblPosition.ForeColor = System.Drawing.Color.White
        Me.lblPosition.Location = New System.Drawing.Point(415, 238)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(49, 13)
        Me.lblPosition.TabIndex = 33
        Me.lblPosition.Text = "00:00:00"
        '
        'titlesBox
        '
        Me.titlesBox.AllowUserToAddRows = False
        Me.titlesBox.AllowUserToDeleteRows = False
        Me.titlesBox.AllowUserToResizeRows = False
        Me.titlesBox.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.titlesBox.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.titlesBox.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.titlesBox.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmTitle, Me.clmLangs, Me.clmSubtitles, Me.clmLen, Me.clmLinks, Me.clmInclude})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(70, 70, 70)
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.titlesBox.DefaultCellStyle = DataGridViewCellStyle2
        Me.titlesBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.titlesBox.EnableHeadersVisualStyles = False
        Me.titlesBox.GridColor = System.Drawing.Color.FromArgb(170, 170, 170)
        Me.titlesBox.HighlightSelectedColumnHeaders = False
        Me.titlesBox.Location = New System.Drawing.Point(0, 0)
        Me.titlesBox.Name = "titlesBox"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.titlesBox.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.titlesBox.RowHeadersVisible = False
        Me.titlesBox.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.titlesBox.Size = New System.Drawing.Size(402, 200)
        Me.titlesBox.TabIndex = 34
        '
        'clmTitle
        '
        Me.clmTitle.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.clmTitle.FillWeight = 15.22843!
        Me.clmTitle.HeaderText = "Title"
        Me.clmTitle.MinimumWidth = 20
        Me.clmTitle.Name = "clmTitle"
        Me.clmTitle.ReadOnly = True
        Me.clmTitle.Text = ""
        Me.clmTitle.TextAlignment = System.Drawing.StringAlignment.Center
        Me.clmTitle.Width = 40
        '
        'clmLangs
        '
        Me.clmLangs.FillWeight = 142.3858!
        Me.clmLangs.HeaderText = "Audio Languages"
        Me.clmLangs.Name = "clmLangs"
        Me.clmLangs.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        '
        'clmSubtitles
        '
        Me.clmSubtitles.HeaderText = "Subtitles"
        Me.clmSubtitles.Name = "clmSubtitles"
        Me.clmSubtitles.Visible = False
        '
        'clmLen
        '
        Me.clmLen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.clmLen.HeaderText = "Length"
        Me.clmLen.Name = "clmLen"
        Me.clmLen.Width = 46
        '
        'clmLinks
        '
        Me.clmLinks.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.clmLinks.HeaderText = "Fragment"
        Me.clmLinks.Name = "clmLinks"
        Me.clmLinks.Text = ""
        Me.clmLinks.TrackVisitedState = False
        Me.clmLinks.Width = 57
        '
        'clmInclude
        '
        Me.clmInclude.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.clmInclude.FalseValue = "0"
        Me.clmInclude.HeaderText = "Copy"
        Me.clmInclude.IndeterminateValue = "0"
        Me.clmInclude.Name = "clmInclude"
        Me.clmInclude.ToolTipText = "Click here to select this title to be included in the ripping job."
        Me.clmInclude.TrueValue = "1"
        Me.clmInclude.Width = 45
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        InitializeTabs()
        InitializeFormatTabs()
        InitializeButtons()
    End Sub
End Class
