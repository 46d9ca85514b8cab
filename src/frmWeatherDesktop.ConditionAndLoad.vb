' Drives the weather form's page navigation and startup, and maps the current forecast condition
' to a caption and picture. On load, five panels are laid side by side 816 pixels apart, and the
' slide and tooltip timers are started. The ZIP and location-ID lists are filled from a text file
' beside the executable, the About labels are filled, and the gauges and thumbnail toolbar are set
' up. The tooltip helpers read currentIndex, the position in that panel order, to describe where
' Previous and Next lead. Thumbnail toolbar clicks are forwarded to the form's own buttons, so
' both take the same navigation path.
Option Explicit On
Option Strict On
Imports pWeatherLib
Imports pWeatherLib.pWeatherForecast
Imports Microsoft.WindowsAPICodePack.Shell
Imports Microsoft.WindowsAPICodePack.Taskbar
Imports System.Runtime.InteropServices
Imports System.Threading

Partial Public Class frmWeatherDesktop
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a fresh forecast for the ZIP typed in cmbZip, in Fahrenheit, and switches on its
    ''' condition code. Each case sets the caption to return and points pbCondition at an image, so
    ''' calling this also changes the picture box. For example, code 28 returns "Mostly Cloudy" with
    ''' a day image, while code 27 returns the same caption with a night image. The argument passed
    ''' in is only a holder: each matching case overwrites it. If no case matches, the argument
    ''' comes back unchanged and the picture is left as it was.
    ''' </summary>
    Private Function GetCondition(ByVal strCondition As String) As String
        Dim forecast As New pWeatherForecast(cmbZip.Text, temperatureUnit.Fahrenheit)
        ' Several codes share a caption, such as 11 and 12 ("Showers") or 41 and 43 ("Heavy
        ' Snow"), but most still get their own image. Codes 30 and 44 share both caption and
        ' image.
        Select Case forecast.rss.channel.item.condition.codeEnum
            Case conditionCode.tornado '0
                strCondition = "Tornado"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"

            Case conditionCode.tropicalStorm '1
                strCondition = "Tropical Storm"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"
            Case conditionCode.hurricane '2
                strCondition = "Hurricane"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/2d.png"
            Case conditionCode.severeThunderstorms '3
                strCondition = "Severe Thunderstorms"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
            Case conditionCode.thunderstorms '4
                strCondition = "Thunderstorms"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/4d.png"
            Case conditionCode.mixedRainAndSnow '5
                strCondition = "Mixed Rain and Snow"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/5d.png"
            Case conditionCode.mixedRainAndSleet '6
                strCondition = "Mixed Rain and Sleet"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/6d.png"
            Case conditionCode.mixedSnowAndSleet '7
                strCondition = "Mixed Snow and Sleet"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/7d.png"
            Case conditionCode.freezingDrizzle '8
                strCondition = "Freezing Drizzle"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
            Case conditionCode.drizzle '9
                strCondition = "Drizzle"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
            Case conditionCode.freezingRain '10
                strCondition = "Freezing Rain"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
            Case conditionCode.showers '11
                strCondition = "Showers"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/11d.png"
            Case conditionCode.showers2 '12
                strCondition = "Showers"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/12d.png"
            Case conditionCode.snowFlurries '13
                strCondition = "Snow Flurries"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/13d.png"
            Case conditionCode.lightSnowShowers '14
                strCondition = "Light Snow Showers"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/14d.png"
            Case conditionCode.blowingSnow '15
                strCondition = "Blowing Snow"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/15d.png"
            Case conditionCode.snowfall '16
                strCondition = "Snow"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/16d.png"
            Case conditionCode.hail '17
                strCondition = "Hail"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/17d.png"
            Case conditionCode.sleet '18
                strCondition = "Sleet"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/18d.png"
            Case conditionCode.dust '19
                strCondition = "Dust"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/19d.png"
            Case conditionCode.foggy '20
                strCondition = "Foggy"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/20d.png"
            Case conditionCode.haze '21
                strCondition = "Haze"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/21d.png"
            Case conditionCode.smoky '22
                strCondition = "Smoky"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/22d.png"
            Case conditionCode.blustery '23
                strCondition = "Blustery"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/23d.png"
            Case conditionCode.windy '24
                strCondition = "Windy"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/24d.png"
            Case conditionCode.cold '25
                strCondition = "Cold"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/25d.png"
            Case conditionCode.clouds '26
                strCondition = "Cloudy"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
            Case conditionCode.mostlyCloudyNight '27
                strCondition = "Mostly Cloudy"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/27n.png"
            Case conditionCode.mostlyCloudyDay '28
                strCondition = "Mostly Cloudy"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
            Case conditionCode.partlyCloudyNight '29
                strCondition = "Partly Cloudy"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/29n.png"
            Case conditionCode.partlyCloudyDay '30
                strCondition = "Partly Cloudy"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
            Case conditionCode.clearNight '31
                strCondition = "Clear Night"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31n.png"
            Case conditionCode.sunny '32
                strCondition = "Sunny"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
            Case conditionCode.fairNight '33
                strCondition = "Fair"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/33n.png"
            Case conditionCode.fairDay '34
                strCondition = "Fair"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/33d.png"
            Case conditionCode.mixedRainAndHail '35
                strCondition = "Mixed Rain and Hail"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/35d.png"
            Case conditionCode.hot '36
                strCondition = "Hot"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/36d.png"
            Case conditionCode.isolatedThunderstorms '37
                strCondition = "Isolated Thunderstorms"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
            Case conditionCode.scatteredThunderstorms '38
                strCondition = "Scattered Thunderstorms"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
            Case conditionCode.scatteredThunderstorms2 '39
                strCondition = "Scattered Thunderstorms"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
            Case conditionCode.scatteredShowers '40
                strCondition = "Scattered Showers"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/40d.png"
            Case conditionCode.heavySnow '41
                strCondition = "Heavy Snow"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/41d.png"
            Case conditionCode.scatteredSnowShowers '42
                strCondition = "Scattered Snow Showers"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/42d.png"
            Case conditionCode.heavySnow2 '43
                strCondition = "Heavy Snow"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/43d.png"
            Case conditionCode.partlyCloudy '44
                strCondition = "Partly Cloudy"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
            Case conditionCode.thundershowers '45
                strCondition = "Thundershowers"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/45d.png"
            Case conditionCode.snowShowers '46
                strCondition = "Snow Showers"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/46d.png"
            Case conditionCode.isolatedThundershowers '47
                strCondition = "Isolated Thundershowers"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
            ' 3200 is matched as a plain number rather than an enum member, and it is the one case
            ' that yields "Not Available".
            Case 3200
                strCondition = "Not Available"
                pbCondition.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/44d.png"
        End Select
        ' Returns the caption chosen above, or the caller's own string when the code had no case.
        Return strCondition
    End Function

    ''' <summary>
    ''' Sets the Previous thumbnail tooltip from currentIndex, whose 0 to 4 follow the order panels
    ''' are added in on load. At 0 there is no earlier page, so the tooltip points the user to Next
    ''' instead. Any value outside 0 to 4 leaves the tooltip unchanged.
    ''' </summary>
    Private Sub butnPrevTlTp()
        If currentIndex = 0 Then
            buttonPrevious.Tooltip = "Click Next button."
        ElseIf currentIndex = 1 Then
            buttonPrevious.Tooltip = "Go to Local Weather."
        ElseIf currentIndex = 2 Then
            buttonPrevious.Tooltip = "Go to 2-Day Forecast."
        ElseIf currentIndex = 3 Then
            buttonPrevious.Tooltip = "Go to 5-Day Forecast."
        ElseIf currentIndex = 4 Then
            buttonPrevious.Tooltip = "Go to All Maps."
        End If
    End Sub

    ''' <summary>
    ''' Mirrors butnPrevTlTp for the Next button. Index 4, the About page, is the last page, so its
    ''' tooltip sends the user back to Previous. Indexes outside 0 to 4 leave the tooltip as it was.
    ''' </summary>
    Private Sub butnNextTlTp()
        If currentIndex = 0 Then
            buttonNext.Tooltip = "Go to 2-Day Forecast."
        ElseIf currentIndex = 1 Then
            buttonNext.Tooltip = "Go to 5-Day Forecast."
        ElseIf currentIndex = 2 Then
            buttonNext.Tooltip = "Go to All Maps."
        ElseIf currentIndex = 3 Then
            buttonNext.Tooltip = "Go to About Info."
        ElseIf currentIndex = 4 Then
            buttonNext.Tooltip = "Press the Previous Button."
        End If
    End Sub

    ''' <summary>
    ''' Disposes the five timers as the form closes, so no Tick handler runs against a form that is
    ''' being torn down.
    ''' </summary>
    Private Sub frmWeatherDesktop_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        animationTimer.Dispose()
        WVTimer.Dispose()
        TMPTimer.Dispose()
        WDTimer.Dispose()
        tooltipTimer.Dispose()
    End Sub

    ''' <summary>
    ''' Startup path: lays out the pages, starts the timers, loads the lookup lists, and then sets
    ''' up the cursor, gauges and taskbar. Anything that throws in the final block ends the
    ''' application.
    ''' </summary>
    Private Sub frmWeatherDesktop_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each panel's index in panels is its page number, and its X position is that index times
        ' 816. For example, pnlMaps at index 3 sits at 3 × 816 = 2448. Adding a page means keeping
        ' this order and spacing and updating both tooltip helpers.
        panels.Add(pnlLocalWeather)
        pnlLocalWeather.Location = New Point(0, 0)
        panels.Add(pnlTwoDayForecast)
        pnlTwoDayForecast.Location = New Point(816, 0)
        panels.Add(pnlFiveDayForecast)
        pnlFiveDayForecast.Location = New Point(1632, 0)
        panels.Add(pnlMaps)
        pnlMaps.Location = New Point(2448, 0)
        panels.Add(pnlAbout)
        pnlAbout.Location = New Point(3264, 0)
        ' The panels only appear on the form once they are added to Controls, after their
        ' positions are set.
        For Each p In panels
            Controls.Add(p)
        Next

        '' set up a timer to animate the slide
        animationTimer.Interval = 50
        animationTimer.Start()
        ' The tooltip timer shares the 50 ms interval of the slide timer.
        tooltipTimer.Interval = 50
        tooltipTimer.Start()
        Dim file = Application.StartupPath() & "\ZipsandWoeids.txt"
        ' Clearing both combo lists before OpentextFile keeps cmbZip and cmbWoeID starting from
        ' zero together. That keeps the index alignment that cmbZip_SelectedIndexChanged depends
        ' on.
        cmbZip.Items.Clear()
        cmbZip.AutoCompleteCustomSource.Clear()
        cmbCity.AutoCompleteCustomSource.Clear()
        cmbWoeID.Items.Clear()
        OpentextFile(file)
        ' Blanks the weather labels so nothing stale shows before the first forecast is fetched.
        ClearTextFields()
        ' The About page shows the assembly info of the build.
        LabelProductName.Text = My.Application.Info.ProductName
        LabelVersion.Text = "Version " & My.Application.Info.Version.ToString
        LabelCopyright.Text = My.Application.Info.Copyright
        LabelCompanyName.Text = My.Application.Info.CompanyName
        TextBoxDescription.Text = My.Application.Info.Description
        Try
            ' Loads the cursor file named by DDcursor through the native loader and wraps the
            ' handle as a WinForms cursor. A failure here falls into the Catch below and closes
            ' the application.
            Me.Cursor = New Cursor(LoadCursorFromFile(DDcursor))

            ' Centres the mouse pointer in the screen's working area. For example, a width of 1920
            ' and a cursor width of 32 give (1920 − 32) / 2 = 944, and CInt rounds any half-pixel
            ' result.
            SetCursorPos(CInt((My.Computer.Screen.WorkingArea.Width - Cursor.Size.Width) / 2), CInt((My.Computer.Screen.WorkingArea.Height - Cursor.Size.Height) / 2))
            ' These handlers are attached in code rather than with Handles, so they are wired only
            ' when load gets this far.
            AddHandler WDTimer.Tick, AddressOf WDTimer_Tick
            AddHandler WVTimer.Tick, AddressOf WVTimer_Tick
            AddHandler TMPTimer.Tick, AddressOf TMPTimer_Tick
            AddHandler RichTextBox1.LinkClicked, AddressOf RichTextBox1_LinkClicked

            ' add the toolbar buttons to the thumbnail
            TaskbarManager.Instance.ThumbnailToolbars.AddButtons(Handle, buttonPrevious, buttonNext, buttonClose)
            ' Starting the old and new values of temperature, wind direction and wind speed at 0
            ' gives each gauge a known start value before it is created below.
            oldTemp = 0
            newTemp = 0
            oldWindD = 0
            newWindD = 0
            oldWindS = 0
            newWindS = 0
            picHeatIndex.ImageLocation = "http://weather.yahoo.com/images/actheat_440x297.jpg"
            picWindChill.ImageLocation = "http://image.weather.com/images/maps/forecast/forchill_600x405.jpg"
            ' The three gauges are built only after their start values are set.
            CreateTempGauge()
            CreateWindDirectionGauge()
            CreateWindSpeedGauge()
        Catch ex As Exception
            ' Any exception in this block is treated as weather being unavailable: the message is
            ' shown and the application exits.
            MessageBox.Show("Weather is not available for your area..." & vbCrLf & "Please try again later!" & vbCrLf & vbCrLf & "Application will now Close!", "Info to the Rescue")
            Application.Exit()
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all three thumbnail toolbar buttons. It compares the sender's string form
    ''' with each name and presses the matching form button, so thumbnail clicks run the same code
    ''' as clicks on the form. A sender that matches no name does nothing.
    ''' </summary>
    Private Sub Button_Click(ByVal sender As Object, ByVal e As ThumbnailButtonClickedEventArgs) Handles buttonPrevious.Click, buttonNext.Click, buttonClose.Click
        If sender.ToString = "buttonPrevious" Then
            btnPrevious.PerformClick()
        ElseIf sender.ToString = "buttonNext" Then
            btnNext.PerformClick()
        ElseIf sender.ToString = "buttonClose" Then
            btnClose.PerformClick()
        End If
    End Sub
    ''' <summary>
    ''' Opens a link clicked in the About page's credits with the system's default program.
    ''' </summary>
    Private Sub RichTextBox1_LinkClicked(ByVal sender As Object, ByVal e As LinkClickedEventArgs)
        Try
            ' The link text is passed straight to the shell to open. Any failure only shows a
            ' message, and the form stays open.
            Process.Start(e.LinkText)
        Catch ex As Exception
            MessageBox.Show("The link " & e.LinkText & " could not be opened..." & vbCrLf & "Please try again later!", "Info to the Rescue")
        End Try
    End Sub
    ''' <summary>
    ''' Each line must hold at least two comma-separated fields: field 0 is the ZIP and field 1 the
    ''' location ID. Any further fields are ignored, and a line with fewer, such as a blank one, is
    ''' skipped. Both are added for the same line, so an index in cmbZip matches the same index in
    ''' cmbWoeID.
    ''' </summary>
    Private Sub OpentextFile(ByVal fname As String)
        Try
            ' The using block closes the file stream even when a line fails to parse. The reader
            ' wraps that same stream.
            Using fs As New IO.FileStream(fname, IO.FileMode.Open, IO.FileAccess.Read)
                Dim sr As New IO.StreamReader(fs)
                Dim txtRead As String
                Dim lineRead() As String
                txtRead = sr.ReadLine
                While Not txtRead Is Nothing
                    ' Split on commas: a line "A,B,C" gives three fields, UBound 2, so A and B are
                    ' used and C is dropped. A line "A" gives UBound 0 and is skipped.
                    lineRead = Split(txtRead, ",")

                    If UBound(lineRead) > 0 Then
                        ' The ZIP goes both to the drop-down and to its autocomplete source, while
                        ' the ID goes only to cmbWoeID's items.
                        cmbZip.Items.Add(lineRead(0))
                        cmbZip.AutoCompleteCustomSource.Add(lineRead(0))
                        cmbWoeID.Items.Add(lineRead(1))
                    End If
                    txtRead = sr.ReadLine
                End While
            End Using
        Catch ex As Exception
            ' On an error the lists keep whatever lines were added before it. Startup then
            ' continues with those partial lists.
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the city list with the lines of the given file. Every line, blank ones included,
    ''' becomes one item and one autocomplete entry.
    ''' </summary>
    Private Sub OpenSelectedState(ByVal fName As String)
        ' Both lists are cleared before the file is opened, so a missing state file leaves the
        ' city list empty rather than showing the previous state's cities.
        cmbCity.Items.Clear()
        cmbCity.AutoCompleteCustomSource.Clear()
        Try
            Dim stream As New IO.FileStream(fName, IO.FileMode.Open, IO.FileAccess.Read)
            Dim sr As New IO.StreamReader(stream)
            Dim read As String
            read = sr.ReadLine
            While Not read Is Nothing
                cmbCity.Items.Add(read)
                cmbCity.AutoCompleteCustomSource.Add(read)
                read = sr.ReadLine
            End While
            stream.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Choosing a state loads its city list from States\<state>.txt beside the exe.
    ''' </summary>
    Private Sub cmbStates_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStates.SelectedIndexChanged
        ' The state's display text is used directly as the file name, so it must match a file in
        ' the States folder.
        OpenSelectedState(Application.StartupPath & "\States\" & cmbStates.Text & ".txt")
    End Sub
    ''' <summary>
    ''' The zip and WoeID lists are index-aligned, so choosing a zip selects its WoeID.
    ''' </summary>
    Private Sub cmbZip_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbZip.SelectedIndexChanged
        ' Copies the ZIP's index to the ID list. When cmbZip has no selection, the index is −1,
        ' which clears the ID selection too.
        cmbWoeID.SelectedIndex = cmbZip.SelectedIndex
    End Sub
    ''' <summary>
    ''' Empties the fourteen weather detail labels on the local weather page. On load this runs
    ''' after the lists are filled, so the page opens with no old readings.
    ''' </summary>
    Private Sub ClearTextFields()
        lblHeatIndexWindChill.Text = String.Empty
        lblVisibility.Text = String.Empty
        lblHumidity.Text = String.Empty
        lblDewPoint.Text = String.Empty
        lblPressure.Text = String.Empty
        lblHigh.Text = String.Empty
        lblLow.Text = String.Empty
        lblSunrise.Text = String.Empty
        lblSunset.Text = String.Empty
        lblTodaysDate.Text = String.Empty
        lblCondition.Text = String.Empty
        lblLocation.Text = String.Empty
        lblLatitude.Text = String.Empty
        lblLongitude.Text = String.Empty

    End Sub

End Class
