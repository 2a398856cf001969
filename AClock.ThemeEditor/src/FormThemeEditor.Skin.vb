' Keeps the editor's controls in step with the single theme object held in MySkin. The constructor
' creates the theme, lets the designer code fill it, and only then subscribes to its Change event,
' so the refresh handler never touches controls that do not yet exist. After that, each Change
' runs one pass that copies every theme value into labels, trackbars, colour swatches, layer
' checkboxes and page states, then repaints the preview.
Partial Public Class FormThemeEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The one theme instance the whole form edits; because it is WithEvents and MySkin_Change has
    ''' a Handles clause, any assignment to this field attaches that handler to the new object
    ''' automatically.
    ''' </summary>
    Private WithEvents MySkin As ACLock.Theme

    ''' <summary>
    ''' The designer's values are written into MySkin while InitializeComponent runs, so the
    ''' theme exists before it; MySkin_Change receives Change only once every control exists.
    ''' </summary>
    Public Sub New()
        MySkin = New ACLock.Theme
        ' Assigning the WithEvents field on the line above already attached MySkin_Change through
        ' its Handles clause, so it is detached here before the designer code starts writing theme
        ' values.
        RemoveHandler MySkin.Change, AddressOf MySkin_Change
        InitializeComponent()
        ' Re-attaching does not raise Change, so the controls keep their designer values until the
        ' theme next reports a change.
        AddHandler MySkin.Change, AddressOf MySkin_Change
    End Sub

    Private Sub FormThemeEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FS.LineAlignment = StringAlignment.Center
    End Sub

    ''' <summary>
    ''' Each Change rewrites every control in one full pass; nothing is compared with earlier
    ''' values, so moving one theme value still refreshes all sections.
    ''' </summary>
    Private Sub MySkin_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MySkin.Change

        ' A missing base image gives a placeholder size of 0px and a red not-loaded status; a
        ' present one gives its pixel size and a green loaded status.
        If MySkin.Base IsNot Nothing Then
            lblBaseValueWidth.Text = MySkin.Base.Width.ToString() + "px"
            lblBaseValueHeight.Text = MySkin.Base.Height.ToString() + "px"
            lblBaseLoadedValue.Text = "загружено"
            lblBaseLoadedValue.ForeColor = Color.Green
        Else
            lblBaseValueWidth.Text = "0px"
            lblBaseValueHeight.Text = "0px"
            lblBaseLoadedValue.Text = "не загружено"
            lblBaseLoadedValue.ForeColor = Color.Red
        End If

        ' Numbers go into Label.Text through VB's implicit conversion; for example, an OffsetX of
        ' 12 shows as "12".
        lblTextOffsetXValue.Text = MySkin.Text.OffsetX
        lblTextOffsetYValue.Text = MySkin.Text.OffsetY
        lblTextWidthValue.Text = MySkin.Text.Width
        lblTextHeightValue.Text = MySkin.Text.Height

        ' Alpha is shown as its raw 0–255 byte, not as a percentage.
        lblTextOpacityValue.Text = MySkin.Text.Color.A

        ' The three-argument FromArgb builds a fully opaque colour, so the swatch shows the hue
        ' alone; a text colour with A=128, R=255, G=0, B=0 gives a solid red swatch and "128" in
        ' the opacity label.
        pbTextColorValue.BackColor = Color.FromArgb( _
        MySkin.Text.Color.R, _
        MySkin.Text.Color.G, _
        MySkin.Text.Color.B _
        )

        ' TrackBar.Value throws ArgumentOutOfRangeException for values outside its
        ' Minimum..Maximum, so theme values must stay inside the ranges set on these trackbars.
        tbTextOpacity.Value = MySkin.Text.Color.A
        ' Align is used directly as the list position, so the combo box's item order must match
        ' Align's numbering; an index past the last item throws.
        cmbTextAlign.SelectedIndex = MySkin.Text.Align
        tbTextOffsetX.Value = MySkin.Text.OffsetX
        tbTextOffsetY.Value = MySkin.Text.OffsetY
        tbTextWidth.Value = MySkin.Text.Width
        tbTextHeight.Value = MySkin.Text.Height

        'Date

        lblDateOffsetXValue.Text = MySkin.Date.OffsetX
        lblDateOffsetYValue.Text = MySkin.Date.OffsetY
        lblDateWidthValue.Text = MySkin.Date.Width
        lblDateHeightValue.Text = MySkin.Date.Height

        lblDateOpacityValue.Text = MySkin.Date.Color.A

        pbDateColorValue.BackColor = Color.FromArgb( _
        MySkin.Date.Color.R, _
        MySkin.Date.Color.G, _
        MySkin.Date.Color.B _
        )

        tbDateOpacity.Value = MySkin.Date.Color.A
        cmbDateAlign.SelectedIndex = MySkin.Date.Align
        tbDateOffsetX.Value = MySkin.Date.OffsetX
        tbDateOffsetY.Value = MySkin.Date.OffsetY
        tbDateWidth.Value = MySkin.Date.Width
        tbDateHeight.Value = MySkin.Date.Height
        txtDateFormat.Text = MySkin.Date.Format

        'Second
        lblSecondOpacityValue.Text = MySkin.Second.Color.A
        lblSecondLenghtValue.Text = MySkin.Second.Lenght
        lblSecondWidthValue.Text = MySkin.Second.Width
        lblSecondOffsetXValue.Text = MySkin.Second.OffsetX
        lblSecondOffsetYValue.Text = MySkin.Second.OffsetY
        lblSecondOffsetZValue.Text = MySkin.Second.OffsetZ

        pbSecondColorValue.BackColor = Color.FromArgb( _
        MySkin.Second.Color.R, _
        MySkin.Second.Color.G, _
        MySkin.Second.Color.B _
        )

        ' Same loaded/not-loaded pattern as the base image, applied to this hand's own image.
        If MySkin.Second.Image IsNot Nothing Then
            lblSecondImgWidthValue.Text = MySkin.Second.Image.Width.ToString() + "px"
            lblSecondImgHeightValue.Text = MySkin.Second.Image.Height.ToString() + "px"
            lblSecondImgLoadedValue.Text = "загружено"
            lblSecondImgLoadedValue.ForeColor = Color.Green
        Else
            lblSecondImgWidthValue.Text = "0px"
            lblSecondImgHeightValue.Text = "0px"
            lblSecondImgLoadedValue.Text = "не загружено"
            lblSecondImgLoadedValue.ForeColor = Color.Red
        End If

        tbSecondOpacity.Value = MySkin.Second.Color.A
        tbSecondLenght.Value = MySkin.Second.Lenght
        tbSecondWidth.Value = MySkin.Second.Width
        tbSecondOffsetX.Value = MySkin.Second.OffsetX
        tbSecondOffsetY.Value = MySkin.Second.OffsetY

        'Minute
        lblMinuteOpacityValue.Text = MySkin.Minute.Color.A
        lblMinuteLenghtValue.Text = MySkin.Minute.Lenght
        lblMinuteWidthValue.Text = MySkin.Minute.Width
        lblMinuteOffsetXValue.Text = MySkin.Minute.OffsetX
        lblMinuteOffsetYValue.Text = MySkin.Minute.OffsetY
        lblMinuteOffsetZValue.Text = MySkin.Minute.OffsetZ

        pbMinuteColorValue.BackColor = Color.FromArgb( _
        MySkin.Minute.Color.R, _
        MySkin.Minute.Color.G, _
        MySkin.Minute.Color.B _
        )

        If MySkin.Minute.Image IsNot Nothing Then
            lblMinuteImgWidthValue.Text = MySkin.Minute.Image.Width.ToString() + "px"
            lblMinuteImgHeightValue.Text = MySkin.Minute.Image.Height.ToString() + "px"
            lblMinuteImgLoadedValue.Text = "загружено"
            lblMinuteImgLoadedValue.ForeColor = Color.Green
        Else
            lblMinuteImgWidthValue.Text = "0px"
            lblMinuteImgHeightValue.Text = "0px"
            lblMinuteImgLoadedValue.Text = "не загружено"
            lblMinuteImgLoadedValue.ForeColor = Color.Red
        End If

        tbMinuteOpacity.Value = MySkin.Minute.Color.A
        tbMinuteLenght.Value = MySkin.Minute.Lenght
        tbMinuteWidth.Value = MySkin.Minute.Width
        tbMinuteOffsetX.Value = MySkin.Minute.OffsetX
        tbMinuteOffsetY.Value = MySkin.Minute.OffsetY

        'Hour

        lblHourOpacityValue.Text = MySkin.Hour.Color.A
        lblHourLenghtValue.Text = MySkin.Hour.Lenght
        lblHourWidthValue.Text = MySkin.Hour.Width
        lblHourOffsetXValue.Text = MySkin.Hour.OffsetX
        lblHourOffsetYValue.Text = MySkin.Hour.OffsetY
        lblHourOffsetZValue.Text = MySkin.Hour.OffsetZ

        pbHourColorValue.BackColor = Color.FromArgb( _
        MySkin.Hour.Color.R, _
        MySkin.Hour.Color.G, _
        MySkin.Hour.Color.B _
        )

        If MySkin.Hour.Image IsNot Nothing Then
            lblHourImgWidthValue.Text = MySkin.Hour.Image.Width.ToString() + "px"
            lblHourImgHeightValue.Text = MySkin.Hour.Image.Height.ToString() + "px"
            lblHourImgLoadedValue.Text = "загружено"
            lblHourImgLoadedValue.ForeColor = Color.Green
        Else
            lblHourImgWidthValue.Text = "0px"
            lblHourImgHeightValue.Text = "0px"
            lblHourImgLoadedValue.Text = "не загружено"
            lblHourImgLoadedValue.ForeColor = Color.Red
        End If

        tbHourOpacity.Value = MySkin.Hour.Color.A
        tbHourLenght.Value = MySkin.Hour.Lenght
        tbHourWidth.Value = MySkin.Hour.Width
        tbHourOffsetX.Value = MySkin.Hour.OffsetX
        tbHourOffsetY.Value = MySkin.Hour.OffsetY
        ' Only the hour hand has OffsetZ pushed into a trackbar; the second and minute hands show
        ' OffsetZ in a label only.
        tbHourOffsetZ.Value = MySkin.Hour.OffsetZ

        'Hat
        If MySkin.Hat IsNot Nothing Then
            lblHatWidthValue.Text = MySkin.Hat.Width.ToString() + "px"
            lblHatHeightValue.Text = MySkin.Hat.Height.ToString() + "px"
            lblHatLoadedValue.Text = "загружено"
            lblHatLoadedValue.ForeColor = Color.Green
        Else
            lblHatWidthValue.Text = "0px"
            lblHatHeightValue.Text = "0px"
            lblHatLoadedValue.Text = "не загружено"
            lblHatLoadedValue.ForeColor = Color.Red
        End If

        lblHatOffsetXValue.Text = MySkin.HatOffsetX
        lblHatOffsetYValue.Text = MySkin.HatOffsetY

        tbHatOffsetX.Value = MySkin.HatOffsetX
        tbHatOffsetY.Value = MySkin.HatOffsetY
        'Layers

        chkLayerBase.Checked = MySkin.UseBase

        ' Disabling a page greys out every control on it, so a layer switched off in the theme
        ' cannot be edited on its page until its flag is set again.
        PageUserText.Enabled = MySkin.UseUserText
        chkLayerText.Checked = MySkin.UseUserText

        PageDate.Enabled = MySkin.UseDate
        chkLayerDate.Checked = MySkin.UseDate

        PageArrowHour.Enabled = MySkin.UseHour
        chkLayerHour.Checked = MySkin.UseHour

        PageArrowMinute.Enabled = MySkin.UseMinute
        chkLayerMinute.Checked = MySkin.UseMinute

        PageArrowSecond.Enabled = MySkin.UseSecond
        chkLayerSecond.Checked = MySkin.UseSecond

        PageHat.Enabled = MySkin.UseHat
        chkLayerHat.Checked = MySkin.UseHat

        chkLayerHourDependsOnMinute.Checked = MySkin.HourDependsOnMinute

        'Layers Extension
        chkLayerSecondSimpleDisabled.Checked = MySkin.Second.SimpleDisabled
        chkLayerMinuteSimpleDisabled.Checked = MySkin.Minute.SimpleDisabled
        chkLayerHourSimpleDisabled.Checked = MySkin.Hour.SimpleDisabled

        ' These overrides must come after the three assignments above: when a hand's layer is off,
        ' its checkbox is forced ticked and locked, and copying the theme values afterwards would
        ' undo the tick.
        If MySkin.UseHour = False Then chkLayerHourSimpleDisabled.Checked = True
        chkLayerHourSimpleDisabled.Enabled = MySkin.UseHour

        If MySkin.UseMinute = False Then chkLayerMinuteSimpleDisabled.Checked = True
        chkLayerMinuteSimpleDisabled.Enabled = MySkin.UseMinute


        If MySkin.UseSecond = False Then chkLayerSecondSimpleDisabled.Checked = True
        chkLayerSecondSimpleDisabled.Enabled = MySkin.UseSecond

        ' The line pages follow the theme's own SimpleDisabled flags, not the checkboxes, so a
        ' hand whose layer is off but whose flag is False keeps its line page enabled despite the
        ' forced tick.
        tpHourLine.Enabled = Not MySkin.Hour.SimpleDisabled
        tpMinuteLine.Enabled = Not MySkin.Minute.SimpleDisabled
        tpSecondLine.Enabled = Not MySkin.Second.SimpleDisabled


        ' Refresh repaints the preview immediately, after every control above already holds the
        ' new values.
        MySkinPreview.Refresh()

    End Sub

End Class
