' Stand-in for the weather web service (the RSS feed, the 5-day page, icons and maps), which can't
' be reached here. A small HTTP server on the port given on its command line, reached through the
' http_proxy setting, serving its own small data table: the feed for a zip, the 5-day page for a
' WoeID, and a blank placeholder image for any other address. A zip or WoeID that is not in the
' table gets a feed or page with no weather in it.
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports System.Text

Public Module Program

    Private Class Place
        Public Zip, WoeID, City, Region, Latitude, Longitude, Condition, Visibility, Pressure, Sunrise, Sunset As String
        Public Code, Temperature, Humidity, Chill, Direction, Speed As Integer
        ''' <summary>Today and the next four days, each "condition,high,low".</summary>
        Public Days As String()
    End Class

    Private ReadOnly Places As Place() = {
        New Place With {.Zip = "77002", .WoeID = "2424766", .City = "Houston", .Region = "TX", .Latitude = "29.76", .Longitude = "-95.36",
            .Condition = "Partly Cloudy", .Code = 30, .Temperature = 92, .Humidity = 65, .Chill = 92, .Direction = 135, .Speed = 10,
            .Visibility = "10", .Pressure = "29.92", .Sunrise = "7:12 am", .Sunset = "5:25 pm",
            .Days = {"Partly Cloudy,95,78", "Thunderstorms,90,76", "Scattered Thunderstorms,89,75", "Mostly Sunny,93,77", "Sunny,94,78"}},
        New Place With {.Zip = "79901", .WoeID = "2397816", .City = "El Paso", .Region = "TX", .Latitude = "31.76", .Longitude = "-106.49",
            .Condition = "Sunny", .Code = 32, .Temperature = 90, .Humidity = 30, .Chill = 90, .Direction = 270, .Speed = 5,
            .Visibility = "10", .Pressure = "29.85", .Sunrise = "7:02 am", .Sunset = "5:04 pm",
            .Days = {"Sunny,96,70", "Sunny,97,71", "Mostly Sunny,95,69", "Partly Cloudy,92,68", "Windy,90,66"}},
        New Place With {.Zip = "60601", .WoeID = "2379574", .City = "Chicago", .Region = "IL", .Latitude = "41.88", .Longitude = "-87.62",
            .Condition = "Snow Showers", .Code = 46, .Temperature = 28, .Humidity = 55, .Chill = 15, .Direction = 300, .Speed = 20,
            .Visibility = "6", .Pressure = "30.12", .Sunrise = "7:12 am", .Sunset = "4:21 pm",
            .Days = {"Snow Showers,31,20", "Cloudy,27,18", "Scattered Snow Showers,25,15", "Mostly Cloudy,30,22", "Sunny,33,24"}},
        New Place With {.Zip = "62701", .WoeID = "2497646", .City = "Springfield", .Region = "IL", .Latitude = "39.80", .Longitude = "-89.64",
            .Condition = "Fair", .Code = 34, .Temperature = 65, .Humidity = 50, .Chill = 65, .Direction = 0, .Speed = 0,
            .Visibility = "10", .Pressure = "30.05", .Sunrise = "7:08 am", .Sunset = "4:33 pm",
            .Days = {"Fair,70,50", "Mostly Sunny,72,52", "Partly Cloudy,68,49", "Showers,64,47", "Cloudy,66,48"}}
    }

    Public Sub Main(ByVal args As String())
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://*:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("Weather stand-in listening on port " & args(0))
        Dim blankImage = New MemoryStream()
        Using image As New Bitmap(1, 1)
            image.Save(blankImage, ImageFormat.Png)
        End Using
        Do
            Dim context = listener.GetContext()
            Dim path = context.Request.Url.AbsolutePath
            Dim body As Byte()
            If path = "/forecastrss" Then
                context.Response.ContentType = "text/xml"
                ' Only p is read here. The unit parameter u is ignored, and the figures stay
                ' Fahrenheit whatever it asks for, whereas the public feed gave Celsius for u=c.
                Dim zip = context.Request.QueryString("p")
                body = Encoding.UTF8.GetBytes(Feed(Places.FirstOrDefault(Function(p) p.Zip = zip), path & context.Request.Url.Query))
            ElseIf path.StartsWith("/united-states/") Then
                context.Response.ContentType = "text/html"
                Dim woeID = path.TrimEnd("/"c).Split("-"c).Last()
                body = Encoding.UTF8.GetBytes(FiveDayPage(Places.FirstOrDefault(Function(p) p.WoeID = woeID)))
            Else
                context.Response.ContentType = "image/png"
                body = blankImage.ToArray()
            End If
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Loop
    End Sub

    Private Function DayName(ByVal offset As Integer) As String
        Return Date.Today.AddDays(offset).ToString("ddd", CultureInfo.InvariantCulture)
    End Function

    Private Function Feed(ByVal place As Place, ByVal request As String) As String
        If place Is Nothing Then
            Return <?xml version="1.0" encoding="UTF-8"?>
                   <rss version="2.0">
                       <channel>
                           <title>Weather - Error</title>
                           <description>Weather Error</description>
                           <item>
                               <title>City not found</title>
                               <description>Invalid Input <%= request %></description>
                           </item>
                       </channel>
                   </rss>.ToString()
        End If
        Dim description As New StringBuilder
        description.AppendLine("<b>Current Conditions:</b><br />")
        description.AppendLine(place.Condition & ", " & place.Temperature & " F<BR />")
        description.AppendLine("<BR /><b>Forecast:</b><BR />")
        For i = 0 To 1
            Dim day = place.Days(i).Split(","c)
            description.AppendLine(DayName(i) & " - " & day(0) & ". High: " & day(1) & " Low: " & day(2) & "<br />")
        Next
        Dim today = place.Days(0).Split(","c)
        ' Only today's yweather:forecast element is written, and it has no date or code attribute;
        ' the public feed also gave one for tomorrow, and each of those carried a date and a
        ' condition code.
        Return <?xml version="1.0" encoding="UTF-8"?>
               <rss version="2.0" xmlns:yweather="http://xml.weather.yahoo.com/ns/rss/1.0" xmlns:geo="http://www.w3.org/2003/01/geo/wgs84_pos#">
                   <channel>
                       <title>Weather - <%= place.City %>, <%= place.Region %></title>
                       <yweather:location city=<%= place.City %> region=<%= place.Region %> country="US"/>
                       <yweather:wind chill=<%= place.Chill %> direction=<%= place.Direction %> speed=<%= place.Speed %>/>
                       <yweather:atmosphere humidity=<%= place.Humidity %> visibility=<%= place.Visibility %> pressure=<%= place.Pressure %>/>
                       <yweather:astronomy sunrise=<%= place.Sunrise %> sunset=<%= place.Sunset %>/>
                       <item>
                           <title>Conditions for <%= place.City %>, <%= place.Region %></title>
                           <geo:lat><%= place.Latitude %></geo:lat>
                           <geo:long><%= place.Longitude %></geo:long>
                           <yweather:condition text=<%= place.Condition %> code=<%= place.Code %> temp=<%= place.Temperature %>
                               date=<%= Now.ToString("ddd, d MMM yyyy h:mm tt", CultureInfo.InvariantCulture) %>/>
                           <description><%= description.ToString() %></description>
                           <yweather:forecast day=<%= DayName(0) %> low=<%= today(2) %> high=<%= today(1) %> text=<%= today(0) %>/>
                       </item>
                   </channel>
               </rss>.ToString()
    End Function

    Private Function FiveDayPage(ByVal place As Place) As String
        If place Is Nothing Then Return "<html><body><p>No weather was found for this location.</p></body></html>"
        Dim page As New StringBuilder("<html><body><table>" & vbCrLf & "<tr>")
        For i = 0 To 4
            page.Append("<th>" & If(i = 0, "Today", DayName(i)) & "</th>")
        Next
        page.AppendLine("</tr>").Append("<tr>")
        For Each forecastDay In place.Days
            Dim parts = forecastDay.Split(","c)
            page.AppendLine("<td>High: " & parts(1) & "&#176; <div>Low: " & parts(2) & "&#176;<br/>" & parts(0) & "</div></td>")
        Next
        Return page.Append("</tr></table></body></html>").ToString()
    End Function

End Module
