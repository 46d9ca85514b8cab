' Replacement for pWeatherLib, the weather feed client (not served on NuGet). It requests the
' weather RSS feed for a zip code over HTTP and parses it into the members the form reads. A part
' that the feed does not hold, as for a zip it does not know, stays Nothing.
Imports System.Net
Imports System.Xml.Linq

Namespace pWeatherLib

    Public Enum conditionCode
        tornado
        tropicalStorm
        hurricane
        severeThunderstorms
        thunderstorms
        mixedRainAndSnow
        mixedRainAndSleet
        mixedSnowAndSleet
        freezingDrizzle
        drizzle
        freezingRain
        showers
        showers2
        snowFlurries
        lightSnowShowers
        blowingSnow
        snowfall
        hail
        sleet
        dust
        foggy
        haze
        smoky
        blustery
        windy
        cold
        clouds
        mostlyCloudyNight
        mostlyCloudyDay
        partlyCloudyNight
        partlyCloudyDay
        clearNight
        sunny
        fairNight
        fairDay
        mixedRainAndHail
        hot
        isolatedThunderstorms
        scatteredThunderstorms
        scatteredThunderstorms2
        scatteredShowers
        heavySnow
        scatteredSnowShowers
        heavySnow2
        partlyCloudy
        thundershowers
        snowShowers
        isolatedThundershowers
    End Enum

    Public Class WeatherRss
        Public channel As New WeatherChannel
    End Class

    Public Class WeatherChannel
        Public location As WeatherLocation
        Public wind As WeatherWind
        Public atmosphere As WeatherAtmosphere
        Public astronomy As WeatherAstronomy
        Public item As New WeatherItem
    End Class

    Public Class WeatherLocation
        Public city, region As String
    End Class

    Public Class WeatherWind
        Public chill, direction, speed As Integer
    End Class

    Public Class WeatherAtmosphere
        Public humidity As Integer
        Public visibility, pressure As String
    End Class

    Public Class WeatherAstronomy
        Public sunrise, sunset As String
    End Class

    Public Class WeatherItem
        Public lat, [long], description As String
        Public condition As WeatherCondition
        Public forecast As WeatherForecastDay
    End Class

    Public Class WeatherCondition
        Public text, [date] As String
        Public temp As Integer
        ''' <summary>
        ''' A plain number, so that it matches both conditionCode values and 3200 (not available).
        ''' </summary>
        Public codeEnum As Integer
    End Class

    Public Class WeatherForecastDay
        Public day As String
        Public low, high As Integer
    End Class

    Public Class pWeatherForecast
        Public Enum temperatureUnit
            Fahrenheit
        End Enum

        Private Const FeedAddress As String = "http://weather.yahooapis.com/forecastrss?p="
        Private Shared ReadOnly yweather As XNamespace = "http://xml.weather.yahoo.com/ns/rss/1.0"
        Private Shared ReadOnly geo As XNamespace = "http://www.w3.org/2003/01/geo/wgs84_pos#"

        Public ReadOnly rss As New WeatherRss

        ''' <summary>
        ''' The unit is sent as its first letter, so Fahrenheit asks for u=f.
        ''' </summary>
        Public Sub New(ByVal zipCode As String, Optional ByVal unit As temperatureUnit = temperatureUnit.Fahrenheit)
            Dim address = FeedAddress & Uri.EscapeDataString(zipCode) & "&u=" & Char.ToLower(unit.ToString()(0))
            Dim channel As XElement
            Using response = WebRequest.Create(address).GetResponse(), stream = response.GetResponseStream()
                channel = XDocument.Load(stream).Root.Element("channel")
            End Using
            Dim item = channel.Element("item")

            Dim e = channel.Element(yweather + "location")
            If e IsNot Nothing Then rss.channel.location = New WeatherLocation With {.city = e.@city, .region = e.@region}
            e = channel.Element(yweather + "wind")
            If e IsNot Nothing Then rss.channel.wind = New WeatherWind With {.chill = CInt(Val(e.@chill)), .direction = CInt(Val(e.@direction)), .speed = CInt(Val(e.@speed))}
            e = channel.Element(yweather + "atmosphere")
            If e IsNot Nothing Then rss.channel.atmosphere = New WeatherAtmosphere With {.humidity = CInt(Val(e.@humidity)), .visibility = e.@visibility, .pressure = e.@pressure}
            e = channel.Element(yweather + "astronomy")
            If e IsNot Nothing Then rss.channel.astronomy = New WeatherAstronomy With {.sunrise = e.@sunrise, .sunset = e.@sunset}

            With rss.channel.item
                .description = item.Element("description").Value
                .lat = item.Element(geo + "lat")?.Value
                .long = item.Element(geo + "long")?.Value
                e = item.Element(yweather + "condition")
                If e IsNot Nothing Then .condition = New WeatherCondition With {.text = e.@text, .date = e.@date, .temp = CInt(Val(e.@temp)), .codeEnum = CInt(Val(e.@code))}
                ' The first forecast element is today's.
                e = item.Element(yweather + "forecast")
                If e IsNot Nothing Then .forecast = New WeatherForecastDay With {.day = e.@day, .low = CInt(Val(e.@low)), .high = CInt(Val(e.@high))}
            End With
        End Sub
    End Class

End Namespace
