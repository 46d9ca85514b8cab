' Builds three horizontal gauges for temperature, wind direction and wind speed, and fills the
' form's weather pages for a chosen location. A click on btnGo reads current conditions from a
' pWeatherForecast for the zip in cmbZip and stores the readings in form fields such as AT, RH,
' newTemp, newWindD and newWindS. It then starts three timers and fills a 2-day page from the same
' feed's description text and a 5-day page by scraping an HTML weather page. Both pages are parsed
' with regular expressions: each match is turned into comma-separated text and split into label
' values. Each of the three page fillers catches its own exceptions and reports them in a message
' box.
Imports NextUI
Imports NextUI.Component
Imports NextUI.Frame
Imports pWeatherLib
Imports System.Text.RegularExpressions
Imports System.IO
Imports System.Net
Imports System.Text
Partial Public Class frmWeatherDesktop
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the temperature gauge on BUI1. The frame is added to BUI1 first and the finished
    ''' scale is added to the frame last, after its ticks, labels and pointer are set.
    ''' </summary>
    Private Sub CreateTempGauge()
        Dim BgFrame As HorizontalFrame
        BgFrame = New HorizontalFrame(New Rectangle(1, 1, 802, 50))
        BUI1.Frame.Add(BgFrame)
        BgFrame.BackRenderer.CenterColor = Color.Lime
        BgFrame.BackRenderer.EndColor = Color.Black
        ' Infrastructures Initialization Code
        Dim bgScale As HorizontalScaleBar
        bgScale = New HorizontalScaleBar(BgFrame)
        bgScale.StartValue = -40
        bgScale.EndValue = 120
        ' 17 major ticks over -40–120 °F give steps of 10, matching the labels "-40" through "120" below.
        bgScale.MajorTickNumber = 17
        bgScale.MinorTicknumber = 1

        With bgScale
            ' There are 17 labels, one per major tick set above, so changing the range or tick
            ' count means rewriting this list to match.
            .CustomLabel = New String() {"-40", "-30", "-20", "-10", "0", "10", "20", "30", "40", "50", "60", "70", "80", "90", "100", "110", _
                                         "120"}

            .TickMajor.Width = 2
            .TickMajor.Height = 12
            .TickMajor.FillColor = Color.LimeGreen
            .TickMajor.Type = TickBase.TickType.Both
            .TickMinor.Width = 2
            .TickMinor.Height = 8
            .TickMinor.FillColor = Color.Lime
            .TickMinor.TickPosition = TickBase.Position.Outside
            .TickMinor.Type = TickBase.TickType.MinorDivisions
            .FillColor = Color.ForestGreen
            .TickLabel.FontColor = Color.White
            .TickLabel.LabelFont = New Font("Elephant", 8, FontStyle.Regular)

        End With


        Dim Pt As HorizontalPointer
        Pt = New HorizontalPointer(BgFrame)
        bgScale.Pointer.Add(Pt)

        ' Pointer(0) is Pt, the first pointer added to this newly created scale; it is styled as a
        ' 12-long lime inverted triangle.
        bgScale.Pointer(0).BasePointer.PointerShapeType = Pointerbase.PointerType.Inverted_Triangle
        bgScale.Pointer(0).BasePointer.FillColor = Color.Lime
        bgScale.Pointer(0).BasePointer.Length = 12

        BgFrame.ScaleCollection.Add(bgScale)

    End Sub

    ''' <summary>
    ''' Builds the wind direction gauge on BUI2 with the same frame size, colours and pointer as the
    ''' temperature gauge.
    ''' </summary>
    Private Sub CreateWindDirectionGauge()
        Dim BgFrame As HorizontalFrame
        BgFrame = New HorizontalFrame(New Rectangle(1, 1, 802, 50))
        BUI2.Frame.Add(BgFrame)
        BgFrame.BackRenderer.CenterColor = Color.Lime
        BgFrame.BackRenderer.EndColor = Color.Black
        ' Infrastructures Initialization Code
        Dim bgScale As HorizontalScaleBar


        bgScale = New HorizontalScaleBar(BgFrame)
        bgScale.StartValue = 0
        bgScale.EndValue = 360
        ' The range 0–360 over 17 major ticks gives 16 steps of 22.5 degrees, one per compass
        ' point: 0 is N, 90 is E, 180 is S, 270 is W and 360 is N again.
        bgScale.MajorTickNumber = 17
        bgScale.MinorTicknumber = 1

        With bgScale
            ' N appears at both ends, for 0 and 360 degrees, which brings the list to 17 entries.
            .CustomLabel = New String() {"N", "NNE", "NE", "ENE", "E", "ESE", "SE", "SSE", "S", "SSW", "SW", "WSW", "W", "WNW", "NW", "NNW", _
                                        "N"}

            .TickMajor.Width = 2
            .TickMajor.Height = 12
            .TickMajor.FillColor = Color.Lime
            .TickMajor.Type = TickBase.TickType.Both
            .TickMinor.Width = 2
            .TickMinor.Height = 8
            .TickMinor.FillColor = Color.LimeGreen
            .TickMinor.TickPosition = TickBase.Position.Outside
            .TickMinor.Type = TickBase.TickType.MinorDivisions
            .FillColor = Color.ForestGreen
            .TickLabel.FontColor = Color.White
            .TickLabel.LabelFont = New Font("Elephant", 8, FontStyle.Regular)


        End With


        Dim Pt As HorizontalPointer
        Pt = New HorizontalPointer(BgFrame)
        bgScale.Pointer.Add(Pt)

        bgScale.Pointer(0).BasePointer.PointerShapeType = Pointerbase.PointerType.Inverted_Triangle
        bgScale.Pointer(0).BasePointer.FillColor = Color.Lime
        bgScale.Pointer(0).BasePointer.Length = 12
        BgFrame.ScaleCollection.Add(bgScale)


    End Sub

    ''' <summary>
    ''' Builds the wind speed gauge on BUI3 with the same frame size, colours and pointer as the
    ''' other two gauges.
    ''' </summary>
    Private Sub CreateWindSpeedGauge()
        Dim BgFrame As HorizontalFrame
        BgFrame = New HorizontalFrame(New Rectangle(1, 1, 802, 50))
        BUI3.Frame.Add(BgFrame)
        BgFrame.BackRenderer.CenterColor = Color.Lime
        BgFrame.BackRenderer.EndColor = Color.Black
        ' Infrastructures Initialization Code
        Dim bgScale As HorizontalScaleBar
        bgScale = New HorizontalScaleBar(BgFrame)
        bgScale.StartValue = 0
        bgScale.EndValue = 160
        ' The range 0–160 over 17 major ticks gives 16 steps of 10, matching the labels "0"
        ' through "160".
        bgScale.MajorTickNumber = 17
        bgScale.MinorTicknumber = 1

        With bgScale
            .CustomLabel = New String() {"0", "10", "20", "30", "40", "50", "60", "70", "80", "90", "100", "110", "120", "130", "140", "150", _
                                         "160"}

            .TickMajor.Width = 2
            .TickMajor.Height = 12
            .TickMajor.FillColor = Color.LimeGreen
            .TickMajor.Type = TickBase.TickType.Both
            .TickMinor.Width = 2
            .TickMinor.Height = 8
            .TickMinor.FillColor = Color.Lime
            .TickMinor.TickPosition = TickBase.Position.Outside
            .TickMinor.Type = TickBase.TickType.MinorDivisions
            .FillColor = Color.ForestGreen
            .TickLabel.FontColor = Color.White
            .TickLabel.LabelFont = New Font("Elephant", 8, FontStyle.Regular)

        End With


        Dim Pt As HorizontalPointer
        Pt = New HorizontalPointer(BgFrame)
        bgScale.Pointer.Add(Pt)

        bgScale.Pointer(0).BasePointer.PointerShapeType = Pointerbase.PointerType.Inverted_Triangle
        bgScale.Pointer(0).BasePointer.FillColor = Color.Lime
        bgScale.Pointer(0).BasePointer.Length = 12

        BgFrame.ScaleCollection.Add(bgScale)

    End Sub

    ''' <summary>
    ''' Fills the local weather page for the zip in cmbZip, runs the three gauges to the new readings,
    ''' then fills the 2-day and 5-day pages. A zip the feed doesn't know ends in a message.
    ''' </summary>
    Private Sub btnGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGo.Click
        Try
            ' If the lookup for this zip throws, control goes straight to the Catch below and no
            ' label on the page changes.
            Dim Forecast As pWeatherForecast = New pWeatherForecast(cmbZip.Text)
            With Forecast.rss.channel
                lblLocation.Text = .location.city & ", " & .location.region
                ' AT and RH are kept in form fields; RH also feeds the humidity label and
                ' GetDewPoint.
                AT = .item.condition.temp
                RH = .atmosphere.humidity
                lblCondition.Text = GetCondition(.item.condition.text)
                lblHeatIndexWindChill.Text = RetrieveHeatIndex(HI)
                lblVisibility.Text = .atmosphere.visibility & " mi"
                lblHumidity.Text = RH & " %"
                lblDewPoint.Text = GetDewPoint(RH) & "°"
                lblPressure.Text = .atmosphere.pressure & " in"
                lblHigh.Text = .item.forecast.high & "°"
                lblLow.Text = .item.forecast.low & "°"
                lblSunrise.Text = .astronomy.sunrise
                lblSunset.Text = .astronomy.sunset
                lblTodaysDate.Text = .item.condition.date
                lblLatitude.Text = .item.lat
                lblLongitude.Text = .item.long
                ' newTemp, newWindD and newWindS get the new readings here, before the three
                ' timers below are started.
                newTemp = AT
                newWindD = .wind.direction
                newWindS = .wind.speed
            End With
            TMPTimer.Start()
            WDTimer.Start()
            WVTimer.Start()
            ' Both of these methods have their own Try blocks, so their failures show their own
            ' messages rather than the zip message below.
            Get2DayForecast()
            GetFiveDayInfo()
        Catch ex As Exception
            ' An exception partway through the With block leaves the labels set so far with their
            ' new text, and the timers are not started.
            MessageBox.Show("Weather is not available for Zip Code " & cmbZip.Text & "..." & vbCrLf & "Please choose another one!", "Info to the Rescue")
        End Try
    End Sub

    Private Sub Get2DayForecast()
        Try
            ' Now.Date has no time part, and GeneralDate then prints the date alone, so both
            ' labels show the short date format.
            lblDate1.Text = FormatDateTime(Now.Date, DateFormat.ShortDate)
            lblDate2.Text = FormatDateTime(DateAdd(DateInterval.Day, 1, Now.Date), DateFormat.GeneralDate)
            Dim strPattern As String = String.Empty
            Dim match As Match
            Dim Forecast As pWeatherForecast = New pWeatherForecast(cmbZip.Text)
            ' The pattern matches entries such as "Mon - Partly Cloudy. High: 75 Low: 60". The
            ' condition may be one to four words or may contain slashes or a hyphen, and each
            ' temperature has 1–3 digits with an optional minus sign.
            strPattern = "\w*\s-\s(\w*|\w*\s\w*|\w*\s\w*\s\w*|\w*\s\w*\s\w*\s\w*|\w*\/\w*|\w*\/\w*\/\w*|\w*\s\w*\/\w*\s\w*|\w*\s\w*\/\w*|\w*\s\w*\/\w*\-\w*)\.\s\w*:\s(\d{1,3}|\-\d{1,3})\s\w*:\s(\d{1,3}|\-\d{1,3})"
            Dim MyScript As String = Forecast.rss.channel.item.description
            For Each match In Regex.Matches(MyScript, strPattern, RegexOptions.Multiline)
                strPattern = match.Value
                ' In VB a string compared with Nothing is equal when it is empty, so an empty
                ' match ends the loop.
                If strPattern = Nothing Then Exit For
                ' Traced through these three replacements, "Mon - Partly Cloudy. High: 75 Low: 60"
                ' becomes "Mon,Partly Cloudy,75,60", which splits into day, condition, high and
                ' low.
                strPattern = strPattern.Replace(" - ", ",")
                strPattern = strPattern.Replace(". High: ", ",")
                strPattern = strPattern.Replace(" Low: ", ",")
                Dim intervals() As String = Split(strPattern, ",")
                ' An entry whose day equals the feed's forecast day fills the first column; any
                ' other entry fills the second, and if there are several such entries the last one
                ' wins.
                If intervals(0) <> Forecast.rss.channel.item.forecast.day Then
                    lblTomorrow.Text = intervals(0)
                    lblcc2.Text = intervals(1)
                    RetrieveForecast2()
                    lblHi2.Text = "High: " & intervals(2)
                    lblLo2.Text = "Low : " & intervals(3)
                ElseIf intervals(0) = Forecast.rss.channel.item.forecast.day Then
                    lblcc1.Text = intervals(1)
                    RetrieveForecast1()
                    lblHi1.Text = "High: " & intervals(2)
                    lblLo1.Text = "Low : " & intervals(3)

                End If
            Next
        Catch ex As Exception
            ' Any failure in the lookup or parsing lands here; labels filled before the failure
            ' keep their new text.
            MessageBox.Show("Sorry...Try again later!", "Info to the Rescue!")
        End Try

    End Sub

    ''' <summary>
    ''' LabelDay1 to LabelDay5 show the dates of today and the four days after it.
    ''' </summary>
    Private Sub GetFiveDates()
        LabelDay1.Text = FormatDateTime(Now.Date, DateFormat.ShortDate)
        LabelDay2.Text = FormatDateTime(DateAdd(DateInterval.Day, 1, Now.Date), DateFormat.ShortDate)
        LabelDay3.Text = FormatDateTime(DateAdd(DateInterval.Day, 2, Now.Date), DateFormat.ShortDate)
        LabelDay4.Text = FormatDateTime(DateAdd(DateInterval.Day, 3, Now.Date), DateFormat.ShortDate)
        LabelDay5.Text = FormatDateTime(DateAdd(DateInterval.Day, 4, Now.Date), DateFormat.ShortDate)
    End Sub

    ''' <summary>
    ''' Fetches the page for the state, city and id chosen in the three combo boxes, then pulls the
    ''' five day names, five high/low pairs and five condition texts out of its HTML. The values
    ''' fill the lblDay, lblHigh/lblLow and lblCon labels in that order.
    ''' </summary>
    Private Sub GetFiveDayInfo()

        Try

            Dim response As WebResponse
            Dim stream As Stream
            Dim message As String
            Dim byteArray() As Byte
            Dim Match As Match

            Dim myTextbox As TextBox
            Dim strDay As String
            Dim strHiLo As String
            Dim strCon As String
            Dim strText As String = String.Empty
            ' Matches a self-closing tag followed by condition text and "</div>", such as
            ' "<br/>Partly Cloudy</div>".
            strCon = "<[\w]*/>{1}([\w\s/-]*|[\w\s/]*-{1}[der]{1,2})</div>"
            ' Matches five adjacent "<tag>word</tag>" cells, such as a row of table headers, with
            ' no spaces or line breaks between them.
            strDay = "\<\w*\>\w*\<\/\w*\>\<\w*\>\w*\<\/\w*\>\<\w*\>\w*\<\/\w*\>\<\w*\>\w*\<\/\w*\>\<\w*\>\w*\<\/\w*\>"
            ' Matches "<td>High: 75&#176; <div>Low: 60", where each temperature has 1–3 digits
            ' with an optional minus sign.
            strHiLo = "\<\w*\>\w*\:\s(\d{1,3}|\-\d{1,3})\&\#\d{1,3}\;\s\<\w*\>\w*\:\s(\d{1,3}|\-\d{1,3})"

            ' The address is the base path followed by state "/" city "-" id "/", so each combo
            ' box must hold text in the form the page expects.
            Dim myRequest As WebRequest = WebRequest.Create("http://weather.yahoo.com/united-states/" & cmbStates.Text & "/" & cmbCity.Text & "-" & cmbWoeID.Text & "/")
            myRequest.Method = "POST"
            message = "This is a test."
            byteArray = Encoding.UTF8.GetBytes(message)
            myRequest.ContentType = "application/x-www-form-urlencoded"
            myRequest.ContentLength = byteArray.Length
            stream = myRequest.GetRequestStream()
            stream.Write(byteArray, 0, byteArray.Length)
            stream.Close()

            response = myRequest.GetResponse()

            stream = response.GetResponseStream()
            Dim myReader As StreamReader = New StreamReader(stream)
            ' The TextBox here only holds the downloaded HTML as text; it is never shown.
            myTextbox = New TextBox
            myTextbox.Multiline = True
            myTextbox.WordWrap = False
            myTextbox.Text = myReader.ReadToEnd
            myReader.Close()
            stream.Close()
            response.Close()
            strText = myTextbox.Text
            ' Removing every line break joins tags that sat on separate lines, so the day pattern,
            ' which needs adjacent tags, can match.
            strText = strText.Replace(vbCrLf, "")
            strText = strText.Replace(Chr(13), "")
            strText = strText.Replace(Chr(10), "")
            myTextbox.Text = ""
            myTextbox.Text = strText
            strText = String.Empty
            GetFiveDates()
            For Each Match In Regex.Matches(myTextbox.Text, strDay, RegexOptions.Multiline)
                strText = Match.Value
                If strText = Nothing Then Exit For
                ' Traced through these replacements,
                ' "<th>Today</th><th>Tue</th><th>Wed</th><th>Thu</th><th>Fri</th>" becomes
                ' "Today,Tue,Wed,Thu,Fri,", which splits into the five names plus one trailing
                ' empty element.
                strText = strText.Replace("<th>", "")

                strText = strText.Replace("</th>", ",")


                Dim dayInTerval() As String = Split(strText, ",")
                ' Only a row that starts with "Today" or "Tonight" is used; both cases fill the
                ' labels the same way, and other five-cell rows are skipped.
                If dayInTerval(0) = "Today" Then
                    lblDay1.Text = dayInTerval(0)
                    lblDay2.Text = dayInTerval(1)
                    lblDay3.Text = dayInTerval(2)
                    lblDay4.Text = dayInTerval(3)
                    lblDay5.Text = dayInTerval(4)

                ElseIf dayInTerval(0) = "Tonight" Then
                    lblDay1.Text = dayInTerval(0)
                    lblDay2.Text = dayInTerval(1)
                    lblDay3.Text = dayInTerval(2)
                    lblDay4.Text = dayInTerval(3)
                    lblDay5.Text = dayInTerval(4)

                End If
            Next
            strText = String.Empty
            For Each Match In Regex.Matches(myTextbox.Text, strHiLo, RegexOptions.Multiline)
                strText = strText & Match.Value

            Next
            ' Each match "<td>High: 75&#176; <div>Low: 60" becomes ",75,60". The joined text
            ' therefore starts with an empty element, and the highs and lows sit in pairs at
            ' indexes 1–10.
            strText = strText.Replace("<td>High: ", ",")
            ' This replacement depends on the degree entity being exactly "&#176;" and the tags
            ' being exactly "<td>" and "<div>". Any other entity or tag leaves the text unsplit.
            strText = strText.Replace("&#176; <div>Low: ", ",")
            ' With fewer than five high/low matches, hitmp has fewer than 11 elements and the
            ' indexing below throws, so the Catch reports the whole 5-day forecast as unavailable.
            Dim hitmp() As String = Split(strText, ",")
            lblHigh1.Text = "High : " & hitmp(1)
            lblLow1.Text = "Low  : " & hitmp(2)
            lblHigh2.Text = "High : " & hitmp(3)
            lblLow2.Text = "Low  : " & hitmp(4)
            lblHigh3.Text = "High : " & hitmp(5)
            lblLow3.Text = "Low  : " & hitmp(6)
            lblHigh4.Text = "High : " & hitmp(7)
            lblLow4.Text = "Low  : " & hitmp(8)
            lblHigh5.Text = "High : " & hitmp(9)
            lblLow5.Text = "Low  : " & hitmp(10)

            strText = String.Empty

            For Each Match In Regex.Matches(myTextbox.Text, strCon, RegexOptions.Multiline)

                strText = strText & Match.Value
            Next

            ' Only "<br/>" is stripped, so a condition that follows any other self-closing tag
            ' keeps that tag in its label text.
            strText = strText.Replace("<br/>", "")
            strText = strText.Replace("</div>", ",")
            ' Each "</div>" became a comma, so conditions one to five sit at indexes 0–4; fewer
            ' than five matches makes the indexing throw.
            Dim conditionTemp() As String = Split(strText, ",")

            lblCon1.Text = conditionTemp(0)
            RetrieveForecastA()
            lblCon2.Text = conditionTemp(1)
            RetrieveForecastB()
            lblCon3.Text = conditionTemp(2)
            RetrieveForecastC()
            lblCon4.Text = conditionTemp(3)
            RetrieveForecastD()
            lblCon5.Text = conditionTemp(4)
            RetrieveForecastE()

            strText = String.Empty
        Catch ex As Exception
            ' Any failure here, whether in the request, the download or the parsing, shows this
            ' message, and labels filled before the failure keep their new values.
            MessageBox.Show("Unexplained Error has occured," & vbCrLf & "The 5-Day Weather Forecast" & vbCrLf & "will be unavailable. Please" & vbCrLf & "try again later.", "Info to the Rescue", _
                             MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub


End Class
