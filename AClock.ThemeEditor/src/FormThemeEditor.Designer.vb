Partial Class FormThemeEditor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormThemeEditor))
        Me.PageElements = New System.Windows.Forms.TabControl
        Me.PageAvailableLayers = New System.Windows.Forms.TabPage
        Me.lblLayerMore = New System.Windows.Forms.Label
        Me.chkLayerHourDependsOnMinute = New System.Windows.Forms.CheckBox
        Me.chkLayerSecondSimpleDisabled = New System.Windows.Forms.CheckBox
        Me.chkLayerMinuteSimpleDisabled = New System.Windows.Forms.CheckBox
        Me.chkLayerHourSimpleDisabled = New System.Windows.Forms.CheckBox
        Me.chkLayerHat = New System.Windows.Forms.CheckBox
        Me.chkLayerSecond = New System.Windows.Forms.CheckBox
        Me.chkLayerMinute = New System.Windows.Forms.CheckBox
        Me.chkLayerHour = New System.Windows.Forms.CheckBox
        Me.chkLayerDate = New System.Windows.Forms.CheckBox
        Me.chkLayerText = New System.Windows.Forms.CheckBox
        Me.chkLayerBase = New System.Windows.Forms.CheckBox
        Me.lblLayerText = New System.Windows.Forms.Label
        Me.PageBase = New System.Windows.Forms.TabPage
        Me.lblBaseNote = New System.Windows.Forms.Label
        Me.gbBaseLayer = New System.Windows.Forms.GroupBox
        Me.chkBaseVisibleGrid = New System.Windows.Forms.CheckBox
        Me.chkBaseVisibleLayer = New System.Windows.Forms.CheckBox
        Me.gbBaseImage = New System.Windows.Forms.GroupBox
        Me.btnBaseClear = New System.Windows.Forms.Button
        Me.lblBaseLoadedValue = New System.Windows.Forms.Label
        Me.btnBaseLoad = New System.Windows.Forms.Button
        Me.lblBaseLoaded = New System.Windows.Forms.Label
        Me.lblBaseValueHeight = New System.Windows.Forms.Label
        Me.lblBaseValueWidth = New System.Windows.Forms.Label
        Me.lblBaseHeight = New System.Windows.Forms.Label
        Me.lblBaseWidth = New System.Windows.Forms.Label
        Me.PageUserText = New System.Windows.Forms.TabPage
        Me.gbTextOffsetSize = New System.Windows.Forms.GroupBox
        Me.lblTextHeightValue = New System.Windows.Forms.Label
        Me.lblTextWidthHeight = New System.Windows.Forms.Label
        Me.tbTextHeight = New System.Windows.Forms.TrackBar
        Me.lblTextWidthValue = New System.Windows.Forms.Label
        Me.lblTextWidth = New System.Windows.Forms.Label
        Me.tbTextWidth = New System.Windows.Forms.TrackBar
        Me.lblTextOffsetYValue = New System.Windows.Forms.Label
        Me.lblTextOffsetXValue = New System.Windows.Forms.Label
        Me.lblTextOffsetY = New System.Windows.Forms.Label
        Me.tbTextOffsetY = New System.Windows.Forms.TrackBar
        Me.lblTextOffsetX = New System.Windows.Forms.Label
        Me.tbTextOffsetX = New System.Windows.Forms.TrackBar
        Me.gbTextColor = New System.Windows.Forms.GroupBox
        Me.lblTextSample = New System.Windows.Forms.Label
        Me.btnSelectTextFont = New System.Windows.Forms.Button
        Me.cmbTextAlign = New System.Windows.Forms.ComboBox
        Me.txtTextSample = New System.Windows.Forms.TextBox
        Me.lblTextAlign = New System.Windows.Forms.Label
        Me.pbTextColorValue = New System.Windows.Forms.PictureBox
        Me.lblTextOpacityValue = New System.Windows.Forms.Label
        Me.tbTextOpacity = New System.Windows.Forms.TrackBar
        Me.lblTextOpacity = New System.Windows.Forms.Label
        Me.lblTextColor = New System.Windows.Forms.Label
        Me.gbTextLayer = New System.Windows.Forms.GroupBox
        Me.chkTextVisibleGrid = New System.Windows.Forms.CheckBox
        Me.chkTextVisibleLayer = New System.Windows.Forms.CheckBox
        Me.PageDate = New System.Windows.Forms.TabPage
        Me.gbDateOffsetSize = New System.Windows.Forms.GroupBox
        Me.lblDateHeightValue = New System.Windows.Forms.Label
        Me.lblDateHeight = New System.Windows.Forms.Label
        Me.tbDateHeight = New System.Windows.Forms.TrackBar
        Me.lblDateWidthValue = New System.Windows.Forms.Label
        Me.lblDateWidth = New System.Windows.Forms.Label
        Me.tbDateWidth = New System.Windows.Forms.TrackBar
        Me.lblDateOffsetYValue = New System.Windows.Forms.Label
        Me.lblDateOffsetXValue = New System.Windows.Forms.Label
        Me.lblDateOffsetY = New System.Windows.Forms.Label
        Me.tbDateOffsetY = New System.Windows.Forms.TrackBar
        Me.lblDateOffsetX = New System.Windows.Forms.Label
        Me.tbDateOffsetX = New System.Windows.Forms.TrackBar
        Me.gbDateColor = New System.Windows.Forms.GroupBox
        Me.lblDateFormat = New System.Windows.Forms.Label
        Me.txtDateFormat = New System.Windows.Forms.TextBox
        Me.btnDateFont = New System.Windows.Forms.Button
        Me.cmbDateAlign = New System.Windows.Forms.ComboBox
        Me.lblDateAlign = New System.Windows.Forms.Label
        Me.pbDateColorValue = New System.Windows.Forms.PictureBox
        Me.lblDateOpacityValue = New System.Windows.Forms.Label
        Me.tbDateOpacity = New System.Windows.Forms.TrackBar
        Me.lblDateOpacity = New System.Windows.Forms.Label
        Me.lblDateColor = New System.Windows.Forms.Label
        Me.gbDateLayer = New System.Windows.Forms.GroupBox
        Me.chkDateVisibleGrid = New System.Windows.Forms.CheckBox
        Me.chkDateVisibleLayer = New System.Windows.Forms.CheckBox
        Me.PageArrowHour = New System.Windows.Forms.TabPage
        Me.tcHourLineImage = New System.Windows.Forms.TabControl
        Me.tpHourLine = New System.Windows.Forms.TabPage
        Me.lblHourWidthValue = New System.Windows.Forms.Label
        Me.pbHourColorValue = New System.Windows.Forms.PictureBox
        Me.tbHourWidth = New System.Windows.Forms.TrackBar
        Me.lblHourColor = New System.Windows.Forms.Label
        Me.lblHourLenghtValue = New System.Windows.Forms.Label
        Me.lblHourOpacity = New System.Windows.Forms.Label
        Me.tbHourLenght = New System.Windows.Forms.TrackBar
        Me.tbHourOpacity = New System.Windows.Forms.TrackBar
        Me.lblHourWidth = New System.Windows.Forms.Label
        Me.lblHourOpacityValue = New System.Windows.Forms.Label
        Me.lblHourLenght = New System.Windows.Forms.Label
        Me.tpHourImage = New System.Windows.Forms.TabPage
        Me.chkHourImgHide = New System.Windows.Forms.CheckBox
        Me.lblHourImgHeightValue = New System.Windows.Forms.Label
        Me.lblHourImgWidthValue = New System.Windows.Forms.Label
        Me.lblHourImgHeight = New System.Windows.Forms.Label
        Me.lblHourImgWidth = New System.Windows.Forms.Label
        Me.btnHourImgClear = New System.Windows.Forms.Button
        Me.btnHourImgLoad = New System.Windows.Forms.Button
        Me.lblHourImgLoadedValue = New System.Windows.Forms.Label
        Me.lblHourImgLoaded = New System.Windows.Forms.Label
        Me.gbHourOffset = New System.Windows.Forms.GroupBox
        Me.lblHourOffsetZValue = New System.Windows.Forms.Label
        Me.tbHourRotate = New System.Windows.Forms.TrackBar
        Me.lblHourRotateValue = New System.Windows.Forms.Label
        Me.lblHourOffsetZ = New System.Windows.Forms.Label
        Me.tbHourOffsetZ = New System.Windows.Forms.TrackBar
        Me.lblHourOffsetYValue = New System.Windows.Forms.Label
        Me.lblHourOffsetXValue = New System.Windows.Forms.Label
        Me.lblHourRotate = New System.Windows.Forms.Label
        Me.lblHourOffsetY = New System.Windows.Forms.Label
        Me.tbHourOffsetY = New System.Windows.Forms.TrackBar
        Me.lblHourOffsetX = New System.Windows.Forms.Label
        Me.tbHourOffsetX = New System.Windows.Forms.TrackBar
        Me.gbHourLayer = New System.Windows.Forms.GroupBox
        Me.chkHourVisibleGrid = New System.Windows.Forms.CheckBox
        Me.chkHourVisibleLayer = New System.Windows.Forms.CheckBox
        Me.PageArrowMinute = New System.Windows.Forms.TabPage
        Me.tcMinuteLineImage = New System.Windows.Forms.TabControl
        Me.tpMinuteLine = New System.Windows.Forms.TabPage
        Me.lblMinuteWidthValue = New System.Windows.Forms.Label
        Me.lblMinuteColor = New System.Windows.Forms.Label
        Me.tbMinuteWidth = New System.Windows.Forms.TrackBar
        Me.lblMinuteOpacity = New System.Windows.Forms.Label
        Me.lblMinuteLenghtValue = New System.Windows.Forms.Label
        Me.tbMinuteOpacity = New System.Windows.Forms.TrackBar
        Me.tbMinuteLenght = New System.Windows.Forms.TrackBar
        Me.lblMinuteOpacityValue = New System.Windows.Forms.Label
        Me.lblMinuteWidth = New System.Windows.Forms.Label
        Me.pbMinuteColorValue = New System.Windows.Forms.PictureBox
        Me.lblMinuteLenght = New System.Windows.Forms.Label
        Me.tpMinuteImage = New System.Windows.Forms.TabPage
        Me.chkMinuteImgHide = New System.Windows.Forms.CheckBox
        Me.lblMinuteImgHeightValue = New System.Windows.Forms.Label
        Me.lblMinuteImgWidthValue = New System.Windows.Forms.Label
        Me.lblMinuteImgHeight = New System.Windows.Forms.Label
        Me.lblMinuteImgWidth = New System.Windows.Forms.Label
        Me.btnMinuteImgClear = New System.Windows.Forms.Button
        Me.btnMinuteImgLoad = New System.Windows.Forms.Button
        Me.lblMinuteImgLoadedValue = New System.Windows.Forms.Label
        Me.lblMinuteImgLoaded = New System.Windows.Forms.Label
        Me.gbMinuteOffset = New System.Windows.Forms.GroupBox
        Me.lblMinuteOffsetZValue = New System.Windows.Forms.Label
        Me.tbMinuteRotate = New System.Windows.Forms.TrackBar
        Me.lblMinuteOffsetZ = New System.Windows.Forms.Label
        Me.lblMinuteRotateValue = New System.Windows.Forms.Label
        Me.tbMinuteOffsetZ = New System.Windows.Forms.TrackBar
        Me.lblMinuteOffsetYValue = New System.Windows.Forms.Label
        Me.lblMinuteOffsetXValue = New System.Windows.Forms.Label
        Me.lblMinuteOffsetY = New System.Windows.Forms.Label
        Me.lblMinuteRotate = New System.Windows.Forms.Label
        Me.tbMinuteOffsetY = New System.Windows.Forms.TrackBar
        Me.lblMinuteOffsetX = New System.Windows.Forms.Label
        Me.tbMinuteOffsetX = New System.Windows.Forms.TrackBar
        Me.gbMinuteLayer = New System.Windows.Forms.GroupBox
        Me.chkMinuteVisibleGrid = New System.Windows.Forms.CheckBox
        Me.chkMinuteVisibleLayer = New System.Windows.Forms.CheckBox
        Me.PageArrowSecond = New System.Windows.Forms.TabPage
        Me.gbSecondOffset = New System.Windows.Forms.GroupBox
        Me.lblSecondOffsetZValue = New System.Windows.Forms.Label
        Me.tbSecondRotate = New System.Windows.Forms.TrackBar
        Me.lblSecondRotateValue = New System.Windows.Forms.Label
        Me.lblSecondOffsetZ = New System.Windows.Forms.Label
        Me.tbSecondOffsetZ = New System.Windows.Forms.TrackBar
        Me.lblSecondOffsetYValue = New System.Windows.Forms.Label
        Me.lblSecondOffsetXValue = New System.Windows.Forms.Label
        Me.lblSecondRotate = New System.Windows.Forms.Label
        Me.lblSecondOffsetY = New System.Windows.Forms.Label
        Me.tbSecondOffsetY = New System.Windows.Forms.TrackBar
        Me.lblSecondOffsetX = New System.Windows.Forms.Label
        Me.tbSecondOffsetX = New System.Windows.Forms.TrackBar
        Me.tcSecondLineImage = New System.Windows.Forms.TabControl
        Me.tpSecondLine = New System.Windows.Forms.TabPage
        Me.lblSecondWidthValue = New System.Windows.Forms.Label
        Me.lblSecondColor = New System.Windows.Forms.Label
        Me.tbSecondWidth = New System.Windows.Forms.TrackBar
        Me.lblSecondOpacity = New System.Windows.Forms.Label
        Me.lblSecondLenghtValue = New System.Windows.Forms.Label
        Me.tbSecondOpacity = New System.Windows.Forms.TrackBar
        Me.tbSecondLenght = New System.Windows.Forms.TrackBar
        Me.lblSecondOpacityValue = New System.Windows.Forms.Label
        Me.lblSecondWidth = New System.Windows.Forms.Label
        Me.pbSecondColorValue = New System.Windows.Forms.PictureBox
        Me.lblSecondLenght = New System.Windows.Forms.Label
        Me.tpSecondImage = New System.Windows.Forms.TabPage
        Me.chkSecondImgHide = New System.Windows.Forms.CheckBox
        Me.lblSecondImgHeightValue = New System.Windows.Forms.Label
        Me.lblSecondImgWidthValue = New System.Windows.Forms.Label
        Me.lblSecondImgHeight = New System.Windows.Forms.Label
        Me.lblSecondImgWidth = New System.Windows.Forms.Label
        Me.btnSecondImgClear = New System.Windows.Forms.Button
        Me.btnSecondImgLoad = New System.Windows.Forms.Button
        Me.lblSecondImgLoadedValue = New System.Windows.Forms.Label
        Me.lblSecondImgLoaded = New System.Windows.Forms.Label
        Me.gbSecondLayer = New System.Windows.Forms.GroupBox
        Me.chkSecondVisibleGrid = New System.Windows.Forms.CheckBox
        Me.chkSecondVisibleLayer = New System.Windows.Forms.CheckBox
        Me.PageHat = New System.Windows.Forms.TabPage
        Me.gbHatOffset = New System.Windows.Forms.GroupBox
        Me.lblHatOffsetYValue = New System.Windows.Forms.Label
        Me.lblHatOffsetXValue = New System.Windows.Forms.Label
        Me.lblHatOffsetY = New System.Windows.Forms.Label
        Me.tbHatOffsetY = New System.Windows.Forms.TrackBar
        Me.lblHatOffsetX = New System.Windows.Forms.Label
        Me.tbHatOffsetX = New System.Windows.Forms.TrackBar
        Me.lblHatNote = New System.Windows.Forms.Label
        Me.gbHatInfo = New System.Windows.Forms.GroupBox
        Me.lblHatLoadedValue = New System.Windows.Forms.Label
        Me.lblHatLoaded = New System.Windows.Forms.Label
        Me.btnHatClear = New System.Windows.Forms.Button
        Me.lblHatHeightValue = New System.Windows.Forms.Label
        Me.btnHatLoad = New System.Windows.Forms.Button
        Me.lblHatWidthValue = New System.Windows.Forms.Label
        Me.lblHatHeight = New System.Windows.Forms.Label
        Me.lblHatWidth = New System.Windows.Forms.Label
        Me.gbHatLayer = New System.Windows.Forms.GroupBox
        Me.chkHatVisibleGrid = New System.Windows.Forms.CheckBox
        Me.chkHatVisibleLayer = New System.Windows.Forms.CheckBox
        Me.PageAuthor = New System.Windows.Forms.TabPage
        Me.txtAuthorMore = New System.Windows.Forms.TextBox
        Me.lblAuthorMore = New System.Windows.Forms.Label
        Me.txtAuthorSite = New System.Windows.Forms.TextBox
        Me.lblAuthorSite = New System.Windows.Forms.Label
        Me.txtAuthorEmail = New System.Windows.Forms.TextBox
        Me.lblAuthorEmail = New System.Windows.Forms.Label
        Me.txtAuthorName = New System.Windows.Forms.TextBox
        Me.lblAuthorName = New System.Windows.Forms.Label
        Me.txtAuthorSkinName = New System.Windows.Forms.TextBox
        Me.lblAuthorSkinName = New System.Windows.Forms.Label
        Me.BtnExit = New System.Windows.Forms.Button
        Me.BtnLoad = New System.Windows.Forms.Button
        Me.BtnSave = New System.Windows.Forms.Button
        Me.DialogOpenImage = New System.Windows.Forms.OpenFileDialog
        Me.MySkinPreview = New System.Windows.Forms.PictureBox
        Me.DialogSelectColor = New System.Windows.Forms.ColorDialog
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TrackBar7 = New System.Windows.Forms.TrackBar
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.TrackBar8 = New System.Windows.Forms.TrackBar
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.TrackBar9 = New System.Windows.Forms.TrackBar
        Me.Label26 = New System.Windows.Forms.Label
        Me.TrackBar10 = New System.Windows.Forms.TrackBar
        Me.DialogSelectFont = New System.Windows.Forms.FontDialog
        Me.DialogSkinSave = New System.Windows.Forms.SaveFileDialog
        Me.DialogOpenSkin = New System.Windows.Forms.OpenFileDialog
        Me.btnNew = New System.Windows.Forms.Button
        Me.PageElements.SuspendLayout()
        Me.PageAvailableLayers.SuspendLayout()
        Me.PageBase.SuspendLayout()
        Me.gbBaseLayer.SuspendLayout()
        Me.gbBaseImage.SuspendLayout()
        Me.PageUserText.SuspendLayout()
        Me.gbTextOffsetSize.SuspendLayout()
        CType(Me.tbTextHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbTextWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbTextOffsetY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbTextOffsetX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTextColor.SuspendLayout()
        CType(Me.pbTextColorValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbTextOpacity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbTextLayer.SuspendLayout()
        Me.PageDate.SuspendLayout()
        Me.gbDateOffsetSize.SuspendLayout()
        CType(Me.tbDateHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDateWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDateOffsetY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDateOffsetX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDateColor.SuspendLayout()
        CType(Me.pbDateColorValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbDateOpacity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDateLayer.SuspendLayout()
        Me.PageArrowHour.SuspendLayout()
        Me.tcHourLineImage.SuspendLayout()
        Me.tpHourLine.SuspendLayout()
        CType(Me.pbHourColorValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbHourWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbHourLenght, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbHourOpacity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpHourImage.SuspendLayout()
        Me.gbHourOffset.SuspendLayout()
        CType(Me.tbHourRotate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbHourOffsetZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbHourOffsetY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbHourOffsetX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbHourLayer.SuspendLayout()
        Me.PageArrowMinute.SuspendLayout()
        Me.tcMinuteLineImage.SuspendLayout()
        Me.tpMinuteLine.SuspendLayout()
        CType(Me.tbMinuteWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbMinuteOpacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbMinuteLenght, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbMinuteColorValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpMinuteImage.SuspendLayout()
        Me.gbMinuteOffset.SuspendLayout()
        CType(Me.tbMinuteRotate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbMinuteOffsetZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbMinuteOffsetY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbMinuteOffsetX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbMinuteLayer.SuspendLayout()
        Me.PageArrowSecond.SuspendLayout()
        Me.gbSecondOffset.SuspendLayout()
        CType(Me.tbSecondRotate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbSecondOffsetZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbSecondOffsetY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbSecondOffsetX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tcSecondLineImage.SuspendLayout()
        Me.tpSecondLine.SuspendLayout()
        CType(Me.tbSecondWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbSecondOpacity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbSecondLenght, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbSecondColorValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpSecondImage.SuspendLayout()
        Me.gbSecondLayer.SuspendLayout()
        Me.PageHat.SuspendLayout()
        Me.gbHatOffset.SuspendLayout()
        CType(Me.tbHatOffsetY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbHatOffsetX, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbHatInfo.SuspendLayout()
        Me.gbHatLayer.SuspendLayout()
        Me.PageAuthor.SuspendLayout()
        CType(Me.MySkinPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PageElements
        '
        Me.PageElements.Controls.Add(Me.PageAvailableLayers)
        Me.PageElements.Controls.Add(Me.PageBase)
        Me.PageElements.Controls.Add(Me.PageUserText)
        Me.PageElements.Controls.Add(Me.PageDate)
        Me.PageElements.Controls.Add(Me.PageArrowHour)
        Me.PageElements.Controls.Add(Me.PageArrowMinute)
        Me.PageElements.Controls.Add(Me.PageArrowSecond)
        Me.PageElements.Controls.Add(Me.PageHat)
        Me.PageElements.Controls.Add(Me.PageAuthor)
        Me.PageElements.Location = New System.Drawing.Point(298, 12)
        Me.PageElements.Name = "PageElements"
        Me.PageElements.SelectedIndex = 0
        Me.PageElements.Size = New System.Drawing.Size(262, 306)
        Me.PageElements.TabIndex = 1
        '
        'PageAvailableLayers
        '
        Me.PageAvailableLayers.Controls.Add(Me.lblLayerMore)
        Me.PageAvailableLayers.Controls.Add(Me.chkLayerHourDependsOnMinute)
        Me.PageAvailableLayers.Controls.Add(Me.chkLayerSecondSimpleDisabled)
        Me.PageAvailableLayers.Controls.Add(Me.chkLayerMinuteSimpleDisabled)
        Me.PageAvailableLayers.Controls.Add(Me.chkLayerHourSimpleDisabled)
        Me.PageAvailableLayers.Controls.Add(Me.chkLayerHat)
        Me.PageAvailableLayers.Controls.Add(Me.chkLayerSecond)
        Me.PageAvailableLayers.Controls.Add(Me.chkLayerMinute)
        Me.PageAvailableLayers.Controls.Add(Me.chkLayerHour)
        Me.PageAvailableLayers.Controls.Add(Me.chkLayerDate)
        Me.PageAvailableLayers.Controls.Add(Me.chkLayerText)
        Me.PageAvailableLayers.Controls.Add(Me.chkLayerBase)
        Me.PageAvailableLayers.Controls.Add(Me.lblLayerText)
        Me.PageAvailableLayers.Location = New System.Drawing.Point(4, 22)
        Me.PageAvailableLayers.Name = "PageAvailableLayers"
        Me.PageAvailableLayers.Padding = New System.Windows.Forms.Padding(3)
        Me.PageAvailableLayers.Size = New System.Drawing.Size(254, 280)
        Me.PageAvailableLayers.TabIndex = 8
        Me.PageAvailableLayers.Text = "Настройка"
        Me.PageAvailableLayers.UseVisualStyleBackColor = True
        '
        'lblLayerMore
        '
        Me.lblLayerMore.AutoSize = True
        Me.lblLayerMore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLayerMore.Location = New System.Drawing.Point(6, 229)
        Me.lblLayerMore.Name = "lblLayerMore"
        Me.lblLayerMore.Size = New System.Drawing.Size(100, 13)
        Me.lblLayerMore.TabIndex = 12
        Me.lblLayerMore.Text = "Дополнительно"
        '
        'chkLayerHourDependsOnMinute
        '
        Me.chkLayerHourDependsOnMinute.AutoSize = True
        Me.chkLayerHourDependsOnMinute.Checked = True
        Me.chkLayerHourDependsOnMinute.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLayerHourDependsOnMinute.Location = New System.Drawing.Point(9, 245)
        Me.chkLayerHourDependsOnMinute.Name = "chkLayerHourDependsOnMinute"
        Me.chkLayerHourDependsOnMinute.Size = New System.Drawing.Size(205, 17)
        Me.chkLayerHourDependsOnMinute.TabIndex = 11
        Me.chkLayerHourDependsOnMinute.Text = "Часовая стрелка зависит от минут"
        Me.chkLayerHourDependsOnMinute.UseVisualStyleBackColor = True
        '
        'chkLayerSecondSimpleDisabled
        '
        Me.chkLayerSecondSimpleDisabled.AutoSize = True
        Me.chkLayerSecondSimpleDisabled.Location = New System.Drawing.Point(128, 182)
        Me.chkLayerSecondSimpleDisabled.Name = "chkLayerSecondSimpleDisabled"
        Me.chkLayerSecondSimpleDisabled.Size = New System.Drawing.Size(126, 17)
        Me.chkLayerSecondSimpleDisabled.TabIndex = 10
        Me.chkLayerSecondSimpleDisabled.Text = "Отключить простую"
        Me.chkLayerSecondSimpleDisabled.UseVisualStyleBackColor = True
        '
        'chkLayerMinuteSimpleDisabled
        '
        Me.chkLayerMinuteSimpleDisabled.AutoSize = True
        Me.chkLayerMinuteSimpleDisabled.Location = New System.Drawing.Point(128, 159)
        Me.chkLayerMinuteSimpleDisabled.Name = "chkLayerMinuteSimpleDisabled"
        Me.chkLayerMinuteSimpleDisabled.Size = New System.Drawing.Size(126, 17)
        Me.chkLayerMinuteSimpleDisabled.TabIndex = 9
        Me.chkLayerMinuteSimpleDisabled.Text = "Отключить простую"
        Me.chkLayerMinuteSimpleDisabled.UseVisualStyleBackColor = True
        '
        'chkLayerHourSimpleDisabled
        '
        Me.chkLayerHourSimpleDisabled.AutoSize = True
        Me.chkLayerHourSimpleDisabled.Location = New System.Drawing.Point(128, 134)
        Me.chkLayerHourSimpleDisabled.Name = "chkLayerHourSimpleDisabled"
        Me.chkLayerHourSimpleDisabled.Size = New System.Drawing.Size(126, 17)
        Me.chkLayerHourSimpleDisabled.TabIndex = 8
        Me.chkLayerHourSimpleDisabled.Text = "Отключить простую"
        Me.chkLayerHourSimpleDisabled.UseVisualStyleBackColor = True
        '
        'chkLayerHat
        '
        Me.chkLayerHat.AutoSize = True
        Me.chkLayerHat.Checked = True
        Me.chkLayerHat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLayerHat.Location = New System.Drawing.Point(9, 205)
        Me.chkLayerHat.Name = "chkLayerHat"
        Me.chkLayerHat.Size = New System.Drawing.Size(65, 17)
        Me.chkLayerHat.TabIndex = 7
        Me.chkLayerHat.Text = "Шляпка"
        Me.chkLayerHat.UseVisualStyleBackColor = True
        '
        'chkLayerSecond
        '
        Me.chkLayerSecond.AutoSize = True
        Me.chkLayerSecond.Checked = True
        Me.chkLayerSecond.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLayerSecond.Location = New System.Drawing.Point(9, 182)
        Me.chkLayerSecond.Name = "chkLayerSecond"
        Me.chkLayerSecond.Size = New System.Drawing.Size(124, 17)
        Me.chkLayerSecond.TabIndex = 6
        Me.chkLayerSecond.Text = "Секундная стрелка"
        Me.chkLayerSecond.UseVisualStyleBackColor = True
        '
        'chkLayerMinute
        '
        Me.chkLayerMinute.AutoSize = True
        Me.chkLayerMinute.Checked = True
        Me.chkLayerMinute.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLayerMinute.Location = New System.Drawing.Point(9, 159)
        Me.chkLayerMinute.Name = "chkLayerMinute"
        Me.chkLayerMinute.Size = New System.Drawing.Size(119, 17)
        Me.chkLayerMinute.TabIndex = 5
        Me.chkLayerMinute.Text = "Минутная стрелка"
        Me.chkLayerMinute.UseVisualStyleBackColor = True
        '
        'chkLayerHour
        '
        Me.chkLayerHour.AutoSize = True
        Me.chkLayerHour.Checked = True
        Me.chkLayerHour.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLayerHour.Location = New System.Drawing.Point(9, 134)
        Me.chkLayerHour.Name = "chkLayerHour"
        Me.chkLayerHour.Size = New System.Drawing.Size(114, 17)
        Me.chkLayerHour.TabIndex = 4
        Me.chkLayerHour.Text = "Часовая стрелка"
        Me.chkLayerHour.UseVisualStyleBackColor = True
        '
        'chkLayerDate
        '
        Me.chkLayerDate.AutoSize = True
        Me.chkLayerDate.Checked = True
        Me.chkLayerDate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLayerDate.Location = New System.Drawing.Point(9, 111)
        Me.chkLayerDate.Name = "chkLayerDate"
        Me.chkLayerDate.Size = New System.Drawing.Size(52, 17)
        Me.chkLayerDate.TabIndex = 3
        Me.chkLayerDate.Text = "Дата"
        Me.chkLayerDate.UseVisualStyleBackColor = True
        '
        'chkLayerText
        '
        Me.chkLayerText.Checked = True
        Me.chkLayerText.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLayerText.Location = New System.Drawing.Point(9, 75)
        Me.chkLayerText.Name = "chkLayerText"
        Me.chkLayerText.Size = New System.Drawing.Size(239, 30)
        Me.chkLayerText.TabIndex = 2
        Me.chkLayerText.Text = "Надпись (указывается в настройках часов)"
        Me.chkLayerText.UseVisualStyleBackColor = True
        '
        'chkLayerBase
        '
        Me.chkLayerBase.Checked = True
        Me.chkLayerBase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLayerBase.Enabled = False
        Me.chkLayerBase.Location = New System.Drawing.Point(9, 36)
        Me.chkLayerBase.Name = "chkLayerBase"
        Me.chkLayerBase.Size = New System.Drawing.Size(239, 33)
        Me.chkLayerBase.TabIndex = 1
        Me.chkLayerBase.Text = "База (не может быть отключен, т.к. является основным слоем)"
        Me.chkLayerBase.UseVisualStyleBackColor = True
        '
        'lblLayerText
        '
        Me.lblLayerText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLayerText.Location = New System.Drawing.Point(6, 3)
        Me.lblLayerText.Name = "lblLayerText"
        Me.lblLayerText.Size = New System.Drawing.Size(242, 30)
        Me.lblLayerText.TabIndex = 0
        Me.lblLayerText.Text = "Пожалуйста, укажите слои которые будут доступны в Вашей теме."
        '
        'PageBase
        '
        Me.PageBase.Controls.Add(Me.lblBaseNote)
        Me.PageBase.Controls.Add(Me.gbBaseLayer)
        Me.PageBase.Controls.Add(Me.gbBaseImage)
        Me.PageBase.Location = New System.Drawing.Point(4, 22)
        Me.PageBase.Name = "PageBase"
        Me.PageBase.Padding = New System.Windows.Forms.Padding(3)
        Me.PageBase.Size = New System.Drawing.Size(254, 280)
        Me.PageBase.TabIndex = 0
        Me.PageBase.Text = "База"
        Me.PageBase.UseVisualStyleBackColor = True
        '
        'lblBaseNote
        '
        Me.lblBaseNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblBaseNote.Location = New System.Drawing.Point(6, 138)
        Me.lblBaseNote.Name = "lblBaseNote"
        Me.lblBaseNote.Size = New System.Drawing.Size(234, 44)
        Me.lblBaseNote.TabIndex = 5
        Me.lblBaseNote.Text = "Примечание: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Размер изображения должен быть в пределах от 50 до 250 пикселей." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'gbBaseLayer
        '
        Me.gbBaseLayer.Controls.Add(Me.chkBaseVisibleGrid)
        Me.gbBaseLayer.Controls.Add(Me.chkBaseVisibleLayer)
        Me.gbBaseLayer.Location = New System.Drawing.Point(6, 6)
        Me.gbBaseLayer.Name = "gbBaseLayer"
        Me.gbBaseLayer.Size = New System.Drawing.Size(242, 45)
        Me.gbBaseLayer.TabIndex = 4
        Me.gbBaseLayer.TabStop = False
        Me.gbBaseLayer.Text = "Слой"
        '
        'chkBaseVisibleGrid
        '
        Me.chkBaseVisibleGrid.AutoSize = True
        Me.chkBaseVisibleGrid.Location = New System.Drawing.Point(114, 19)
        Me.chkBaseVisibleGrid.Name = "chkBaseVisibleGrid"
        Me.chkBaseVisibleGrid.Size = New System.Drawing.Size(70, 17)
        Me.chkBaseVisibleGrid.TabIndex = 1
        Me.chkBaseVisibleGrid.Text = "Решетка"
        Me.chkBaseVisibleGrid.UseVisualStyleBackColor = True
        '
        'chkBaseVisibleLayer
        '
        Me.chkBaseVisibleLayer.AutoSize = True
        Me.chkBaseVisibleLayer.Checked = True
        Me.chkBaseVisibleLayer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBaseVisibleLayer.Location = New System.Drawing.Point(6, 19)
        Me.chkBaseVisibleLayer.Name = "chkBaseVisibleLayer"
        Me.chkBaseVisibleLayer.Size = New System.Drawing.Size(102, 17)
        Me.chkBaseVisibleLayer.TabIndex = 0
        Me.chkBaseVisibleLayer.Text = "Показать слой"
        Me.chkBaseVisibleLayer.UseVisualStyleBackColor = True
        '
        'gbBaseImage
        '
        Me.gbBaseImage.Controls.Add(Me.btnBaseClear)
        Me.gbBaseImage.Controls.Add(Me.lblBaseLoadedValue)
        Me.gbBaseImage.Controls.Add(Me.btnBaseLoad)
        Me.gbBaseImage.Controls.Add(Me.lblBaseLoaded)
        Me.gbBaseImage.Controls.Add(Me.lblBaseValueHeight)
        Me.gbBaseImage.Controls.Add(Me.lblBaseValueWidth)
        Me.gbBaseImage.Controls.Add(Me.lblBaseHeight)
        Me.gbBaseImage.Controls.Add(Me.lblBaseWidth)
        Me.gbBaseImage.Location = New System.Drawing.Point(6, 57)
        Me.gbBaseImage.Name = "gbBaseImage"
        Me.gbBaseImage.Size = New System.Drawing.Size(242, 78)
        Me.gbBaseImage.TabIndex = 0
        Me.gbBaseImage.TabStop = False
        Me.gbBaseImage.Text = "Изображение"
        '
        'btnBaseClear
        '
        Me.btnBaseClear.Location = New System.Drawing.Point(80, 48)
        Me.btnBaseClear.Name = "btnBaseClear"
        Me.btnBaseClear.Size = New System.Drawing.Size(75, 23)
        Me.btnBaseClear.TabIndex = 2
        Me.btnBaseClear.Text = "Очистить"
        Me.btnBaseClear.UseVisualStyleBackColor = True
        '
        'lblBaseLoadedValue
        '
        Me.lblBaseLoadedValue.AutoSize = True
        Me.lblBaseLoadedValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblBaseLoadedValue.ForeColor = System.Drawing.Color.Red
        Me.lblBaseLoadedValue.Location = New System.Drawing.Point(148, 32)
        Me.lblBaseLoadedValue.Name = "lblBaseLoadedValue"
        Me.lblBaseLoadedValue.Size = New System.Drawing.Size(88, 13)
        Me.lblBaseLoadedValue.TabIndex = 5
        Me.lblBaseLoadedValue.Text = "не загружено"
        '
        'btnBaseLoad
        '
        Me.btnBaseLoad.Location = New System.Drawing.Point(161, 48)
        Me.btnBaseLoad.Name = "btnBaseLoad"
        Me.btnBaseLoad.Size = New System.Drawing.Size(75, 23)
        Me.btnBaseLoad.TabIndex = 1
        Me.btnBaseLoad.Text = "Загрузить"
        Me.btnBaseLoad.UseVisualStyleBackColor = True
        '
        'lblBaseLoaded
        '
        Me.lblBaseLoaded.AutoSize = True
        Me.lblBaseLoaded.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblBaseLoaded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBaseLoaded.Location = New System.Drawing.Point(148, 16)
        Me.lblBaseLoaded.Name = "lblBaseLoaded"
        Me.lblBaseLoaded.Size = New System.Drawing.Size(88, 13)
        Me.lblBaseLoaded.TabIndex = 4
        Me.lblBaseLoaded.Text = "Изображение"
        '
        'lblBaseValueHeight
        '
        Me.lblBaseValueHeight.AutoSize = True
        Me.lblBaseValueHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblBaseValueHeight.Location = New System.Drawing.Point(71, 32)
        Me.lblBaseValueHeight.Name = "lblBaseValueHeight"
        Me.lblBaseValueHeight.Size = New System.Drawing.Size(27, 13)
        Me.lblBaseValueHeight.TabIndex = 3
        Me.lblBaseValueHeight.Text = "0px"
        '
        'lblBaseValueWidth
        '
        Me.lblBaseValueWidth.AutoSize = True
        Me.lblBaseValueWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblBaseValueWidth.Location = New System.Drawing.Point(71, 16)
        Me.lblBaseValueWidth.Name = "lblBaseValueWidth"
        Me.lblBaseValueWidth.Size = New System.Drawing.Size(27, 13)
        Me.lblBaseValueWidth.TabIndex = 2
        Me.lblBaseValueWidth.Text = "0px"
        '
        'lblBaseHeight
        '
        Me.lblBaseHeight.AutoSize = True
        Me.lblBaseHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblBaseHeight.Location = New System.Drawing.Point(9, 32)
        Me.lblBaseHeight.Name = "lblBaseHeight"
        Me.lblBaseHeight.Size = New System.Drawing.Size(55, 13)
        Me.lblBaseHeight.TabIndex = 1
        Me.lblBaseHeight.Text = "Высота:"
        '
        'lblBaseWidth
        '
        Me.lblBaseWidth.AutoSize = True
        Me.lblBaseWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblBaseWidth.Location = New System.Drawing.Point(9, 16)
        Me.lblBaseWidth.Name = "lblBaseWidth"
        Me.lblBaseWidth.Size = New System.Drawing.Size(56, 13)
        Me.lblBaseWidth.TabIndex = 0
        Me.lblBaseWidth.Text = "Ширина:"
        '
        'PageUserText
        '
        Me.PageUserText.Controls.Add(Me.gbTextOffsetSize)
        Me.PageUserText.Controls.Add(Me.gbTextColor)
        Me.PageUserText.Controls.Add(Me.gbTextLayer)
        Me.PageUserText.Location = New System.Drawing.Point(4, 22)
        Me.PageUserText.Name = "PageUserText"
        Me.PageUserText.Padding = New System.Windows.Forms.Padding(3)
        Me.PageUserText.Size = New System.Drawing.Size(254, 280)
        Me.PageUserText.TabIndex = 4
        Me.PageUserText.Text = "Надпись"
        Me.PageUserText.UseVisualStyleBackColor = True
        '
        'gbTextOffsetSize
        '
        Me.gbTextOffsetSize.Controls.Add(Me.lblTextHeightValue)
        Me.gbTextOffsetSize.Controls.Add(Me.lblTextWidthHeight)
        Me.gbTextOffsetSize.Controls.Add(Me.tbTextHeight)
        Me.gbTextOffsetSize.Controls.Add(Me.lblTextWidthValue)
        Me.gbTextOffsetSize.Controls.Add(Me.lblTextWidth)
        Me.gbTextOffsetSize.Controls.Add(Me.tbTextWidth)
        Me.gbTextOffsetSize.Controls.Add(Me.lblTextOffsetYValue)
        Me.gbTextOffsetSize.Controls.Add(Me.lblTextOffsetXValue)
        Me.gbTextOffsetSize.Controls.Add(Me.lblTextOffsetY)
        Me.gbTextOffsetSize.Controls.Add(Me.tbTextOffsetY)
        Me.gbTextOffsetSize.Controls.Add(Me.lblTextOffsetX)
        Me.gbTextOffsetSize.Controls.Add(Me.tbTextOffsetX)
        Me.gbTextOffsetSize.Location = New System.Drawing.Point(6, 181)
        Me.gbTextOffsetSize.Name = "gbTextOffsetSize"
        Me.gbTextOffsetSize.Size = New System.Drawing.Size(242, 82)
        Me.gbTextOffsetSize.TabIndex = 26
        Me.gbTextOffsetSize.TabStop = False
        Me.gbTextOffsetSize.Text = "Смещение и размер поля для вывода"
        '
        'lblTextHeightValue
        '
        Me.lblTextHeightValue.AutoSize = True
        Me.lblTextHeightValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTextHeightValue.Location = New System.Drawing.Point(71, 64)
        Me.lblTextHeightValue.Name = "lblTextHeightValue"
        Me.lblTextHeightValue.Size = New System.Drawing.Size(21, 13)
        Me.lblTextHeightValue.TabIndex = 11
        Me.lblTextHeightValue.Text = "16"
        '
        'lblTextWidthHeight
        '
        Me.lblTextWidthHeight.AutoSize = True
        Me.lblTextWidthHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTextWidthHeight.Location = New System.Drawing.Point(9, 64)
        Me.lblTextWidthHeight.Name = "lblTextWidthHeight"
        Me.lblTextWidthHeight.Size = New System.Drawing.Size(55, 13)
        Me.lblTextWidthHeight.TabIndex = 10
        Me.lblTextWidthHeight.Text = "Высота:"
        '
        'tbTextHeight
        '
        Me.tbTextHeight.AutoSize = False
        Me.tbTextHeight.LargeChange = 1
        Me.tbTextHeight.Location = New System.Drawing.Point(101, 61)
        Me.tbTextHeight.Maximum = 255
        Me.tbTextHeight.Minimum = 1
        Me.tbTextHeight.Name = "tbTextHeight"
        Me.tbTextHeight.Size = New System.Drawing.Size(135, 16)
        Me.tbTextHeight.TabIndex = 9
        Me.tbTextHeight.TickFrequency = 10
        Me.tbTextHeight.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbTextHeight.Value = 16
        '
        'lblTextWidthValue
        '
        Me.lblTextWidthValue.AutoSize = True
        Me.lblTextWidthValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTextWidthValue.Location = New System.Drawing.Point(71, 48)
        Me.lblTextWidthValue.Name = "lblTextWidthValue"
        Me.lblTextWidthValue.Size = New System.Drawing.Size(21, 13)
        Me.lblTextWidthValue.TabIndex = 8
        Me.lblTextWidthValue.Text = "50"
        '
        'lblTextWidth
        '
        Me.lblTextWidth.AutoSize = True
        Me.lblTextWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTextWidth.Location = New System.Drawing.Point(9, 48)
        Me.lblTextWidth.Name = "lblTextWidth"
        Me.lblTextWidth.Size = New System.Drawing.Size(56, 13)
        Me.lblTextWidth.TabIndex = 7
        Me.lblTextWidth.Text = "Ширина:"
        '
        'tbTextWidth
        '
        Me.tbTextWidth.AutoSize = False
        Me.tbTextWidth.LargeChange = 1
        Me.tbTextWidth.Location = New System.Drawing.Point(101, 45)
        Me.tbTextWidth.Maximum = 255
        Me.tbTextWidth.Minimum = 1
        Me.tbTextWidth.Name = "tbTextWidth"
        Me.tbTextWidth.Size = New System.Drawing.Size(135, 16)
        Me.tbTextWidth.TabIndex = 6
        Me.tbTextWidth.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbTextWidth.Value = 50
        '
        'lblTextOffsetYValue
        '
        Me.lblTextOffsetYValue.AutoSize = True
        Me.lblTextOffsetYValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTextOffsetYValue.Location = New System.Drawing.Point(71, 32)
        Me.lblTextOffsetYValue.Name = "lblTextOffsetYValue"
        Me.lblTextOffsetYValue.Size = New System.Drawing.Size(21, 13)
        Me.lblTextOffsetYValue.TabIndex = 5
        Me.lblTextOffsetYValue.Text = "35"
        '
        'lblTextOffsetXValue
        '
        Me.lblTextOffsetXValue.AutoSize = True
        Me.lblTextOffsetXValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTextOffsetXValue.Location = New System.Drawing.Point(71, 16)
        Me.lblTextOffsetXValue.Name = "lblTextOffsetXValue"
        Me.lblTextOffsetXValue.Size = New System.Drawing.Size(14, 13)
        Me.lblTextOffsetXValue.TabIndex = 4
        Me.lblTextOffsetXValue.Text = "0"
        '
        'lblTextOffsetY
        '
        Me.lblTextOffsetY.AutoSize = True
        Me.lblTextOffsetY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTextOffsetY.Location = New System.Drawing.Point(9, 32)
        Me.lblTextOffsetY.Name = "lblTextOffsetY"
        Me.lblTextOffsetY.Size = New System.Drawing.Size(39, 13)
        Me.lblTextOffsetY.TabIndex = 3
        Me.lblTextOffsetY.Text = "Верх:"
        '
        'tbTextOffsetY
        '
        Me.tbTextOffsetY.AutoSize = False
        Me.tbTextOffsetY.LargeChange = 1
        Me.tbTextOffsetY.Location = New System.Drawing.Point(101, 29)
        Me.tbTextOffsetY.Maximum = 125
        Me.tbTextOffsetY.Minimum = -125
        Me.tbTextOffsetY.Name = "tbTextOffsetY"
        Me.tbTextOffsetY.Size = New System.Drawing.Size(135, 16)
        Me.tbTextOffsetY.TabIndex = 2
        Me.tbTextOffsetY.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbTextOffsetY.Value = 35
        '
        'lblTextOffsetX
        '
        Me.lblTextOffsetX.AutoSize = True
        Me.lblTextOffsetX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTextOffsetX.Location = New System.Drawing.Point(9, 16)
        Me.lblTextOffsetX.Name = "lblTextOffsetX"
        Me.lblTextOffsetX.Size = New System.Drawing.Size(41, 13)
        Me.lblTextOffsetX.TabIndex = 1
        Me.lblTextOffsetX.Text = "Лево:"
        '
        'tbTextOffsetX
        '
        Me.tbTextOffsetX.AutoSize = False
        Me.tbTextOffsetX.LargeChange = 1
        Me.tbTextOffsetX.Location = New System.Drawing.Point(101, 13)
        Me.tbTextOffsetX.Maximum = 125
        Me.tbTextOffsetX.Minimum = -125
        Me.tbTextOffsetX.Name = "tbTextOffsetX"
        Me.tbTextOffsetX.Size = New System.Drawing.Size(135, 16)
        Me.tbTextOffsetX.TabIndex = 0
        Me.tbTextOffsetX.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'gbTextColor
        '
        Me.gbTextColor.Controls.Add(Me.lblTextSample)
        Me.gbTextColor.Controls.Add(Me.btnSelectTextFont)
        Me.gbTextColor.Controls.Add(Me.cmbTextAlign)
        Me.gbTextColor.Controls.Add(Me.txtTextSample)
        Me.gbTextColor.Controls.Add(Me.lblTextAlign)
        Me.gbTextColor.Controls.Add(Me.pbTextColorValue)
        Me.gbTextColor.Controls.Add(Me.lblTextOpacityValue)
        Me.gbTextColor.Controls.Add(Me.tbTextOpacity)
        Me.gbTextColor.Controls.Add(Me.lblTextOpacity)
        Me.gbTextColor.Controls.Add(Me.lblTextColor)
        Me.gbTextColor.Location = New System.Drawing.Point(6, 57)
        Me.gbTextColor.Name = "gbTextColor"
        Me.gbTextColor.Size = New System.Drawing.Size(242, 118)
        Me.gbTextColor.TabIndex = 25
        Me.gbTextColor.TabStop = False
        Me.gbTextColor.Text = "Цвет и Шрифт"
        '
        'lblTextSample
        '
        Me.lblTextSample.AutoSize = True
        Me.lblTextSample.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTextSample.Location = New System.Drawing.Point(11, 92)
        Me.lblTextSample.Name = "lblTextSample"
        Me.lblTextSample.Size = New System.Drawing.Size(57, 13)
        Me.lblTextSample.TabIndex = 28
        Me.lblTextSample.Text = "Пример:"
        '
        'btnSelectTextFont
        '
        Me.btnSelectTextFont.Location = New System.Drawing.Point(141, 60)
        Me.btnSelectTextFont.Name = "btnSelectTextFont"
        Me.btnSelectTextFont.Size = New System.Drawing.Size(95, 23)
        Me.btnSelectTextFont.TabIndex = 14
        Me.btnSelectTextFont.Text = "Шрифт..."
        Me.btnSelectTextFont.UseVisualStyleBackColor = True
        '
        'cmbTextAlign
        '
        Me.cmbTextAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTextAlign.FormattingEnabled = True
        Me.cmbTextAlign.Items.AddRange(New Object() {"0 - Лево", "1 - Центр", "2 - Право"})
        Me.cmbTextAlign.Location = New System.Drawing.Point(12, 62)
        Me.cmbTextAlign.Name = "cmbTextAlign"
        Me.cmbTextAlign.Size = New System.Drawing.Size(123, 21)
        Me.cmbTextAlign.TabIndex = 13
        '
        'txtTextSample
        '
        Me.txtTextSample.Location = New System.Drawing.Point(74, 89)
        Me.txtTextSample.Name = "txtTextSample"
        Me.txtTextSample.Size = New System.Drawing.Size(162, 20)
        Me.txtTextSample.TabIndex = 27
        Me.txtTextSample.Text = "AClock"
        '
        'lblTextAlign
        '
        Me.lblTextAlign.AutoSize = True
        Me.lblTextAlign.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTextAlign.Location = New System.Drawing.Point(9, 46)
        Me.lblTextAlign.Name = "lblTextAlign"
        Me.lblTextAlign.Size = New System.Drawing.Size(98, 13)
        Me.lblTextAlign.TabIndex = 12
        Me.lblTextAlign.Text = "Выравнивание:"
        '
        'pbTextColorValue
        '
        Me.pbTextColorValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pbTextColorValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbTextColorValue.Location = New System.Drawing.Point(141, 14)
        Me.pbTextColorValue.Name = "pbTextColorValue"
        Me.pbTextColorValue.Size = New System.Drawing.Size(95, 11)
        Me.pbTextColorValue.TabIndex = 11
        Me.pbTextColorValue.TabStop = False
        '
        'lblTextOpacityValue
        '
        Me.lblTextOpacityValue.AutoSize = True
        Me.lblTextOpacityValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTextOpacityValue.Location = New System.Drawing.Point(107, 30)
        Me.lblTextOpacityValue.Name = "lblTextOpacityValue"
        Me.lblTextOpacityValue.Size = New System.Drawing.Size(28, 13)
        Me.lblTextOpacityValue.TabIndex = 9
        Me.lblTextOpacityValue.Text = "255"
        '
        'tbTextOpacity
        '
        Me.tbTextOpacity.AutoSize = False
        Me.tbTextOpacity.LargeChange = 1
        Me.tbTextOpacity.Location = New System.Drawing.Point(141, 27)
        Me.tbTextOpacity.Maximum = 255
        Me.tbTextOpacity.Name = "tbTextOpacity"
        Me.tbTextOpacity.Size = New System.Drawing.Size(95, 16)
        Me.tbTextOpacity.TabIndex = 7
        Me.tbTextOpacity.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbTextOpacity.Value = 255
        '
        'lblTextOpacity
        '
        Me.lblTextOpacity.AutoSize = True
        Me.lblTextOpacity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTextOpacity.Location = New System.Drawing.Point(9, 30)
        Me.lblTextOpacity.Name = "lblTextOpacity"
        Me.lblTextOpacity.Size = New System.Drawing.Size(95, 13)
        Me.lblTextOpacity.TabIndex = 2
        Me.lblTextOpacity.Text = "Прозрачность:"
        '
        'lblTextColor
        '
        Me.lblTextColor.AutoSize = True
        Me.lblTextColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblTextColor.Location = New System.Drawing.Point(9, 14)
        Me.lblTextColor.Name = "lblTextColor"
        Me.lblTextColor.Size = New System.Drawing.Size(40, 13)
        Me.lblTextColor.TabIndex = 1
        Me.lblTextColor.Text = "Цвет:"
        '
        'gbTextLayer
        '
        Me.gbTextLayer.Controls.Add(Me.chkTextVisibleGrid)
        Me.gbTextLayer.Controls.Add(Me.chkTextVisibleLayer)
        Me.gbTextLayer.Location = New System.Drawing.Point(6, 6)
        Me.gbTextLayer.Name = "gbTextLayer"
        Me.gbTextLayer.Size = New System.Drawing.Size(242, 45)
        Me.gbTextLayer.TabIndex = 5
        Me.gbTextLayer.TabStop = False
        Me.gbTextLayer.Text = "Слой"
        '
        'chkTextVisibleGrid
        '
        Me.chkTextVisibleGrid.AutoSize = True
        Me.chkTextVisibleGrid.Location = New System.Drawing.Point(114, 19)
        Me.chkTextVisibleGrid.Name = "chkTextVisibleGrid"
        Me.chkTextVisibleGrid.Size = New System.Drawing.Size(70, 17)
        Me.chkTextVisibleGrid.TabIndex = 1
        Me.chkTextVisibleGrid.Text = "Решетка"
        Me.chkTextVisibleGrid.UseVisualStyleBackColor = True
        '
        'chkTextVisibleLayer
        '
        Me.chkTextVisibleLayer.AutoSize = True
        Me.chkTextVisibleLayer.Checked = True
        Me.chkTextVisibleLayer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTextVisibleLayer.Location = New System.Drawing.Point(6, 19)
        Me.chkTextVisibleLayer.Name = "chkTextVisibleLayer"
        Me.chkTextVisibleLayer.Size = New System.Drawing.Size(102, 17)
        Me.chkTextVisibleLayer.TabIndex = 0
        Me.chkTextVisibleLayer.Text = "Показать слой"
        Me.chkTextVisibleLayer.UseVisualStyleBackColor = True
        '
        'PageDate
        '
        Me.PageDate.Controls.Add(Me.gbDateOffsetSize)
        Me.PageDate.Controls.Add(Me.gbDateColor)
        Me.PageDate.Controls.Add(Me.gbDateLayer)
        Me.PageDate.Location = New System.Drawing.Point(4, 22)
        Me.PageDate.Name = "PageDate"
        Me.PageDate.Padding = New System.Windows.Forms.Padding(3)
        Me.PageDate.Size = New System.Drawing.Size(254, 280)
        Me.PageDate.TabIndex = 3
        Me.PageDate.Text = "Дата"
        Me.PageDate.UseVisualStyleBackColor = True
        '
        'gbDateOffsetSize
        '
        Me.gbDateOffsetSize.Controls.Add(Me.lblDateHeightValue)
        Me.gbDateOffsetSize.Controls.Add(Me.lblDateHeight)
        Me.gbDateOffsetSize.Controls.Add(Me.tbDateHeight)
        Me.gbDateOffsetSize.Controls.Add(Me.lblDateWidthValue)
        Me.gbDateOffsetSize.Controls.Add(Me.lblDateWidth)
        Me.gbDateOffsetSize.Controls.Add(Me.tbDateWidth)
        Me.gbDateOffsetSize.Controls.Add(Me.lblDateOffsetYValue)
        Me.gbDateOffsetSize.Controls.Add(Me.lblDateOffsetXValue)
        Me.gbDateOffsetSize.Controls.Add(Me.lblDateOffsetY)
        Me.gbDateOffsetSize.Controls.Add(Me.tbDateOffsetY)
        Me.gbDateOffsetSize.Controls.Add(Me.lblDateOffsetX)
        Me.gbDateOffsetSize.Controls.Add(Me.tbDateOffsetX)
        Me.gbDateOffsetSize.Location = New System.Drawing.Point(6, 181)
        Me.gbDateOffsetSize.Name = "gbDateOffsetSize"
        Me.gbDateOffsetSize.Size = New System.Drawing.Size(242, 82)
        Me.gbDateOffsetSize.TabIndex = 29
        Me.gbDateOffsetSize.TabStop = False
        Me.gbDateOffsetSize.Text = "Смещение и размер поля для вывода"
        '
        'lblDateHeightValue
        '
        Me.lblDateHeightValue.AutoSize = True
        Me.lblDateHeightValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDateHeightValue.Location = New System.Drawing.Point(71, 64)
        Me.lblDateHeightValue.Name = "lblDateHeightValue"
        Me.lblDateHeightValue.Size = New System.Drawing.Size(21, 13)
        Me.lblDateHeightValue.TabIndex = 11
        Me.lblDateHeightValue.Text = "16"
        '
        'lblDateHeight
        '
        Me.lblDateHeight.AutoSize = True
        Me.lblDateHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDateHeight.Location = New System.Drawing.Point(9, 64)
        Me.lblDateHeight.Name = "lblDateHeight"
        Me.lblDateHeight.Size = New System.Drawing.Size(55, 13)
        Me.lblDateHeight.TabIndex = 10
        Me.lblDateHeight.Text = "Высота:"
        '
        'tbDateHeight
        '
        Me.tbDateHeight.AutoSize = False
        Me.tbDateHeight.LargeChange = 1
        Me.tbDateHeight.Location = New System.Drawing.Point(101, 61)
        Me.tbDateHeight.Maximum = 255
        Me.tbDateHeight.Name = "tbDateHeight"
        Me.tbDateHeight.Size = New System.Drawing.Size(135, 16)
        Me.tbDateHeight.TabIndex = 9
        Me.tbDateHeight.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDateHeight.Value = 16
        '
        'lblDateWidthValue
        '
        Me.lblDateWidthValue.AutoSize = True
        Me.lblDateWidthValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDateWidthValue.Location = New System.Drawing.Point(71, 48)
        Me.lblDateWidthValue.Name = "lblDateWidthValue"
        Me.lblDateWidthValue.Size = New System.Drawing.Size(21, 13)
        Me.lblDateWidthValue.TabIndex = 8
        Me.lblDateWidthValue.Text = "20"
        '
        'lblDateWidth
        '
        Me.lblDateWidth.AutoSize = True
        Me.lblDateWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDateWidth.Location = New System.Drawing.Point(9, 48)
        Me.lblDateWidth.Name = "lblDateWidth"
        Me.lblDateWidth.Size = New System.Drawing.Size(56, 13)
        Me.lblDateWidth.TabIndex = 7
        Me.lblDateWidth.Text = "Ширина:"
        '
        'tbDateWidth
        '
        Me.tbDateWidth.AutoSize = False
        Me.tbDateWidth.LargeChange = 1
        Me.tbDateWidth.Location = New System.Drawing.Point(101, 45)
        Me.tbDateWidth.Maximum = 255
        Me.tbDateWidth.Name = "tbDateWidth"
        Me.tbDateWidth.Size = New System.Drawing.Size(135, 16)
        Me.tbDateWidth.TabIndex = 6
        Me.tbDateWidth.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDateWidth.Value = 20
        '
        'lblDateOffsetYValue
        '
        Me.lblDateOffsetYValue.AutoSize = True
        Me.lblDateOffsetYValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDateOffsetYValue.Location = New System.Drawing.Point(71, 32)
        Me.lblDateOffsetYValue.Name = "lblDateOffsetYValue"
        Me.lblDateOffsetYValue.Size = New System.Drawing.Size(14, 13)
        Me.lblDateOffsetYValue.TabIndex = 5
        Me.lblDateOffsetYValue.Text = "0"
        '
        'lblDateOffsetXValue
        '
        Me.lblDateOffsetXValue.AutoSize = True
        Me.lblDateOffsetXValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDateOffsetXValue.Location = New System.Drawing.Point(71, 16)
        Me.lblDateOffsetXValue.Name = "lblDateOffsetXValue"
        Me.lblDateOffsetXValue.Size = New System.Drawing.Size(21, 13)
        Me.lblDateOffsetXValue.TabIndex = 4
        Me.lblDateOffsetXValue.Text = "50"
        '
        'lblDateOffsetY
        '
        Me.lblDateOffsetY.AutoSize = True
        Me.lblDateOffsetY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDateOffsetY.Location = New System.Drawing.Point(9, 32)
        Me.lblDateOffsetY.Name = "lblDateOffsetY"
        Me.lblDateOffsetY.Size = New System.Drawing.Size(39, 13)
        Me.lblDateOffsetY.TabIndex = 3
        Me.lblDateOffsetY.Text = "Верх:"
        '
        'tbDateOffsetY
        '
        Me.tbDateOffsetY.AutoSize = False
        Me.tbDateOffsetY.LargeChange = 1
        Me.tbDateOffsetY.Location = New System.Drawing.Point(101, 29)
        Me.tbDateOffsetY.Maximum = 125
        Me.tbDateOffsetY.Minimum = -125
        Me.tbDateOffsetY.Name = "tbDateOffsetY"
        Me.tbDateOffsetY.Size = New System.Drawing.Size(135, 16)
        Me.tbDateOffsetY.TabIndex = 2
        Me.tbDateOffsetY.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lblDateOffsetX
        '
        Me.lblDateOffsetX.AutoSize = True
        Me.lblDateOffsetX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDateOffsetX.Location = New System.Drawing.Point(9, 16)
        Me.lblDateOffsetX.Name = "lblDateOffsetX"
        Me.lblDateOffsetX.Size = New System.Drawing.Size(41, 13)
        Me.lblDateOffsetX.TabIndex = 1
        Me.lblDateOffsetX.Text = "Лево:"
        '
        'tbDateOffsetX
        '
        Me.tbDateOffsetX.AutoSize = False
        Me.tbDateOffsetX.LargeChange = 1
        Me.tbDateOffsetX.Location = New System.Drawing.Point(101, 13)
        Me.tbDateOffsetX.Maximum = 125
        Me.tbDateOffsetX.Minimum = -125
        Me.tbDateOffsetX.Name = "tbDateOffsetX"
        Me.tbDateOffsetX.Size = New System.Drawing.Size(135, 16)
        Me.tbDateOffsetX.TabIndex = 0
        Me.tbDateOffsetX.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDateOffsetX.Value = 50
        '
        'gbDateColor
        '
        Me.gbDateColor.Controls.Add(Me.lblDateFormat)
        Me.gbDateColor.Controls.Add(Me.txtDateFormat)
        Me.gbDateColor.Controls.Add(Me.btnDateFont)
        Me.gbDateColor.Controls.Add(Me.cmbDateAlign)
        Me.gbDateColor.Controls.Add(Me.lblDateAlign)
        Me.gbDateColor.Controls.Add(Me.pbDateColorValue)
        Me.gbDateColor.Controls.Add(Me.lblDateOpacityValue)
        Me.gbDateColor.Controls.Add(Me.tbDateOpacity)
        Me.gbDateColor.Controls.Add(Me.lblDateOpacity)
        Me.gbDateColor.Controls.Add(Me.lblDateColor)
        Me.gbDateColor.Location = New System.Drawing.Point(6, 57)
        Me.gbDateColor.Name = "gbDateColor"
        Me.gbDateColor.Size = New System.Drawing.Size(242, 118)
        Me.gbDateColor.TabIndex = 26
        Me.gbDateColor.TabStop = False
        Me.gbDateColor.Text = "Цвет и Шрифт"
        '
        'lblDateFormat
        '
        Me.lblDateFormat.AutoSize = True
        Me.lblDateFormat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDateFormat.Location = New System.Drawing.Point(11, 92)
        Me.lblDateFormat.Name = "lblDateFormat"
        Me.lblDateFormat.Size = New System.Drawing.Size(59, 13)
        Me.lblDateFormat.TabIndex = 31
        Me.lblDateFormat.Text = "Формат:"
        '
        'txtDateFormat
        '
        Me.txtDateFormat.Location = New System.Drawing.Point(76, 89)
        Me.txtDateFormat.Name = "txtDateFormat"
        Me.txtDateFormat.Size = New System.Drawing.Size(160, 20)
        Me.txtDateFormat.TabIndex = 30
        Me.txtDateFormat.Text = "dd"
        '
        'btnDateFont
        '
        Me.btnDateFont.Location = New System.Drawing.Point(141, 60)
        Me.btnDateFont.Name = "btnDateFont"
        Me.btnDateFont.Size = New System.Drawing.Size(95, 23)
        Me.btnDateFont.TabIndex = 14
        Me.btnDateFont.Text = "Шрифт..."
        Me.btnDateFont.UseVisualStyleBackColor = True
        '
        'cmbDateAlign
        '
        Me.cmbDateAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDateAlign.FormattingEnabled = True
        Me.cmbDateAlign.Items.AddRange(New Object() {"0 - Лево", "1 - Центр", "2 - Право"})
        Me.cmbDateAlign.Location = New System.Drawing.Point(12, 62)
        Me.cmbDateAlign.Name = "cmbDateAlign"
        Me.cmbDateAlign.Size = New System.Drawing.Size(123, 21)
        Me.cmbDateAlign.TabIndex = 13
        '
        'lblDateAlign
        '
        Me.lblDateAlign.AutoSize = True
        Me.lblDateAlign.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDateAlign.Location = New System.Drawing.Point(9, 46)
        Me.lblDateAlign.Name = "lblDateAlign"
        Me.lblDateAlign.Size = New System.Drawing.Size(98, 13)
        Me.lblDateAlign.TabIndex = 12
        Me.lblDateAlign.Text = "Выравнивание:"
        '
        'pbDateColorValue
        '
        Me.pbDateColorValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pbDateColorValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbDateColorValue.Location = New System.Drawing.Point(141, 14)
        Me.pbDateColorValue.Name = "pbDateColorValue"
        Me.pbDateColorValue.Size = New System.Drawing.Size(95, 11)
        Me.pbDateColorValue.TabIndex = 11
        Me.pbDateColorValue.TabStop = False
        '
        'lblDateOpacityValue
        '
        Me.lblDateOpacityValue.AutoSize = True
        Me.lblDateOpacityValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDateOpacityValue.Location = New System.Drawing.Point(107, 30)
        Me.lblDateOpacityValue.Name = "lblDateOpacityValue"
        Me.lblDateOpacityValue.Size = New System.Drawing.Size(28, 13)
        Me.lblDateOpacityValue.TabIndex = 9
        Me.lblDateOpacityValue.Text = "255"
        '
        'tbDateOpacity
        '
        Me.tbDateOpacity.AutoSize = False
        Me.tbDateOpacity.LargeChange = 1
        Me.tbDateOpacity.Location = New System.Drawing.Point(141, 27)
        Me.tbDateOpacity.Maximum = 255
        Me.tbDateOpacity.Name = "tbDateOpacity"
        Me.tbDateOpacity.Size = New System.Drawing.Size(95, 16)
        Me.tbDateOpacity.TabIndex = 7
        Me.tbDateOpacity.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbDateOpacity.Value = 255
        '
        'lblDateOpacity
        '
        Me.lblDateOpacity.AutoSize = True
        Me.lblDateOpacity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDateOpacity.Location = New System.Drawing.Point(9, 30)
        Me.lblDateOpacity.Name = "lblDateOpacity"
        Me.lblDateOpacity.Size = New System.Drawing.Size(95, 13)
        Me.lblDateOpacity.TabIndex = 2
        Me.lblDateOpacity.Text = "Прозрачность:"
        '
        'lblDateColor
        '
        Me.lblDateColor.AutoSize = True
        Me.lblDateColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblDateColor.Location = New System.Drawing.Point(9, 14)
        Me.lblDateColor.Name = "lblDateColor"
        Me.lblDateColor.Size = New System.Drawing.Size(40, 13)
        Me.lblDateColor.TabIndex = 1
        Me.lblDateColor.Text = "Цвет:"
        '
        'gbDateLayer
        '
        Me.gbDateLayer.Controls.Add(Me.chkDateVisibleGrid)
        Me.gbDateLayer.Controls.Add(Me.chkDateVisibleLayer)
        Me.gbDateLayer.Location = New System.Drawing.Point(6, 6)
        Me.gbDateLayer.Name = "gbDateLayer"
        Me.gbDateLayer.Size = New System.Drawing.Size(242, 45)
        Me.gbDateLayer.TabIndex = 5
        Me.gbDateLayer.TabStop = False
        Me.gbDateLayer.Text = "Слой"
        '
        'chkDateVisibleGrid
        '
        Me.chkDateVisibleGrid.AutoSize = True
        Me.chkDateVisibleGrid.Location = New System.Drawing.Point(114, 19)
        Me.chkDateVisibleGrid.Name = "chkDateVisibleGrid"
        Me.chkDateVisibleGrid.Size = New System.Drawing.Size(70, 17)
        Me.chkDateVisibleGrid.TabIndex = 1
        Me.chkDateVisibleGrid.Text = "Решетка"
        Me.chkDateVisibleGrid.UseVisualStyleBackColor = True
        '
        'chkDateVisibleLayer
        '
        Me.chkDateVisibleLayer.AutoSize = True
        Me.chkDateVisibleLayer.Checked = True
        Me.chkDateVisibleLayer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDateVisibleLayer.Location = New System.Drawing.Point(6, 19)
        Me.chkDateVisibleLayer.Name = "chkDateVisibleLayer"
        Me.chkDateVisibleLayer.Size = New System.Drawing.Size(102, 17)
        Me.chkDateVisibleLayer.TabIndex = 0
        Me.chkDateVisibleLayer.Text = "Показать слой"
        Me.chkDateVisibleLayer.UseVisualStyleBackColor = True
        '
        'PageArrowHour
        '
        Me.PageArrowHour.Controls.Add(Me.tcHourLineImage)
        Me.PageArrowHour.Controls.Add(Me.gbHourOffset)
        Me.PageArrowHour.Controls.Add(Me.gbHourLayer)
        Me.PageArrowHour.Location = New System.Drawing.Point(4, 22)
        Me.PageArrowHour.Name = "PageArrowHour"
        Me.PageArrowHour.Padding = New System.Windows.Forms.Padding(3)
        Me.PageArrowHour.Size = New System.Drawing.Size(254, 280)
        Me.PageArrowHour.TabIndex = 6
        Me.PageArrowHour.Text = "Час"
        Me.PageArrowHour.UseVisualStyleBackColor = True
        '
        'tcHourLineImage
        '
        Me.tcHourLineImage.Controls.Add(Me.tpHourLine)
        Me.tcHourLineImage.Controls.Add(Me.tpHourImage)
        Me.tcHourLineImage.Location = New System.Drawing.Point(6, 57)
        Me.tcHourLineImage.Name = "tcHourLineImage"
        Me.tcHourLineImage.SelectedIndex = 0
        Me.tcHourLineImage.Size = New System.Drawing.Size(245, 100)
        Me.tcHourLineImage.TabIndex = 8
        '
        'tpHourLine
        '
        Me.tpHourLine.Controls.Add(Me.lblHourWidthValue)
        Me.tpHourLine.Controls.Add(Me.pbHourColorValue)
        Me.tpHourLine.Controls.Add(Me.tbHourWidth)
        Me.tpHourLine.Controls.Add(Me.lblHourColor)
        Me.tpHourLine.Controls.Add(Me.lblHourLenghtValue)
        Me.tpHourLine.Controls.Add(Me.lblHourOpacity)
        Me.tpHourLine.Controls.Add(Me.tbHourLenght)
        Me.tpHourLine.Controls.Add(Me.tbHourOpacity)
        Me.tpHourLine.Controls.Add(Me.lblHourWidth)
        Me.tpHourLine.Controls.Add(Me.lblHourOpacityValue)
        Me.tpHourLine.Controls.Add(Me.lblHourLenght)
        Me.tpHourLine.Location = New System.Drawing.Point(4, 22)
        Me.tpHourLine.Name = "tpHourLine"
        Me.tpHourLine.Padding = New System.Windows.Forms.Padding(3)
        Me.tpHourLine.Size = New System.Drawing.Size(237, 74)
        Me.tpHourLine.TabIndex = 0
        Me.tpHourLine.Text = "Линия"
        Me.tpHourLine.UseVisualStyleBackColor = True
        '
        'lblHourWidthValue
        '
        Me.lblHourWidthValue.AutoSize = True
        Me.lblHourWidthValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourWidthValue.Location = New System.Drawing.Point(102, 54)
        Me.lblHourWidthValue.Name = "lblHourWidthValue"
        Me.lblHourWidthValue.Size = New System.Drawing.Size(14, 13)
        Me.lblHourWidthValue.TabIndex = 17
        Me.lblHourWidthValue.Text = "4"
        '
        'pbHourColorValue
        '
        Me.pbHourColorValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pbHourColorValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbHourColorValue.Location = New System.Drawing.Point(136, 6)
        Me.pbHourColorValue.Name = "pbHourColorValue"
        Me.pbHourColorValue.Size = New System.Drawing.Size(95, 11)
        Me.pbHourColorValue.TabIndex = 11
        Me.pbHourColorValue.TabStop = False
        '
        'tbHourWidth
        '
        Me.tbHourWidth.AutoSize = False
        Me.tbHourWidth.LargeChange = 1
        Me.tbHourWidth.Location = New System.Drawing.Point(136, 51)
        Me.tbHourWidth.Maximum = 20
        Me.tbHourWidth.Name = "tbHourWidth"
        Me.tbHourWidth.Size = New System.Drawing.Size(95, 16)
        Me.tbHourWidth.TabIndex = 16
        Me.tbHourWidth.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbHourWidth.Value = 4
        '
        'lblHourColor
        '
        Me.lblHourColor.AutoSize = True
        Me.lblHourColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourColor.Location = New System.Drawing.Point(4, 6)
        Me.lblHourColor.Name = "lblHourColor"
        Me.lblHourColor.Size = New System.Drawing.Size(40, 13)
        Me.lblHourColor.TabIndex = 1
        Me.lblHourColor.Text = "Цвет:"
        '
        'lblHourLenghtValue
        '
        Me.lblHourLenghtValue.AutoSize = True
        Me.lblHourLenghtValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourLenghtValue.Location = New System.Drawing.Point(102, 38)
        Me.lblHourLenghtValue.Name = "lblHourLenghtValue"
        Me.lblHourLenghtValue.Size = New System.Drawing.Size(21, 13)
        Me.lblHourLenghtValue.TabIndex = 15
        Me.lblHourLenghtValue.Text = "67"
        '
        'lblHourOpacity
        '
        Me.lblHourOpacity.AutoSize = True
        Me.lblHourOpacity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourOpacity.Location = New System.Drawing.Point(4, 22)
        Me.lblHourOpacity.Name = "lblHourOpacity"
        Me.lblHourOpacity.Size = New System.Drawing.Size(95, 13)
        Me.lblHourOpacity.TabIndex = 2
        Me.lblHourOpacity.Text = "Прозрачность:"
        '
        'tbHourLenght
        '
        Me.tbHourLenght.AutoSize = False
        Me.tbHourLenght.LargeChange = 1
        Me.tbHourLenght.Location = New System.Drawing.Point(136, 35)
        Me.tbHourLenght.Maximum = 255
        Me.tbHourLenght.Name = "tbHourLenght"
        Me.tbHourLenght.Size = New System.Drawing.Size(95, 16)
        Me.tbHourLenght.TabIndex = 14
        Me.tbHourLenght.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbHourLenght.Value = 67
        '
        'tbHourOpacity
        '
        Me.tbHourOpacity.AutoSize = False
        Me.tbHourOpacity.LargeChange = 1
        Me.tbHourOpacity.Location = New System.Drawing.Point(136, 19)
        Me.tbHourOpacity.Maximum = 255
        Me.tbHourOpacity.Name = "tbHourOpacity"
        Me.tbHourOpacity.Size = New System.Drawing.Size(95, 16)
        Me.tbHourOpacity.TabIndex = 7
        Me.tbHourOpacity.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbHourOpacity.Value = 255
        '
        'lblHourWidth
        '
        Me.lblHourWidth.AutoSize = True
        Me.lblHourWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourWidth.Location = New System.Drawing.Point(4, 54)
        Me.lblHourWidth.Name = "lblHourWidth"
        Me.lblHourWidth.Size = New System.Drawing.Size(64, 13)
        Me.lblHourWidth.TabIndex = 13
        Me.lblHourWidth.Text = "Толщина:"
        '
        'lblHourOpacityValue
        '
        Me.lblHourOpacityValue.AutoSize = True
        Me.lblHourOpacityValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourOpacityValue.Location = New System.Drawing.Point(102, 22)
        Me.lblHourOpacityValue.Name = "lblHourOpacityValue"
        Me.lblHourOpacityValue.Size = New System.Drawing.Size(28, 13)
        Me.lblHourOpacityValue.TabIndex = 9
        Me.lblHourOpacityValue.Text = "255"
        '
        'lblHourLenght
        '
        Me.lblHourLenght.AutoSize = True
        Me.lblHourLenght.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourLenght.Location = New System.Drawing.Point(4, 38)
        Me.lblHourLenght.Name = "lblHourLenght"
        Me.lblHourLenght.Size = New System.Drawing.Size(49, 13)
        Me.lblHourLenght.TabIndex = 12
        Me.lblHourLenght.Text = "Длина:"
        '
        'tpHourImage
        '
        Me.tpHourImage.Controls.Add(Me.chkHourImgHide)
        Me.tpHourImage.Controls.Add(Me.lblHourImgHeightValue)
        Me.tpHourImage.Controls.Add(Me.lblHourImgWidthValue)
        Me.tpHourImage.Controls.Add(Me.lblHourImgHeight)
        Me.tpHourImage.Controls.Add(Me.lblHourImgWidth)
        Me.tpHourImage.Controls.Add(Me.btnHourImgClear)
        Me.tpHourImage.Controls.Add(Me.btnHourImgLoad)
        Me.tpHourImage.Controls.Add(Me.lblHourImgLoadedValue)
        Me.tpHourImage.Controls.Add(Me.lblHourImgLoaded)
        Me.tpHourImage.Location = New System.Drawing.Point(4, 22)
        Me.tpHourImage.Name = "tpHourImage"
        Me.tpHourImage.Padding = New System.Windows.Forms.Padding(3)
        Me.tpHourImage.Size = New System.Drawing.Size(237, 74)
        Me.tpHourImage.TabIndex = 1
        Me.tpHourImage.Text = "Картинка"
        Me.tpHourImage.UseVisualStyleBackColor = True
        '
        'chkHourImgHide
        '
        Me.chkHourImgHide.AutoSize = True
        Me.chkHourImgHide.Location = New System.Drawing.Point(9, 49)
        Me.chkHourImgHide.Name = "chkHourImgHide"
        Me.chkHourImgHide.Size = New System.Drawing.Size(64, 17)
        Me.chkHourImgHide.TabIndex = 15
        Me.chkHourImgHide.Text = "Скрыть"
        Me.chkHourImgHide.UseVisualStyleBackColor = True
        '
        'lblHourImgHeightValue
        '
        Me.lblHourImgHeightValue.AutoSize = True
        Me.lblHourImgHeightValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourImgHeightValue.Location = New System.Drawing.Point(68, 22)
        Me.lblHourImgHeightValue.Name = "lblHourImgHeightValue"
        Me.lblHourImgHeightValue.Size = New System.Drawing.Size(27, 13)
        Me.lblHourImgHeightValue.TabIndex = 14
        Me.lblHourImgHeightValue.Text = "0px"
        '
        'lblHourImgWidthValue
        '
        Me.lblHourImgWidthValue.AutoSize = True
        Me.lblHourImgWidthValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourImgWidthValue.Location = New System.Drawing.Point(68, 6)
        Me.lblHourImgWidthValue.Name = "lblHourImgWidthValue"
        Me.lblHourImgWidthValue.Size = New System.Drawing.Size(27, 13)
        Me.lblHourImgWidthValue.TabIndex = 13
        Me.lblHourImgWidthValue.Text = "0px"
        '
        'lblHourImgHeight
        '
        Me.lblHourImgHeight.AutoSize = True
        Me.lblHourImgHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourImgHeight.Location = New System.Drawing.Point(6, 22)
        Me.lblHourImgHeight.Name = "lblHourImgHeight"
        Me.lblHourImgHeight.Size = New System.Drawing.Size(55, 13)
        Me.lblHourImgHeight.TabIndex = 12
        Me.lblHourImgHeight.Text = "Высота:"
        '
        'lblHourImgWidth
        '
        Me.lblHourImgWidth.AutoSize = True
        Me.lblHourImgWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourImgWidth.Location = New System.Drawing.Point(6, 6)
        Me.lblHourImgWidth.Name = "lblHourImgWidth"
        Me.lblHourImgWidth.Size = New System.Drawing.Size(56, 13)
        Me.lblHourImgWidth.TabIndex = 11
        Me.lblHourImgWidth.Text = "Ширина:"
        '
        'btnHourImgClear
        '
        Me.btnHourImgClear.Location = New System.Drawing.Point(75, 45)
        Me.btnHourImgClear.Name = "btnHourImgClear"
        Me.btnHourImgClear.Size = New System.Drawing.Size(75, 23)
        Me.btnHourImgClear.TabIndex = 10
        Me.btnHourImgClear.Text = "Очистить"
        Me.btnHourImgClear.UseVisualStyleBackColor = True
        '
        'btnHourImgLoad
        '
        Me.btnHourImgLoad.Location = New System.Drawing.Point(156, 45)
        Me.btnHourImgLoad.Name = "btnHourImgLoad"
        Me.btnHourImgLoad.Size = New System.Drawing.Size(75, 23)
        Me.btnHourImgLoad.TabIndex = 9
        Me.btnHourImgLoad.Text = "Загрузить"
        Me.btnHourImgLoad.UseVisualStyleBackColor = True
        '
        'lblHourImgLoadedValue
        '
        Me.lblHourImgLoadedValue.AutoSize = True
        Me.lblHourImgLoadedValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourImgLoadedValue.ForeColor = System.Drawing.Color.Red
        Me.lblHourImgLoadedValue.Location = New System.Drawing.Point(143, 22)
        Me.lblHourImgLoadedValue.Name = "lblHourImgLoadedValue"
        Me.lblHourImgLoadedValue.Size = New System.Drawing.Size(88, 13)
        Me.lblHourImgLoadedValue.TabIndex = 7
        Me.lblHourImgLoadedValue.Text = "не загружено"
        '
        'lblHourImgLoaded
        '
        Me.lblHourImgLoaded.AutoSize = True
        Me.lblHourImgLoaded.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourImgLoaded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHourImgLoaded.Location = New System.Drawing.Point(143, 6)
        Me.lblHourImgLoaded.Name = "lblHourImgLoaded"
        Me.lblHourImgLoaded.Size = New System.Drawing.Size(88, 13)
        Me.lblHourImgLoaded.TabIndex = 6
        Me.lblHourImgLoaded.Text = "Изображение"
        '
        'gbHourOffset
        '
        Me.gbHourOffset.Controls.Add(Me.lblHourOffsetZValue)
        Me.gbHourOffset.Controls.Add(Me.tbHourRotate)
        Me.gbHourOffset.Controls.Add(Me.lblHourRotateValue)
        Me.gbHourOffset.Controls.Add(Me.lblHourOffsetZ)
        Me.gbHourOffset.Controls.Add(Me.tbHourOffsetZ)
        Me.gbHourOffset.Controls.Add(Me.lblHourOffsetYValue)
        Me.gbHourOffset.Controls.Add(Me.lblHourOffsetXValue)
        Me.gbHourOffset.Controls.Add(Me.lblHourRotate)
        Me.gbHourOffset.Controls.Add(Me.lblHourOffsetY)
        Me.gbHourOffset.Controls.Add(Me.tbHourOffsetY)
        Me.gbHourOffset.Controls.Add(Me.lblHourOffsetX)
        Me.gbHourOffset.Controls.Add(Me.tbHourOffsetX)
        Me.gbHourOffset.Location = New System.Drawing.Point(6, 163)
        Me.gbHourOffset.Name = "gbHourOffset"
        Me.gbHourOffset.Size = New System.Drawing.Size(242, 104)
        Me.gbHourOffset.TabIndex = 23
        Me.gbHourOffset.TabStop = False
        Me.gbHourOffset.Text = "Смещение"
        '
        'lblHourOffsetZValue
        '
        Me.lblHourOffsetZValue.AutoSize = True
        Me.lblHourOffsetZValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourOffsetZValue.Location = New System.Drawing.Point(34, 60)
        Me.lblHourOffsetZValue.Name = "lblHourOffsetZValue"
        Me.lblHourOffsetZValue.Size = New System.Drawing.Size(25, 13)
        Me.lblHourOffsetZValue.TabIndex = 8
        Me.lblHourOffsetZValue.Text = "-12"
        '
        'tbHourRotate
        '
        Me.tbHourRotate.AutoSize = False
        Me.tbHourRotate.LargeChange = 6
        Me.tbHourRotate.Location = New System.Drawing.Point(122, 79)
        Me.tbHourRotate.Maximum = 360
        Me.tbHourRotate.Name = "tbHourRotate"
        Me.tbHourRotate.Size = New System.Drawing.Size(111, 16)
        Me.tbHourRotate.SmallChange = 6
        Me.tbHourRotate.TabIndex = 21
        Me.tbHourRotate.TickFrequency = 6
        Me.tbHourRotate.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbHourRotate.Value = 300
        '
        'lblHourRotateValue
        '
        Me.lblHourRotateValue.AutoSize = True
        Me.lblHourRotateValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourRotateValue.Location = New System.Drawing.Point(88, 82)
        Me.lblHourRotateValue.Name = "lblHourRotateValue"
        Me.lblHourRotateValue.Size = New System.Drawing.Size(28, 13)
        Me.lblHourRotateValue.TabIndex = 22
        Me.lblHourRotateValue.Text = "300"
        '
        'lblHourOffsetZ
        '
        Me.lblHourOffsetZ.AutoSize = True
        Me.lblHourOffsetZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourOffsetZ.Location = New System.Drawing.Point(9, 60)
        Me.lblHourOffsetZ.Name = "lblHourOffsetZ"
        Me.lblHourOffsetZ.Size = New System.Drawing.Size(19, 13)
        Me.lblHourOffsetZ.TabIndex = 7
        Me.lblHourOffsetZ.Text = "Z:"
        '
        'tbHourOffsetZ
        '
        Me.tbHourOffsetZ.AutoSize = False
        Me.tbHourOffsetZ.LargeChange = 1
        Me.tbHourOffsetZ.Location = New System.Drawing.Point(67, 57)
        Me.tbHourOffsetZ.Maximum = 125
        Me.tbHourOffsetZ.Minimum = -125
        Me.tbHourOffsetZ.Name = "tbHourOffsetZ"
        Me.tbHourOffsetZ.Size = New System.Drawing.Size(169, 16)
        Me.tbHourOffsetZ.TabIndex = 6
        Me.tbHourOffsetZ.TickFrequency = 10
        Me.tbHourOffsetZ.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbHourOffsetZ.Value = -12
        '
        'lblHourOffsetYValue
        '
        Me.lblHourOffsetYValue.AutoSize = True
        Me.lblHourOffsetYValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourOffsetYValue.Location = New System.Drawing.Point(34, 38)
        Me.lblHourOffsetYValue.Name = "lblHourOffsetYValue"
        Me.lblHourOffsetYValue.Size = New System.Drawing.Size(14, 13)
        Me.lblHourOffsetYValue.TabIndex = 5
        Me.lblHourOffsetYValue.Text = "0"
        '
        'lblHourOffsetXValue
        '
        Me.lblHourOffsetXValue.AutoSize = True
        Me.lblHourOffsetXValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourOffsetXValue.Location = New System.Drawing.Point(34, 16)
        Me.lblHourOffsetXValue.Name = "lblHourOffsetXValue"
        Me.lblHourOffsetXValue.Size = New System.Drawing.Size(14, 13)
        Me.lblHourOffsetXValue.TabIndex = 4
        Me.lblHourOffsetXValue.Text = "0"
        '
        'lblHourRotate
        '
        Me.lblHourRotate.AutoSize = True
        Me.lblHourRotate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourRotate.Location = New System.Drawing.Point(9, 82)
        Me.lblHourRotate.Name = "lblHourRotate"
        Me.lblHourRotate.Size = New System.Drawing.Size(73, 13)
        Me.lblHourRotate.TabIndex = 19
        Me.lblHourRotate.Text = "Покрутить:"
        '
        'lblHourOffsetY
        '
        Me.lblHourOffsetY.AutoSize = True
        Me.lblHourOffsetY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourOffsetY.Location = New System.Drawing.Point(9, 38)
        Me.lblHourOffsetY.Name = "lblHourOffsetY"
        Me.lblHourOffsetY.Size = New System.Drawing.Size(19, 13)
        Me.lblHourOffsetY.TabIndex = 3
        Me.lblHourOffsetY.Text = "Y:"
        '
        'tbHourOffsetY
        '
        Me.tbHourOffsetY.AutoSize = False
        Me.tbHourOffsetY.LargeChange = 1
        Me.tbHourOffsetY.Location = New System.Drawing.Point(67, 35)
        Me.tbHourOffsetY.Maximum = 125
        Me.tbHourOffsetY.Minimum = -125
        Me.tbHourOffsetY.Name = "tbHourOffsetY"
        Me.tbHourOffsetY.Size = New System.Drawing.Size(169, 16)
        Me.tbHourOffsetY.TabIndex = 2
        Me.tbHourOffsetY.TickFrequency = 10
        Me.tbHourOffsetY.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lblHourOffsetX
        '
        Me.lblHourOffsetX.AutoSize = True
        Me.lblHourOffsetX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHourOffsetX.Location = New System.Drawing.Point(9, 16)
        Me.lblHourOffsetX.Name = "lblHourOffsetX"
        Me.lblHourOffsetX.Size = New System.Drawing.Size(19, 13)
        Me.lblHourOffsetX.TabIndex = 1
        Me.lblHourOffsetX.Text = "X:"
        '
        'tbHourOffsetX
        '
        Me.tbHourOffsetX.AutoSize = False
        Me.tbHourOffsetX.LargeChange = 1
        Me.tbHourOffsetX.Location = New System.Drawing.Point(67, 13)
        Me.tbHourOffsetX.Maximum = 125
        Me.tbHourOffsetX.Minimum = -125
        Me.tbHourOffsetX.Name = "tbHourOffsetX"
        Me.tbHourOffsetX.Size = New System.Drawing.Size(169, 16)
        Me.tbHourOffsetX.TabIndex = 0
        Me.tbHourOffsetX.TickFrequency = 10
        Me.tbHourOffsetX.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'gbHourLayer
        '
        Me.gbHourLayer.Controls.Add(Me.chkHourVisibleGrid)
        Me.gbHourLayer.Controls.Add(Me.chkHourVisibleLayer)
        Me.gbHourLayer.Location = New System.Drawing.Point(6, 6)
        Me.gbHourLayer.Name = "gbHourLayer"
        Me.gbHourLayer.Size = New System.Drawing.Size(242, 45)
        Me.gbHourLayer.TabIndex = 20
        Me.gbHourLayer.TabStop = False
        Me.gbHourLayer.Text = "Слой"
        '
        'chkHourVisibleGrid
        '
        Me.chkHourVisibleGrid.AutoSize = True
        Me.chkHourVisibleGrid.Location = New System.Drawing.Point(114, 19)
        Me.chkHourVisibleGrid.Name = "chkHourVisibleGrid"
        Me.chkHourVisibleGrid.Size = New System.Drawing.Size(93, 17)
        Me.chkHourVisibleGrid.TabIndex = 1
        Me.chkHourVisibleGrid.Text = "Пересечение"
        Me.chkHourVisibleGrid.UseVisualStyleBackColor = True
        '
        'chkHourVisibleLayer
        '
        Me.chkHourVisibleLayer.AutoSize = True
        Me.chkHourVisibleLayer.Checked = True
        Me.chkHourVisibleLayer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHourVisibleLayer.Location = New System.Drawing.Point(6, 19)
        Me.chkHourVisibleLayer.Name = "chkHourVisibleLayer"
        Me.chkHourVisibleLayer.Size = New System.Drawing.Size(102, 17)
        Me.chkHourVisibleLayer.TabIndex = 0
        Me.chkHourVisibleLayer.Text = "Показать слой"
        Me.chkHourVisibleLayer.UseVisualStyleBackColor = True
        '
        'PageArrowMinute
        '
        Me.PageArrowMinute.Controls.Add(Me.tcMinuteLineImage)
        Me.PageArrowMinute.Controls.Add(Me.gbMinuteOffset)
        Me.PageArrowMinute.Controls.Add(Me.gbMinuteLayer)
        Me.PageArrowMinute.Location = New System.Drawing.Point(4, 22)
        Me.PageArrowMinute.Name = "PageArrowMinute"
        Me.PageArrowMinute.Padding = New System.Windows.Forms.Padding(3)
        Me.PageArrowMinute.Size = New System.Drawing.Size(254, 280)
        Me.PageArrowMinute.TabIndex = 5
        Me.PageArrowMinute.Text = "Минута"
        Me.PageArrowMinute.UseVisualStyleBackColor = True
        '
        'tcMinuteLineImage
        '
        Me.tcMinuteLineImage.Controls.Add(Me.tpMinuteLine)
        Me.tcMinuteLineImage.Controls.Add(Me.tpMinuteImage)
        Me.tcMinuteLineImage.Location = New System.Drawing.Point(6, 57)
        Me.tcMinuteLineImage.Name = "tcMinuteLineImage"
        Me.tcMinuteLineImage.SelectedIndex = 0
        Me.tcMinuteLineImage.Size = New System.Drawing.Size(245, 100)
        Me.tcMinuteLineImage.TabIndex = 7
        '
        'tpMinuteLine
        '
        Me.tpMinuteLine.Controls.Add(Me.lblMinuteWidthValue)
        Me.tpMinuteLine.Controls.Add(Me.lblMinuteColor)
        Me.tpMinuteLine.Controls.Add(Me.tbMinuteWidth)
        Me.tpMinuteLine.Controls.Add(Me.lblMinuteOpacity)
        Me.tpMinuteLine.Controls.Add(Me.lblMinuteLenghtValue)
        Me.tpMinuteLine.Controls.Add(Me.tbMinuteOpacity)
        Me.tpMinuteLine.Controls.Add(Me.tbMinuteLenght)
        Me.tpMinuteLine.Controls.Add(Me.lblMinuteOpacityValue)
        Me.tpMinuteLine.Controls.Add(Me.lblMinuteWidth)
        Me.tpMinuteLine.Controls.Add(Me.pbMinuteColorValue)
        Me.tpMinuteLine.Controls.Add(Me.lblMinuteLenght)
        Me.tpMinuteLine.Location = New System.Drawing.Point(4, 22)
        Me.tpMinuteLine.Name = "tpMinuteLine"
        Me.tpMinuteLine.Padding = New System.Windows.Forms.Padding(3)
        Me.tpMinuteLine.Size = New System.Drawing.Size(237, 74)
        Me.tpMinuteLine.TabIndex = 0
        Me.tpMinuteLine.Text = "Линия"
        Me.tpMinuteLine.UseVisualStyleBackColor = True
        '
        'lblMinuteWidthValue
        '
        Me.lblMinuteWidthValue.AutoSize = True
        Me.lblMinuteWidthValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteWidthValue.Location = New System.Drawing.Point(102, 54)
        Me.lblMinuteWidthValue.Name = "lblMinuteWidthValue"
        Me.lblMinuteWidthValue.Size = New System.Drawing.Size(14, 13)
        Me.lblMinuteWidthValue.TabIndex = 17
        Me.lblMinuteWidthValue.Text = "3"
        '
        'lblMinuteColor
        '
        Me.lblMinuteColor.AutoSize = True
        Me.lblMinuteColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteColor.Location = New System.Drawing.Point(4, 6)
        Me.lblMinuteColor.Name = "lblMinuteColor"
        Me.lblMinuteColor.Size = New System.Drawing.Size(40, 13)
        Me.lblMinuteColor.TabIndex = 1
        Me.lblMinuteColor.Text = "Цвет:"
        '
        'tbMinuteWidth
        '
        Me.tbMinuteWidth.AutoSize = False
        Me.tbMinuteWidth.LargeChange = 1
        Me.tbMinuteWidth.Location = New System.Drawing.Point(136, 51)
        Me.tbMinuteWidth.Maximum = 20
        Me.tbMinuteWidth.Name = "tbMinuteWidth"
        Me.tbMinuteWidth.Size = New System.Drawing.Size(95, 16)
        Me.tbMinuteWidth.TabIndex = 16
        Me.tbMinuteWidth.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbMinuteWidth.Value = 3
        '
        'lblMinuteOpacity
        '
        Me.lblMinuteOpacity.AutoSize = True
        Me.lblMinuteOpacity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteOpacity.Location = New System.Drawing.Point(4, 22)
        Me.lblMinuteOpacity.Name = "lblMinuteOpacity"
        Me.lblMinuteOpacity.Size = New System.Drawing.Size(95, 13)
        Me.lblMinuteOpacity.TabIndex = 2
        Me.lblMinuteOpacity.Text = "Прозрачность:"
        '
        'lblMinuteLenghtValue
        '
        Me.lblMinuteLenghtValue.AutoSize = True
        Me.lblMinuteLenghtValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteLenghtValue.Location = New System.Drawing.Point(102, 38)
        Me.lblMinuteLenghtValue.Name = "lblMinuteLenghtValue"
        Me.lblMinuteLenghtValue.Size = New System.Drawing.Size(21, 13)
        Me.lblMinuteLenghtValue.TabIndex = 15
        Me.lblMinuteLenghtValue.Text = "85"
        '
        'tbMinuteOpacity
        '
        Me.tbMinuteOpacity.AutoSize = False
        Me.tbMinuteOpacity.LargeChange = 1
        Me.tbMinuteOpacity.Location = New System.Drawing.Point(136, 19)
        Me.tbMinuteOpacity.Maximum = 255
        Me.tbMinuteOpacity.Name = "tbMinuteOpacity"
        Me.tbMinuteOpacity.Size = New System.Drawing.Size(95, 16)
        Me.tbMinuteOpacity.TabIndex = 7
        Me.tbMinuteOpacity.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbMinuteOpacity.Value = 255
        '
        'tbMinuteLenght
        '
        Me.tbMinuteLenght.AutoSize = False
        Me.tbMinuteLenght.LargeChange = 1
        Me.tbMinuteLenght.Location = New System.Drawing.Point(136, 35)
        Me.tbMinuteLenght.Maximum = 255
        Me.tbMinuteLenght.Name = "tbMinuteLenght"
        Me.tbMinuteLenght.Size = New System.Drawing.Size(95, 16)
        Me.tbMinuteLenght.TabIndex = 14
        Me.tbMinuteLenght.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbMinuteLenght.Value = 85
        '
        'lblMinuteOpacityValue
        '
        Me.lblMinuteOpacityValue.AutoSize = True
        Me.lblMinuteOpacityValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteOpacityValue.Location = New System.Drawing.Point(102, 22)
        Me.lblMinuteOpacityValue.Name = "lblMinuteOpacityValue"
        Me.lblMinuteOpacityValue.Size = New System.Drawing.Size(28, 13)
        Me.lblMinuteOpacityValue.TabIndex = 9
        Me.lblMinuteOpacityValue.Text = "255"
        '
        'lblMinuteWidth
        '
        Me.lblMinuteWidth.AutoSize = True
        Me.lblMinuteWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteWidth.Location = New System.Drawing.Point(4, 54)
        Me.lblMinuteWidth.Name = "lblMinuteWidth"
        Me.lblMinuteWidth.Size = New System.Drawing.Size(64, 13)
        Me.lblMinuteWidth.TabIndex = 13
        Me.lblMinuteWidth.Text = "Толщина:"
        '
        'pbMinuteColorValue
        '
        Me.pbMinuteColorValue.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.pbMinuteColorValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbMinuteColorValue.Location = New System.Drawing.Point(136, 6)
        Me.pbMinuteColorValue.Name = "pbMinuteColorValue"
        Me.pbMinuteColorValue.Size = New System.Drawing.Size(95, 11)
        Me.pbMinuteColorValue.TabIndex = 11
        Me.pbMinuteColorValue.TabStop = False
        '
        'lblMinuteLenght
        '
        Me.lblMinuteLenght.AutoSize = True
        Me.lblMinuteLenght.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteLenght.Location = New System.Drawing.Point(4, 38)
        Me.lblMinuteLenght.Name = "lblMinuteLenght"
        Me.lblMinuteLenght.Size = New System.Drawing.Size(49, 13)
        Me.lblMinuteLenght.TabIndex = 12
        Me.lblMinuteLenght.Text = "Длина:"
        '
        'tpMinuteImage
        '
        Me.tpMinuteImage.Controls.Add(Me.chkMinuteImgHide)
        Me.tpMinuteImage.Controls.Add(Me.lblMinuteImgHeightValue)
        Me.tpMinuteImage.Controls.Add(Me.lblMinuteImgWidthValue)
        Me.tpMinuteImage.Controls.Add(Me.lblMinuteImgHeight)
        Me.tpMinuteImage.Controls.Add(Me.lblMinuteImgWidth)
        Me.tpMinuteImage.Controls.Add(Me.btnMinuteImgClear)
        Me.tpMinuteImage.Controls.Add(Me.btnMinuteImgLoad)
        Me.tpMinuteImage.Controls.Add(Me.lblMinuteImgLoadedValue)
        Me.tpMinuteImage.Controls.Add(Me.lblMinuteImgLoaded)
        Me.tpMinuteImage.Location = New System.Drawing.Point(4, 22)
        Me.tpMinuteImage.Name = "tpMinuteImage"
        Me.tpMinuteImage.Padding = New System.Windows.Forms.Padding(3)
        Me.tpMinuteImage.Size = New System.Drawing.Size(237, 74)
        Me.tpMinuteImage.TabIndex = 1
        Me.tpMinuteImage.Text = "Картинка"
        Me.tpMinuteImage.UseVisualStyleBackColor = True
        '
        'chkMinuteImgHide
        '
        Me.chkMinuteImgHide.AutoSize = True
        Me.chkMinuteImgHide.Location = New System.Drawing.Point(9, 49)
        Me.chkMinuteImgHide.Name = "chkMinuteImgHide"
        Me.chkMinuteImgHide.Size = New System.Drawing.Size(64, 17)
        Me.chkMinuteImgHide.TabIndex = 15
        Me.chkMinuteImgHide.Text = "Скрыть"
        Me.chkMinuteImgHide.UseVisualStyleBackColor = True
        '
        'lblMinuteImgHeightValue
        '
        Me.lblMinuteImgHeightValue.AutoSize = True
        Me.lblMinuteImgHeightValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteImgHeightValue.Location = New System.Drawing.Point(68, 22)
        Me.lblMinuteImgHeightValue.Name = "lblMinuteImgHeightValue"
        Me.lblMinuteImgHeightValue.Size = New System.Drawing.Size(27, 13)
        Me.lblMinuteImgHeightValue.TabIndex = 14
        Me.lblMinuteImgHeightValue.Text = "0px"
        '
        'lblMinuteImgWidthValue
        '
        Me.lblMinuteImgWidthValue.AutoSize = True
        Me.lblMinuteImgWidthValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteImgWidthValue.Location = New System.Drawing.Point(68, 6)
        Me.lblMinuteImgWidthValue.Name = "lblMinuteImgWidthValue"
        Me.lblMinuteImgWidthValue.Size = New System.Drawing.Size(27, 13)
        Me.lblMinuteImgWidthValue.TabIndex = 13
        Me.lblMinuteImgWidthValue.Text = "0px"
        '
        'lblMinuteImgHeight
        '
        Me.lblMinuteImgHeight.AutoSize = True
        Me.lblMinuteImgHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteImgHeight.Location = New System.Drawing.Point(6, 22)
        Me.lblMinuteImgHeight.Name = "lblMinuteImgHeight"
        Me.lblMinuteImgHeight.Size = New System.Drawing.Size(55, 13)
        Me.lblMinuteImgHeight.TabIndex = 12
        Me.lblMinuteImgHeight.Text = "Высота:"
        '
        'lblMinuteImgWidth
        '
        Me.lblMinuteImgWidth.AutoSize = True
        Me.lblMinuteImgWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteImgWidth.Location = New System.Drawing.Point(6, 6)
        Me.lblMinuteImgWidth.Name = "lblMinuteImgWidth"
        Me.lblMinuteImgWidth.Size = New System.Drawing.Size(56, 13)
        Me.lblMinuteImgWidth.TabIndex = 11
        Me.lblMinuteImgWidth.Text = "Ширина:"
        '
        'btnMinuteImgClear
        '
        Me.btnMinuteImgClear.Location = New System.Drawing.Point(75, 45)
        Me.btnMinuteImgClear.Name = "btnMinuteImgClear"
        Me.btnMinuteImgClear.Size = New System.Drawing.Size(75, 23)
        Me.btnMinuteImgClear.TabIndex = 10
        Me.btnMinuteImgClear.Text = "Очистить"
        Me.btnMinuteImgClear.UseVisualStyleBackColor = True
        '
        'btnMinuteImgLoad
        '
        Me.btnMinuteImgLoad.Location = New System.Drawing.Point(156, 45)
        Me.btnMinuteImgLoad.Name = "btnMinuteImgLoad"
        Me.btnMinuteImgLoad.Size = New System.Drawing.Size(75, 23)
        Me.btnMinuteImgLoad.TabIndex = 9
        Me.btnMinuteImgLoad.Text = "Загрузить"
        Me.btnMinuteImgLoad.UseVisualStyleBackColor = True
        '
        'lblMinuteImgLoadedValue
        '
        Me.lblMinuteImgLoadedValue.AutoSize = True
        Me.lblMinuteImgLoadedValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteImgLoadedValue.ForeColor = System.Drawing.Color.Red
        Me.lblMinuteImgLoadedValue.Location = New System.Drawing.Point(143, 22)
        Me.lblMinuteImgLoadedValue.Name = "lblMinuteImgLoadedValue"
        Me.lblMinuteImgLoadedValue.Size = New System.Drawing.Size(88, 13)
        Me.lblMinuteImgLoadedValue.TabIndex = 7
        Me.lblMinuteImgLoadedValue.Text = "не загружено"
        '
        'lblMinuteImgLoaded
        '
        Me.lblMinuteImgLoaded.AutoSize = True
        Me.lblMinuteImgLoaded.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteImgLoaded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMinuteImgLoaded.Location = New System.Drawing.Point(143, 6)
        Me.lblMinuteImgLoaded.Name = "lblMinuteImgLoaded"
        Me.lblMinuteImgLoaded.Size = New System.Drawing.Size(88, 13)
        Me.lblMinuteImgLoaded.TabIndex = 6
        Me.lblMinuteImgLoaded.Text = "Изображение"
        '
        'gbMinuteOffset
        '
        Me.gbMinuteOffset.Controls.Add(Me.lblMinuteOffsetZValue)
        Me.gbMinuteOffset.Controls.Add(Me.tbMinuteRotate)
        Me.gbMinuteOffset.Controls.Add(Me.lblMinuteOffsetZ)
        Me.gbMinuteOffset.Controls.Add(Me.lblMinuteRotateValue)
        Me.gbMinuteOffset.Controls.Add(Me.tbMinuteOffsetZ)
        Me.gbMinuteOffset.Controls.Add(Me.lblMinuteOffsetYValue)
        Me.gbMinuteOffset.Controls.Add(Me.lblMinuteOffsetXValue)
        Me.gbMinuteOffset.Controls.Add(Me.lblMinuteOffsetY)
        Me.gbMinuteOffset.Controls.Add(Me.lblMinuteRotate)
        Me.gbMinuteOffset.Controls.Add(Me.tbMinuteOffsetY)
        Me.gbMinuteOffset.Controls.Add(Me.lblMinuteOffsetX)
        Me.gbMinuteOffset.Controls.Add(Me.tbMinuteOffsetX)
        Me.gbMinuteOffset.Location = New System.Drawing.Point(6, 163)
        Me.gbMinuteOffset.Name = "gbMinuteOffset"
        Me.gbMinuteOffset.Size = New System.Drawing.Size(242, 104)
        Me.gbMinuteOffset.TabIndex = 17
        Me.gbMinuteOffset.TabStop = False
        Me.gbMinuteOffset.Text = "Смещение"
        '
        'lblMinuteOffsetZValue
        '
        Me.lblMinuteOffsetZValue.AutoSize = True
        Me.lblMinuteOffsetZValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteOffsetZValue.Location = New System.Drawing.Point(34, 60)
        Me.lblMinuteOffsetZValue.Name = "lblMinuteOffsetZValue"
        Me.lblMinuteOffsetZValue.Size = New System.Drawing.Size(25, 13)
        Me.lblMinuteOffsetZValue.TabIndex = 8
        Me.lblMinuteOffsetZValue.Text = "-15"
        '
        'tbMinuteRotate
        '
        Me.tbMinuteRotate.AutoSize = False
        Me.tbMinuteRotate.LargeChange = 6
        Me.tbMinuteRotate.Location = New System.Drawing.Point(122, 79)
        Me.tbMinuteRotate.Maximum = 360
        Me.tbMinuteRotate.Name = "tbMinuteRotate"
        Me.tbMinuteRotate.Size = New System.Drawing.Size(111, 16)
        Me.tbMinuteRotate.SmallChange = 6
        Me.tbMinuteRotate.TabIndex = 15
        Me.tbMinuteRotate.TickFrequency = 6
        Me.tbMinuteRotate.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbMinuteRotate.Value = 210
        '
        'lblMinuteOffsetZ
        '
        Me.lblMinuteOffsetZ.AutoSize = True
        Me.lblMinuteOffsetZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteOffsetZ.Location = New System.Drawing.Point(9, 60)
        Me.lblMinuteOffsetZ.Name = "lblMinuteOffsetZ"
        Me.lblMinuteOffsetZ.Size = New System.Drawing.Size(19, 13)
        Me.lblMinuteOffsetZ.TabIndex = 7
        Me.lblMinuteOffsetZ.Text = "Z:"
        '
        'lblMinuteRotateValue
        '
        Me.lblMinuteRotateValue.AutoSize = True
        Me.lblMinuteRotateValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteRotateValue.Location = New System.Drawing.Point(88, 82)
        Me.lblMinuteRotateValue.Name = "lblMinuteRotateValue"
        Me.lblMinuteRotateValue.Size = New System.Drawing.Size(28, 13)
        Me.lblMinuteRotateValue.TabIndex = 16
        Me.lblMinuteRotateValue.Text = "210"
        '
        'tbMinuteOffsetZ
        '
        Me.tbMinuteOffsetZ.AutoSize = False
        Me.tbMinuteOffsetZ.LargeChange = 1
        Me.tbMinuteOffsetZ.Location = New System.Drawing.Point(67, 57)
        Me.tbMinuteOffsetZ.Maximum = 125
        Me.tbMinuteOffsetZ.Minimum = -125
        Me.tbMinuteOffsetZ.Name = "tbMinuteOffsetZ"
        Me.tbMinuteOffsetZ.Size = New System.Drawing.Size(169, 16)
        Me.tbMinuteOffsetZ.TabIndex = 6
        Me.tbMinuteOffsetZ.TickFrequency = 10
        Me.tbMinuteOffsetZ.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbMinuteOffsetZ.Value = -15
        '
        'lblMinuteOffsetYValue
        '
        Me.lblMinuteOffsetYValue.AutoSize = True
        Me.lblMinuteOffsetYValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteOffsetYValue.Location = New System.Drawing.Point(34, 38)
        Me.lblMinuteOffsetYValue.Name = "lblMinuteOffsetYValue"
        Me.lblMinuteOffsetYValue.Size = New System.Drawing.Size(14, 13)
        Me.lblMinuteOffsetYValue.TabIndex = 5
        Me.lblMinuteOffsetYValue.Text = "0"
        '
        'lblMinuteOffsetXValue
        '
        Me.lblMinuteOffsetXValue.AutoSize = True
        Me.lblMinuteOffsetXValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteOffsetXValue.Location = New System.Drawing.Point(34, 16)
        Me.lblMinuteOffsetXValue.Name = "lblMinuteOffsetXValue"
        Me.lblMinuteOffsetXValue.Size = New System.Drawing.Size(14, 13)
        Me.lblMinuteOffsetXValue.TabIndex = 4
        Me.lblMinuteOffsetXValue.Text = "0"
        '
        'lblMinuteOffsetY
        '
        Me.lblMinuteOffsetY.AutoSize = True
        Me.lblMinuteOffsetY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteOffsetY.Location = New System.Drawing.Point(9, 38)
        Me.lblMinuteOffsetY.Name = "lblMinuteOffsetY"
        Me.lblMinuteOffsetY.Size = New System.Drawing.Size(19, 13)
        Me.lblMinuteOffsetY.TabIndex = 3
        Me.lblMinuteOffsetY.Text = "Y:"
        '
        'lblMinuteRotate
        '
        Me.lblMinuteRotate.AutoSize = True
        Me.lblMinuteRotate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteRotate.Location = New System.Drawing.Point(9, 82)
        Me.lblMinuteRotate.Name = "lblMinuteRotate"
        Me.lblMinuteRotate.Size = New System.Drawing.Size(73, 13)
        Me.lblMinuteRotate.TabIndex = 13
        Me.lblMinuteRotate.Text = "Покрутить:"
        '
        'tbMinuteOffsetY
        '
        Me.tbMinuteOffsetY.AutoSize = False
        Me.tbMinuteOffsetY.LargeChange = 1
        Me.tbMinuteOffsetY.Location = New System.Drawing.Point(67, 35)
        Me.tbMinuteOffsetY.Maximum = 125
        Me.tbMinuteOffsetY.Minimum = -125
        Me.tbMinuteOffsetY.Name = "tbMinuteOffsetY"
        Me.tbMinuteOffsetY.Size = New System.Drawing.Size(169, 16)
        Me.tbMinuteOffsetY.TabIndex = 2
        Me.tbMinuteOffsetY.TickFrequency = 10
        Me.tbMinuteOffsetY.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lblMinuteOffsetX
        '
        Me.lblMinuteOffsetX.AutoSize = True
        Me.lblMinuteOffsetX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMinuteOffsetX.Location = New System.Drawing.Point(9, 16)
        Me.lblMinuteOffsetX.Name = "lblMinuteOffsetX"
        Me.lblMinuteOffsetX.Size = New System.Drawing.Size(19, 13)
        Me.lblMinuteOffsetX.TabIndex = 1
        Me.lblMinuteOffsetX.Text = "X:"
        '
        'tbMinuteOffsetX
        '
        Me.tbMinuteOffsetX.AutoSize = False
        Me.tbMinuteOffsetX.LargeChange = 1
        Me.tbMinuteOffsetX.Location = New System.Drawing.Point(67, 13)
        Me.tbMinuteOffsetX.Maximum = 125
        Me.tbMinuteOffsetX.Minimum = -125
        Me.tbMinuteOffsetX.Name = "tbMinuteOffsetX"
        Me.tbMinuteOffsetX.Size = New System.Drawing.Size(169, 16)
        Me.tbMinuteOffsetX.TabIndex = 0
        Me.tbMinuteOffsetX.TickFrequency = 10
        Me.tbMinuteOffsetX.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'gbMinuteLayer
        '
        Me.gbMinuteLayer.Controls.Add(Me.chkMinuteVisibleGrid)
        Me.gbMinuteLayer.Controls.Add(Me.chkMinuteVisibleLayer)
        Me.gbMinuteLayer.Location = New System.Drawing.Point(6, 6)
        Me.gbMinuteLayer.Name = "gbMinuteLayer"
        Me.gbMinuteLayer.Size = New System.Drawing.Size(242, 45)
        Me.gbMinuteLayer.TabIndex = 14
        Me.gbMinuteLayer.TabStop = False
        Me.gbMinuteLayer.Text = "Слой"
        '
        'chkMinuteVisibleGrid
        '
        Me.chkMinuteVisibleGrid.AutoSize = True
        Me.chkMinuteVisibleGrid.Location = New System.Drawing.Point(114, 19)
        Me.chkMinuteVisibleGrid.Name = "chkMinuteVisibleGrid"
        Me.chkMinuteVisibleGrid.Size = New System.Drawing.Size(93, 17)
        Me.chkMinuteVisibleGrid.TabIndex = 1
        Me.chkMinuteVisibleGrid.Text = "Пересечение"
        Me.chkMinuteVisibleGrid.UseVisualStyleBackColor = True
        '
        'chkMinuteVisibleLayer
        '
        Me.chkMinuteVisibleLayer.AutoSize = True
        Me.chkMinuteVisibleLayer.Checked = True
        Me.chkMinuteVisibleLayer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMinuteVisibleLayer.Location = New System.Drawing.Point(6, 19)
        Me.chkMinuteVisibleLayer.Name = "chkMinuteVisibleLayer"
        Me.chkMinuteVisibleLayer.Size = New System.Drawing.Size(102, 17)
        Me.chkMinuteVisibleLayer.TabIndex = 0
        Me.chkMinuteVisibleLayer.Text = "Показать слой"
        Me.chkMinuteVisibleLayer.UseVisualStyleBackColor = True
        '
        'PageArrowSecond
        '
        Me.PageArrowSecond.Controls.Add(Me.gbSecondOffset)
        Me.PageArrowSecond.Controls.Add(Me.tcSecondLineImage)
        Me.PageArrowSecond.Controls.Add(Me.gbSecondLayer)
        Me.PageArrowSecond.Location = New System.Drawing.Point(4, 22)
        Me.PageArrowSecond.Name = "PageArrowSecond"
        Me.PageArrowSecond.Padding = New System.Windows.Forms.Padding(3)
        Me.PageArrowSecond.Size = New System.Drawing.Size(254, 280)
        Me.PageArrowSecond.TabIndex = 2
        Me.PageArrowSecond.Text = "Секунда"
        Me.PageArrowSecond.UseVisualStyleBackColor = True
        '
        'gbSecondOffset
        '
        Me.gbSecondOffset.Controls.Add(Me.lblSecondOffsetZValue)
        Me.gbSecondOffset.Controls.Add(Me.tbSecondRotate)
        Me.gbSecondOffset.Controls.Add(Me.lblSecondRotateValue)
        Me.gbSecondOffset.Controls.Add(Me.lblSecondOffsetZ)
        Me.gbSecondOffset.Controls.Add(Me.tbSecondOffsetZ)
        Me.gbSecondOffset.Controls.Add(Me.lblSecondOffsetYValue)
        Me.gbSecondOffset.Controls.Add(Me.lblSecondOffsetXValue)
        Me.gbSecondOffset.Controls.Add(Me.lblSecondRotate)
        Me.gbSecondOffset.Controls.Add(Me.lblSecondOffsetY)
        Me.gbSecondOffset.Controls.Add(Me.tbSecondOffsetY)
        Me.gbSecondOffset.Controls.Add(Me.lblSecondOffsetX)
        Me.gbSecondOffset.Controls.Add(Me.tbSecondOffsetX)
        Me.gbSecondOffset.Location = New System.Drawing.Point(6, 163)
        Me.gbSecondOffset.Name = "gbSecondOffset"
        Me.gbSecondOffset.Size = New System.Drawing.Size(242, 104)
        Me.gbSecondOffset.TabIndex = 11
        Me.gbSecondOffset.TabStop = False
        Me.gbSecondOffset.Text = "Смещение"
        '
        'lblSecondOffsetZValue
        '
        Me.lblSecondOffsetZValue.AutoSize = True
        Me.lblSecondOffsetZValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondOffsetZValue.Location = New System.Drawing.Point(34, 60)
        Me.lblSecondOffsetZValue.Name = "lblSecondOffsetZValue"
        Me.lblSecondOffsetZValue.Size = New System.Drawing.Size(25, 13)
        Me.lblSecondOffsetZValue.TabIndex = 8
        Me.lblSecondOffsetZValue.Text = "-20"
        '
        'tbSecondRotate
        '
        Me.tbSecondRotate.AutoSize = False
        Me.tbSecondRotate.LargeChange = 6
        Me.tbSecondRotate.Location = New System.Drawing.Point(122, 79)
        Me.tbSecondRotate.Maximum = 360
        Me.tbSecondRotate.Name = "tbSecondRotate"
        Me.tbSecondRotate.Size = New System.Drawing.Size(111, 16)
        Me.tbSecondRotate.SmallChange = 6
        Me.tbSecondRotate.TabIndex = 8
        Me.tbSecondRotate.TickFrequency = 6
        Me.tbSecondRotate.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbSecondRotate.Value = 45
        '
        'lblSecondRotateValue
        '
        Me.lblSecondRotateValue.AutoSize = True
        Me.lblSecondRotateValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondRotateValue.Location = New System.Drawing.Point(88, 82)
        Me.lblSecondRotateValue.Name = "lblSecondRotateValue"
        Me.lblSecondRotateValue.Size = New System.Drawing.Size(21, 13)
        Me.lblSecondRotateValue.TabIndex = 10
        Me.lblSecondRotateValue.Text = "45"
        '
        'lblSecondOffsetZ
        '
        Me.lblSecondOffsetZ.AutoSize = True
        Me.lblSecondOffsetZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondOffsetZ.Location = New System.Drawing.Point(9, 60)
        Me.lblSecondOffsetZ.Name = "lblSecondOffsetZ"
        Me.lblSecondOffsetZ.Size = New System.Drawing.Size(19, 13)
        Me.lblSecondOffsetZ.TabIndex = 7
        Me.lblSecondOffsetZ.Text = "Z:"
        '
        'tbSecondOffsetZ
        '
        Me.tbSecondOffsetZ.AutoSize = False
        Me.tbSecondOffsetZ.LargeChange = 1
        Me.tbSecondOffsetZ.Location = New System.Drawing.Point(67, 57)
        Me.tbSecondOffsetZ.Maximum = 125
        Me.tbSecondOffsetZ.Minimum = -125
        Me.tbSecondOffsetZ.Name = "tbSecondOffsetZ"
        Me.tbSecondOffsetZ.Size = New System.Drawing.Size(169, 16)
        Me.tbSecondOffsetZ.TabIndex = 6
        Me.tbSecondOffsetZ.TickFrequency = 10
        Me.tbSecondOffsetZ.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbSecondOffsetZ.Value = -20
        '
        'lblSecondOffsetYValue
        '
        Me.lblSecondOffsetYValue.AutoSize = True
        Me.lblSecondOffsetYValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondOffsetYValue.Location = New System.Drawing.Point(34, 38)
        Me.lblSecondOffsetYValue.Name = "lblSecondOffsetYValue"
        Me.lblSecondOffsetYValue.Size = New System.Drawing.Size(14, 13)
        Me.lblSecondOffsetYValue.TabIndex = 5
        Me.lblSecondOffsetYValue.Text = "0"
        '
        'lblSecondOffsetXValue
        '
        Me.lblSecondOffsetXValue.AutoSize = True
        Me.lblSecondOffsetXValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondOffsetXValue.Location = New System.Drawing.Point(34, 16)
        Me.lblSecondOffsetXValue.Name = "lblSecondOffsetXValue"
        Me.lblSecondOffsetXValue.Size = New System.Drawing.Size(14, 13)
        Me.lblSecondOffsetXValue.TabIndex = 4
        Me.lblSecondOffsetXValue.Text = "0"
        '
        'lblSecondRotate
        '
        Me.lblSecondRotate.AutoSize = True
        Me.lblSecondRotate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondRotate.Location = New System.Drawing.Point(9, 82)
        Me.lblSecondRotate.Name = "lblSecondRotate"
        Me.lblSecondRotate.Size = New System.Drawing.Size(73, 13)
        Me.lblSecondRotate.TabIndex = 3
        Me.lblSecondRotate.Text = "Покрутить:"
        '
        'lblSecondOffsetY
        '
        Me.lblSecondOffsetY.AutoSize = True
        Me.lblSecondOffsetY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondOffsetY.Location = New System.Drawing.Point(9, 38)
        Me.lblSecondOffsetY.Name = "lblSecondOffsetY"
        Me.lblSecondOffsetY.Size = New System.Drawing.Size(19, 13)
        Me.lblSecondOffsetY.TabIndex = 3
        Me.lblSecondOffsetY.Text = "Y:"
        '
        'tbSecondOffsetY
        '
        Me.tbSecondOffsetY.AutoSize = False
        Me.tbSecondOffsetY.LargeChange = 1
        Me.tbSecondOffsetY.Location = New System.Drawing.Point(67, 35)
        Me.tbSecondOffsetY.Maximum = 125
        Me.tbSecondOffsetY.Minimum = -125
        Me.tbSecondOffsetY.Name = "tbSecondOffsetY"
        Me.tbSecondOffsetY.Size = New System.Drawing.Size(169, 16)
        Me.tbSecondOffsetY.TabIndex = 2
        Me.tbSecondOffsetY.TickFrequency = 10
        Me.tbSecondOffsetY.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lblSecondOffsetX
        '
        Me.lblSecondOffsetX.AutoSize = True
        Me.lblSecondOffsetX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondOffsetX.Location = New System.Drawing.Point(9, 16)
        Me.lblSecondOffsetX.Name = "lblSecondOffsetX"
        Me.lblSecondOffsetX.Size = New System.Drawing.Size(19, 13)
        Me.lblSecondOffsetX.TabIndex = 1
        Me.lblSecondOffsetX.Text = "X:"
        '
        'tbSecondOffsetX
        '
        Me.tbSecondOffsetX.AutoSize = False
        Me.tbSecondOffsetX.LargeChange = 1
        Me.tbSecondOffsetX.Location = New System.Drawing.Point(67, 13)
        Me.tbSecondOffsetX.Maximum = 125
        Me.tbSecondOffsetX.Minimum = -125
        Me.tbSecondOffsetX.Name = "tbSecondOffsetX"
        Me.tbSecondOffsetX.Size = New System.Drawing.Size(169, 16)
        Me.tbSecondOffsetX.TabIndex = 0
        Me.tbSecondOffsetX.TickFrequency = 10
        Me.tbSecondOffsetX.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'tcSecondLineImage
        '
        Me.tcSecondLineImage.Controls.Add(Me.tpSecondLine)
        Me.tcSecondLineImage.Controls.Add(Me.tpSecondImage)
        Me.tcSecondLineImage.Location = New System.Drawing.Point(6, 57)
        Me.tcSecondLineImage.Name = "tcSecondLineImage"
        Me.tcSecondLineImage.SelectedIndex = 0
        Me.tcSecondLineImage.Size = New System.Drawing.Size(245, 100)
        Me.tcSecondLineImage.TabIndex = 6
        '
        'tpSecondLine
        '
        Me.tpSecondLine.Controls.Add(Me.lblSecondWidthValue)
        Me.tpSecondLine.Controls.Add(Me.lblSecondColor)
        Me.tpSecondLine.Controls.Add(Me.tbSecondWidth)
        Me.tpSecondLine.Controls.Add(Me.lblSecondOpacity)
        Me.tpSecondLine.Controls.Add(Me.lblSecondLenghtValue)
        Me.tpSecondLine.Controls.Add(Me.tbSecondOpacity)
        Me.tpSecondLine.Controls.Add(Me.tbSecondLenght)
        Me.tpSecondLine.Controls.Add(Me.lblSecondOpacityValue)
        Me.tpSecondLine.Controls.Add(Me.lblSecondWidth)
        Me.tpSecondLine.Controls.Add(Me.pbSecondColorValue)
        Me.tpSecondLine.Controls.Add(Me.lblSecondLenght)
        Me.tpSecondLine.Location = New System.Drawing.Point(4, 22)
        Me.tpSecondLine.Name = "tpSecondLine"
        Me.tpSecondLine.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSecondLine.Size = New System.Drawing.Size(237, 74)
        Me.tpSecondLine.TabIndex = 0
        Me.tpSecondLine.Text = "Линия"
        Me.tpSecondLine.UseVisualStyleBackColor = True
        '
        'lblSecondWidthValue
        '
        Me.lblSecondWidthValue.AutoSize = True
        Me.lblSecondWidthValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondWidthValue.Location = New System.Drawing.Point(102, 54)
        Me.lblSecondWidthValue.Name = "lblSecondWidthValue"
        Me.lblSecondWidthValue.Size = New System.Drawing.Size(14, 13)
        Me.lblSecondWidthValue.TabIndex = 17
        Me.lblSecondWidthValue.Text = "2"
        '
        'lblSecondColor
        '
        Me.lblSecondColor.AutoSize = True
        Me.lblSecondColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondColor.Location = New System.Drawing.Point(4, 6)
        Me.lblSecondColor.Name = "lblSecondColor"
        Me.lblSecondColor.Size = New System.Drawing.Size(40, 13)
        Me.lblSecondColor.TabIndex = 1
        Me.lblSecondColor.Text = "Цвет:"
        '
        'tbSecondWidth
        '
        Me.tbSecondWidth.AutoSize = False
        Me.tbSecondWidth.LargeChange = 1
        Me.tbSecondWidth.Location = New System.Drawing.Point(136, 51)
        Me.tbSecondWidth.Maximum = 20
        Me.tbSecondWidth.Name = "tbSecondWidth"
        Me.tbSecondWidth.Size = New System.Drawing.Size(95, 16)
        Me.tbSecondWidth.TabIndex = 16
        Me.tbSecondWidth.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbSecondWidth.Value = 2
        '
        'lblSecondOpacity
        '
        Me.lblSecondOpacity.AutoSize = True
        Me.lblSecondOpacity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondOpacity.Location = New System.Drawing.Point(4, 22)
        Me.lblSecondOpacity.Name = "lblSecondOpacity"
        Me.lblSecondOpacity.Size = New System.Drawing.Size(95, 13)
        Me.lblSecondOpacity.TabIndex = 2
        Me.lblSecondOpacity.Text = "Прозрачность:"
        '
        'lblSecondLenghtValue
        '
        Me.lblSecondLenghtValue.AutoSize = True
        Me.lblSecondLenghtValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondLenghtValue.Location = New System.Drawing.Point(102, 38)
        Me.lblSecondLenghtValue.Name = "lblSecondLenghtValue"
        Me.lblSecondLenghtValue.Size = New System.Drawing.Size(21, 13)
        Me.lblSecondLenghtValue.TabIndex = 15
        Me.lblSecondLenghtValue.Text = "95"
        '
        'tbSecondOpacity
        '
        Me.tbSecondOpacity.AutoSize = False
        Me.tbSecondOpacity.LargeChange = 1
        Me.tbSecondOpacity.Location = New System.Drawing.Point(136, 19)
        Me.tbSecondOpacity.Maximum = 255
        Me.tbSecondOpacity.Name = "tbSecondOpacity"
        Me.tbSecondOpacity.Size = New System.Drawing.Size(95, 16)
        Me.tbSecondOpacity.TabIndex = 7
        Me.tbSecondOpacity.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbSecondOpacity.Value = 255
        '
        'tbSecondLenght
        '
        Me.tbSecondLenght.AutoSize = False
        Me.tbSecondLenght.LargeChange = 1
        Me.tbSecondLenght.Location = New System.Drawing.Point(136, 35)
        Me.tbSecondLenght.Maximum = 255
        Me.tbSecondLenght.Name = "tbSecondLenght"
        Me.tbSecondLenght.Size = New System.Drawing.Size(95, 16)
        Me.tbSecondLenght.TabIndex = 14
        Me.tbSecondLenght.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbSecondLenght.Value = 95
        '
        'lblSecondOpacityValue
        '
        Me.lblSecondOpacityValue.AutoSize = True
        Me.lblSecondOpacityValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondOpacityValue.Location = New System.Drawing.Point(102, 22)
        Me.lblSecondOpacityValue.Name = "lblSecondOpacityValue"
        Me.lblSecondOpacityValue.Size = New System.Drawing.Size(28, 13)
        Me.lblSecondOpacityValue.TabIndex = 9
        Me.lblSecondOpacityValue.Text = "255"
        '
        'lblSecondWidth
        '
        Me.lblSecondWidth.AutoSize = True
        Me.lblSecondWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondWidth.Location = New System.Drawing.Point(4, 54)
        Me.lblSecondWidth.Name = "lblSecondWidth"
        Me.lblSecondWidth.Size = New System.Drawing.Size(64, 13)
        Me.lblSecondWidth.TabIndex = 13
        Me.lblSecondWidth.Text = "Толщина:"
        '
        'pbSecondColorValue
        '
        Me.pbSecondColorValue.BackColor = System.Drawing.Color.DarkRed
        Me.pbSecondColorValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbSecondColorValue.Location = New System.Drawing.Point(136, 6)
        Me.pbSecondColorValue.Name = "pbSecondColorValue"
        Me.pbSecondColorValue.Size = New System.Drawing.Size(95, 11)
        Me.pbSecondColorValue.TabIndex = 11
        Me.pbSecondColorValue.TabStop = False
        '
        'lblSecondLenght
        '
        Me.lblSecondLenght.AutoSize = True
        Me.lblSecondLenght.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondLenght.Location = New System.Drawing.Point(4, 38)
        Me.lblSecondLenght.Name = "lblSecondLenght"
        Me.lblSecondLenght.Size = New System.Drawing.Size(49, 13)
        Me.lblSecondLenght.TabIndex = 12
        Me.lblSecondLenght.Text = "Длина:"
        '
        'tpSecondImage
        '
        Me.tpSecondImage.Controls.Add(Me.chkSecondImgHide)
        Me.tpSecondImage.Controls.Add(Me.lblSecondImgHeightValue)
        Me.tpSecondImage.Controls.Add(Me.lblSecondImgWidthValue)
        Me.tpSecondImage.Controls.Add(Me.lblSecondImgHeight)
        Me.tpSecondImage.Controls.Add(Me.lblSecondImgWidth)
        Me.tpSecondImage.Controls.Add(Me.btnSecondImgClear)
        Me.tpSecondImage.Controls.Add(Me.btnSecondImgLoad)
        Me.tpSecondImage.Controls.Add(Me.lblSecondImgLoadedValue)
        Me.tpSecondImage.Controls.Add(Me.lblSecondImgLoaded)
        Me.tpSecondImage.Location = New System.Drawing.Point(4, 22)
        Me.tpSecondImage.Name = "tpSecondImage"
        Me.tpSecondImage.Padding = New System.Windows.Forms.Padding(3)
        Me.tpSecondImage.Size = New System.Drawing.Size(237, 74)
        Me.tpSecondImage.TabIndex = 1
        Me.tpSecondImage.Text = "Картинка"
        Me.tpSecondImage.UseVisualStyleBackColor = True
        '
        'chkSecondImgHide
        '
        Me.chkSecondImgHide.AutoSize = True
        Me.chkSecondImgHide.Location = New System.Drawing.Point(9, 49)
        Me.chkSecondImgHide.Name = "chkSecondImgHide"
        Me.chkSecondImgHide.Size = New System.Drawing.Size(64, 17)
        Me.chkSecondImgHide.TabIndex = 15
        Me.chkSecondImgHide.Text = "Скрыть"
        Me.chkSecondImgHide.UseVisualStyleBackColor = True
        '
        'lblSecondImgHeightValue
        '
        Me.lblSecondImgHeightValue.AutoSize = True
        Me.lblSecondImgHeightValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondImgHeightValue.Location = New System.Drawing.Point(68, 22)
        Me.lblSecondImgHeightValue.Name = "lblSecondImgHeightValue"
        Me.lblSecondImgHeightValue.Size = New System.Drawing.Size(27, 13)
        Me.lblSecondImgHeightValue.TabIndex = 14
        Me.lblSecondImgHeightValue.Text = "0px"
        '
        'lblSecondImgWidthValue
        '
        Me.lblSecondImgWidthValue.AutoSize = True
        Me.lblSecondImgWidthValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondImgWidthValue.Location = New System.Drawing.Point(68, 6)
        Me.lblSecondImgWidthValue.Name = "lblSecondImgWidthValue"
        Me.lblSecondImgWidthValue.Size = New System.Drawing.Size(27, 13)
        Me.lblSecondImgWidthValue.TabIndex = 13
        Me.lblSecondImgWidthValue.Text = "0px"
        '
        'lblSecondImgHeight
        '
        Me.lblSecondImgHeight.AutoSize = True
        Me.lblSecondImgHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondImgHeight.Location = New System.Drawing.Point(6, 22)
        Me.lblSecondImgHeight.Name = "lblSecondImgHeight"
        Me.lblSecondImgHeight.Size = New System.Drawing.Size(55, 13)
        Me.lblSecondImgHeight.TabIndex = 12
        Me.lblSecondImgHeight.Text = "Высота:"
        '
        'lblSecondImgWidth
        '
        Me.lblSecondImgWidth.AutoSize = True
        Me.lblSecondImgWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondImgWidth.Location = New System.Drawing.Point(6, 6)
        Me.lblSecondImgWidth.Name = "lblSecondImgWidth"
        Me.lblSecondImgWidth.Size = New System.Drawing.Size(56, 13)
        Me.lblSecondImgWidth.TabIndex = 11
        Me.lblSecondImgWidth.Text = "Ширина:"
        '
        'btnSecondImgClear
        '
        Me.btnSecondImgClear.Location = New System.Drawing.Point(75, 45)
        Me.btnSecondImgClear.Name = "btnSecondImgClear"
        Me.btnSecondImgClear.Size = New System.Drawing.Size(75, 23)
        Me.btnSecondImgClear.TabIndex = 10
        Me.btnSecondImgClear.Text = "Очистить"
        Me.btnSecondImgClear.UseVisualStyleBackColor = True
        '
        'btnSecondImgLoad
        '
        Me.btnSecondImgLoad.Location = New System.Drawing.Point(156, 45)
        Me.btnSecondImgLoad.Name = "btnSecondImgLoad"
        Me.btnSecondImgLoad.Size = New System.Drawing.Size(75, 23)
        Me.btnSecondImgLoad.TabIndex = 9
        Me.btnSecondImgLoad.Text = "Загрузить"
        Me.btnSecondImgLoad.UseVisualStyleBackColor = True
        '
        'lblSecondImgLoadedValue
        '
        Me.lblSecondImgLoadedValue.AutoSize = True
        Me.lblSecondImgLoadedValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondImgLoadedValue.ForeColor = System.Drawing.Color.Red
        Me.lblSecondImgLoadedValue.Location = New System.Drawing.Point(143, 22)
        Me.lblSecondImgLoadedValue.Name = "lblSecondImgLoadedValue"
        Me.lblSecondImgLoadedValue.Size = New System.Drawing.Size(88, 13)
        Me.lblSecondImgLoadedValue.TabIndex = 7
        Me.lblSecondImgLoadedValue.Text = "не загружено"
        '
        'lblSecondImgLoaded
        '
        Me.lblSecondImgLoaded.AutoSize = True
        Me.lblSecondImgLoaded.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSecondImgLoaded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSecondImgLoaded.Location = New System.Drawing.Point(143, 6)
        Me.lblSecondImgLoaded.Name = "lblSecondImgLoaded"
        Me.lblSecondImgLoaded.Size = New System.Drawing.Size(88, 13)
        Me.lblSecondImgLoaded.TabIndex = 6
        Me.lblSecondImgLoaded.Text = "Изображение"
        '
        'gbSecondLayer
        '
        Me.gbSecondLayer.Controls.Add(Me.chkSecondVisibleGrid)
        Me.gbSecondLayer.Controls.Add(Me.chkSecondVisibleLayer)
        Me.gbSecondLayer.Location = New System.Drawing.Point(6, 6)
        Me.gbSecondLayer.Name = "gbSecondLayer"
        Me.gbSecondLayer.Size = New System.Drawing.Size(242, 45)
        Me.gbSecondLayer.TabIndex = 5
        Me.gbSecondLayer.TabStop = False
        Me.gbSecondLayer.Text = "Слой"
        '
        'chkSecondVisibleGrid
        '
        Me.chkSecondVisibleGrid.AutoSize = True
        Me.chkSecondVisibleGrid.Location = New System.Drawing.Point(114, 19)
        Me.chkSecondVisibleGrid.Name = "chkSecondVisibleGrid"
        Me.chkSecondVisibleGrid.Size = New System.Drawing.Size(93, 17)
        Me.chkSecondVisibleGrid.TabIndex = 1
        Me.chkSecondVisibleGrid.Text = "Пересечение"
        Me.chkSecondVisibleGrid.UseVisualStyleBackColor = True
        '
        'chkSecondVisibleLayer
        '
        Me.chkSecondVisibleLayer.AutoSize = True
        Me.chkSecondVisibleLayer.Checked = True
        Me.chkSecondVisibleLayer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSecondVisibleLayer.Location = New System.Drawing.Point(6, 19)
        Me.chkSecondVisibleLayer.Name = "chkSecondVisibleLayer"
        Me.chkSecondVisibleLayer.Size = New System.Drawing.Size(102, 17)
        Me.chkSecondVisibleLayer.TabIndex = 0
        Me.chkSecondVisibleLayer.Text = "Показать слой"
        Me.chkSecondVisibleLayer.UseVisualStyleBackColor = True
        '
        'PageHat
        '
        Me.PageHat.Controls.Add(Me.gbHatOffset)
        Me.PageHat.Controls.Add(Me.lblHatNote)
        Me.PageHat.Controls.Add(Me.gbHatInfo)
        Me.PageHat.Controls.Add(Me.gbHatLayer)
        Me.PageHat.Location = New System.Drawing.Point(4, 22)
        Me.PageHat.Name = "PageHat"
        Me.PageHat.Padding = New System.Windows.Forms.Padding(3)
        Me.PageHat.Size = New System.Drawing.Size(254, 280)
        Me.PageHat.TabIndex = 1
        Me.PageHat.Text = "Шляпка"
        Me.PageHat.UseVisualStyleBackColor = True
        '
        'gbHatOffset
        '
        Me.gbHatOffset.Controls.Add(Me.lblHatOffsetYValue)
        Me.gbHatOffset.Controls.Add(Me.lblHatOffsetXValue)
        Me.gbHatOffset.Controls.Add(Me.lblHatOffsetY)
        Me.gbHatOffset.Controls.Add(Me.tbHatOffsetY)
        Me.gbHatOffset.Controls.Add(Me.lblHatOffsetX)
        Me.gbHatOffset.Controls.Add(Me.tbHatOffsetX)
        Me.gbHatOffset.Location = New System.Drawing.Point(6, 141)
        Me.gbHatOffset.Name = "gbHatOffset"
        Me.gbHatOffset.Size = New System.Drawing.Size(242, 61)
        Me.gbHatOffset.TabIndex = 10
        Me.gbHatOffset.TabStop = False
        Me.gbHatOffset.Text = "Смещение"
        '
        'lblHatOffsetYValue
        '
        Me.lblHatOffsetYValue.AutoSize = True
        Me.lblHatOffsetYValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHatOffsetYValue.Location = New System.Drawing.Point(34, 38)
        Me.lblHatOffsetYValue.Name = "lblHatOffsetYValue"
        Me.lblHatOffsetYValue.Size = New System.Drawing.Size(14, 13)
        Me.lblHatOffsetYValue.TabIndex = 5
        Me.lblHatOffsetYValue.Text = "0"
        '
        'lblHatOffsetXValue
        '
        Me.lblHatOffsetXValue.AutoSize = True
        Me.lblHatOffsetXValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHatOffsetXValue.Location = New System.Drawing.Point(34, 16)
        Me.lblHatOffsetXValue.Name = "lblHatOffsetXValue"
        Me.lblHatOffsetXValue.Size = New System.Drawing.Size(14, 13)
        Me.lblHatOffsetXValue.TabIndex = 4
        Me.lblHatOffsetXValue.Text = "0"
        '
        'lblHatOffsetY
        '
        Me.lblHatOffsetY.AutoSize = True
        Me.lblHatOffsetY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHatOffsetY.Location = New System.Drawing.Point(9, 38)
        Me.lblHatOffsetY.Name = "lblHatOffsetY"
        Me.lblHatOffsetY.Size = New System.Drawing.Size(19, 13)
        Me.lblHatOffsetY.TabIndex = 3
        Me.lblHatOffsetY.Text = "Y:"
        '
        'tbHatOffsetY
        '
        Me.tbHatOffsetY.AutoSize = False
        Me.tbHatOffsetY.LargeChange = 1
        Me.tbHatOffsetY.Location = New System.Drawing.Point(67, 35)
        Me.tbHatOffsetY.Maximum = 125
        Me.tbHatOffsetY.Minimum = -125
        Me.tbHatOffsetY.Name = "tbHatOffsetY"
        Me.tbHatOffsetY.Size = New System.Drawing.Size(169, 16)
        Me.tbHatOffsetY.TabIndex = 2
        Me.tbHatOffsetY.TickFrequency = 10
        Me.tbHatOffsetY.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lblHatOffsetX
        '
        Me.lblHatOffsetX.AutoSize = True
        Me.lblHatOffsetX.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHatOffsetX.Location = New System.Drawing.Point(9, 16)
        Me.lblHatOffsetX.Name = "lblHatOffsetX"
        Me.lblHatOffsetX.Size = New System.Drawing.Size(19, 13)
        Me.lblHatOffsetX.TabIndex = 1
        Me.lblHatOffsetX.Text = "X:"
        '
        'tbHatOffsetX
        '
        Me.tbHatOffsetX.AutoSize = False
        Me.tbHatOffsetX.LargeChange = 1
        Me.tbHatOffsetX.Location = New System.Drawing.Point(67, 13)
        Me.tbHatOffsetX.Maximum = 125
        Me.tbHatOffsetX.Minimum = -125
        Me.tbHatOffsetX.Name = "tbHatOffsetX"
        Me.tbHatOffsetX.Size = New System.Drawing.Size(169, 16)
        Me.tbHatOffsetX.TabIndex = 0
        Me.tbHatOffsetX.TickFrequency = 10
        Me.tbHatOffsetX.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'lblHatNote
        '
        Me.lblHatNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHatNote.Location = New System.Drawing.Point(9, 205)
        Me.lblHatNote.Name = "lblHatNote"
        Me.lblHatNote.Size = New System.Drawing.Size(227, 41)
        Me.lblHatNote.TabIndex = 9
        Me.lblHatNote.Text = "Примечание: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Размер изображения должен быть в пределах от 1 до 250 пикселей."
        '
        'gbHatInfo
        '
        Me.gbHatInfo.Controls.Add(Me.lblHatLoadedValue)
        Me.gbHatInfo.Controls.Add(Me.lblHatLoaded)
        Me.gbHatInfo.Controls.Add(Me.btnHatClear)
        Me.gbHatInfo.Controls.Add(Me.lblHatHeightValue)
        Me.gbHatInfo.Controls.Add(Me.btnHatLoad)
        Me.gbHatInfo.Controls.Add(Me.lblHatWidthValue)
        Me.gbHatInfo.Controls.Add(Me.lblHatHeight)
        Me.gbHatInfo.Controls.Add(Me.lblHatWidth)
        Me.gbHatInfo.Location = New System.Drawing.Point(6, 57)
        Me.gbHatInfo.Name = "gbHatInfo"
        Me.gbHatInfo.Size = New System.Drawing.Size(242, 78)
        Me.gbHatInfo.TabIndex = 6
        Me.gbHatInfo.TabStop = False
        Me.gbHatInfo.Text = "Информация"
        '
        'lblHatLoadedValue
        '
        Me.lblHatLoadedValue.AutoSize = True
        Me.lblHatLoadedValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHatLoadedValue.ForeColor = System.Drawing.Color.Red
        Me.lblHatLoadedValue.Location = New System.Drawing.Point(148, 32)
        Me.lblHatLoadedValue.Name = "lblHatLoadedValue"
        Me.lblHatLoadedValue.Size = New System.Drawing.Size(88, 13)
        Me.lblHatLoadedValue.TabIndex = 5
        Me.lblHatLoadedValue.Text = "не загружено"
        '
        'lblHatLoaded
        '
        Me.lblHatLoaded.AutoSize = True
        Me.lblHatLoaded.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHatLoaded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHatLoaded.Location = New System.Drawing.Point(148, 16)
        Me.lblHatLoaded.Name = "lblHatLoaded"
        Me.lblHatLoaded.Size = New System.Drawing.Size(88, 13)
        Me.lblHatLoaded.TabIndex = 4
        Me.lblHatLoaded.Text = "Изображение"
        '
        'btnHatClear
        '
        Me.btnHatClear.Location = New System.Drawing.Point(80, 48)
        Me.btnHatClear.Name = "btnHatClear"
        Me.btnHatClear.Size = New System.Drawing.Size(75, 23)
        Me.btnHatClear.TabIndex = 8
        Me.btnHatClear.Text = "Очистить"
        Me.btnHatClear.UseVisualStyleBackColor = True
        '
        'lblHatHeightValue
        '
        Me.lblHatHeightValue.AutoSize = True
        Me.lblHatHeightValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHatHeightValue.Location = New System.Drawing.Point(71, 32)
        Me.lblHatHeightValue.Name = "lblHatHeightValue"
        Me.lblHatHeightValue.Size = New System.Drawing.Size(27, 13)
        Me.lblHatHeightValue.TabIndex = 3
        Me.lblHatHeightValue.Text = "0px"
        '
        'btnHatLoad
        '
        Me.btnHatLoad.Location = New System.Drawing.Point(161, 48)
        Me.btnHatLoad.Name = "btnHatLoad"
        Me.btnHatLoad.Size = New System.Drawing.Size(75, 23)
        Me.btnHatLoad.TabIndex = 7
        Me.btnHatLoad.Text = "Загрузить"
        Me.btnHatLoad.UseVisualStyleBackColor = True
        '
        'lblHatWidthValue
        '
        Me.lblHatWidthValue.AutoSize = True
        Me.lblHatWidthValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHatWidthValue.Location = New System.Drawing.Point(71, 16)
        Me.lblHatWidthValue.Name = "lblHatWidthValue"
        Me.lblHatWidthValue.Size = New System.Drawing.Size(27, 13)
        Me.lblHatWidthValue.TabIndex = 2
        Me.lblHatWidthValue.Text = "0px"
        '
        'lblHatHeight
        '
        Me.lblHatHeight.AutoSize = True
        Me.lblHatHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHatHeight.Location = New System.Drawing.Point(9, 32)
        Me.lblHatHeight.Name = "lblHatHeight"
        Me.lblHatHeight.Size = New System.Drawing.Size(55, 13)
        Me.lblHatHeight.TabIndex = 1
        Me.lblHatHeight.Text = "Высота:"
        '
        'lblHatWidth
        '
        Me.lblHatWidth.AutoSize = True
        Me.lblHatWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblHatWidth.Location = New System.Drawing.Point(9, 16)
        Me.lblHatWidth.Name = "lblHatWidth"
        Me.lblHatWidth.Size = New System.Drawing.Size(56, 13)
        Me.lblHatWidth.TabIndex = 0
        Me.lblHatWidth.Text = "Ширина:"
        '
        'gbHatLayer
        '
        Me.gbHatLayer.Controls.Add(Me.chkHatVisibleGrid)
        Me.gbHatLayer.Controls.Add(Me.chkHatVisibleLayer)
        Me.gbHatLayer.Location = New System.Drawing.Point(6, 6)
        Me.gbHatLayer.Name = "gbHatLayer"
        Me.gbHatLayer.Size = New System.Drawing.Size(242, 45)
        Me.gbHatLayer.TabIndex = 5
        Me.gbHatLayer.TabStop = False
        Me.gbHatLayer.Text = "Слой"
        '
        'chkHatVisibleGrid
        '
        Me.chkHatVisibleGrid.AutoSize = True
        Me.chkHatVisibleGrid.Location = New System.Drawing.Point(114, 19)
        Me.chkHatVisibleGrid.Name = "chkHatVisibleGrid"
        Me.chkHatVisibleGrid.Size = New System.Drawing.Size(93, 17)
        Me.chkHatVisibleGrid.TabIndex = 1
        Me.chkHatVisibleGrid.Text = "Пересечение"
        Me.chkHatVisibleGrid.UseVisualStyleBackColor = True
        '
        'chkHatVisibleLayer
        '
        Me.chkHatVisibleLayer.AutoSize = True
        Me.chkHatVisibleLayer.Checked = True
        Me.chkHatVisibleLayer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHatVisibleLayer.Location = New System.Drawing.Point(6, 19)
        Me.chkHatVisibleLayer.Name = "chkHatVisibleLayer"
        Me.chkHatVisibleLayer.Size = New System.Drawing.Size(102, 17)
        Me.chkHatVisibleLayer.TabIndex = 0
        Me.chkHatVisibleLayer.Text = "Показать слой"
        Me.chkHatVisibleLayer.UseVisualStyleBackColor = True
        '
        'PageAuthor
        '
        Me.PageAuthor.Controls.Add(Me.txtAuthorMore)
        Me.PageAuthor.Controls.Add(Me.lblAuthorMore)
        Me.PageAuthor.Controls.Add(Me.txtAuthorSite)
        Me.PageAuthor.Controls.Add(Me.lblAuthorSite)
        Me.PageAuthor.Controls.Add(Me.txtAuthorEmail)
        Me.PageAuthor.Controls.Add(Me.lblAuthorEmail)
        Me.PageAuthor.Controls.Add(Me.txtAuthorName)
        Me.PageAuthor.Controls.Add(Me.lblAuthorName)
        Me.PageAuthor.Controls.Add(Me.txtAuthorSkinName)
        Me.PageAuthor.Controls.Add(Me.lblAuthorSkinName)
        Me.PageAuthor.Location = New System.Drawing.Point(4, 22)
        Me.PageAuthor.Name = "PageAuthor"
        Me.PageAuthor.Padding = New System.Windows.Forms.Padding(3)
        Me.PageAuthor.Size = New System.Drawing.Size(254, 280)
        Me.PageAuthor.TabIndex = 7
        Me.PageAuthor.Text = "Автор"
        Me.PageAuthor.UseVisualStyleBackColor = True
        '
        'txtAuthorMore
        '
        Me.txtAuthorMore.Location = New System.Drawing.Point(9, 190)
        Me.txtAuthorMore.MaxLength = 2048
        Me.txtAuthorMore.Multiline = True
        Me.txtAuthorMore.Name = "txtAuthorMore"
        Me.txtAuthorMore.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtAuthorMore.Size = New System.Drawing.Size(239, 68)
        Me.txtAuthorMore.TabIndex = 9
        '
        'lblAuthorMore
        '
        Me.lblAuthorMore.AutoSize = True
        Me.lblAuthorMore.Location = New System.Drawing.Point(8, 174)
        Me.lblAuthorMore.Name = "lblAuthorMore"
        Me.lblAuthorMore.Size = New System.Drawing.Size(129, 13)
        Me.lblAuthorMore.TabIndex = 8
        Me.lblAuthorMore.Text = "Дополнительный текст:"
        '
        'txtAuthorSite
        '
        Me.txtAuthorSite.Location = New System.Drawing.Point(9, 151)
        Me.txtAuthorSite.Name = "txtAuthorSite"
        Me.txtAuthorSite.Size = New System.Drawing.Size(239, 20)
        Me.txtAuthorSite.TabIndex = 7
        '
        'lblAuthorSite
        '
        Me.lblAuthorSite.AutoSize = True
        Me.lblAuthorSite.Location = New System.Drawing.Point(6, 135)
        Me.lblAuthorSite.Name = "lblAuthorSite"
        Me.lblAuthorSite.Size = New System.Drawing.Size(73, 13)
        Me.lblAuthorSite.TabIndex = 6
        Me.lblAuthorSite.Text = "Сайт Автора:"
        '
        'txtAuthorEmail
        '
        Me.txtAuthorEmail.Location = New System.Drawing.Point(9, 112)
        Me.txtAuthorEmail.Name = "txtAuthorEmail"
        Me.txtAuthorEmail.Size = New System.Drawing.Size(239, 20)
        Me.txtAuthorEmail.TabIndex = 5
        '
        'lblAuthorEmail
        '
        Me.lblAuthorEmail.AutoSize = True
        Me.lblAuthorEmail.Location = New System.Drawing.Point(6, 96)
        Me.lblAuthorEmail.Name = "lblAuthorEmail"
        Me.lblAuthorEmail.Size = New System.Drawing.Size(74, 13)
        Me.lblAuthorEmail.TabIndex = 4
        Me.lblAuthorEmail.Text = "Email Автора:"
        '
        'txtAuthorName
        '
        Me.txtAuthorName.Location = New System.Drawing.Point(9, 73)
        Me.txtAuthorName.Name = "txtAuthorName"
        Me.txtAuthorName.Size = New System.Drawing.Size(239, 20)
        Me.txtAuthorName.TabIndex = 3
        '
        'lblAuthorName
        '
        Me.lblAuthorName.AutoSize = True
        Me.lblAuthorName.Location = New System.Drawing.Point(6, 57)
        Me.lblAuthorName.Name = "lblAuthorName"
        Me.lblAuthorName.Size = New System.Drawing.Size(71, 13)
        Me.lblAuthorName.TabIndex = 2
        Me.lblAuthorName.Text = "Имя Автора:"
        '
        'txtAuthorSkinName
        '
        Me.txtAuthorSkinName.Location = New System.Drawing.Point(9, 34)
        Me.txtAuthorSkinName.Name = "txtAuthorSkinName"
        Me.txtAuthorSkinName.Size = New System.Drawing.Size(239, 20)
        Me.txtAuthorSkinName.TabIndex = 1
        '
        'lblAuthorSkinName
        '
        Me.lblAuthorSkinName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblAuthorSkinName.Location = New System.Drawing.Point(6, 3)
        Me.lblAuthorSkinName.Name = "lblAuthorSkinName"
        Me.lblAuthorSkinName.Size = New System.Drawing.Size(242, 28)
        Me.lblAuthorSkinName.TabIndex = 0
        Me.lblAuthorSkinName.Text = "Название темы (если пусто будет использовано имя файла):"
        '
        'BtnExit
        '
        Me.BtnExit.Location = New System.Drawing.Point(12, 295)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(68, 23)
        Me.BtnExit.TabIndex = 2
        Me.BtnExit.Text = "Закр&ыть"
        Me.BtnExit.UseVisualStyleBackColor = True
        '
        'BtnLoad
        '
        Me.BtnLoad.Location = New System.Drawing.Point(224, 295)
        Me.BtnLoad.Name = "BtnLoad"
        Me.BtnLoad.Size = New System.Drawing.Size(68, 23)
        Me.BtnLoad.TabIndex = 3
        Me.BtnLoad.Text = "&Загрузить"
        Me.BtnLoad.UseVisualStyleBackColor = True
        '
        'BtnSave
        '
        Me.BtnSave.Location = New System.Drawing.Point(153, 295)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.Size = New System.Drawing.Size(68, 23)
        Me.BtnSave.TabIndex = 4
        Me.BtnSave.Text = "&Сохранить"
        Me.BtnSave.UseVisualStyleBackColor = True
        '
        'DialogOpenImage
        '
        Me.DialogOpenImage.Filter = "Поддерживаемые расширения|*.png;*.gif;*.bmp;*.jp*g|Все файлы|*.*"
        Me.DialogOpenImage.Title = "Открыть изображение"
        '
        'MySkinPreview
        '
        Me.MySkinPreview.BackgroundImage = CType(resources.GetObject("MySkinPreview.BackgroundImage"), System.Drawing.Image)
        Me.MySkinPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MySkinPreview.Location = New System.Drawing.Point(12, 12)
        Me.MySkinPreview.Name = "MySkinPreview"
        Me.MySkinPreview.Size = New System.Drawing.Size(280, 280)
        Me.MySkinPreview.TabIndex = 5
        Me.MySkinPreview.TabStop = False
        '
        'DialogSelectColor
        '
        Me.DialogSelectColor.AnyColor = True
        Me.DialogSelectColor.FullOpen = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(114, 19)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(70, 17)
        Me.CheckBox1.TabIndex = 1
        Me.CheckBox1.Text = "Решетка"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Checked = True
        Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox2.Location = New System.Drawing.Point(6, 19)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(102, 17)
        Me.CheckBox2.TabIndex = 0
        Me.CheckBox2.Text = "Показать слой"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label19.Location = New System.Drawing.Point(71, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(14, 13)
        Me.Label19.TabIndex = 11
        Me.Label19.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label20.Location = New System.Drawing.Point(9, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(55, 13)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "Высота:"
        '
        'TrackBar7
        '
        Me.TrackBar7.AutoSize = False
        Me.TrackBar7.LargeChange = 1
        Me.TrackBar7.Location = New System.Drawing.Point(101, 61)
        Me.TrackBar7.Maximum = 125
        Me.TrackBar7.Minimum = -125
        Me.TrackBar7.Name = "TrackBar7"
        Me.TrackBar7.Size = New System.Drawing.Size(135, 16)
        Me.TrackBar7.TabIndex = 9
        Me.TrackBar7.TickFrequency = 10
        Me.TrackBar7.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar7.Value = -12
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label21.Location = New System.Drawing.Point(71, 48)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 13)
        Me.Label21.TabIndex = 8
        Me.Label21.Text = "0"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label22.Location = New System.Drawing.Point(9, 48)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(56, 13)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "Ширина:"
        '
        'TrackBar8
        '
        Me.TrackBar8.AutoSize = False
        Me.TrackBar8.LargeChange = 1
        Me.TrackBar8.Location = New System.Drawing.Point(101, 45)
        Me.TrackBar8.Maximum = 125
        Me.TrackBar8.Minimum = -125
        Me.TrackBar8.Name = "TrackBar8"
        Me.TrackBar8.Size = New System.Drawing.Size(135, 16)
        Me.TrackBar8.TabIndex = 6
        Me.TrackBar8.TickFrequency = 10
        Me.TrackBar8.TickStyle = System.Windows.Forms.TickStyle.None
        Me.TrackBar8.Value = -12
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label23.Location = New System.Drawing.Point(71, 32)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(14, 13)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "0"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label24.Location = New System.Drawing.Point(71, 16)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(14, 13)
        Me.Label24.TabIndex = 4
        Me.Label24.Text = "0"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label25.Location = New System.Drawing.Point(11, 32)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(39, 13)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "Верх:"
        '
        'TrackBar9
        '
        Me.TrackBar9.AutoSize = False
        Me.TrackBar9.LargeChange = 1
        Me.TrackBar9.Location = New System.Drawing.Point(101, 29)
        Me.TrackBar9.Maximum = 125
        Me.TrackBar9.Minimum = -125
        Me.TrackBar9.Name = "TrackBar9"
        Me.TrackBar9.Size = New System.Drawing.Size(135, 16)
        Me.TrackBar9.TabIndex = 2
        Me.TrackBar9.TickFrequency = 10
        Me.TrackBar9.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label26.Location = New System.Drawing.Point(9, 16)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(41, 13)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "Лево:"
        '
        'TrackBar10
        '
        Me.TrackBar10.AutoSize = False
        Me.TrackBar10.LargeChange = 1
        Me.TrackBar10.Location = New System.Drawing.Point(101, 13)
        Me.TrackBar10.Maximum = 125
        Me.TrackBar10.Minimum = -125
        Me.TrackBar10.Name = "TrackBar10"
        Me.TrackBar10.Size = New System.Drawing.Size(135, 16)
        Me.TrackBar10.TabIndex = 0
        Me.TrackBar10.TickFrequency = 10
        Me.TrackBar10.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'DialogSkinSave
        '
        Me.DialogSkinSave.CheckPathExists = False
        Me.DialogSkinSave.FileName = "*.sclk"
        Me.DialogSkinSave.Filter = "Файл скина (*.sclk)|*.sclk|Все файлы (*.*)|*.*"
        Me.DialogSkinSave.OverwritePrompt = False
        Me.DialogSkinSave.SupportMultiDottedExtensions = True
        '
        'DialogOpenSkin
        '
        Me.DialogOpenSkin.DefaultExt = "*.sclk"
        Me.DialogOpenSkin.Filter = "Файл скина (*.sclk)|*.sclk|Все файлы (*.*)|*.*"
        Me.DialogOpenSkin.SupportMultiDottedExtensions = True
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(82, 295)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(68, 23)
        Me.btnNew.TabIndex = 6
        Me.btnNew.Text = "&Новый"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'FormThemeEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(572, 330)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.MySkinPreview)
        Me.Controls.Add(Me.BtnSave)
        Me.Controls.Add(Me.BtnLoad)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.PageElements)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FormThemeEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AClock - Редактор тем"
        Me.PageElements.ResumeLayout(False)
        Me.PageAvailableLayers.ResumeLayout(False)
        Me.PageAvailableLayers.PerformLayout()
        Me.PageBase.ResumeLayout(False)
        Me.gbBaseLayer.ResumeLayout(False)
        Me.gbBaseLayer.PerformLayout()
        Me.gbBaseImage.ResumeLayout(False)
        Me.gbBaseImage.PerformLayout()
        Me.PageUserText.ResumeLayout(False)
        Me.gbTextOffsetSize.ResumeLayout(False)
        Me.gbTextOffsetSize.PerformLayout()
        CType(Me.tbTextHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbTextWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbTextOffsetY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbTextOffsetX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTextColor.ResumeLayout(False)
        Me.gbTextColor.PerformLayout()
        CType(Me.pbTextColorValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbTextOpacity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbTextLayer.ResumeLayout(False)
        Me.gbTextLayer.PerformLayout()
        Me.PageDate.ResumeLayout(False)
        Me.gbDateOffsetSize.ResumeLayout(False)
        Me.gbDateOffsetSize.PerformLayout()
        CType(Me.tbDateHeight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDateWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDateOffsetY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDateOffsetX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDateColor.ResumeLayout(False)
        Me.gbDateColor.PerformLayout()
        CType(Me.pbDateColorValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbDateOpacity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDateLayer.ResumeLayout(False)
        Me.gbDateLayer.PerformLayout()
        Me.PageArrowHour.ResumeLayout(False)
        Me.tcHourLineImage.ResumeLayout(False)
        Me.tpHourLine.ResumeLayout(False)
        Me.tpHourLine.PerformLayout()
        CType(Me.pbHourColorValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbHourWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbHourLenght, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbHourOpacity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpHourImage.ResumeLayout(False)
        Me.tpHourImage.PerformLayout()
        Me.gbHourOffset.ResumeLayout(False)
        Me.gbHourOffset.PerformLayout()
        CType(Me.tbHourRotate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbHourOffsetZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbHourOffsetY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbHourOffsetX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbHourLayer.ResumeLayout(False)
        Me.gbHourLayer.PerformLayout()
        Me.PageArrowMinute.ResumeLayout(False)
        Me.tcMinuteLineImage.ResumeLayout(False)
        Me.tpMinuteLine.ResumeLayout(False)
        Me.tpMinuteLine.PerformLayout()
        CType(Me.tbMinuteWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbMinuteOpacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbMinuteLenght, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbMinuteColorValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpMinuteImage.ResumeLayout(False)
        Me.tpMinuteImage.PerformLayout()
        Me.gbMinuteOffset.ResumeLayout(False)
        Me.gbMinuteOffset.PerformLayout()
        CType(Me.tbMinuteRotate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbMinuteOffsetZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbMinuteOffsetY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbMinuteOffsetX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbMinuteLayer.ResumeLayout(False)
        Me.gbMinuteLayer.PerformLayout()
        Me.PageArrowSecond.ResumeLayout(False)
        Me.gbSecondOffset.ResumeLayout(False)
        Me.gbSecondOffset.PerformLayout()
        CType(Me.tbSecondRotate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbSecondOffsetZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbSecondOffsetY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbSecondOffsetX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tcSecondLineImage.ResumeLayout(False)
        Me.tpSecondLine.ResumeLayout(False)
        Me.tpSecondLine.PerformLayout()
        CType(Me.tbSecondWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbSecondOpacity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbSecondLenght, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbSecondColorValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpSecondImage.ResumeLayout(False)
        Me.tpSecondImage.PerformLayout()
        Me.gbSecondLayer.ResumeLayout(False)
        Me.gbSecondLayer.PerformLayout()
        Me.PageHat.ResumeLayout(False)
        Me.gbHatOffset.ResumeLayout(False)
        Me.gbHatOffset.PerformLayout()
        CType(Me.tbHatOffsetY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbHatOffsetX, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbHatInfo.ResumeLayout(False)
        Me.gbHatInfo.PerformLayout()
        Me.gbHatLayer.ResumeLayout(False)
        Me.gbHatLayer.PerformLayout()
        Me.PageAuthor.ResumeLayout(False)
        Me.PageAuthor.PerformLayout()
        CType(Me.MySkinPreview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
