Imports pWeatherLib

Partial Public Class frmWeatherDesktop
    Inherits System.Windows.Forms.Form

#Region "Functions: retrieve forecast"

    ''' <summary>
    ''' Maps the condition phrase already shown in lblcc1 to an icon for picSmall1. Long phrases are
    ''' rewritten with line breaks so they fit the panel. The condition is read from the label text
    ''' alone, so the label must hold the raw first-day condition before this runs.
    ''' </summary>
    Private Sub RetrieveForecast1()
        ' If this constructor throws, nothing below runs, so the label and icon keep whatever they
        ' showed before.
        Dim objForecast As New pWeatherLib.pWeatherForecast(cmbZip.Text, pWeatherLib.pWeatherForecast.temperatureUnit.Fahrenheit) 'Retrieves data from the internet
        ' Each test trims only leading and trailing spaces, then needs the whole phrase to be
        ' equal. So "Drizzle" never catches "Freezing Drizzle", and the first equal branch wins. A
        ' phrase that matches no branch leaves the label text and picSmall1's current image
        ' unchanged.
        If Trim(Me.lblcc1.Text) = "Tornado" Then
            ' Tornado keeps its one-word text and only the icon changes. The Tropical Storm branch
            ' points at the same 1d file, so the two phrases show the same picture in picSmall1.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Tropical Storm" Then
            ' The rewritten text has vbCrLf in the middle, which Trim does not remove. Running
            ' this method again on the same label therefore matches nothing for any rewritten
            ' phrase and keeps the old icon. Reload the raw condition into the label before
            ' calling it again.
            Me.lblcc1.Text = "Tropical" & vbCrLf & "Storm"
            ' Only the address is set here, and the picture box fetches the image itself. The
            ' label rewrite in the line above has already happened whether or not that fetch
            ' succeeds.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Hurricane" Then
            ' Hurricane is the only branch that uses 2d. Its text is short enough to stay on one
            ' line.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/2d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Severe Thunderstorms" Then
            ' The phrase is split after its first word, so each row holds one word. The 3d icon
            ' below is also used by the Heavy Thunderstorms branch.
            Me.lblcc1.Text = "Severe" & vbCrLf & "Thunderstorms"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Thunderstorms" Then
            ' Plain Thunderstorms is left as one 13-character line and is the only phrase mapped
            ' to 4d. The longer thunder phrases further down are broken into rows or shortened.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/4d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Mixed Rain and Snow" Then
            ' Each Mixed phrase is split just before "and". So the first row is always "Mixed
            ' Rain" or "Mixed Snow", and the second row carries the rest of the phrase.
            Me.lblcc1.Text = "Mixed Rain" & vbCrLf & "and Snow"
            ' 5d, 6d and 7d each belong to exactly one Mixed phrase. "Mixed Rain and Snow" and
            ' "Mixed Rain and Sleet" both show "Mixed Rain" on their first row, so the icon is
            ' what tells them apart on screen.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/5d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Mixed Rain and Sleet" Then
            Me.lblcc1.Text = "Mixed Rain" & vbCrLf & "and Sleet"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/6d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Mixed Snow and Sleet" Then
            Me.lblcc1.Text = "Mixed Snow" & vbCrLf & "and Sleet"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/7d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Freezing Drizzle" Then
            Me.lblcc1.Text = "Freezing" & vbCrLf & "Drizzle"
            ' Freezing Drizzle gets 8d, the same file the Rain/Thunder branch uses, rather than
            ' the 9d used by the other drizzle phrases.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Drizzle" Then
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(Me.lblcc1.Text) = "AM Drizzle" Then
            ' Unlike the Clear, Showers and thunder phrases, the AM and PM Drizzle phrases share
            ' one "d" file.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(Me.lblcc1.Text) = "PM Drizzle" Then
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Drizzle Early" Then
            ' The Early and Late variants move the time word to its own row, so "Drizzle Early"
            ' becomes "Drizzle" over "Early". Both variants keep 9d, the same icon as plain
            ' Drizzle.
            Me.lblcc1.Text = "Drizzle" & vbCrLf & "Early"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Drizzle Late" Then
            Me.lblcc1.Text = "Drizzle" & vbCrLf & "Late"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Drizzle/Fog" Then
            ' Drizzle/Fog is left unbroken, yet the equally long 11-character Cloudy/Wind is
            ' broken at its slash. Text length alone therefore does not decide which phrases get
            ' split, and each branch has to be read on its own.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Freezing Rain" Then
            Me.lblcc1.Text = "Freezing" & vbCrLf & "Rain"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Showers" Then
            ' Showers maps to 11d, but Showers/Wind maps to 9d. Adding "/Wind" to a phrase is not
            ' a reliable guide to which file it gets.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/11d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Snow Flurries" Then
            Me.lblcc1.Text = "Snow" & vbCrLf & "Flurries"
            ' 13d is used only by Snow Flurries. Like the other two-word snow phrases, it is shown
            ' one word per row.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/13d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Light Snow Showers" Then
            ' Split at every word, giving three rows instead of two.
            Me.lblcc1.Text = "Light" & vbCrLf & "Snow" & vbCrLf & "Showers"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/14d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Blowing Snow" Then
            Me.lblcc1.Text = "Blowing" & vbCrLf & "Snow"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/15d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Snow" Then
            ' Snow, Hail, Sleet and Dust keep their single-word text. They map to 16d, 17d, 18d
            ' and 19d in that order.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/16d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Hail" Then
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/17d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Sleet" Then
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/18d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Dust" Then
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/19d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Dust" Then
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/19n.png"
        ElseIf Trim(Me.lblcc1.Text) = "Foggy" Then
            ' Foggy and AM Fog/PM Sun both use 20d. Only the longer phrase is rewritten, and its
            ' slash is moved to the start of the second row.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/20d.png"
        ElseIf Trim(Me.lblcc1.Text) = "AM Fog/PM Sun" Then
            Me.lblcc1.Text = "AM Fog" & vbCrLf & "/PM Sun"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/20d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Haze" Then
            ' Haze, Smoky, Blustery, Windy, Cold and Cloudy are single words and keep their text.
            ' They map to 21d through 26d in that order.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/21d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Haze" Then
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/21n.png"
        ElseIf Trim(Me.lblcc1.Text) = "Smoky" Then
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/22d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Blustery" Then
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/23d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Windy" Then
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/24d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Cold" Then
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/25d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Cloudy" Then
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Cloudy/Wind" Then
            Me.lblcc1.Text = "Cloudy" & vbCrLf & "/Wind"
            ' Cloudy, Cloudy/Wind, Clouds Late/Clearing Early and Clouds Early/Clearing Late all
            ' point at 26d. These phrases differ on screen only in their text.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Mostly Cloudy" Then
            Me.lblcc1.Text = "Mostly" & vbCrLf & "Cloudy"
            ' Mostly Cloudy and Mostly Cloudy/Wind are the only two branches that use 28d.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Mostly Cloudy/Wind" Then
            ' "/Wind" is kept as its own row, so the slash starts the third line rather than
            ' ending the second.
            Me.lblcc1.Text = "Mostly" & vbCrLf & "Cloudy" & vbCrLf & "/Wind"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Partly Cloudy" Then
            Me.lblcc1.Text = "Partly" & vbCrLf & "Cloudy"
            ' Partly Cloudy, Partly Cloudy/Wind, AM Clouds/PM Sun and AM Sun/PM Clouds all point
            ' at 30d.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Partly Cloudy/Wind" Then
            Me.lblcc1.Text = "Partly" & vbCrLf & "Cloudy" & vbCrLf & "/Wind"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Clouds Late/Clearing Early" Then
            ' Here the slash ends the first row ("Clouds Late/"), while the next branch starts its
            ' second row with it ("/Clearing Late"). Each branch sets its own break point, so copy
            ' the split from the branch you mean to match.
            Me.lblcc1.Text = "Clouds Late/" & vbCrLf & "Clearing Early"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Clouds Early/Clearing Late" Then
            Me.lblcc1.Text = "Clouds Early" & vbCrLf & "/Clearing Late"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Clear" Then
            ' Clear, Mostly Clear and AM Clear share 31d. Only PM Clear switches to the 31n file.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Mostly Clear" Then
            Me.lblcc1.Text = "Mostly" & vbCrLf & "Clear"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(Me.lblcc1.Text) = "AM Clear" Then
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(Me.lblcc1.Text) = "PM Clear" Then
            ' PM phrases use the "n" file of the same number the AM or plain phrase uses: "AM
            ' Clear" gets 31d, while "PM Clear" gets 31n.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31n.png"
        ElseIf Trim(Me.lblcc1.Text) = "Mostly Sunny" Then
            Me.lblcc1.Text = "Mostly" & vbCrLf & "Sunny"
            ' Mostly Sunny, Mostly Sunny/Wind, Sunny and Sunny/Wind all use 32d. Sunny/Wind gets
            ' two rows, while Mostly Sunny/Wind needs three.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Mostly Sunny/Wind" Then
            Me.lblcc1.Text = "Mostly" & vbCrLf & "Sunny" & vbCrLf & "/Wind"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Sunny" Then
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Sunny/Wind" Then
            Me.lblcc1.Text = "Sunny" & vbCrLf & "/Wind"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Fair" Then
            ' Fair is the only branch that uses 33d, and it keeps its one-word text.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/33d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Mixed Rain and Hail" Then
            Me.lblcc1.Text = "Mixed Rain" & vbCrLf & "and Hail"
            ' Mixed Rain and Hail is split the same way as the other Mixed phrases. It uses 35d,
            ' not one of the 5d to 7d files those phrases use.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/35d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Hot" Then
            ' Hot is the only branch for 36d and is not rewritten.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/36d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Isolated Thunderstorms" Then
            ' Longer thunder phrases are shortened to "T-storms" or "T-showers" as well as broken.
            ' After this, the label no longer equals any phrase tested here.
            Me.lblcc1.Text = "Isolated" & vbCrLf & "T-storms"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Isolated Thunderstorms/Wind" Then
            Me.lblcc1.Text = "Isolated" & vbCrLf & "T-storms" & vbCrLf & "Wind"
            ' Both Isolated Thunderstorms phrases use 37d. The /Wind variant adds a third row
            ' after "T-storms".
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Scattered Thunderstorms" Then
            Me.lblcc1.Text = "Scattered" & vbCrLf & "T-storms"
            ' Scattered Thunderstorms, its /Wind variant, AM Thunderstorms and Thunderstorms Early
            ' use 38d. PM Thunderstorms and Thunderstorms Late use 38n.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Scattered Thunderstorms/Wind" Then
            Me.lblcc1.Text = "Scattered" & vbCrLf & "T-storms" & vbCrLf & "/Wind"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(Me.lblcc1.Text) = "PM Thunderstorms" Then
            ' AM and PM thunder phrases are shortened but kept on one line, for example "PM
            ' T-storms" at 11 characters.
            Me.lblcc1.Text = "PM T-storms"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
        ElseIf Trim(Me.lblcc1.Text) = "Thunderstorms Late" Then
            ' A Late phrase gets the same "n" file as the matching PM phrase. Thunderstorms Late
            ' shares 38n with PM Thunderstorms, just as Showers Late shares 39n with PM Showers.
            Me.lblcc1.Text = "T-storms" & vbCrLf & "Late"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
        ElseIf Trim(Me.lblcc1.Text) = "AM Thunderstorms" Then
            Me.lblcc1.Text = "AM T-storms"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Thunderstorms Early" Then
            Me.lblcc1.Text = "T-storms" & vbCrLf & "Early"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(Me.lblcc1.Text) = "PM Showers" Then
            ' PM Showers is 10 characters and stays on one line. Only its /Wind variant is broken
            ' into three rows.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(Me.lblcc1.Text) = "PM Showers/Wind" Then
            Me.lblcc1.Text = "PM" & vbCrLf & "Showers" & vbCrLf & "/Wind"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(Me.lblcc1.Text) = "Light Rain" Then
            Me.lblcc1.Text = "Light" & vbCrLf & "Rain"
            ' Light Rain, Rain, Rain/Snow, Showers/Wind, Rain Early and the drizzle phrases all
            ' point at 9d. Changing that icon means editing every one of those branches.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Rain" Then
            ' Rain and Rain/Snow keep their raw text. Both fall into the shared 9d group.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Rain/Snow" Then
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Heavy Rain" Then
            Me.lblcc1.Text = "Heavy" & vbCrLf & "Rain"
            ' Heavy Rain, Heavy Rain/Wind, Rain/Wind, Rain/Thunder/Wind and Freezing Rain all
            ' share 10d.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Heavy Rain/Wind" Then
            Me.lblcc1.Text = "Heavy" & vbCrLf & "Rain" & vbCrLf & "/Wind"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Heavy Thunderstorms" Then
            ' Heavy Thunderstorms uses 3d like Severe Thunderstorms, not the 10d used by the Heavy
            ' Rain phrases.
            Me.lblcc1.Text = "Heavy" & vbCrLf & "T-storms"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Rain Early" Then
            Me.lblcc1.Text = "Rain" & vbCrLf & "Early"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(Me.lblcc1.Text) = "AM Showers" Then
            ' AM Showers, AM Showers/Wind, Showers Early, Few Showers and Few Showers/Wind all use
            ' 39d.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(Me.lblcc1.Text) = "AM Showers/Wind" Then
            Me.lblcc1.Text = "AM" & vbCrLf & "Showers" & vbCrLf & "/Wind"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Showers Early" Then
            Me.lblcc1.Text = "Showers" & vbCrLf & "Early"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Showers/Wind" Then
            Me.lblcc1.Text = "Showers" & vbCrLf & "/Wind"
            ' Showers/Wind goes to 9d. That differs from both the 39d of most shower phrases and
            ' the 11d of plain Showers.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Rain/Wind" Then
            ' Rain/Wind is only 9 characters and stays on one line. Rain/Thunder/Wind, handled
            ' next, is split into three rows on the same 10d icon.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Rain/Thunder/Wind" Then
            Me.lblcc1.Text = "Rain/" & vbCrLf & "Thunder" & vbCrLf & "/Wind"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Few Showers" Then
            Me.lblcc1.Text = "Few" & vbCrLf & "Showers"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Few Showers/Wind" Then
            Me.lblcc1.Text = "Few" & vbCrLf & "Showers" & vbCrLf & "/Wind"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Showers Late" Then
            Me.lblcc1.Text = "Showers" & vbCrLf & "Late"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(Me.lblcc1.Text) = "Scattered Showers" Then
            Me.lblcc1.Text = "Scattered" & vbCrLf & "Showers"
            ' Scattered Showers, Heavy Snow and Scattered Snow Showers map to 40d, 41d and 42d.
            ' Each of these files is used by that one branch only.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/40d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Heavy Snow" Then
            Me.lblcc1.Text = "Heavy" & vbCrLf & "Snow"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/41d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Scattered Snow Showers" Then
            Me.lblcc1.Text = "Scattered" & vbCrLf & "Snow" & vbCrLf & "Showers"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/42d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Thundershowers" Then
            ' Thundershowers keeps its 14-character text on one line. It is the only phrase mapped
            ' to 45d.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/45d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Snow Showers" Then
            Me.lblcc1.Text = "Snow" & vbCrLf & "Showers"
            ' Snow Showers is the only branch that uses 46d.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/46d.png"
        ElseIf Trim(Me.lblcc1.Text) = "AM Thundershowers" Then
            Me.lblcc1.Text = "AM T-showers"
            ' AM Thundershowers and Isolated Thundershowers share 47d, while PM Thundershowers
            ' switches to 47n. The AM and PM forms are shortened to the 12-character "AM
            ' T-showers" and "PM T-showers" on a single line.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(Me.lblcc1.Text) = "PM Thundershowers" Then
            Me.lblcc1.Text = "PM T-showers"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47n.png"
        ElseIf Trim(Me.lblcc1.Text) = "Isolated Thundershowers" Then
            Me.lblcc1.Text = "Isolated" & vbCrLf & "T-showers"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(Me.lblcc1.Text) = "Rain/Thunder" Then
            ' Rain/Thunder is 12 characters and is not rewritten. It shares the 8d file with
            ' Freezing Drizzle.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
        ElseIf Trim(Me.lblcc1.Text) = "AM Clouds/PM Sun" Then
            Me.lblcc1.Text = "AM Clouds" & vbCrLf & "/PM Sun"
            ' The two AM/PM sky phrases break at the slash, but in opposite places. "/PM Sun"
            ' opens the second row here, while "AM Sun/" ends the first row in the next branch.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(Me.lblcc1.Text) = "AM Sun/PM Clouds" Then
            Me.lblcc1.Text = "AM Sun/" & vbCrLf & "PM Clouds"
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(Me.lblcc1.Text) = "" Then
            ' "Not Available" matches no branch, so a repeated call leaves this text and its icon
            ' as they are.
            Me.lblcc1.Text = "Not Available"
            ' The fallback icon comes from the same remote folder as every other icon, so it too
            ' only appears when that address can be reached.
            Me.picSmall1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/44d.png"
        End If
    End Sub

#End Region

End Class
