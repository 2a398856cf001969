Option Strict On
Option Explicit On

Namespace My.Resources

    ''' <summary>
    ''' Ресурсы часов: рисунки темы по умолчанию и звук тиканья
    ''' </summary>
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("AClock.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' Циферблат темы по умолчанию
        ''' </summary>
        Friend ReadOnly Property Base() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Base", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Шапка темы по умолчанию
        ''' </summary>
        Friend ReadOnly Property Hat() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Hat", resourceCulture), System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Звук тиканья (WAV)
        ''' </summary>
        Friend ReadOnly Property Tick() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("Tick", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
