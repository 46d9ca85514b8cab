' Picks a forecast icon and label wording for the fourth forecast slot from the condition text
' already in lblCon4. RetrieveForecastD reads that label, trims surrounding spaces, and walks one
' long If/ElseIf chain of exact string comparisons. The first matching phrase sets
' pbDay4.ImageLocation to a remote PNG. For long phrases it also rewrites lblCon4.Text with CR/LF
' breaks so the text spans several lines. Both controls belong to the form and are shared with its
' other partial-class code, so the label must be filled before this method runs, and text that
' matches no phrase leaves both controls as they were.
Imports Microsoft.WindowsAPICodePack.ApplicationServices
Imports Microsoft.WindowsAPICodePack.Shell.Interop
Imports System.Drawing.Text
Imports pWeatherLib

Partial Public Class frmWeatherDesktop
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its only input is lblCon4.Text and its only effects
    ''' are on lblCon4 and pbDay4. Assigning ImageLocation hands the URL to the PictureBox, which
    ''' fetches the picture itself, so no image data passes through this method.
    ''' </summary>
    Private Sub RetrieveForecastD()
        ' Trim strips only leading and trailing spaces, so "  Tornado " matches here, but a
        ' doubled inner space or other wording falls through every branch. Each ElseIf re-reads
        ' and re-trims the label instead of using a cached value.
        If Trim(lblCon4.Text) = "Tornado" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"
        ElseIf Trim(lblCon4.Text) = "Tropical Storm" Then
            ' Tropical Storm shares the Tornado icon. Many phrases below likewise point at one
            ' picture, so editing one URL does not change the siblings that use the same file.
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"
        ElseIf Trim(lblCon4.Text) = "Hurricane" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/2d.png"
        ElseIf Trim(lblCon4.Text) = "Severe Thunderstorms" Then
            ' Chr(13)+Chr(10) puts "Thunderstorms" on a second line. The rewrite happens inside
            ' the matched branch, so the chain ends and no later comparison sees the new text. If
            ' the method runs again before the label is refilled, the inner line break survives
            ' Trim, no branch matches, and the icon stays as already set.
            lblCon4.Text = "Severe" + Chr(13) + Chr(10) + "Thunderstorms"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
        ElseIf Trim(lblCon4.Text) = "Severe T-storms" Then
            ' The abbreviated "Severe T-storms" keeps its short text and only receives the same
            ' icon as the spelled-out phrase above.
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
        ElseIf Trim(lblCon4.Text) = "Thunderstorms" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/4d.png"
        ElseIf Trim(lblCon4.Text) = "T-storms" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/4d.png"
        ElseIf Trim(lblCon4.Text) = "Mixed Rain and Snow" Then
            ' The Mixed Rain and Snow, Sleet and Hail phrases each break after the first two
            ' words, leaving "and ..." alone on the second line.
            lblCon4.Text = "Mixed Rain" + Chr(13) + Chr(10) + "and Snow"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/5d.png"
        ElseIf Trim(lblCon4.Text) = "Mixed Rain and Sleet" Then
            lblCon4.Text = "Mixed Rain" + Chr(13) + Chr(10) + "and Sleet"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/6d.png"
        ElseIf Trim(lblCon4.Text) = "Mixed Snow and Sleet" Then
            lblCon4.Text = "Mixed Snow" + Chr(13) + Chr(10) + "and Sleet"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/7d.png"
        ElseIf Trim(lblCon4.Text) = "Freezing Drizzle" Then
            ' Freezing Drizzle gets its own icon. Plain Drizzle and each timed or fog variant that
            ' follows share another one, so "AM Drizzle" and "Drizzle Late" both show the Drizzle
            ' picture.
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
        ElseIf Trim(lblCon4.Text) = "Drizzle" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"

        ElseIf Trim(lblCon4.Text) = "AM Drizzle" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon4.Text) = "PM Drizzle" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon4.Text) = "Drizzle Early" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon4.Text) = "Drizzle Late" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon4.Text) = "Drizzle/Fog" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon4.Text) = "Freezing Rain" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon4.Text) = "Showers" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/11d.png"
        ElseIf Trim(lblCon4.Text) = "Snow Flurries" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/13d.png"

        ElseIf Trim(lblCon4.Text) = "Light Snow Showers" Then
            ' Split after the second word, giving "Light Snow" over "Showers".
            lblCon4.Text = "Light Snow" + Chr(13) + Chr(10) + "Showers"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/14d.png"


        ElseIf Trim(lblCon4.Text) = "Blowing Snow" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/15d.png"
        ElseIf Trim(lblCon4.Text) = "Snow" Then
            ' Because matching uses equality rather than substring search, "Snow" does not catch
            ' "Snow Showers" or "Heavy Snow". Each of those has its own branch further down, so
            ' branch order does not decide between them.
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/16d.png"
        ElseIf Trim(lblCon4.Text) = "Hail" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/17d.png"
        ElseIf Trim(lblCon4.Text) = "Sleet" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/18d.png"
        ElseIf Trim(lblCon4.Text) = "Dust" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/19d.png"
        ElseIf Trim(lblCon4.Text) = "Dust" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/19n.png"
        ElseIf Trim(lblCon4.Text) = "Foggy" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/20d.png"

        ElseIf Trim(lblCon4.Text) = "AM Fog/PM Sun" Then
            ' Reuses the Foggy icon and keeps its text unchanged, so the whole phrase stays on one
            ' line.
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/20d.png"
        ElseIf Trim(lblCon4.Text) = "Haze" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/21d.png"
        ElseIf Trim(lblCon4.Text) = "Haze" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/21n.png"
        ElseIf Trim(lblCon4.Text) = "Smoky" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/22d.png"

        ElseIf Trim(lblCon4.Text) = "Blustery" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/23d.png"
        ElseIf Trim(lblCon4.Text) = "Windy" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/24d.png"
        ElseIf Trim(lblCon4.Text) = "Cold" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/25d.png"
        ElseIf Trim(lblCon4.Text) = "Cloudy" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(lblCon4.Text) = "Cloudy/Wind" Then
            ' Wind-suffixed phrases such as "Cloudy/Wind" take the icon of the bare condition and
            ' keep their text unchanged.
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(lblCon4.Text) = "Mostly Cloudy" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"

        ElseIf Trim(lblCon4.Text) = "Mostly Cloudy/Wind" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
        ElseIf Trim(lblCon4.Text) = "Mostly Cloudy/Win-d" Then

            ' "/Win-d" is a separate input phrase from "/Wind" and is matched literally. When it
            ' arrives, the label is replaced with two lines whose second line ends in "/Wind"
            ' without the hyphen: "Mostly Cloudy/Win-d" becomes "Mostly" over "Cloudy/Wind".
            lblCon4.Text = "Mostly" + Chr(13) + Chr(10) + "Cloudy/Wind"

            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
        ElseIf Trim(lblCon4.Text) = "Partly Cloudy" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon4.Text) = "Partly Cloudy/Wind" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon4.Text) = "Partly Cloudy/Win-d" Then

            ' Same pattern as the Mostly Cloudy case: the hyphenated input is rewritten to
            ' "Partly" over "Cloudy/Wind", with the Partly Cloudy icon.
            lblCon4.Text = "Partly" + Chr(13) + Chr(10) + "Cloudy/Wind"

            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"


        ElseIf Trim(lblCon4.Text) = "Clouds Late/Clearing Early" Then
            ' Both Clouds/Clearing phrases fall back on the plain Cloudy icon, not the Partly
            ' Cloudy one.
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(lblCon4.Text) = "Clouds Early/Clearing Late" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(lblCon4.Text) = "Clear" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(lblCon4.Text) = "Mostly Clear" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(lblCon4.Text) = "AM Clear" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(lblCon4.Text) = "PM Clear" Then
            ' PM Clear points at a different file from Clear, Mostly Clear and AM Clear: the same
            ' number with an "n" suffix instead of "d".
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31n.png"
        ElseIf Trim(lblCon4.Text) = "Mostly Sunny" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon4.Text) = "Mostly Sunny/Wind" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon4.Text) = "Mostly Sunny/Win-d" Then
            ' Rewritten to "Mostly" over "Sunny/Wind". Sunny, Mostly Sunny and all their wind
            ' forms share one icon.
            lblCon4.Text = "Mostly" + Chr(13) + Chr(10) + "Sunny/Wind"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon4.Text) = "Sunny" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"

        ElseIf Trim(lblCon4.Text) = "Sunny/Wind" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon4.Text) = "Fair" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/33d.png"
        ElseIf Trim(lblCon4.Text) = "Mixed Rain and Hail" Then
            ' Split after "Mixed Rain" like the other Mixed phrases, but with its own icon.
            lblCon4.Text = "Mixed Rain" + Chr(13) + Chr(10) + "and Hail"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/35d.png"
        ElseIf Trim(lblCon4.Text) = "Hot" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/36d.png"
        ElseIf Trim(lblCon4.Text) = "Isolated Thunderstorms" Then
            lblCon4.Text = "Isolated" + Chr(13) + Chr(10) + "Thunderstorms"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
        ElseIf Trim(lblCon4.Text) = "Isolated T-storms/W-ind" Then
            ' Two CR/LF pairs make three lines, "Isolated", "T-storms" and "Wind", and the slash
            ' from the input is dropped. The plain "Isolated T-storms" phrase just below keeps its
            ' text and shares the icon.
            lblCon4.Text = "Isolated" + Chr(13) + Chr(10) + "T-storms" + Chr(13) + Chr(10) + "Wind"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
        ElseIf Trim(lblCon4.Text) = "Isolated T-storms" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
        ElseIf Trim(lblCon4.Text) = "Scattered Thunderstorms" Then
            lblCon4.Text = "Scattered" + Chr(13) + Chr(10) + "Thunderstorms"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon4.Text) = "Scattered T-storms" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon4.Text) = "Scattered Thunderstorms/Wind" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon4.Text) = "Scattered Thunderstorms/Win-d" Then

            ' Unlike the other rewrites, this one changes the wording. "Scattered
            ' Thunderstorms/Win-d" is shown as "Scattered Strong" over " Storms/Wind", and the
            ' leading space on the second line is kept in the label.
            lblCon4.Text = "Scattered Strong" + Chr(13) + Chr(10) + " Storms/Wind"

            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon4.Text) = "Scattered T-storms/Wind" Then
            ' The two Scattered T-storms wind forms differ in where the slash lands. Here "/Wind"
            ' starts the third line. For the "/W-ind" input below, the second line ends
            ' "T-storms/" and "Wind" stands alone on the third.
            lblCon4.Text = "Scattered" + Chr(13) + Chr(10) + "T-storms" + Chr(13) + Chr(10) + "/Wind"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon4.Text) = "Scattered T-storms/W-ind" Then
            lblCon4.Text = "Scattered" + Chr(13) + Chr(10) + "T-storms/" + Chr(13) + Chr(10) + "Wind"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"

        ElseIf Trim(lblCon4.Text) = "PM Thunderstorms" Then
            ' PM and Late thunderstorm phrases use the "n" file of the scattered-thunderstorm
            ' icon, and AM and Early phrases use the "d" file. The T-storms spellings below repeat
            ' the same split.
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
        ElseIf Trim(lblCon4.Text) = "Thunderstorms Late" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
        ElseIf Trim(lblCon4.Text) = "AM Thunderstorms" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon4.Text) = "Thunderstorms Early" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"

        ElseIf Trim(lblCon4.Text) = "PM T-storms" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
        ElseIf Trim(lblCon4.Text) = "T-storms Late" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
        ElseIf Trim(lblCon4.Text) = "AM T-storms" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon4.Text) = "T-storms Early" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"


        ElseIf Trim(lblCon4.Text) = "PM Showers" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(lblCon4.Text) = "PM Showers/Wind" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(lblCon4.Text) = "PM Showers/Win-d" Then
            ' Rewritten to "PM Showers" over "/Wind", with the slash starting the second line. The
            ' hyphenated AM Showers and Few Showers forms below use the same layout with their own
            ' first line.
            lblCon4.Text = "PM Showers" + Chr(13) + Chr(10) + "/Wind"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(lblCon4.Text) = "Light Rain" Then
            ' Light Rain, Rain, Rain/Snow and Rain Early all reuse the Drizzle icon. Heavy Rain,
            ' its wind forms, Rain/Wind and Rain/Thunder/Wind take the Freezing Rain icon instead.
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon4.Text) = "Rain" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon4.Text) = "Rain/Snow" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon4.Text) = "Heavy Rain" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon4.Text) = "Heavy Rain/Wind" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon4.Text) = "Heavy Rain/Win-d" Then
            ' Rewritten to "Heavy" over "Rain/Wind".
            lblCon4.Text = "Heavy" + Chr(13) + Chr(10) + "Rain/Wind"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon4.Text) = "Heavy Thunderstorms" Then
            ' Heavy thunderstorm phrases share the Severe Thunderstorms icon rather than the plain
            ' Thunderstorms one.
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
        ElseIf Trim(lblCon4.Text) = "Heavy T-storms" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
        ElseIf Trim(lblCon4.Text) = "Rain Early" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon4.Text) = "AM Showers" Then
            ' AM Showers and Showers Early, with the Few Showers phrases below, take the "d" file
            ' of this icon. PM Showers and Showers Late take the "n" file.
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon4.Text) = "AM Showers/Wind" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon4.Text) = "AM Showers/Win-d" Then
            lblCon4.Text = "AM Showers" + Chr(13) + Chr(10) + "/Wind"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon4.Text) = "Showers Early" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"

        ElseIf Trim(lblCon4.Text) = "Showers/Wind" Then
            ' "Showers/Wind" gets the Drizzle icon, not the one "Showers" gets near the top of the
            ' chain.
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon4.Text) = "Rain/Wind" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon4.Text) = "Rain/Thunder/Wind" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon4.Text) = "Few Showers" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon4.Text) = "Few Showers/Wind" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon4.Text) = "Few Showers/Win-d" Then
            lblCon4.Text = "Few Showers" + Chr(13) + Chr(10) + "/Wind"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon4.Text) = "Showers Late" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(lblCon4.Text) = "Scattered Showers" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/40d.png"
        ElseIf Trim(lblCon4.Text) = "Heavy Snow" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/41d.png"
        ElseIf Trim(lblCon4.Text) = "Scattered Snow Showers" Then
            ' Rewritten to "Scattered" over "Snow Showers".
            lblCon4.Text = "Scattered" + Chr(13) + Chr(10) + "Snow Showers"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/42d.png"


        ElseIf Trim(lblCon4.Text) = "Thundershowers" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/45d.png"
        ElseIf Trim(lblCon4.Text) = "T-showers" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/45d.png"
        ElseIf Trim(lblCon4.Text) = "Snow Showers" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/46d.png"
        ElseIf Trim(lblCon4.Text) = "AM Thundershowers" Then
            ' AM thundershower phrases use the "d" file and PM ones the "n" file. "Isolated
            ' Thundershowers" below also takes the "d" file and is broken after "Isolated".
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(lblCon4.Text) = "PM Thundershowers" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47n.png"
        ElseIf Trim(lblCon4.Text) = "AM T-showers" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(lblCon4.Text) = "PM T-showers" Then
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47n.png"
        ElseIf Trim(lblCon4.Text) = "Isolated Thundershowers" Then
            lblCon4.Text = "Isolated" + Chr(13) + Chr(10) + "Thundershowers"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(lblCon4.Text) = "Isolated T-showers" Then
            ' Matched separately from "Isolated Thundershowers": this abbreviated phrase gets the
            ' Isolated Thunderstorms icon and no rewrite.
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
        ElseIf Trim(lblCon4.Text) = "Rain/Thunder" Then
            ' Both Rain/Thunder spellings use the Freezing Drizzle icon.
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
        ElseIf Trim(lblCon4.Text) = "Rain/Thund-er" Then
            ' This rewrite inserts no line break. It only removes the hyphen, so the label reads
            ' "Rain/Thunder" on one line.
            lblCon4.Text = "Rain/Thunder"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
        ElseIf Trim(lblCon4.Text) = "AM Clouds/PM Sun" Then
            ' The slash moves to the start of the second line, giving "AM Clouds" over "/PM Sun".
            ' The reverse phrase below is laid out the same way, and both share the Partly Cloudy
            ' icon.
            lblCon4.Text = "AM Clouds" + Chr(13) + Chr(10) + "/PM Sun"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon4.Text) = "AM Sun/PM Clouds" Then
            lblCon4.Text = "AM Sun" + Chr(13) + Chr(10) + "/PM Clouds"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon4.Text) = "" Then
            ' An empty or all-space label is replaced with "Not Available" and given its own icon.
            ' Any other unmatched phrase changes neither control, so the previous picture remains.
            lblCon4.Text = "Not Available"
            pbDay4.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/44d.png"
        End If


    End Sub



End Class
