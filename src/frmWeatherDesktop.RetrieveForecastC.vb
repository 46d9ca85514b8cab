' Picks an icon and, for some conditions, a line-broken caption for the third forecast slot, based
' on the condition text already shown in lblCon3. RetrieveForecastC trims that text and walks one
' ElseIf chain of exact string matches. On the first hit it sets pbDay3.ImageLocation to an icon
' address, and in some branches it also rewrites lblCon3.Text. Because the label is both the input
' and, in those branches, the output, it must already hold the condition before this method is
' called. Text that matches no branch leaves both controls as they were.
Option Explicit On

Partial Public Class frmWeatherDesktop
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its whole effect is on lblCon3 and pbDay3. Trim is called again in every test, so leading or
    ''' trailing spaces never stop a match. Any other difference, such as an extra inner space,
    ''' falls through every branch. A caption that an earlier run has already rewritten with an
    ''' inner vbCrLf, for example "Severe" &amp; vbCrLf &amp; "Thunderstorms", matches nothing on a
    ''' later run. In that case the icon set by the first run stays.
    ''' </summary>
    Private Sub RetrieveForecastC()
        ' Each test compares the whole trimmed caption for equality, not a prefix or substring. So
        ' "Thunderstorms" can never catch "Severe Thunderstorms", and the order of distinct
        ' strings does not change which icon is chosen.
        If Trim(lblCon3.Text) = "Tornado" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"
        ElseIf Trim(lblCon3.Text) = "Tropical Storm" Then
            ' Tornado and Tropical Storm point at the same icon file.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"
        ElseIf Trim(lblCon3.Text) = "Hurricane" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/2d.png"

        ElseIf Trim(lblCon3.Text) = "Severe Thunderstorms" Then
            ' The caption is rewritten before the icon is set, inside the same branch. Because the
            ' chain is ElseIf, the new two-line text is not tested again during this call.
            lblCon3.Text = "Severe" & vbCrLf & "Thunderstorms"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
        ElseIf Trim(lblCon3.Text) = "Severe T-storms" Then
            ' The shortened T-storms spelling keeps its one-line caption but gets the same icon as
            ' the long form above.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"

        ElseIf Trim(lblCon3.Text) = "Thunderstorms" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/4d.png"

        ElseIf Trim(lblCon3.Text) = "T-storms" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/4d.png"
        ElseIf Trim(lblCon3.Text) = "Mixed Rain and Snow" Then
            ' Each of the three mixed-precipitation captions is split after its first two words
            ' and gets its own icon file.
            lblCon3.Text = "Mixed Rain" & vbCrLf & "and Snow"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/5d.png"
        ElseIf Trim(lblCon3.Text) = "Mixed Rain and Sleet" Then
            lblCon3.Text = "Mixed Rain" & vbCrLf & "and Sleet"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/6d.png"
        ElseIf Trim(lblCon3.Text) = "Mixed Snow and Sleet" Then
            lblCon3.Text = "Mixed Snow" & vbCrLf & "and Sleet"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/7d.png"
        ElseIf Trim(lblCon3.Text) = "Freezing Drizzle" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
        ElseIf Trim(lblCon3.Text) = "Drizzle" Then
            ' This branch and the next five (AM, PM, Early, Late and Fog variants) all use one
            ' file. Light Rain, Rain, Rain/Snow, Rain Early and Showers/Wind further down reuse it
            ' too.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon3.Text) = "AM Drizzle" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon3.Text) = "PM Drizzle" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon3.Text) = "Drizzle Early" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon3.Text) = "Drizzle Late" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon3.Text) = "Drizzle/Fog" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon3.Text) = "Freezing Rain" Then
            ' This file is shared later by the Heavy Rain forms, Rain/Wind and Rain/Thunder/Wind.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon3.Text) = "Showers" Then
            ' Plain Showers gets its own file, unlike Showers/Wind, which falls back to the
            ' drizzle icon.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/11d.png"
        ElseIf Trim(lblCon3.Text) = "Snow Flurries" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/13d.png"

        ElseIf Trim(lblCon3.Text) = "Light Snow Showers" Then
            ' The caption is split after "Snow" so the label shows "Light Snow" above "Showers".
            lblCon3.Text = "Light Snow" & vbCrLf & "Showers"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/14d.png"
        ElseIf Trim(lblCon3.Text) = "Blowing Snow" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/15d.png"
        ElseIf Trim(lblCon3.Text) = "Snow" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/16d.png"
        ElseIf Trim(lblCon3.Text) = "Hail" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/17d.png"
        ElseIf Trim(lblCon3.Text) = "Sleet" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/18d.png"
        ElseIf Trim(lblCon3.Text) = "Dust" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/19d.png"
        ElseIf Trim(lblCon3.Text) = "Dust" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/19n.png"
        ElseIf Trim(lblCon3.Text) = "Foggy" Then
            ' Foggy and AM Fog/PM Sun share one file.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/20d.png"
        ElseIf Trim(lblCon3.Text) = "AM Fog/PM Sun" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/20d.png"
        ElseIf Trim(lblCon3.Text) = "Haze" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/21d.png"
        ElseIf Trim(lblCon3.Text) = "Haze" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/21n.png"
        ElseIf Trim(lblCon3.Text) = "Smoky" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/22d.png"
        ElseIf Trim(lblCon3.Text) = "Blustery" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/23d.png"
        ElseIf Trim(lblCon3.Text) = "Windy" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/24d.png"
        ElseIf Trim(lblCon3.Text) = "Cold" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/25d.png"
        ElseIf Trim(lblCon3.Text) = "Cloudy" Then
            ' Cloudy and Cloudy/Wind share this file, and so do the two Clouds/Clearing captions
            ' further down.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(lblCon3.Text) = "Cloudy/Wind" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"

        ElseIf Trim(lblCon3.Text) = "Mostly Cloudy" Then
            ' Mostly Cloudy and both of its wind spellings end on one file. Only the Win-d
            ' spelling also changes the caption.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"

        ElseIf Trim(lblCon3.Text) = "Mostly Cloudy/Wind" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
        ElseIf Trim(lblCon3.Text) = "Mostly Cloudy/Win-d" Then
            ' Win-d is rewritten to the plain Wind spelling with a break after "Mostly". The
            ' un-hyphenated "Mostly Cloudy/Wind" just above keeps its text unchanged.
            lblCon3.Text = "Mostly" & vbCrLf & "Cloudy/Wind"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"

        ElseIf Trim(lblCon3.Text) = "Partly Cloudy" Then
            ' Partly Cloudy follows the same pattern as Mostly Cloudy: three spellings, one file,
            ' and a caption rewrite only for Win-d. The AM Clouds/PM Sun pair near the end reuses
            ' this file.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon3.Text) = "Partly Cloudy/Wind" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon3.Text) = "Partly Cloudy/Win-d" Then
            lblCon3.Text = "Partly" & vbCrLf & "Cloudy/Wind"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"

        ElseIf Trim(lblCon3.Text) = "Clouds Late/Clearing Early" Then
            ' The break goes after the slash, so the first line ends in "/". The mirrored
            ' Early/Late caption below is handled the same way.
            lblCon3.Text = "Clouds Late/" & vbCrLf & "Clearing Early"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"

        ElseIf Trim(lblCon3.Text) = "Clouds Early/Clearing Late" Then
            lblCon3.Text = "Clouds Early/" & vbCrLf & "Clearing Late"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"

        ElseIf Trim(lblCon3.Text) = "Clear" Then
            ' Clear, Mostly Clear and AM Clear share one file. PM Clear uses the file with the
            ' same number but ending in n instead of d.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(lblCon3.Text) = "Mostly Clear" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(lblCon3.Text) = "AM Clear" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(lblCon3.Text) = "PM Clear" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31n.png"
        ElseIf Trim(lblCon3.Text) = "Mostly Sunny" Then
            ' Mostly Sunny, Sunny and their /Wind forms all map to one file. Only the Win-d
            ' spelling gets a two-line caption.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon3.Text) = "Mostly Sunny/Wind" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon3.Text) = "Mostly Sunny/Win-d" Then
            lblCon3.Text = "Mostly" & vbCrLf & "Sunny/Wind"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"

        ElseIf Trim(lblCon3.Text) = "Sunny" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon3.Text) = "Sunny/Wind" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon3.Text) = "Fair" Then
            ' Fair has a file of its own that no other caption uses.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/33d.png"

        ElseIf Trim(lblCon3.Text) = "Mixed Rain and Hail" Then
            ' Split like the other mixed captions: "Mixed Rain" above "and Hail".
            lblCon3.Text = "Mixed Rain" & vbCrLf & "and Hail"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/35d.png"
        ElseIf Trim(lblCon3.Text) = "Hot" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/36d.png"
        ElseIf Trim(lblCon3.Text) = "Isolated Thunderstorms" Then
            lblCon3.Text = "Isolated" & vbCrLf & "Thunderstorms"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
        ElseIf Trim(lblCon3.Text) = "Isolated T-storms/W-ind" Then
            ' This produces three lines, "Isolated", "T-storms" and "Wind", and drops the slash.
            ' The Scattered T-storms/W-ind caption below instead keeps the slash at the end of its
            ' second line.
            lblCon3.Text = "Isolated" & vbCrLf & "T-storms" & vbCrLf & "Wind"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
        ElseIf Trim(lblCon3.Text) = "Isolated T-storms" Then
            ' The short Isolated T-storms spelling keeps its one-line caption and shares the file
            ' of the two captions above.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"

        ElseIf Trim(lblCon3.Text) = "Scattered Thunderstorms" Then
            lblCon3.Text = "Scattered" & vbCrLf & "Thunderstorms"
            ' Every Scattered thunderstorm variant, with or without wind, uses this one file. The
            ' AM and Early forms further down reuse it as well.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon3.Text) = "Scattered T-storms" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon3.Text) = "Scattered Thunderstorms/Wind" Then
            ' This spelling is broken into three lines. The "Scattered T-storms/Wind" spelling two
            ' branches below keeps a single line.
            lblCon3.Text = "Scattered" & vbCrLf & "Thunderstorms/" & vbCrLf & "Wind"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon3.Text) = "Scattered Strong Storms/Win-d" Then
            ' Becomes two lines, "Scattered Strong" and "Storms/Wind", with the plain Wind
            ' spelling.
            lblCon3.Text = "Scattered Strong" & vbCrLf & "Storms/Wind"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon3.Text) = "Scattered T-storms/Wind" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon3.Text) = "Scattered T-storms/W-ind" Then
            lblCon3.Text = "Scattered" & vbCrLf & "T-storms/" & vbCrLf & "Wind"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon3.Text) = "PM Thunderstorms" Then
            ' PM and Late thunderstorm captions, in both spellings, use the n file. The AM and
            ' Early ones below use the d file of the same number.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"

        ElseIf Trim(lblCon3.Text) = "Thunderstorms Late" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"

        ElseIf Trim(lblCon3.Text) = "AM Thunderstorms" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"

        ElseIf Trim(lblCon3.Text) = "Thunderstorms Early" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon3.Text) = "PM T-storms" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"

        ElseIf Trim(lblCon3.Text) = "T-storms Late" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"

        ElseIf Trim(lblCon3.Text) = "AM T-storms" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"

        ElseIf Trim(lblCon3.Text) = "T-storms Early" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"

        ElseIf Trim(lblCon3.Text) = "PM Showers" Then
            ' PM Showers, PM Showers/Wind and Showers Late use the n file of this number. The AM,
            ' Early and Few Showers captions use the d file.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"

        ElseIf Trim(lblCon3.Text) = "PM Showers/Wind" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"

        ElseIf Trim(lblCon3.Text) = "Light Rain" Then
            ' Light Rain, Rain and Rain/Snow reuse the drizzle file rather than the Freezing Rain
            ' one.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon3.Text) = "Rain" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"

        ElseIf Trim(lblCon3.Text) = "Rain/Snow" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon3.Text) = "Heavy Rain" Then
            ' The three Heavy Rain spellings reuse the Freezing Rain file. Only Win-d rewrites the
            ' caption, breaking after "Heavy".
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"

        ElseIf Trim(lblCon3.Text) = "Heavy Rain/Wind" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon3.Text) = "Heavy Rain/Win-d" Then
            lblCon3.Text = "Heavy" & vbCrLf & "Rain/Wind"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"

        ElseIf Trim(lblCon3.Text) = "Heavy Thunderstorms" Then
            ' Both heavy thunderstorm spellings reuse the Severe Thunderstorms file and keep their
            ' caption as is.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"

        ElseIf Trim(lblCon3.Text) = "Heavy T-storms" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"

        ElseIf Trim(lblCon3.Text) = "Rain Early" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon3.Text) = "AM Showers" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"

        ElseIf Trim(lblCon3.Text) = "AM Showers/Wind" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon3.Text) = "AM Showers/Win-d" Then
            ' The break comes before the slash, so the second line starts with "/Wind". Few
            ' Showers/Win-d below is split the same way.
            lblCon3.Text = "AM Showers" & vbCrLf & "/Wind"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"

        ElseIf Trim(lblCon3.Text) = "Showers Early" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"

        ElseIf Trim(lblCon3.Text) = "Showers/Wind" Then
            ' Showers/Wind drops to the drizzle file, while plain Showers above has its own.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon3.Text) = "Rain/Wind" Then
            ' Rain/Wind and Rain/Thunder/Wind share the Freezing Rain file. Rain/Thunder without
            ' wind uses the Freezing Drizzle file instead.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"

        ElseIf Trim(lblCon3.Text) = "Rain/Thunder/Wind" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon3.Text) = "Few Showers" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"

        ElseIf Trim(lblCon3.Text) = "Few Showers/Wind" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon3.Text) = "Few Showers/Win-d" Then
            lblCon3.Text = "Few Showers" & vbCrLf & "/Wind"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"

        ElseIf Trim(lblCon3.Text) = "Showers Late" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(lblCon3.Text) = "Scattered Showers" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/40d.png"
        ElseIf Trim(lblCon3.Text) = "Heavy Snow" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/41d.png"

        ElseIf Trim(lblCon3.Text) = "Scattered Snow Showers" Then
            ' Split after "Scattered". Plain Snow Showers below keeps one line and a different
            ' file.
            lblCon3.Text = "Scattered" & vbCrLf & "Snow Showers"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/42d.png"

        ElseIf Trim(lblCon3.Text) = "Thundershowers" Then
            ' Thundershowers and the short T-showers spelling share one file.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/45d.png"

        ElseIf Trim(lblCon3.Text) = "T-showers" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/45d.png"

        ElseIf Trim(lblCon3.Text) = "Snow Showers" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/46d.png"

        ElseIf Trim(lblCon3.Text) = "AM Thundershowers" Then
            ' Thundershowers by time of day follow the d/n split, in both spellings. The Isolated
            ' forms below take the AM file and get a two-line caption.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(lblCon3.Text) = "PM Thundershowers" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47n.png"
        ElseIf Trim(lblCon3.Text) = "AM T-showers" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(lblCon3.Text) = "PM T-showers" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47n.png"

        ElseIf Trim(lblCon3.Text) = "Isolated Thundershowers" Then
            lblCon3.Text = "Isolated" & vbCrLf & "Thundershowers"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(lblCon3.Text) = "Isolated T-showers" Then
            lblCon3.Text = "Isolated" & vbCrLf & "T-showers"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(lblCon3.Text) = "Rain/Thunder" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
        ElseIf Trim(lblCon3.Text) = "Rain/Thund-er" Then
            ' The caption is rewritten to "Rain/Thunder" on one line, with no vbCrLf. A later call
            ' would therefore hit the branch just above and pick the same file again.
            lblCon3.Text = "Rain/Thunder"
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
        ElseIf Trim(lblCon3.Text) = "AM Clouds/PM Sun" Then
            ' Both AM/PM mixes of cloud and sun reuse the Partly Cloudy file.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon3.Text) = "AM Sun/PM Clouds" Then
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon3.Text) = "" Then
            ' Reached when the caption is empty or only spaces, since Trim reduces both to an
            ' empty string. A caption that is non-empty but not listed gets neither this text nor
            ' this icon.
            lblCon3.Text = "Not Available"
            ' After this branch the caption reads "Not Available", which matches no branch, so a
            ' repeat call leaves this icon in place.
            pbDay3.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/44d.png"
        End If

    End Sub

End Class
