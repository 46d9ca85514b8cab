Imports System.Globalization
Imports NextUI.Frame

Public Class GetWeatherTests

    ''' <summary>
    ''' Every icon is expected under this address as a condition number followed by d.png. The
    ''' numbers used here are the positions of the matching names in conditionCode, such as
    ''' thunderstorms 4, partlyCloudyDay 30, sunny 32, scatteredThunderstorms 38 and
    ''' scatteredSnowShowers 42.
    ''' </summary>
    Private Const Icons As String = "http://l.yimg.com/a/i/us/nws/weather/gr/"

    ''' <summary>Chooses the zip as a user does, presses Get Weather and returns the messages shown.</summary>
    Private Shared Function GetWeather(ByVal form As frmWeatherDesktop, ByVal zip As String) As List(Of String)
        ' SelectedItem picks an entry of the list loaded from ZipsandWoeids.txt, which also moves
        ' cmbWoeID to the WoeID on the same line. A zip that is not listed has to be typed into
        ' Text instead.
        form.cmbZip.SelectedItem = zip
        ' An empty list means the click showed no message box; any box that does appear is closed
        ' and reported instead of blocking the test.
        Return MessagesOf(AddressOf form.btnGo.PerformClick)
    End Function

    Private Shared Function Reading(ByVal gauge As NextUI.BaseUI.BaseUI) As Single
        ' The reading is the value of the first pointer on the first scale of the gauge's first
        ' frame, the single pointer that StartTests expects each gauge to have.
        Return DirectCast(gauge.Frame(0), HorizontalFrame).ScaleCollection(0).Pointer(0).Value
    End Function

    Private Shared Function DayName(ByVal offset As Integer) As String
        Return Date.Today.AddDays(offset).ToString("ddd", CultureInfo.InvariantCulture)
    End Function

    <Fact>
    Sub GetWeatherFillsTheLocalPageAndRunsTheGauges()
        Using form = ShowForm()
            Assert.Empty(GetWeather(form, "77002"))
            ' Houston's entry fills this page. For 92 °F at 65 %, the usual heat-index regression
            ' gives about 108.3, expected as 108, and the dew point is 92 − 11 = 81.
            Assert.Equal("Houston, TX", form.lblLocation.Text)
            Assert.Equal("Partly Cloudy", form.lblCondition.Text)
            ' The feed's condition code 30 becomes 30d.png.
            Assert.Equal(Icons & "30d.png", form.pbCondition.ImageLocation)
            ' Hot and humid: the heat index of 92 °F at 65 %.
            Assert.Equal("108", form.lblHeatIndexWindChill.Text)
            Assert.Equal("10 mi", form.lblVisibility.Text)
            Assert.Equal("65 %", form.lblHumidity.Text)
            ' From the table: 64 to 66 % is 11 degrees below the air.
            Assert.Equal("81°", form.lblDewPoint.Text)
            Assert.Equal("29.92 in", form.lblPressure.Text)
            ' High and low come from today's forecast entry, Partly Cloudy,95,78, not from the
            ' current temperature.
            Assert.Equal("95°", form.lblHigh.Text)
            Assert.Equal("78°", form.lblLow.Text)
            Assert.Equal("7:12 am", form.lblSunrise.Text)
            Assert.Equal("5:25 pm", form.lblSunset.Text)
            Assert.StartsWith(Date.Today.ToString("ddd, d MMM yyyy", CultureInfo.InvariantCulture), form.lblTodaysDate.Text)
            Assert.Equal("29.76", form.lblLatitude.Text)
            Assert.Equal("-95.36", form.lblLongitude.Text)
            ' These labels may not hold their final values yet when the click returns. The message
            ' loop is therefore pumped for up to 15 seconds until they show Houston's temperature
            ' 92, direction 135 and speed 10.
            Assert.True(PumpUntil(Function() form.lblTemperature.Text = "Temperature 92°" AndAlso
                                      form.lblWindDirection.Text = "Wind Direction 135°" AndAlso
                                      form.lblWindVelocity.Text = "Wind Velocity 10 mph"))
            ' BUI1, BUI2 and BUI3 read the same three figures: temperature, wind direction and
            ' wind speed.
            Assert.Equal({92.0F, 135.0F, 10.0F}, {Reading(form.BUI1), Reading(form.BUI2), Reading(form.BUI3)})
        End Using
    End Sub

    <Fact>
    Sub GetWeatherFillsTheTwoDayPage()
        Using form = ShowForm()
            Assert.Empty(GetWeather(form, "77002"))
            ' The first day of the two-day page is dated today, in the current culture's short
            ' date format.
            Assert.Equal(FormatDateTime(Now.Date, DateFormat.ShortDate), form.lblDate1.Text)
            ' Partly Cloudy is broken at its space onto two lines, while the one-word
            ' Thunderstorms for tomorrow stays whole.
            Assert.Equal("Partly" & vbCrLf & "Cloudy", form.lblcc1.Text)
            Assert.Equal(Icons & "30d.png", form.picSmall1.ImageLocation)
            Assert.Equal("High: 95", form.lblHi1.Text)
            Assert.Equal("Low : 78", form.lblLo1.Text)
            ' Tomorrow is named by its short day name and filled from Houston's second entry,
            ' Thunderstorms,90,76.
            Assert.Equal(DayName(1), form.lblTomorrow.Text)
            Assert.Equal("Thunderstorms", form.lblcc2.Text)
            Assert.Equal(Icons & "4d.png", form.picSmall2.ImageLocation)
            Assert.Equal("High: 90", form.lblHi2.Text)
            Assert.Equal("Low : 76", form.lblLo2.Text)
        End Using
    End Sub

    <Fact>
    Sub GetWeatherFillsTheFiveDayPage()
        Using form = ShowForm()
            form.cmbStates.SelectedItem = "texas"
            form.cmbCity.SelectedItem = "houston"
            Assert.Empty(GetWeather(form, "77002"))
            ' The first header is the word Today, and the next four are the day names one to four
            ' days ahead, as FiveDayPage writes them.
            Assert.Equal({"Today", DayName(1), DayName(2), DayName(3), DayName(4)},
                         {form.lblDay1.Text, form.lblDay2.Text, form.lblDay3.Text, form.lblDay4.Text, form.lblDay5.Text})
            Assert.Equal(Enumerable.Range(0, 5).Select(Function(i) FormatDateTime(Now.Date.AddDays(i), DateFormat.ShortDate)),
                         {form.LabelDay1.Text, form.LabelDay2.Text, form.LabelDay3.Text, form.LabelDay4.Text, form.LabelDay5.Text})
            ' Day one is Partly Cloudy,95,78 and day five is Sunny,94,78 in Houston's list. Note
            ' that the low labels pad with two spaces.
            Assert.Equal({"High : 95", "Low  : 78", "High : 94", "Low  : 78"}, {form.lblHigh1.Text, form.lblLow1.Text, form.lblHigh5.Text, form.lblLow5.Text})
            Assert.Equal("Partly Cloudy", form.lblCon1.Text)
            Assert.Equal(Icons & "30d.png", form.pbDay1.ImageLocation)
            ' A two-word condition is split after its first word, here Scattered Thunderstorms
            ' with icon 38.
            Assert.Equal("Scattered" & vbCrLf & "Thunderstorms", form.lblCon3.Text)
            Assert.Equal(Icons & "38d.png", form.pbDay3.ImageLocation)
            Assert.Equal("Sunny", form.lblCon5.Text)
            Assert.Equal(Icons & "32d.png", form.pbDay5.ImageLocation)
            ' Chicago's third day arrives on one line and is wrapped like the other days. Mono's
            ' PictureBox takes no new address while one still loads, so wait as a user does.
            Assert.True(PumpUntil(Function() form.lblTemperature.Text = "Temperature 92°"))
            Assert.Empty(GetWeather(form, "60601"))
            ' Chicago's third day is Scattered Snow Showers, and only its first space becomes a
            ' line break, giving Scattered and Snow Showers with icon 42.
            Assert.Equal("Scattered" & vbCrLf & "Snow Showers", form.lblCon3.Text)
            Assert.Equal(Icons & "42d.png", form.pbDay3.ImageLocation)
        End Using
    End Sub

    <Fact>
    Sub ChoosingAStateLoadsItsCities()
        Using form = ShowForm()
            ' Even choosing a state runs through MessagesOf, so a message box from the state
            ' change fails the test instead of blocking it.
            Assert.Empty(MessagesOf(Sub() form.cmbStates.SelectedItem = "texas"))
            Assert.Equal({"houston", "el-paso"}, form.cmbCity.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Sub ChoosingAZipSelectsTheWoeIDOnTheSameLine()
        Using form = ShowForm()
            form.cmbZip.SelectedItem = "60601"
            Assert.Equal("2379574", form.cmbWoeID.Text)
        End Using
    End Sub

    <Theory>
    <InlineData("60601", "15", "14°")>
    <InlineData("79901", "90", "76°")>
    Sub FeelsLikeIsTheWindChillWhenColdAndWindyAndTheAirWhenDry(ByVal zip As String, ByVal feelsLike As String, ByVal dewPoint As String)
        ' Chicago: 28 °F with a 20 mph wind, 55 % humidity from the table. El Paso: 90 °F at 30 %,
        ' too dry for the heat index, and below 40 % the dew point comes from the formula.
        Using form = ShowForm()
            Assert.Empty(GetWeather(form, zip))
            ' For Chicago, 15 equals the feed's chill value, and the dew point 14° lies 14 degrees
            ' below the 28 °F air. For El Paso, 90 is the air temperature itself.
            Assert.Equal(feelsLike, form.lblHeatIndexWindChill.Text)
            Assert.Equal(dewPoint, form.lblDewPoint.Text)
        End Using
    End Sub

    <Fact>
    Sub AZipTheFeedDoesNotKnowEndsInAMessage()
        Using form = ShowForm()
            form.cmbZip.Text = "00000"
            Assert.Equal({"Info to the Rescue: Weather is not available for Zip Code 00000..." & vbCrLf & "Please choose another one!"},
                         MessagesOf(AddressOf form.btnGo.PerformClick))
            ' The location label stays empty, as it is on start.
            Assert.Equal("", form.lblLocation.Text)
        End Using
    End Sub

    <Fact>
    Sub WindDroppingToNothingIsCalmAndANorthWindStopsTheDirectionGauge()
        Using form = ShowForm()
            ' Chicago first sets the gauges moving at 300° and 20 mph, so the second request must
            ' bring them down rather than start from zero.
            Assert.Empty(GetWeather(form, "60601"))
            Assert.True(PumpUntil(Function() form.lblWindVelocity.Text = "Wind Velocity 20 mph" AndAlso
                                      form.lblWindDirection.Text = "Wind Direction 300°"))
            ' Springfield's entry has direction 0 and speed 0, so the velocity label reads Calm
            ' instead of 0 mph.
            Assert.Empty(GetWeather(form, "62701"))
            Assert.True(PumpUntil(Function() form.lblWindVelocity.Text = "Wind Velocity is Calm." AndAlso
                                      form.lblWindDirection.Text = "Wind Direction 0°"))
            Assert.Equal({0.0F, 0.0F}, {Reading(form.BUI2), Reading(form.BUI3)})
            Assert.False(form.WDTimer.Enabled)
        End Using
    End Sub

End Class
