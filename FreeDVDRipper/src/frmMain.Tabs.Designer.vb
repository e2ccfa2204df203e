Partial Public Class frmMain
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeTabs()
        Me.TableLayoutPanel1.Controls.Add(Me.btnPreviewPlay, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnPreviewStop, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(563, 232)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(198, 51)
        Me.TableLayoutPanel1.TabIndex = 35
        '
        'easyBar
        '
        Me.easyBar.AutoOverflowEnabled = True
        Me.easyBar.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.easyBar.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.easyBar.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.easyBar.ContainerControlProcessDialogKey = True
        Me.easyBar.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.easyBar.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMovie, Me.btnExtras, Me.btnSubtitles})
        Me.easyBar.ItemSpacing = 10
        Me.easyBar.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.easyBar.Location = New System.Drawing.Point(21, 57)
        Me.easyBar.Name = "easyBar"
        Me.easyBar.Size = New System.Drawing.Size(358, 123)
        Me.easyBar.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.easyBar.TabIndex = 38
        Me.easyBar.Text = "Select items to copy"
        Me.easyBar.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.easyBar.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.easyBar.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'lblIncludeItems
        '
        Me.lblIncludeItems.AutoSize = True
        Me.lblIncludeItems.BackColor = System.Drawing.Color.Transparent
        Me.lblIncludeItems.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblIncludeItems.ForeColor = System.Drawing.Color.White
        Me.lblIncludeItems.Location = New System.Drawing.Point(12, 27)
        Me.lblIncludeItems.Name = "lblIncludeItems"
        Me.lblIncludeItems.Size = New System.Drawing.Size(268, 15)
        Me.lblIncludeItems.TabIndex = 39
        Me.lblIncludeItems.Text = "Select which items do you want to include in your copy"
        '
        'backPanel
        '
        '
        '
        '
        Me.backPanel.CanvasColor = System.Drawing.SystemColors.Control
        Me.backPanel.Controls.Add(Me.lblTitleNum)
        Me.backPanel.Controls.Add(Me.lblSlash)
        Me.backPanel.Controls.Add(Me.lblTotalDuration)
        Me.backPanel.Controls.Add(Me.tabExpertMode)
        Me.backPanel.Controls.Add(Me.panelOutPut)
        Me.backPanel.Controls.Add(Me.superTabOutPut)
        Me.backPanel.Controls.Add(Me.lblIncludeItems)
        Me.backPanel.Controls.Add(Me.easyBar)
        Me.backPanel.Controls.Add(Me.TableLayoutPanel1)
        Me.backPanel.Controls.Add(Me.lblPosition)
        Me.backPanel.Controls.Add(Me.DVDR)
        Me.backPanel.Controls.Add(Me.chkSplitChunks)
        Me.backPanel.Controls.Add(Me.cboChunkSize)
        Me.backPanel.Controls.Add(Me.lblMinutes)
        Me.backPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.backPanel.Location = New System.Drawing.Point(5, 174)
        Me.backPanel.Name = "backPanel"
        Me.backPanel.Size = New System.Drawing.Size(756, 427)
        Me.backPanel.Style.Class = "RibbonClientPanel"
        Me.backPanel.Style.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.backPanel.StyleMouseDown.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.backPanel.StyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.backPanel.TabIndex = 23
        '
        'lblTitleNum
        '
        Me.lblTitleNum.AutoSize = True
        Me.lblTitleNum.BackColor = System.Drawing.Color.Transparent
        Me.lblTitleNum.ForeColor = System.Drawing.Color.White
        Me.lblTitleNum.Location = New System.Drawing.Point(415, 257)
        Me.lblTitleNum.Name = "lblTitleNum"
        Me.lblTitleNum.Size = New System.Drawing.Size(30, 13)
        Me.lblTitleNum.TabIndex = 43
        Me.lblTitleNum.Text = "Title:"
        '
        'lblSlash
        '
        Me.lblSlash.AutoSize = True
        Me.lblSlash.BackColor = System.Drawing.Color.Transparent
        Me.lblSlash.ForeColor = System.Drawing.Color.White
        Me.lblSlash.Location = New System.Drawing.Point(471, 238)
        Me.lblSlash.Name = "lblSlash"
        Me.lblSlash.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash.TabIndex = 42
        Me.lblSlash.Text = "/"
        '
        'lblTotalDuration
        '
        Me.lblTotalDuration.AutoSize = True
        Me.lblTotalDuration.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalDuration.ForeColor = System.Drawing.Color.White
        Me.lblTotalDuration.Location = New System.Drawing.Point(489, 238)
        Me.lblTotalDuration.Name = "lblTotalDuration"
        Me.lblTotalDuration.Size = New System.Drawing.Size(49, 13)
        Me.lblTotalDuration.TabIndex = 41
        Me.lblTotalDuration.Text = "00:00:00"
        '
        'tabExpertMode
        '
        Me.tabExpertMode.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        '
        '
        '
        Me.tabExpertMode.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.tabExpertMode.ControlBox.MenuBox.Name = ""
        Me.tabExpertMode.ControlBox.Name = ""
        Me.tabExpertMode.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabExpertMode.ControlBox.MenuBox, Me.tabExpertMode.ControlBox.CloseBox})
        Me.tabExpertMode.Controls.Add(Me.SuperTabControlPanel1)
        Me.tabExpertMode.Controls.Add(Me.SuperTabControlPanel3)
        Me.tabExpertMode.Controls.Add(Me.SuperTabControlPanel2)
        Me.tabExpertMode.Location = New System.Drawing.Point(4, 5)
        Me.tabExpertMode.Name = "tabExpertMode"
        Me.tabExpertMode.ReorderTabsEnabled = True
        Me.tabExpertMode.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tabExpertMode.SelectedTabIndex = 0
        Me.tabExpertMode.Size = New System.Drawing.Size(402, 226)
        Me.tabExpertMode.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabExpertMode.TabIndex = 40
        Me.tabExpertMode.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabTitles, Me.tabSettings, Me.tabCrop, Me.btnLoadAllTitles})
        Me.tabExpertMode.Text = "Exper Mode"
        Me.tabExpertMode.Visible = False
        '
        'SuperTabControlPanel1
        '
        Me.SuperTabControlPanel1.Controls.Add(Me.titlesBox)
        Me.SuperTabControlPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel1.Location = New System.Drawing.Point(0, 26)
        Me.SuperTabControlPanel1.Name = "SuperTabControlPanel1"
        Me.SuperTabControlPanel1.Size = New System.Drawing.Size(402, 200)
        Me.SuperTabControlPanel1.TabIndex = 1
        Me.SuperTabControlPanel1.TabItem = Me.tabTitles
        '
        'tabTitles
        '
        Me.tabTitles.AttachedControl = Me.SuperTabControlPanel1
        Me.tabTitles.GlobalItem = False
        Me.tabTitles.Name = "tabTitles"
        Me.tabTitles.Text = "Select Individual title"
        '
        'SuperTabControlPanel3
        '
        Me.SuperTabControlPanel3.Controls.Add(Me.txtChunkSize)
        Me.SuperTabControlPanel3.Controls.Add(Me.Label2)
        Me.SuperTabControlPanel3.Controls.Add(Me.chkSplit)
        Me.SuperTabControlPanel3.Controls.Add(Me.lblNewDurationText)
        Me.SuperTabControlPanel3.Controls.Add(Me.lblNewduration)
        Me.SuperTabControlPanel3.Controls.Add(Me.lblCurrentDuration)
        Me.SuperTabControlPanel3.Controls.Add(Me.LabelX8)
        Me.SuperTabControlPanel3.Controls.Add(Me.GrpTo)
        Me.SuperTabControlPanel3.Controls.Add(Me.grpFrom)
        Me.SuperTabControlPanel3.Controls.Add(Me.lblCropInfo)
        Me.SuperTabControlPanel3.Controls.Add(Me.btnCancelCrop)
        Me.SuperTabControlPanel3.Controls.Add(Me.btnSetCrop)
        Me.SuperTabControlPanel3.Controls.Add(Me.btnCropPreview)
        Me.SuperTabControlPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel3.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel3.Name = "SuperTabControlPanel3"
        Me.SuperTabControlPanel3.Size = New System.Drawing.Size(402, 226)
        Me.SuperTabControlPanel3.TabIndex = 0
        Me.SuperTabControlPanel3.TabItem = Me.tabCrop
        '
        'txtChunkSize
        '
        Me.txtChunkSize.Location = New System.Drawing.Point(287, 123)
        Me.txtChunkSize.Mask = "99999"
        Me.txtChunkSize.Name = "txtChunkSize"
        Me.txtChunkSize.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtChunkSize.Size = New System.Drawing.Size(39, 20)
        Me.txtChunkSize.TabIndex = 13
        Me.txtChunkSize.Text = "10"
        Me.txtChunkSize.ValidatingType = GetType(Integer)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(333, 127)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(43, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "minutes"
        '
        'chkSplit
        '
        Me.chkSplit.AutoSize = True
        Me.chkSplit.Location = New System.Drawing.Point(211, 126)
        Me.chkSplit.Name = "chkSplit"
        Me.chkSplit.Size = New System.Drawing.Size(75, 17)
        Me.chkSplit.TabIndex = 11
        Me.chkSplit.Text = "Split every"
        Me.chkSplit.UseVisualStyleBackColor = True
        '
        'lblNewDurationText
        '
        Me.lblNewDurationText.AutoSize = True
        Me.lblNewDurationText.BackColor = System.Drawing.Color.Transparent
        Me.lblNewDurationText.Location = New System.Drawing.Point(12, 131)
        Me.lblNewDurationText.Name = "lblNewDurationText"
        Me.lblNewDurationText.Size = New System.Drawing.Size(75, 13)
        Me.lblNewDurationText.TabIndex = 10
        Me.lblNewDurationText.TabStop = True
        Me.lblNewDurationText.Text = "New Duration:"
        '
        'lblNewduration
        '
        Me.lblNewduration.AutoSize = True
        Me.lblNewduration.BackColor = System.Drawing.Color.Transparent
        Me.lblNewduration.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblNewduration.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewduration.Location = New System.Drawing.Point(114, 130)
        Me.lblNewduration.Name = "lblNewduration"
        Me.lblNewduration.Size = New System.Drawing.Size(47, 15)
        Me.lblNewduration.TabIndex = 9
        Me.lblNewduration.Text = "00:00:00"
        '
        'lblCurrentDuration
        '
        Me.lblCurrentDuration.AutoSize = True
        Me.lblCurrentDuration.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentDuration.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCurrentDuration.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentDuration.Location = New System.Drawing.Point(114, 108)
        Me.lblCurrentDuration.Name = "lblCurrentDuration"
        Me.lblCurrentDuration.Size = New System.Drawing.Size(47, 15)
        Me.lblCurrentDuration.TabIndex = 8
        Me.lblCurrentDuration.Text = "00:00:00"
        '
        'LabelX8
        '
        Me.LabelX8.AutoSize = True
        Me.LabelX8.BackColor = System.Drawing.Color.Transparent
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Location = New System.Drawing.Point(13, 109)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(85, 15)
        Me.LabelX8.TabIndex = 6
        Me.LabelX8.Text = "Current duration:"
        '
        'GrpTo
        '
        Me.GrpTo.BackColor = System.Drawing.Color.Transparent
        Me.GrpTo.Controls.Add(Me.LabelX5)
        Me.GrpTo.Controls.Add(Me.LabelX6)
        Me.GrpTo.Controls.Add(Me.LabelX7)
        Me.GrpTo.Controls.Add(Me.ToHour)
        Me.GrpTo.Controls.Add(Me.ToMinute)
        Me.GrpTo.Controls.Add(Me.ToSecond)
        Me.GrpTo.Location = New System.Drawing.Point(211, 33)
        Me.GrpTo.Name = "GrpTo"
        Me.GrpTo.Size = New System.Drawing.Size(156, 68)
        Me.GrpTo.TabIndex = 5
        Me.GrpTo.TabStop = False
        Me.GrpTo.Text = "To"
        '
        'LabelX5
        '
        Me.LabelX5.AutoSize = True
        Me.LabelX5.BackColor = System.Drawing.Color.Transparent
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Location = New System.Drawing.Point(101, 19)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(43, 15)
        Me.LabelX5.TabIndex = 15
        Me.LabelX5.Text = "Second:"
        '
        'LabelX6
        '
        Me.LabelX6.AutoSize = True
        Me.LabelX6.BackColor = System.Drawing.Color.Transparent
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Location = New System.Drawing.Point(54, 19)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(39, 15)
        Me.LabelX6.TabIndex = 14
        Me.LabelX6.Text = "Minute:"
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = True
        Me.LabelX7.BackColor = System.Drawing.Color.Transparent
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Location = New System.Drawing.Point(7, 19)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(29, 15)
        Me.LabelX7.TabIndex = 13
        Me.LabelX7.Text = "Hour:"
        '
        'ToHour
        '
        Me.ToHour.Location = New System.Drawing.Point(7, 40)
        Me.ToHour.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.ToHour.Name = "ToHour"
        Me.ToHour.Size = New System.Drawing.Size(41, 20)
        Me.ToHour.TabIndex = 12
        '
        'ToMinute
        '
        Me.ToMinute.Location = New System.Drawing.Point(54, 40)
        Me.ToMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.ToMinute.Name = "ToMinute"
        Me.ToMinute.Size = New System.Drawing.Size(41, 20)
        Me.ToMinute.TabIndex = 11
        '
        'ToSecond
        '
        Me.ToSecond.Location = New System.Drawing.Point(101, 40)
        Me.ToSecond.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.ToSecond.Name = "ToSecond"
        Me.ToSecond.Size = New System.Drawing.Size(41, 20)
        Me.ToSecond.TabIndex = 10
        '
        'grpFrom
        '
        Me.grpFrom.BackColor = System.Drawing.Color.Transparent
        Me.grpFrom.Controls.Add(Me.LabelX4)
        Me.grpFrom.Controls.Add(Me.LabelX3)
        Me.grpFrom.Controls.Add(Me.LabelX2)
        Me.grpFrom.Controls.Add(Me.fromHour)
        Me.grpFrom.Controls.Add(Me.fromMinute)
        Me.grpFrom.Controls.Add(Me.fromSecond)
        Me.grpFrom.Location = New System.Drawing.Point(12, 33)
        Me.grpFrom.Name = "grpFrom"
        Me.grpFrom.Size = New System.Drawing.Size(156, 68)
        Me.grpFrom.TabIndex = 4
        Me.grpFrom.TabStop = False
        Me.grpFrom.Text = "From"
        '
        'LabelX4
        '
        Me.LabelX4.AutoSize = True
        Me.LabelX4.BackColor = System.Drawing.Color.Transparent
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Location = New System.Drawing.Point(101, 19)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(43, 15)
        Me.LabelX4.TabIndex = 15
        Me.LabelX4.Text = "Second:"
        '
        'LabelX3
        '
        Me.LabelX3.AutoSize = True
        Me.LabelX3.BackColor = System.Drawing.Color.Transparent
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Location = New System.Drawing.Point(54, 19)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(39, 15)
        Me.LabelX3.TabIndex = 14
        Me.LabelX3.Text = "Minute:"
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackColor = System.Drawing.Color.Transparent
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(7, 19)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(29, 15)
        Me.LabelX2.TabIndex = 13
        Me.LabelX2.Text = "Hour:"
        '
        'fromHour
        '
        Me.fromHour.Location = New System.Drawing.Point(7, 40)
        Me.fromHour.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.fromHour.Name = "fromHour"
        Me.fromHour.Size = New System.Drawing.Size(41, 20)
        Me.fromHour.TabIndex = 12
        '
        'fromMinute
        '
        Me.fromMinute.Location = New System.Drawing.Point(54, 40)
        Me.fromMinute.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.fromMinute.Name = "fromMinute"
        Me.fromMinute.Size = New System.Drawing.Size(41, 20)
        Me.fromMinute.TabIndex = 11
        '
        'fromSecond
        '
        Me.fromSecond.Location = New System.Drawing.Point(101, 40)
        Me.fromSecond.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.fromSecond.Name = "fromSecond"
        Me.fromSecond.Size = New System.Drawing.Size(41, 20)
        Me.fromSecond.TabIndex = 10
        '
        'lblCropInfo
        '
        Me.lblCropInfo.BackColor = System.Drawing.Color.Transparent
        Me.lblCropInfo.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblCropInfo.Location = New System.Drawing.Point(12, 7)
        Me.lblCropInfo.Name = "lblCropInfo"
        Me.lblCropInfo.Size = New System.Drawing.Size(322, 21)
        Me.lblCropInfo.TabIndex = 3
        Me.lblCropInfo.Text = "Select the time range for the title selected:"
        '
        'btnCancelCrop
        '
        Me.btnCancelCrop.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancelCrop.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCancelCrop.Location = New System.Drawing.Point(312, 166)
        Me.btnCancelCrop.Name = "btnCancelCrop"
        Me.btnCancelCrop.Size = New System.Drawing.Size(64, 28)
        Me.btnCancelCrop.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCancelCrop.TabIndex = 2
        Me.btnCancelCrop.Text = "Cancel"
        '
        'btnSetCrop
        '
        Me.btnSetCrop.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSetCrop.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnSetCrop.Location = New System.Drawing.Point(231, 166)
        Me.btnSetCrop.Name = "btnSetCrop"
        Me.btnSetCrop.Size = New System.Drawing.Size(64, 28)
        Me.btnSetCrop.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnSetCrop.TabIndex = 1
        Me.btnSetCrop.Text = "Ok"
        '
        'btnCropPreview
        '
        Me.btnCropPreview.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCropPreview.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCropPreview.Location = New System.Drawing.Point(18, 166)
        Me.btnCropPreview.Name = "btnCropPreview"
        Me.btnCropPreview.Size = New System.Drawing.Size(64, 28)
        Me.btnCropPreview.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnCropPreview.TabIndex = 0
        Me.btnCropPreview.Text = "Preview"
        '
        'tabCrop
        '
        Me.tabCrop.AttachedControl = Me.SuperTabControlPanel3
        Me.tabCrop.GlobalItem = False
        Me.tabCrop.Name = "tabCrop"
        Me.tabCrop.Text = "Select Crop"
        Me.tabCrop.Visible = False
        '
        'SuperTabControlPanel2
        '
        Me.SuperTabControlPanel2.Controls.Add(Me.chkDeinterlace)
        Me.SuperTabControlPanel2.Controls.Add(Me.chkSubtitles)
        Me.SuperTabControlPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel2.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel2.Name = "SuperTabControlPanel2"
        Me.SuperTabControlPanel2.Size = New System.Drawing.Size(402, 226)
        Me.SuperTabControlPanel2.TabIndex = 0
        Me.SuperTabControlPanel2.TabItem = Me.tabSettings
        '
        'chkDeinterlace
        '
        Me.chkDeinterlace.BackColor = System.Drawing.Color.Transparent
        Me.chkDeinterlace.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkDeinterlace.Location = New System.Drawing.Point(34, 73)
        Me.chkDeinterlace.Name = "chkDeinterlace"
        Me.chkDeinterlace.Size = New System.Drawing.Size(100, 23)
        Me.chkDeinterlace.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkDeinterlace.TabIndex = 1
        Me.chkDeinterlace.Text = "Deinterlace"
        '
        'chkSubtitles
        '
        Me.chkSubtitles.BackColor = System.Drawing.Color.Transparent
        Me.chkSubtitles.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.chkSubtitles.Checked = True
        Me.chkSubtitles.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSubtitles.CheckValue = "Y"
        Me.chkSubtitles.Location = New System.Drawing.Point(34, 25)
        Me.chkSubtitles.Name = "chkSubtitles"
        Me.chkSubtitles.Size = New System.Drawing.Size(100, 23)
        Me.chkSubtitles.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.chkSubtitles.TabIndex = 0
        Me.chkSubtitles.Text = "Disable subtitles"
        '
        'tabSettings
        '
        Me.tabSettings.AttachedControl = Me.SuperTabControlPanel2
        Me.tabSettings.GlobalItem = False
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.Text = "Additional settings"
        '
        'btnLoadAllTitles
        '
        Me.btnLoadAllTitles.Name = "btnLoadAllTitles"
        Me.btnLoadAllTitles.Text = "Load all"
        Me.btnLoadAllTitles.Visible = False
        '
        'panelOutPut
        '
        Me.panelOutPut.BackColor = System.Drawing.Color.Transparent
        Me.panelOutPut.Controls.Add(Me.lblSaveTo)
        Me.panelOutPut.Controls.Add(Me.btnBrowsePath)
        Me.panelOutPut.Controls.Add(Me.txtOutPut)
        Me.panelOutPut.Location = New System.Drawing.Point(4, 233)
        Me.panelOutPut.Name = "panelOutPut"
        Me.panelOutPut.Size = New System.Drawing.Size(387, 31)
        Me.panelOutPut.TabIndex = 2
        '
        'lblSaveTo
        '
        Me.lblSaveTo.AutoSize = True
        Me.lblSaveTo.LinkColor = System.Drawing.Color.White
        Me.lblSaveTo.Location = New System.Drawing.Point(13, 7)
        Me.lblSaveTo.Name = "lblSaveTo"
        Me.lblSaveTo.Size = New System.Drawing.Size(47, 13)
        Me.lblSaveTo.TabIndex = 47
        Me.lblSaveTo.TabStop = True
        Me.lblSaveTo.Text = "Save to:"
        Me.lblSaveTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnBrowsePath
        '
        Me.btnBrowsePath.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnBrowsePath.BackColor = System.Drawing.Color.Transparent
        Me.btnBrowsePath.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnBrowsePath.Location = New System.Drawing.Point(331, 4)
        Me.btnBrowsePath.Name = "btnBrowsePath"
        Me.btnBrowsePath.Size = New System.Drawing.Size(30, 20)
        Me.btnBrowsePath.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btnBrowsePath.TabIndex = 46
        Me.btnBrowsePath.Text = "..."
        '
        'txtOutPut
        '
        Me.txtOutPut.Location = New System.Drawing.Point(83, 4)
        Me.txtOutPut.Name = "txtOutPut"
        Me.txtOutPut.Size = New System.Drawing.Size(242, 20)
        Me.txtOutPut.TabIndex = 45
        '
        'superTabOutPut
        '
        Me.superTabOutPut.BackColor = System.Drawing.Color.Transparent
        '
        '
        '
        '
        '
        '
        Me.superTabOutPut.ControlBox.CloseBox.Name = ""
        '
        '
        '
        Me.superTabOutPut.ControlBox.MenuBox.Name = ""
        Me.superTabOutPut.ControlBox.Name = ""
        Me.superTabOutPut.ControlBox.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.superTabOutPut.ControlBox.MenuBox, Me.superTabOutPut.ControlBox.CloseBox})
        Me.superTabOutPut.Controls.Add(Me.SuperTabControlPanel4)
        Me.superTabOutPut.Controls.Add(Me.SuperTabControlPanel5)
        Me.superTabOutPut.Controls.Add(Me.SuperTabControlPanel7)
        Me.superTabOutPut.Controls.Add(Me.SuperTabControlPanel6)
        Me.superTabOutPut.Controls.Add(Me.SuperTabControlPanel16)
        Me.superTabOutPut.Controls.Add(Me.SuperTabControlPanel13)
        Me.superTabOutPut.Controls.Add(Me.SuperTabControlPanel11)
        Me.superTabOutPut.Controls.Add(Me.SuperTabControlPanel12)
        Me.superTabOutPut.Controls.Add(Me.SuperTabControlPanel10)
        Me.superTabOutPut.Controls.Add(Me.SuperTabControlPanel9)
        Me.superTabOutPut.Controls.Add(Me.SuperTabControlPanel8)
        Me.superTabOutPut.Controls.Add(Me.SuperTabControlPanel15)
        Me.superTabOutPut.Controls.Add(Me.SuperTabControlPanel14)
        Me.superTabOutPut.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.superTabOutPut.Location = New System.Drawing.Point(0, 282)
        Me.superTabOutPut.Name = "superTabOutPut"
        Me.superTabOutPut.ReorderTabsEnabled = True
        Me.superTabOutPut.SelectedTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.superTabOutPut.SelectedTabIndex = 0
        Me.superTabOutPut.Size = New System.Drawing.Size(756, 145)
        Me.superTabOutPut.TabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.superTabOutPut.TabIndex = 40
        Me.superTabOutPut.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tabOutFormat, Me.tabEasyOutQuality, Me.tabOutPutDevice, Me.tabAdvMP4, Me.tabAdvFLV, Me.tabAdvMPG, Me.tabAdvWMV, Me.tabAdvRMVB, Me.tabAdvAVI, Me.tabAdv3GP, Me.tabAdvWAV, Me.tabAdvMP3, Me.tabAdvWMA})
        Me.superTabOutPut.Text = "SuperTabControl1"
        '
        'SuperTabControlPanel4
        '
        Me.SuperTabControlPanel4.Controls.Add(Me.rbnOutputFormats)
        Me.SuperTabControlPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel4.Location = New System.Drawing.Point(0, 25)
        Me.SuperTabControlPanel4.Name = "SuperTabControlPanel4"
        Me.SuperTabControlPanel4.Size = New System.Drawing.Size(756, 120)
        Me.SuperTabControlPanel4.TabIndex = 1
        Me.SuperTabControlPanel4.TabItem = Me.tabOutFormat
        '
        'rbnOutputFormats
        '
        Me.rbnOutputFormats.AutoOverflowEnabled = True
        Me.rbnOutputFormats.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnOutputFormats.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnOutputFormats.ContainerControlProcessDialogKey = True
        Me.rbnOutputFormats.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbnOutputFormats.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.rbnOutputFormats.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnMPG, Me.btnFLV, Me.btnWMV, Me.btnRMVB, Me.btnMP4, Me.btnAVI, Me.btn3GP, Me.btnWAV, Me.btnMP3, Me.btnWMA})
        Me.rbnOutputFormats.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rbnOutputFormats.Location = New System.Drawing.Point(0, 0)
        Me.rbnOutputFormats.Name = "rbnOutputFormats"
        Me.rbnOutputFormats.Size = New System.Drawing.Size(756, 120)
        Me.rbnOutputFormats.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbnOutputFormats.TabIndex = 0
        Me.rbnOutputFormats.Text = "Select Output Format"
        Me.rbnOutputFormats.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnOutputFormats.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnOutputFormats.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'tabOutFormat
        '
        Me.tabOutFormat.AttachedControl = Me.SuperTabControlPanel4
        Me.tabOutFormat.GlobalItem = False
        Me.tabOutFormat.Name = "tabOutFormat"
        Me.tabOutFormat.Text = "Output Format"
        '
        'SuperTabControlPanel5
        '
        Me.SuperTabControlPanel5.Controls.Add(Me.rbnOutputQuality)
        Me.SuperTabControlPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel5.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel5.Name = "SuperTabControlPanel5"
        Me.SuperTabControlPanel5.Size = New System.Drawing.Size(756, 145)
        Me.SuperTabControlPanel5.TabIndex = 0
        Me.SuperTabControlPanel5.TabItem = Me.tabEasyOutQuality
        '
        'rbnOutputQuality
        '
        Me.rbnOutputQuality.AutoOverflowEnabled = True
        Me.rbnOutputQuality.BackgroundMouseOverStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnOutputQuality.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnOutputQuality.ContainerControlProcessDialogKey = True
        Me.rbnOutputQuality.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rbnOutputQuality.HorizontalItemAlignment = DevComponents.DotNetBar.eHorizontalItemsAlignment.Center
        Me.rbnOutputQuality.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnQty1080p, Me.btnQty720p, Me.btnQtyHigh, Me.btnQtyMed, Me.btnQtyStd, Me.btnQtyPortable, Me.btnQtyWeb})
        Me.rbnOutputQuality.ItemSpacing = 10
        Me.rbnOutputQuality.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.rbnOutputQuality.Location = New System.Drawing.Point(0, 0)
        Me.rbnOutputQuality.Name = "rbnOutputQuality"
        Me.rbnOutputQuality.Size = New System.Drawing.Size(756, 145)
        Me.rbnOutputQuality.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.rbnOutputQuality.TabIndex = 2
        Me.rbnOutputQuality.Text = "Select Output Quality"
        Me.rbnOutputQuality.TitleStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnOutputQuality.TitleStyleMouseOver.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.rbnOutputQuality.VerticalItemAlignment = DevComponents.DotNetBar.eVerticalItemsAlignment.Middle
        '
        'tabEasyOutQuality
        '
        Me.tabEasyOutQuality.AttachedControl = Me.SuperTabControlPanel5
        Me.tabEasyOutQuality.GlobalItem = False
        Me.tabEasyOutQuality.Name = "tabEasyOutQuality"
        Me.tabEasyOutQuality.Text = "Format Quality"
        '
        'SuperTabControlPanel7
        '
        Me.SuperTabControlPanel7.Controls.Add(Me.txtMP4Album)
        Me.SuperTabControlPanel7.Controls.Add(Me.Label39)
        Me.SuperTabControlPanel7.Controls.Add(Me.txtMP4Comment)
        Me.SuperTabControlPanel7.Controls.Add(Me.Label38)
        Me.SuperTabControlPanel7.Controls.Add(Me.txtMP4Copyright)
        Me.SuperTabControlPanel7.Controls.Add(Me.Label37)
        Me.SuperTabControlPanel7.Controls.Add(Me.txtMP4Author)
        Me.SuperTabControlPanel7.Controls.Add(Me.Label36)
        Me.SuperTabControlPanel7.Controls.Add(Me.txtMP4Title)
        Me.SuperTabControlPanel7.Controls.Add(Me.Label35)
        Me.SuperTabControlPanel7.Controls.Add(Me.mp4Height)
        Me.SuperTabControlPanel7.Controls.Add(Me.Label34)
        Me.SuperTabControlPanel7.Controls.Add(Me.mp4AudioSample)
        Me.SuperTabControlPanel7.Controls.Add(Me.Label33)
        Me.SuperTabControlPanel7.Controls.Add(Me.mp4AudioChannels)
        Me.SuperTabControlPanel7.Controls.Add(Me.Label32)
        Me.SuperTabControlPanel7.Controls.Add(Me.mp4AudioBitRate)
        Me.SuperTabControlPanel7.Controls.Add(Me.Label31)
        Me.SuperTabControlPanel7.Controls.Add(Me.mp4Width)
        Me.SuperTabControlPanel7.Controls.Add(Me.Label30)
        Me.SuperTabControlPanel7.Controls.Add(Me.cbomp4Codec)
        Me.SuperTabControlPanel7.Controls.Add(Me.Label29)
        Me.SuperTabControlPanel7.Controls.Add(Me.mp4FrameRate)
        Me.SuperTabControlPanel7.Controls.Add(Me.Label28)
        Me.SuperTabControlPanel7.Controls.Add(Me.mp4VideoBitRate)
        Me.SuperTabControlPanel7.Controls.Add(Me.Label27)
        Me.SuperTabControlPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SuperTabControlPanel7.Location = New System.Drawing.Point(0, 0)
        Me.SuperTabControlPanel7.Name = "SuperTabControlPanel7"
        Me.SuperTabControlPanel7.Size = New System.Drawing.Size(756, 145)
        Me.SuperTabControlPanel7.TabIndex = 0
        Me.SuperTabControlPanel7.TabItem = Me.tabAdvMP4
        '
        'txtMP4Album
        '
        Me.txtMP4Album.Location = New System.Drawing.Point(487, 96)
        Me.txtMP4Album.Name = "txtMP4Album"
        Me.txtMP4Album.Size = New System.Drawing.Size(167, 20)
        Me.txtMP4Album.TabIndex = 61
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(430, 99)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(36, 13)
        Me.Label39.TabIndex = 60
        Me.Label39.Text = "Album"
        '
        'txtMP4Comment
        '
        Me.txtMP4Comment.Location = New System.Drawing.Point(487, 73)
        Me.txtMP4Comment.Name = "txtMP4Comment"
        Me.txtMP4Comment.Size = New System.Drawing.Size(167, 20)
        Me.txtMP4Comment.TabIndex = 59
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(430, 76)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(51, 13)
        Me.Label38.TabIndex = 58
        Me.Label38.Text = "Comment"
        '
        'txtMP4Copyright
        '
        Me.txtMP4Copyright.Location = New System.Drawing.Point(487, 50)
        Me.txtMP4Copyright.Name = "txtMP4Copyright"
        Me.txtMP4Copyright.Size = New System.Drawing.Size(167, 20)
        Me.txtMP4Copyright.TabIndex = 57
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(430, 53)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(51, 13)
        Me.Label37.TabIndex = 56
        Me.Label37.Text = "Copyright"
        '
        'txtMP4Author
        '
        Me.txtMP4Author.Location = New System.Drawing.Point(487, 27)
        Me.txtMP4Author.Name = "txtMP4Author"
        Me.txtMP4Author.Size = New System.Drawing.Size(167, 20)
        Me.txtMP4Author.TabIndex = 55
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(430, 30)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(38, 13)
        Me.Label36.TabIndex = 54
        Me.Label36.Text = "Author"
        '
        'txtMP4Title
        '
        Me.txtMP4Title.Location = New System.Drawing.Point(487, 6)
        Me.txtMP4Title.Name = "txtMP4Title"
        Me.txtMP4Title.Size = New System.Drawing.Size(167, 20)
        Me.txtMP4Title.TabIndex = 53
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(430, 9)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(27, 13)
        Me.Label35.TabIndex = 52
        Me.Label35.Text = "Title"
        '
        'mp4Height
        '
        Me.mp4Height.Location = New System.Drawing.Point(352, 85)
        Me.mp4Height.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.mp4Height.Name = "mp4Height"
        Me.mp4Height.Size = New System.Drawing.Size(72, 20)
        Me.mp4Height.TabIndex = 51
        Me.mp4Height.Value = New Decimal(New Integer() {240, 0, 0, 0})
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(250, 87)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(38, 13)
        Me.Label34.TabIndex = 50
        Me.Label34.Text = "Height"
        '
        'mp4AudioSample
        '
        Me.mp4AudioSample.Location = New System.Drawing.Point(352, 59)
        Me.mp4AudioSample.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.mp4AudioSample.Name = "mp4AudioSample"
        Me.mp4AudioSample.Size = New System.Drawing.Size(72, 20)
        Me.mp4AudioSample.TabIndex = 49
        Me.mp4AudioSample.Value = New Decimal(New Integer() {44100, 0, 0, 0})
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(250, 61)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(93, 13)
        Me.Label33.TabIndex = 48
        Me.Label33.Text = "Audio Sample rate"
        '
        'mp4AudioChannels
        '
        Me.mp4AudioChannels.Location = New System.Drawing.Point(352, 33)
        Me.mp4AudioChannels.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.mp4AudioChannels.Name = "mp4AudioChannels"
        Me.mp4AudioChannels.Size = New System.Drawing.Size(72, 20)
        Me.mp4AudioChannels.TabIndex = 47
        Me.mp4AudioChannels.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(250, 35)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(81, 13)
        Me.Label32.TabIndex = 46
        Me.Label32.Text = "Audio Channels"
        '
        'mp4AudioBitRate
        '
        Me.mp4AudioBitRate.Location = New System.Drawing.Point(352, 7)
        Me.mp4AudioBitRate.Maximum = New Decimal(New Integer() {1215752192, 23, 0, 0})
        Me.mp4AudioBitRate.Name = "mp4AudioBitRate"
        Me.mp4AudioBitRate.Size = New System.Drawing.Size(72, 20)
        Me.mp4AudioBitRate.TabIndex = 45
        Me.mp4AudioBitRate.Value = New Decimal(New Integer() {224000, 0, 0, 0})
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(250, 9)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(67, 13)
        Me.Label31.TabIndex = 44
        Me.Label31.Text = "Audio Bitrate"
    End Sub
End Class
