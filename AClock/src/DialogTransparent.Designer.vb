<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DialogTransparent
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
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblTransparent = New System.Windows.Forms.Label()
        Me.lblTransparentValue = New System.Windows.Forms.Label()
        Me.tbTransparent = New System.Windows.Forms.TrackBar()
        CType(Me.tbTransparent, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(271, 73)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(67, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Закрыть"
        '
        'lblTransparent
        '
        Me.lblTransparent.AutoSize = True
        Me.lblTransparent.Location = New System.Drawing.Point(12, 9)
        Me.lblTransparent.Name = "lblTransparent"
        Me.lblTransparent.Size = New System.Drawing.Size(78, 13)
        Me.lblTransparent.TabIndex = 1
        Me.lblTransparent.Text = "Прозрачность"
        '
        'lblTransparentValue
        '
        Me.lblTransparentValue.AutoSize = True
        Me.lblTransparentValue.Location = New System.Drawing.Point(96, 9)
        Me.lblTransparentValue.Name = "lblTransparentValue"
        Me.lblTransparentValue.Size = New System.Drawing.Size(36, 13)
        Me.lblTransparentValue.TabIndex = 2
        Me.lblTransparentValue.Text = "100%"
        '
        'tbTransparent
        '
        Me.tbTransparent.Location = New System.Drawing.Point(12, 25)
        Me.tbTransparent.Maximum = 100
        Me.tbTransparent.Name = "tbTransparent"
        Me.tbTransparent.Size = New System.Drawing.Size(326, 45)
        Me.tbTransparent.TabIndex = 3
        Me.tbTransparent.TickStyle = System.Windows.Forms.TickStyle.Both
        '
        'DialogTransparent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(350, 108)
        Me.Controls.Add(Me.tbTransparent)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblTransparentValue)
        Me.Controls.Add(Me.lblTransparent)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DialogTransparent"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Прозрачность для часов"
        CType(Me.tbTransparent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblTransparent As System.Windows.Forms.Label
    Friend WithEvents lblTransparentValue As System.Windows.Forms.Label
    Friend WithEvents tbTransparent As System.Windows.Forms.TrackBar
End Class
