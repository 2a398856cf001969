<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormClock
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormClock))
        Me.UpdateClock = New System.Windows.Forms.Timer(Me.components)
        Me.MenuClock = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuACLockAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuTheme = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuThemeEditor = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSP6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuTick = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSimpleArrows = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuUsedSecondArrow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSP3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuTransparent = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTransparent100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTransparent75 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTransparent50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTransparent25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSP4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuTransparentOther = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSP2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuTransparentForMouse = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTopMost = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLook = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSP1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuAutoRun = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSP5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrayClock = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.mnuChangeUserText = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSP7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuClock.SuspendLayout()
        Me.SuspendLayout()
        '
        'UpdateClock
        '
        Me.UpdateClock.Interval = 500
        '
        'MenuClock
        '
        Me.MenuClock.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuACLockAbout, Me.ToolStripSeparator1, Me.mnuTheme, Me.mnuThemeEditor, Me.mnuSP7, Me.mnuChangeUserText, Me.mnuSP6, Me.mnuTick, Me.mnuSimpleArrows, Me.mnuUsedSecondArrow, Me.mnuSP3, Me.mnuTransparent, Me.mnuSP2, Me.mnuTransparentForMouse, Me.mnuTopMost, Me.mnuLook, Me.mnuSP1, Me.mnuAutoRun, Me.mnuSP5, Me.mnuExit})
        Me.MenuClock.Name = "MenuClock"
        Me.MenuClock.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuClock.Size = New System.Drawing.Size(201, 354)
        '
        'mnuACLockAbout
        '
        Me.mnuACLockAbout.Name = "mnuACLockAbout"
        Me.mnuACLockAbout.Size = New System.Drawing.Size(200, 22)
        Me.mnuACLockAbout.Text = "О AClock..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(197, 6)
        '
        'mnuTheme
        '
        Me.mnuTheme.Name = "mnuTheme"
        Me.mnuTheme.Size = New System.Drawing.Size(200, 22)
        Me.mnuTheme.Text = "Тема"
        '
        'mnuThemeEditor
        '
        Me.mnuThemeEditor.Name = "mnuThemeEditor"
        Me.mnuThemeEditor.Size = New System.Drawing.Size(200, 22)
        Me.mnuThemeEditor.Text = "Редактор тем..."
        '
        'mnuSP6
        '
        Me.mnuSP6.Name = "mnuSP6"
        Me.mnuSP6.Size = New System.Drawing.Size(197, 6)
        '
        'mnuTick
        '
        Me.mnuTick.CheckOnClick = True
        Me.mnuTick.Name = "mnuTick"
        Me.mnuTick.Size = New System.Drawing.Size(200, 22)
        Me.mnuTick.Text = "Тикать"
        '
        'mnuSimpleArrows
        '
        Me.mnuSimpleArrows.CheckOnClick = True
        Me.mnuSimpleArrows.Name = "mnuSimpleArrows"
        Me.mnuSimpleArrows.Size = New System.Drawing.Size(200, 22)
        Me.mnuSimpleArrows.Text = "Простые стрелки"
        '
        'mnuUsedSecondArrow
        '
        Me.mnuUsedSecondArrow.Checked = True
        Me.mnuUsedSecondArrow.CheckOnClick = True
        Me.mnuUsedSecondArrow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuUsedSecondArrow.Name = "mnuUsedSecondArrow"
        Me.mnuUsedSecondArrow.Size = New System.Drawing.Size(200, 22)
        Me.mnuUsedSecondArrow.Text = "Секундная стрелка"
        '
        'mnuSP3
        '
        Me.mnuSP3.Name = "mnuSP3"
        Me.mnuSP3.Size = New System.Drawing.Size(197, 6)
        '
        'mnuTransparent
        '
        Me.mnuTransparent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTransparent100, Me.mnuTransparent75, Me.mnuTransparent50, Me.mnuTransparent25, Me.mnuSP4, Me.mnuTransparentOther})
        Me.mnuTransparent.Name = "mnuTransparent"
        Me.mnuTransparent.Size = New System.Drawing.Size(200, 22)
        Me.mnuTransparent.Text = "Прозрачность"
        '
        'mnuTransparent100
        '
        Me.mnuTransparent100.Name = "mnuTransparent100"
        Me.mnuTransparent100.Size = New System.Drawing.Size(152, 22)
        Me.mnuTransparent100.Text = "100%"
        '
        'mnuTransparent75
        '
        Me.mnuTransparent75.Name = "mnuTransparent75"
        Me.mnuTransparent75.Size = New System.Drawing.Size(152, 22)
        Me.mnuTransparent75.Text = "75%"
        '
        'mnuTransparent50
        '
        Me.mnuTransparent50.Name = "mnuTransparent50"
        Me.mnuTransparent50.Size = New System.Drawing.Size(152, 22)
        Me.mnuTransparent50.Text = "50%"
        '
        'mnuTransparent25
        '
        Me.mnuTransparent25.Name = "mnuTransparent25"
        Me.mnuTransparent25.Size = New System.Drawing.Size(152, 22)
        Me.mnuTransparent25.Text = "25%"
        '
        'mnuSP4
        '
        Me.mnuSP4.Name = "mnuSP4"
        Me.mnuSP4.Size = New System.Drawing.Size(149, 6)
        '
        'mnuTransparentOther
        '
        Me.mnuTransparentOther.Name = "mnuTransparentOther"
        Me.mnuTransparentOther.Size = New System.Drawing.Size(152, 22)
        Me.mnuTransparentOther.Text = "Другое..."
        '
        'mnuSP2
        '
        Me.mnuSP2.Name = "mnuSP2"
        Me.mnuSP2.Size = New System.Drawing.Size(197, 6)
        '
        'mnuTransparentForMouse
        '
        Me.mnuTransparentForMouse.CheckOnClick = True
        Me.mnuTransparentForMouse.Name = "mnuTransparentForMouse"
        Me.mnuTransparentForMouse.Size = New System.Drawing.Size(200, 22)
        Me.mnuTransparentForMouse.Text = "Прозрачены для мыши"
        '
        'mnuTopMost
        '
        Me.mnuTopMost.CheckOnClick = True
        Me.mnuTopMost.Name = "mnuTopMost"
        Me.mnuTopMost.Size = New System.Drawing.Size(200, 22)
        Me.mnuTopMost.Text = "Всегда наверху"
        '
        'mnuLook
        '
        Me.mnuLook.CheckOnClick = True
        Me.mnuLook.Name = "mnuLook"
        Me.mnuLook.Size = New System.Drawing.Size(200, 22)
        Me.mnuLook.Text = "Закрепить"
        '
        'mnuSP1
        '
        Me.mnuSP1.Name = "mnuSP1"
        Me.mnuSP1.Size = New System.Drawing.Size(197, 6)
        '
        'mnuAutoRun
        '
        Me.mnuAutoRun.CheckOnClick = True
        Me.mnuAutoRun.Name = "mnuAutoRun"
        Me.mnuAutoRun.Size = New System.Drawing.Size(200, 22)
        Me.mnuAutoRun.Text = "Автозапуск"
        '
        'mnuSP5
        '
        Me.mnuSP5.Name = "mnuSP5"
        Me.mnuSP5.Size = New System.Drawing.Size(197, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(200, 22)
        Me.mnuExit.Text = "Выход"
        '
        'TrayClock
        '
        Me.TrayClock.ContextMenuStrip = Me.MenuClock
        Me.TrayClock.Icon = CType(resources.GetObject("TrayClock.Icon"), System.Drawing.Icon)
        Me.TrayClock.Visible = True
        '
        'mnuChangeUserText
        '
        Me.mnuChangeUserText.Name = "mnuChangeUserText"
        Me.mnuChangeUserText.Size = New System.Drawing.Size(200, 22)
        Me.mnuChangeUserText.Text = "Изменить надпись..."
        '
        'mnuSP7
        '
        Me.mnuSP7.Name = "mnuSP7"
        Me.mnuSP7.Size = New System.Drawing.Size(197, 6)
        '
        'FormClock
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(66, 65)
        Me.ContextMenuStrip = Me.MenuClock
        Me.ControlBox = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormClock"
        Me.RightToLeftLayout = True
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Tag = ""
        Me.Text = "AClock v0.1"
        Me.MenuClock.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UpdateClock As System.Windows.Forms.Timer
    Friend WithEvents MenuClock As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TrayClock As System.Windows.Forms.NotifyIcon
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLook As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSP1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTopMost As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTransparentForMouse As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTheme As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSP2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSP3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTransparent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTransparent100 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTransparent75 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTransparent50 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTransparent25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSP4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTransparentOther As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAutoRun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSP5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTick As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSimpleArrows As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSP6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuUsedSecondArrow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuThemeEditor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuACLockAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuChangeUserText As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSP7 As System.Windows.Forms.ToolStripSeparator

End Class
