Imports System.Reflection
Imports Microsoft.VisualBasic.ApplicationServices
Imports Microsoft.WindowsAPICodePack.Taskbar

Public Class NavigationTests

    ''' <summary>
    ''' Left edges of the five pages in paging order, from the local weather page to the about page.
    ''' </summary>
    Private Shared Function Positions(ByVal form As frmWeatherDesktop) As Integer()
        Return {form.pnlLocalWeather.Left, form.pnlTwoDayForecast.Left, form.pnlFiveDayForecast.Left, form.pnlMaps.Left, form.pnlAbout.Left}
    End Function

    ''' <summary>Clicks the button a number of times, then lets the slide finish.</summary>
    Private Shared Sub Press(ByVal button As Button, ByVal times As Integer, ByVal settled As Panel)
        For i = 1 To times
            button.PerformClick()
        Next
        ' The click only starts the slide, so the test waits until the target page reaches the
        ' left edge.
        Assert.True(PumpUntil(Function() settled.Left = 0))
        ' The condition never holds, so this only runs the message loop for one second, letting
        ' any further slide steps finish before positions are read.
        PumpUntil(Function() False, 1)
    End Sub

    <Fact>
    Sub NextWalksToTheAboutPageAndStopsThere()
        Using form = ShowForm()
            ' Four presses from the first page reach the about page, and the fifth must move
            ' nothing.
            Press(form.btnNext, 5, form.pnlAbout)
            ' Pages sit 816 pixels apart, so with the about page at 0 the first page is 4 × 816 =
            ' 3264 to the left.
            Assert.Equal({-3264, -2448, -1632, -816, 0}, Positions(form))
            ' Index 0 among the form's controls is the front of the z-order, so the about page is
            ' drawn over the others.
            Assert.Equal(0, form.Controls.GetChildIndex(form.pnlAbout))
        End Using
    End Sub

    <Fact>
    Sub BackWalksToTheFirstPageAndStopsThere()
        Using form = ShowForm()
            Press(form.btnNext, 4, form.pnlAbout)
            ' From the about page, four presses reach the first page and the fifth must leave it
            ' there.
            Press(form.btnPrevious, 5, form.pnlLocalWeather)
            Assert.Equal({0, 816, 1632, 2448, 3264}, Positions(form))
        End Using
    End Sub

    <Fact>
    Sub CloseClosesTheWindow()
        Using form = ShowForm()
            form.btnClose.PerformClick()
            ' Closing a shown, non-modal form disposes it, so IsDisposed shows the window really
            ' closed.
            Assert.True(form.IsDisposed)
        End Using
    End Sub

    <Fact>
    Sub TheAboutPageShowsTheAssemblyInfo()
        ' My.Application.Info reads the entry assembly: the program, or here the test exe.
        Dim info As New AssemblyInfo(Assembly.GetEntryAssembly())
        Using form = ShowForm()
            Assert.Equal({info.ProductName, "Version " & info.Version.ToString(), info.Copyright, info.CompanyName, info.Description},
                         {form.LabelProductName.Text, form.LabelVersion.Text, form.LabelCopyright.Text, form.LabelCompanyName.Text, form.TextBoxDescription.Text})
        End Using
    End Sub

    <Fact>
    Sub TheThumbnailNextButtonPagesLikeNext()
        Using form = ShowForm()
            Dim button = GetType(frmWeatherDesktop).GetProperty("buttonNext", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
            Dim click = CType(GetType(ThumbnailToolbarButton).GetField("ClickEvent", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(button), [Delegate])
            click.DynamicInvoke(button, New ThumbnailButtonClickedEventArgs())
            ' One press from the first page should bring the two-day page to the left edge, as
            ' btnNext does.
            Assert.True(PumpUntil(Function() form.pnlTwoDayForecast.Left = 0))
        End Using
    End Sub

End Class
