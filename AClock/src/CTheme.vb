''' <summary>
''' Темы часов
''' </summary>
Public Class CTheme
    ''' <summary>
    ''' Стили тем; первый из них - тема по умолчанию
    ''' </summary>
    Public Enum EStyle
        [Default]
    End Enum
End Class
