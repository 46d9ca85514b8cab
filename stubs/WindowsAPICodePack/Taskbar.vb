' Stand-in for Microsoft.WindowsAPICodePack.Taskbar (the Windows 7 taskbar, not served on NuGet
' here). The Windows taskbar is a host program that is not rebuilt: these are plain stand-ins that
' let the form create its thumbnail buttons and hook their Click events.
Imports System.Drawing

Namespace Microsoft.WindowsAPICodePack.Taskbar

    Public Class ThumbnailButtonClickedEventArgs
        Inherits EventArgs
    End Class

    Public Class ThumbnailToolbarButton
        Public Event Click As EventHandler(Of ThumbnailButtonClickedEventArgs)

        Public Property Tooltip As String

        Public Sub New(ByVal icon As Icon, ByVal tooltip As String)
            Me.Tooltip = tooltip
        End Sub
    End Class

    Public Class ThumbnailToolbarManager
        ''' <summary>
        ''' There is no taskbar thumbnail to add the buttons to, so they are not shown.
        ''' </summary>
        Public Sub AddButtons(ByVal windowHandle As IntPtr, ByVal ParamArray buttons As ThumbnailToolbarButton())
        End Sub
    End Class

    Public Class TaskbarManager
        Public Shared ReadOnly Property Instance As New TaskbarManager
        Public ReadOnly Property ThumbnailToolbars As New ThumbnailToolbarManager
    End Class

End Namespace
