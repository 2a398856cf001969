Imports System
Imports System.Drawing
Imports System.Runtime.InteropServices

Namespace Systems
Module Win32API

#Region "Управление окном"
#Region "Установка выравнивания"

    Public Enum ImageAlignment
        Near = 0
        Center = 1
        Far = 2
    End Enum

    ''' <summary>
    ''' Получаем стиль окна
    ''' </summary>
    ''' <param name="hWnd">Описатель окна</param>
    ''' <param name="nIndex">Тип данных которые мы получаем</param>
    ''' <returns>Стиль</returns>
    ''' <remarks>Данные обрабоатываем с помощью констант WS_EX_</remarks>
    Public Declare Function GetWindowLong Lib "User32" Alias "GetWindowLongA" (ByVal hWnd As IntPtr, ByVal nIndex As Integer) As Integer

    ''' <summary>
    ''' Задаём стиль окна
    ''' </summary>
    ''' <param name="hWnd">Описатель окна</param>
    ''' <param name="nIndex">Тип данных которые мы меняем</param>
    ''' <param name="dwNewLong">Передаваемые данные</param>
    ''' <returns>Прежнее значение</returns>
    ''' <remarks>Стиль меняем с помощью констант WS_EX_</remarks>
    Public Declare Function SetWindowLong Lib "User32" Alias "SetWindowLongA" (ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer

#Region "Прозрачность окна"
    Public Const WS_EX_TRANSPARENT As Integer = &H20
    Public Const WS_EX_LAYERED As Integer = &H80000
    Public Const WS_EX_TOPMOST As Integer = &H8

    Public Const GWL_EXSTYLE As Integer = (-20)

    Public Const ULW_COLORKEY As Integer = &H1
    Public Const ULW_ALPHA As Integer = &H2
    Public Const ULW_OPAQUE As Integer = &H4

    Public Const AC_SRC_ALPHA As Integer = &H1

    ''' <summary>
    ''' Устанавливаем графику объекта
    ''' </summary>
    ''' <param name="hwnd">Описатель окна</param>
    ''' <param name="hdcDest">Контекст устройства для контролируемой таблицы</param>
    ''' <param name="pptDst">Указатель позиции на элемент цели</param>
    ''' <param name="psize">Указатель размера на элемент цели</param>
    ''' <param name="hdcSrc">Контекст устройства на исходной таблице</param>
    ''' <param name="pptSrc">Указатель позиции на элемент исходной структуры</param>
    ''' <param name="crKey">ключ для функции предназначен для обеспечения смещения фона</param>
    ''' <param name="pblend">элемент для описания структуры BLENDFUNCTION при использовании для определения прозрачности вывода</param>
    ''' <param name="dwFlags">цвет фона</param>
    Public Declare Function UpdateLayeredWindow Lib "user32" (ByVal hwnd As IntPtr, ByVal hdcDest As IntPtr, ByRef pptDst As Point, ByRef psize As Size, ByVal hdcSrc As IntPtr, ByRef pptSrc As Point, ByVal crKey As Integer, ByRef pblend As BLENDFUNCTION, ByVal dwFlags As Integer) As Boolean

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Public Structure Point
        Public x As Integer
        Public y As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Public Structure Size
        Public cx As Integer
        Public cy As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
    Public Structure BLENDFUNCTION
        Public BlendOp As Byte
        Public BlendFlags As Byte
        Public SourceConstantAlpha As Byte
        Public AlphaFormat As Byte
    End Structure
#End Region

#End Region
#End Region
End Module
End Namespace
