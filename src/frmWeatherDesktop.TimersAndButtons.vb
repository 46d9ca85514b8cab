' Animates the weather form's gauges and pages. Three timers each step one reading, wind speed,
' wind direction or temperature, by one unit a tick from its old value toward its new target. Each
' step is copied to the first pointer of a gauge and to a label, and the timer switches itself off
' on arrival, so a new target needs the timer enabled again. A fourth timer slides the page panels
' toward currentIndex, which the Next and Back buttons change. The taskbar thumbnail buttons reuse
' the form buttons or exit the application.
Imports System.Drawing.Drawing2D
Imports System.Threading
Imports NextUI 'control plugin - New Control & Theme Tools : http://www.codeproject.com/KB/dotnet/ControlThemer.aspx
Imports NextUI.Frame
Imports pWeatherLib.Common.Common
Imports Microsoft.WindowsAPICodePack.Dialogs
Imports Microsoft.WindowsAPICodePack.Taskbar

Partial Public Class frmWeatherDesktop
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One step a tick: from 3 to a target of 6 takes three ticks, showing 4, 5 and 6 mph, and then
    ''' the timer stops. A target of 0 ends on the calm text instead of "0 mph".
    ''' </summary>
    Private Sub WVTimer_Tick(sender As System.Object, e As System.EventArgs) Handles WVTimer.Tick
        If oldWindS < newWindS Then
            oldWindS += 1
            DirectCast(BUI3.Frame(0), HorizontalFrame).ScaleCollection(0).Pointer(0).Value = oldWindS
            lblWindVelocity.Text = "Wind Velocity " & oldWindS.ToString & " mph"
            If oldWindS = newWindS Then
                oldWindS = newWindS
                If newWindS = 0 Then
                    lblWindVelocity.Text = "Wind Velocity is Calm."
                End If
                WVTimer.Enabled = False
            End If
        End If
        ' This test sees the value after the first block has run. After a step up it cannot be
        ' greater than the target, so only one step is taken per tick.
        If oldWindS > newWindS Then
            oldWindS -= 1
            DirectCast(BUI3.Frame(0), HorizontalFrame).ScaleCollection(0).Pointer(0).Value = oldWindS
            lblWindVelocity.Text = "Wind Velocity " & oldWindS.ToString & " mph"
            If oldWindS = newWindS Then
                oldWindS = newWindS
                If newWindS = 0 Then
                    lblWindVelocity.Text = "Wind Velocity is Calm."
                End If
                WVTimer.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Wind direction steps one degree a tick in the same way as wind speed, with the 0 and 360
    ''' cases handled at the end of the tick.
    ''' </summary>
    Private Sub WDTimer_Tick(sender As System.Object, e As System.EventArgs) Handles WDTimer.Tick
        If oldWindD < newWindD Then
            oldWindD += 1
            DirectCast(BUI2.Frame(0), HorizontalFrame).ScaleCollection(0).Pointer(0).Value = oldWindD
            lblWindDirection.Text = "Wind Direction " & oldWindD.ToString & "°"
            If oldWindD = newWindD Then
                oldWindD = newWindD
                WDTimer.Enabled = False
            End If
        End If
        If oldWindD > newWindD Then
            oldWindD -= 1
            DirectCast(BUI2.Frame(0), HorizontalFrame).ScaleCollection(0).Pointer(0).Value = oldWindD
            lblWindDirection.Text = "Wind Direction " & oldWindD.ToString & "°"
            If oldWindD = newWindD Then
                oldWindD = newWindD
                WDTimer.Enabled = False
            End If
        End If
        ' For a target of 0 or 360, the first tick still moves one step. Then the reading jumps to
        ' the target, pointer and label, and the timer stops.
        If (newWindD = 0 Or newWindD = 360) Then
            oldWindD = newWindD
            DirectCast(BUI2.Frame(0), HorizontalFrame).ScaleCollection(0).Pointer(0).Value = oldWindD
            lblWindDirection.Text = "Wind Direction " & oldWindD.ToString & "°"
            WDTimer.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Negative readings step the same way: from -2 to a target of 1 takes three ticks, showing -1,
    ''' 0 and 1.
    ''' </summary>
    Private Sub TMPTimer_Tick(sender As System.Object, e As System.EventArgs) Handles TMPTimer.Tick
        If oldTemp < newTemp Then
            oldTemp += 1
            DirectCast(BUI1.Frame(0), HorizontalFrame).ScaleCollection(0).Pointer(0).Value = oldTemp
            lblTemperature.Text = "Temperature " & oldTemp.ToString & "°"
            If oldTemp = newTemp Then
                oldTemp = newTemp
                TMPTimer.Enabled = False
            End If
        End If
        If oldTemp > newTemp Then
            oldTemp -= 1
            DirectCast(BUI1.Frame(0), HorizontalFrame).ScaleCollection(0).Pointer(0).Value = oldTemp
            lblTemperature.Text = "Temperature " & oldTemp.ToString & "°"
            If oldTemp = newTemp Then
                oldTemp = newTemp
                TMPTimer.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Slides all the panels together, an eighth of a page a tick, until panels(currentIndex) stands
    ''' at x = 0. That panel is kept in front, so a neighbour that font scaling has made wider than
    ''' the 816 pixel step does not cover it.
    ''' </summary>
    Private Sub animationTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles animationTimer.Tick
        panels(currentIndex).BringToFront()
        Dim offset As Integer = panels(currentIndex).Left
        If offset <> 0 Then
            ' The step is capped at 102 pixels and keeps the offset's sign. For an offset of 300
            ' the panels move 102, then 102, then the remaining 96, so they land exactly at 0.
            ' Negative offsets move the panels right.
            Dim slide As Integer = Math.Sign(offset) * Math.Min(Math.Abs(offset), 102)
            ' Every panel moves by the same amount, so the spacing between pages is kept while
            ' they slide.
            For Each p In panels
                p.Left -= slide
            Next
        End If
    End Sub

    ''' <summary>
    ''' Next and Back move one page within 0 to panels.Count - 1; at the ends they do nothing.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        ' Only the index changes here. The panels move on the later ticks of animationTimer.
        If currentIndex < panels.Count - 1 Then currentIndex += 1
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        If currentIndex > 0 Then currentIndex -= 1
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' This button closes only this form, while the taskbar close button exits the whole
        ' application.
        Close()
    End Sub

    Private Sub tooltipTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tooltipTimer.Tick
        butnNextTlTp()
        butnPrevTlTp()

    End Sub

    ''' <summary>
    ''' The thumbnail buttons click the form buttons, so the page bounds checks live only in the
    ''' form button handlers.
    ''' </summary>
    Private Sub buttonPrevious_Click(ByVal sender As System.Object, ByVal e As Microsoft.WindowsAPICodePack.Taskbar.ThumbnailButtonClickedEventArgs) Handles buttonPrevious.Click
        btnPrevious.PerformClick()
    End Sub

    Private Sub buttonNext_Click(ByVal sender As System.Object, ByVal e As Microsoft.WindowsAPICodePack.Taskbar.ThumbnailButtonClickedEventArgs) Handles buttonNext.Click
        btnNext.PerformClick()
    End Sub

    Private Sub buttonClose_Click(ByVal sender As System.Object, ByVal e As Microsoft.WindowsAPICodePack.Taskbar.ThumbnailButtonClickedEventArgs) Handles buttonClose.Click
        Application.Exit()
    End Sub

End Class
