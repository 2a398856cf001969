Imports System.IO

Module Utils
    ''' <summary>
    ''' Папка файла, с разделителем в конце
    ''' </summary>
    ''' <param name="FilePath">Путь к файлу</param>
    Public Function GetPath(ByVal FilePath As String) As String
        Return Path.GetDirectoryName(FilePath) & Path.DirectorySeparatorChar
    End Function
End Module
