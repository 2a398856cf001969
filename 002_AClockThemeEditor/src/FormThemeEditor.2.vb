Partial Public Class FormThemeEditor
    Inherits System.Windows.Forms.Form

End Class
