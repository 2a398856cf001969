Imports ACLock
Imports System.Drawing.Drawing2D

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormThemeEditor
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' MySkin_Change copies Second.Color.A into this bar without clamping. The alpha is a byte from
    ''' 0 to 255, so a Minimum..Maximum narrower than that makes some themes throw mid-refresh.
    ''' </summary>
    Friend WithEvents tbSecondOpacity As System.Windows.Forms.TrackBar
    Friend WithEvents lblSecondRotate As System.Windows.Forms.Label
    Friend WithEvents lblSecondOpacity As System.Windows.Forms.Label
    Friend WithEvents lblSecondColor As System.Windows.Forms.Label
    ''' <summary>
    ''' It is filled by Color.FromArgb from R, G and B only, so it always shows an opaque swatch.
    ''' The alpha goes to tbSecondOpacity and lblSecondOpacityValue instead.
    ''' </summary>
    Friend WithEvents pbSecondColorValue As System.Windows.Forms.PictureBox
    Friend WithEvents lblSecondRotateValue As System.Windows.Forms.Label
    Friend WithEvents lblSecondOpacityValue As System.Windows.Forms.Label
    Friend WithEvents lblSecondWidth As System.Windows.Forms.Label
    Friend WithEvents lblSecondLenght As System.Windows.Forms.Label
    Friend WithEvents lblSecondWidthValue As System.Windows.Forms.Label
    Friend WithEvents tbSecondWidth As System.Windows.Forms.TrackBar
    Friend WithEvents lblSecondLenghtValue As System.Windows.Forms.Label
    ''' <summary>
    ''' Set from Second.Lenght on every Change. A freshly built editor shows 95 here, which
    ''' EditorOpensWithNewTheme checks.
    ''' </summary>
    Friend WithEvents tbSecondLenght As System.Windows.Forms.TrackBar
    Friend WithEvents DialogSelectColor As System.Windows.Forms.ColorDialog
    Friend WithEvents lblMinuteWidthValue As System.Windows.Forms.Label
    Friend WithEvents tbMinuteWidth As System.Windows.Forms.TrackBar
    Friend WithEvents lblMinuteLenghtValue As System.Windows.Forms.Label
    Friend WithEvents tbMinuteLenght As System.Windows.Forms.TrackBar
    Friend WithEvents lblMinuteWidth As System.Windows.Forms.Label
    Friend WithEvents lblMinuteLenght As System.Windows.Forms.Label
    Friend WithEvents pbMinuteColorValue As System.Windows.Forms.PictureBox
    Friend WithEvents lblMinuteOpacityValue As System.Windows.Forms.Label
    ''' <summary>
    ''' Takes Minute.Color.A in the same unclamped way as tbSecondOpacity, so it needs the same 0 to
    ''' 255 range.
    ''' </summary>
    Friend WithEvents tbMinuteOpacity As System.Windows.Forms.TrackBar
    Friend WithEvents lblMinuteOpacity As System.Windows.Forms.Label
    Friend WithEvents lblMinuteColor As System.Windows.Forms.Label
    Friend WithEvents tbMinuteRotate As System.Windows.Forms.TrackBar
    Friend WithEvents lblMinuteRotateValue As System.Windows.Forms.Label
    Friend WithEvents gbMinuteOffset As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Receives Minute.OffsetZ on every refresh while tbMinuteOffsetZ is left where it was, so
    ''' after a theme loads the two can disagree.
    ''' </summary>
    Friend WithEvents lblMinuteOffsetZValue As System.Windows.Forms.Label
    Friend WithEvents lblMinuteOffsetZ As System.Windows.Forms.Label
    Friend WithEvents tbMinuteOffsetZ As System.Windows.Forms.TrackBar
    Friend WithEvents lblMinuteOffsetYValue As System.Windows.Forms.Label
    Friend WithEvents lblMinuteOffsetXValue As System.Windows.Forms.Label
    Friend WithEvents lblMinuteOffsetY As System.Windows.Forms.Label
    Friend WithEvents tbMinuteOffsetY As System.Windows.Forms.TrackBar
    Friend WithEvents lblMinuteOffsetX As System.Windows.Forms.Label
    Friend WithEvents tbMinuteOffsetX As System.Windows.Forms.TrackBar
    Friend WithEvents gbMinuteLayer As System.Windows.Forms.GroupBox
    Friend WithEvents chkMinuteVisibleGrid As System.Windows.Forms.CheckBox
    Friend WithEvents chkMinuteVisibleLayer As System.Windows.Forms.CheckBox
    Friend WithEvents lblMinuteRotate As System.Windows.Forms.Label
    Friend WithEvents lblHourWidthValue As System.Windows.Forms.Label
    Friend WithEvents tbHourWidth As System.Windows.Forms.TrackBar
    Friend WithEvents lblHourLenghtValue As System.Windows.Forms.Label
    Friend WithEvents tbHourLenght As System.Windows.Forms.TrackBar
    Friend WithEvents lblHourWidth As System.Windows.Forms.Label
    Friend WithEvents lblHourLenght As System.Windows.Forms.Label
    Friend WithEvents pbHourColorValue As System.Windows.Forms.PictureBox
    Friend WithEvents lblHourOpacityValue As System.Windows.Forms.Label
    Friend WithEvents tbHourOpacity As System.Windows.Forms.TrackBar
    Friend WithEvents lblHourOpacity As System.Windows.Forms.Label
    Friend WithEvents lblHourColor As System.Windows.Forms.Label
    Friend WithEvents tbHourRotate As System.Windows.Forms.TrackBar
    Friend WithEvents lblHourRotateValue As System.Windows.Forms.Label
    Friend WithEvents gbHourOffset As System.Windows.Forms.GroupBox
    Friend WithEvents lblHourOffsetZValue As System.Windows.Forms.Label
    Friend WithEvents lblHourOffsetZ As System.Windows.Forms.Label
    ''' <summary>
    ''' This is the last hour-hand bar assigned in MySkin_Change. An out-of-range OffsetZ throws
    ''' here and leaves the hat and layer controls showing the previous theme.
    ''' </summary>
    Friend WithEvents tbHourOffsetZ As System.Windows.Forms.TrackBar
    Friend WithEvents lblHourOffsetYValue As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the other chkLayer boxes, it writes its flag into MySkin when toggled. Each Change
    ''' resets it from MySkin and enables or disables the matching tab page.
    ''' </summary>
    Friend WithEvents chkLayerDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkLayerText As System.Windows.Forms.CheckBox
    Friend WithEvents chkLayerHat As System.Windows.Forms.CheckBox
    Friend WithEvents chkLayerSecond As System.Windows.Forms.CheckBox
    Friend WithEvents chkLayerMinute As System.Windows.Forms.CheckBox
    Friend WithEvents lblAuthorName As System.Windows.Forms.Label
    ''' <summary>
    ''' Holds AuthorSkinName, the text the clock's theme menu shows for a theme file, as
    ''' MenuListsThemesAndTheChosenOneIsRemembered checks with Mine.
    ''' </summary>
    Friend WithEvents txtAuthorSkinName As System.Windows.Forms.TextBox
    Friend WithEvents lblAuthorSkinName As System.Windows.Forms.Label
    Friend WithEvents txtAuthorEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblAuthorEmail As System.Windows.Forms.Label
    Friend WithEvents txtAuthorName As System.Windows.Forms.TextBox
    Friend WithEvents txtAuthorMore As System.Windows.Forms.TextBox
    Friend WithEvents lblAuthorMore As System.Windows.Forms.Label
    Friend WithEvents txtAuthorSite As System.Windows.Forms.TextBox
    Friend WithEvents lblAuthorSite As System.Windows.Forms.Label
    ''' <summary>
    ''' Maps to HourDependsOnMinute. When it is set, the clock adds half a degree per minute to the
    ''' hour hand, so 3:20 draws the hand at 100 degrees rather than 90.
    ''' </summary>
    Friend WithEvents chkLayerHourDependsOnMinute As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A set SimpleDisabled flag leaves that hand undrawn: SimpleDisabledHandIsNotDrawnAsALine
    ''' loads a minute-only theme with the flag set and finds no dark pixels.
    ''' </summary>
    Friend WithEvents chkLayerSecondSimpleDisabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkLayerMinuteSimpleDisabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkLayerHourSimpleDisabled As System.Windows.Forms.CheckBox
    Friend WithEvents lblLayerMore As System.Windows.Forms.Label

    ''' <summary>
    ''' StringFormat is a GDI+ object that implements IDisposable, and being Private it is reachable
    ''' only from this class, so this class is the only place that can dispose it.
    ''' </summary>
    Private FS As New StringFormat(StringFormatFlags.NoWrap)

End Class
