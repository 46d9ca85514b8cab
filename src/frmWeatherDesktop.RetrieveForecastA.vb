Partial Public Class frmWeatherDesktop
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Picks the first-day icon by matching the trimmed condition text exactly. The first matching
    ''' branch wins. Text that matches no branch leaves both lblCon1 and pbDay1 as they were.
    ''' Several branches also rewrite lblCon1 with vbCrLf breaks so that long names show as stacked
    ''' lines.
    ''' </summary>
    Private Sub RetrieveForecastA()
        ' Trim strips only leading and trailing spaces. Text that differs in any other way, such
        ' as doubled inner spaces or an embedded line break, matches nothing.
        If Trim(lblCon1.Text) = "Tornado" Then
            ' Every icon is a web address, so pbDay1 only shows an image when that address can be
            ' reached.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"
        ElseIf Trim(lblCon1.Text) = "Tropical Storm" Then
            ' "Tropical Storm" reuses the Tornado address, so both conditions show the same
            ' picture. Each ElseIf test trims the label again, but the text does not change until
            ' a branch matches, so every test sees the same value.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"
        ElseIf Trim(lblCon1.Text) = "Hurricane" Then
            ' Hurricane is the only condition in the chain that maps to the 2d file.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/2d.png"
        ElseIf Trim(lblCon1.Text) = "Severe Thunderstorms" Then
            ' The spelled-out name and the "T-storms" short form each need their own branch
            ' because matching is exact. Both severe spellings point at 3d, which the Heavy
            ' Thunderstorms branches further down also use.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
        ElseIf Trim(lblCon1.Text) = "Severe T-storms" Then
            ' The short spelling has to repeat the address, since no pattern matching lets one
            ' branch serve both forms.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
        ElseIf Trim(lblCon1.Text) = "Thunderstorms" Then
            ' Plain thunderstorms get 4d. The PM, AM, Late and Early thunderstorm variants further
            ' down use the 38 files instead.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/4d.png"
        ElseIf Trim(lblCon1.Text) = "T-storms" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/4d.png"
        ElseIf Trim(lblCon1.Text) = "Mixed Rain and Snow" Then
            ' After this rewrite, a second call sees "Mixed Rain" & vbCrLf & "and Snow". Trim
            ' leaves the inner line break in place and no branch matches it, so the icon is not
            ' set again. Every branch that wraps the label behaves this way.
            lblCon1.Text = "Mixed Rain" & vbCrLf & "and Snow"
            ' The icon does not depend on the label text, so setting it after the rewrite gives
            ' the same result as setting it before. The branch was already chosen from the
            ' original text.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/5d.png"
        ElseIf Trim(lblCon1.Text) = "Mixed Rain and Sleet" Then
            lblCon1.Text = "Mixed Rain" & vbCrLf & "and Sleet"
            ' The wrap follows the rain-and-snow case, with "Mixed Rain" on the first line and
            ' "and Sleet" on the second, and the icon is 6d.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/6d.png"
        ElseIf Trim(lblCon1.Text) = "Mixed Snow and Sleet" Then
            lblCon1.Text = "Mixed Snow" & vbCrLf & "and Sleet"
            ' Snow-and-sleet mixes use 7d, and the text is split after "Mixed Snow".
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/7d.png"
        ElseIf Trim(lblCon1.Text) = "Freezing Drizzle" Then
            ' The 8d file is also used by the "Rain/Thunder" branches near the end of the chain.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
        ElseIf Trim(lblCon1.Text) = "Drizzle" Then
            ' The plain drizzle variants from here down to Drizzle/Fog all map to 9d. Unlike
            ' showers and thunderstorms, none of them switches to a night icon for a PM or Late
            ' qualifier.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon1.Text) = "AM Drizzle" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon1.Text) = "PM Drizzle" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon1.Text) = "Drizzle Early" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon1.Text) = "Drizzle Late" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon1.Text) = "Drizzle/Fog" Then
            ' Drizzle/Fog keeps its slash form on one line, because only some of the slash
            ' conditions are rewritten.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon1.Text) = "Freezing Rain" Then
            ' Freezing Rain shares 10d with the heavy-rain and rain-with-wind branches below.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon1.Text) = "Showers" Then
            ' Plain Showers is the only branch that uses 11d. Showers/Wind below points at 9d
            ' instead, and no branch in the chain uses a 12d file.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/11d.png"
        ElseIf Trim(lblCon1.Text) = "Snow Flurries" Then
            ' Snow Flurries and Light Snow Showers take consecutive files, 13d and 14d.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/13d.png"
        ElseIf Trim(lblCon1.Text) = "Light Snow Showers" Then
            ' This is the only wrapped snow condition here, showing "Light" over "Snow Showers".
            ' "Snow Showers" alone and "Blowing Snow" stay on one line.
            lblCon1.Text = "Light" & vbCrLf & "Snow Showers"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/14d.png"
        ElseIf Trim(lblCon1.Text) = "Blowing Snow" Then
            ' Blowing Snow, Snow, Hail and Sleet each have their own file, 15d through 18d, and
            ' none of them share an address.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/15d.png"
        ElseIf Trim(lblCon1.Text) = "Snow" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/16d.png"
        ElseIf Trim(lblCon1.Text) = "Hail" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/17d.png"
        ElseIf Trim(lblCon1.Text) = "Sleet" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/18d.png"
        ElseIf Trim(lblCon1.Text) = "Dust" Then
            ' Dust maps to the 19d file.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/19d.png"
        ElseIf Trim(lblCon1.Text) = "Dust" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/19n.png"
        ElseIf Trim(lblCon1.Text) = "Foggy" Then
            ' Foggy and "AM Fog/PM Sun" both resolve to 20d, and the mixed fog-and-sun text is not
            ' wrapped.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/20d.png"
        ElseIf Trim(lblCon1.Text) = "AM Fog/PM Sun" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/20d.png"
        ElseIf Trim(lblCon1.Text) = "Haze" Then
            ' Haze uses the 21d file.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/21d.png"
        ElseIf Trim(lblCon1.Text) = "Haze" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/21n.png"
        ElseIf Trim(lblCon1.Text) = "Smoky" Then
            ' Smoky, Blustery, Windy and Cold take 22d to 25d in that order, one file each.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/22d.png"
        ElseIf Trim(lblCon1.Text) = "Blustery" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/23d.png"
        ElseIf Trim(lblCon1.Text) = "Windy" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/24d.png"
        ElseIf Trim(lblCon1.Text) = "Cold" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/25d.png"
        ElseIf Trim(lblCon1.Text) = "Cloudy" Then
            ' Cloudy and "Cloudy/Wind" share 26d, the same file used by the clouds-and-clearing
            ' branches. No branch matches a "Cloudy/Win-d" spelling, so that text would leave the
            ' icon unset.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(lblCon1.Text) = "Cloudy/Wind" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(lblCon1.Text) = "Mostly Cloudy" Then
            ' Mostly Cloudy uses 28d in all three spellings. No 27 or 29 file is referenced
            ' anywhere in the chain.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
        ElseIf Trim(lblCon1.Text) = "Mostly Cloudy/Wind" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
        ElseIf Trim(lblCon1.Text) = "Mostly Cloudy/Win-d" Then
            ' The hyphenated "Win-d" spelling is matched as its own string and shown as "Wind"
            ' over two lines. The unhyphenated "/Wind" form just above keeps its text unchanged
            ' and shares the same icon.
            lblCon1.Text = "Mostly" & vbCrLf & "Cloudy/Wind"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
        ElseIf Trim(lblCon1.Text) = "Partly Cloudy" Then
            ' The partly-cloudy family repeats the mostly-cloudy structure with 30d, the same file
            ' chosen for "AM Clouds/PM Sun" and "AM Sun/PM Clouds".
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon1.Text) = "Partly Cloudy/Wind" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon1.Text) = "Partly Cloudy/Win-d" Then
            ' The hyphen is removed when the text is wrapped, so the label shows "Partly" then
            ' "Cloudy/Wind".
            lblCon1.Text = "Partly" & vbCrLf & "Cloudy/Wind"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon1.Text) = "Clouds Late/Clearing Early" Then
            ' Here the slash stays at the end of the first line, unlike the showers rewrites,
            ' where it starts the second line.
            lblCon1.Text = "Clouds Late/" & vbCrLf & "Clearing Early"
            ' Both clouds-and-clearing orders end up with the cloudy 26d icon, whichever comes
            ' first in the text.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(lblCon1.Text) = "Clouds Early/Clearing Late" Then
            lblCon1.Text = "Clouds Early/" & vbCrLf & "Clearing Late"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(lblCon1.Text) = "Clear" And lblDay1.Text = "Tonight" Then
            ' This test must stay above the plain "Clear" branch. If the two were swapped, "Clear"
            ' would always match first and 31n would never be chosen. lblDay1 is compared without
            ' Trim, so " Tonight" with a stray space falls through. For example, "Clear " with
            ' "Tonight" gives 31n, while "Clear" with "Today" gives 31d from the next branch.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31n.png"
        ElseIf Trim(lblCon1.Text) = "Clear" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(lblCon1.Text) = "Mostly Clear" Then
            ' Mostly Clear and AM Clear get the day file without checking lblDay1, so they show
            ' 31d even when the day label reads "Tonight".
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(lblCon1.Text) = "AM Clear" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(lblCon1.Text) = "PM Clear" Then
            ' PM Clear always takes the night file 31n, whatever lblDay1 says. Only plain "Clear"
            ' looks at the day label.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31n.png"
        ElseIf Trim(lblCon1.Text) = "Mostly Sunny" Then
            ' Mostly Sunny and Sunny share 32d in every wind spelling, and only the hyphenated
            ' "Win-d" form rewrites the label.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon1.Text) = "Mostly Sunny/Wind" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon1.Text) = "Mostly Sunny/Win-d" Then
            lblCon1.Text = "Mostly" & vbCrLf & "Sunny/Wind"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon1.Text) = "Sunny" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon1.Text) = "Sunny/Wind" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon1.Text) = "Fair" Then
            ' Fair uses 33d, and no other condition in the chain points at that file.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/33d.png"
        ElseIf Trim(lblCon1.Text) = "Mixed Rain and Hail" Then
            lblCon1.Text = "Mixed Rain" & vbCrLf & "and Hail"
            ' Mixed rain and hail uses 35d, and the text is split after "Mixed Rain" like the
            ' other mixed conditions.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/35d.png"
        ElseIf Trim(lblCon1.Text) = "Hot" Then
            ' Hot uses the 36d file.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/36d.png"
        ElseIf Trim(lblCon1.Text) = "Isolated Thunderstorms" Then
            ' The full word "Thunderstorms" goes on its own line below "Isolated", while the
            ' shorter "Isolated T-storms" is left whole.
            lblCon1.Text = "Isolated" & vbCrLf & "Thunderstorms"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
        ElseIf Trim(lblCon1.Text) = "Isolated T-storms/W-ind" Then
            ' This is the only condition split across three lines. The "/" before "W-ind" is
            ' dropped, so the label reads "Isolated", "T-storms" and "Wind" on separate lines.
            lblCon1.Text = "Isolated" & vbCrLf & "T-storms" & vbCrLf & "Wind"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
        ElseIf Trim(lblCon1.Text) = "Isolated T-storms" Then
            ' Every isolated thunderstorm spelling shares 37d, while the isolated thundershowers
            ' branches below use 47d.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
        ElseIf Trim(lblCon1.Text) = "Scattered Thunderstorms" Then
            ' Every scattered thunderstorm spelling ends at 38d. The spelled-out forms and the
            ' hyphenated wind forms are wrapped, while "Scattered T-storms" and "Scattered
            ' T-storms/Wind" stay on one line.
            lblCon1.Text = "Scattered" & vbCrLf & "Thunderstorms"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon1.Text) = "Scattered T-storms" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon1.Text) = "Scattered Thunderstorms/Wind" Then
            lblCon1.Text = "Scattered" & vbCrLf & "Thunderstorms/Wind"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon1.Text) = "Scattered Strong Storms/Win-d" Then
            ' The strong-storms text splits after "Scattered Strong", and the hyphen in "Win-d" is
            ' dropped, giving "Storms/Wind" on the second line.
            lblCon1.Text = "Scattered Strong" & vbCrLf & "Storms/Wind"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon1.Text) = "Scattered T-storms/Wind" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon1.Text) = "Scattered T-storms/Win-d" Then
            lblCon1.Text = "Scattered" & vbCrLf & "T-storms/Wind"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon1.Text) = "PM Thunderstorms" Then
            ' Afternoon and late thunderstorm spellings take the night variant 38n, whereas the AM
            ' and Early spellings that follow take 38d.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
        ElseIf Trim(lblCon1.Text) = "PM T-storms" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
        ElseIf Trim(lblCon1.Text) = "Thunderstorms Late" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
        ElseIf Trim(lblCon1.Text) = "AM Thunderstorms" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon1.Text) = "AM T-storms" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon1.Text) = "T-storms Early" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon1.Text) = "Thunderstorms Early" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon1.Text) = "PM Showers" Then
            ' PM Showers uses 39n in every wind spelling, and "Showers Late" further down does the
            ' same.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(lblCon1.Text) = "PM Showers/Wind" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(lblCon1.Text) = "PM Showers/Win-d" Then
            ' The break falls before the slash, giving "PM Showers" then "/Wind". The AM Showers
            ' and Few Showers rewrites split the same way.
            lblCon1.Text = "PM Showers" & vbCrLf & "/Wind"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(lblCon1.Text) = "Light Rain" Then
            ' Several conditions share one icon. Each branch carries its own copy of the address,
            ' so changing the icon for one condition does not change the others.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon1.Text) = "Rain" Then
            ' Rain and "Rain/Snow" use the drizzle file 9d, as does "Rain Early" below.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon1.Text) = "Rain/Snow" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon1.Text) = "Heavy Rain" Then
            ' Heavy Rain and its wind spellings use 10d, and only the "Win-d" form is rewritten,
            ' to "Heavy" over "Rain/Wind".
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon1.Text) = "Heavy Rain/Wind" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon1.Text) = "Heavy Rain/Win-d" Then
            lblCon1.Text = "Heavy" & vbCrLf & "Rain/Wind"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon1.Text) = "Heavy Thunderstorms" Then
            ' Heavy thunderstorm spellings reuse the severe 3d file rather than the 4d file used
            ' for plain thunderstorms.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
        ElseIf Trim(lblCon1.Text) = "Heavy T-storms" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
        ElseIf Trim(lblCon1.Text) = "Rain Early" Then
            ' "Rain Early" uses 9d, unlike "Showers Early", which uses 39d.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon1.Text) = "AM Showers" Then
            ' Morning showers use the day variant 39d, while the matching PM branches above use
            ' 39n.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon1.Text) = "AM Showers/Wind" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon1.Text) = "AM Showers/Win-d" Then
            lblCon1.Text = "AM Showers" & vbCrLf & "/Wind"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon1.Text) = "Showers Early" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon1.Text) = "Showers/Wind" Then
            ' Showers/Wind does not share the plain Showers file and points at 9d.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon1.Text) = "Rain/Wind" Then
            ' Rain with wind uses 10d with or without thunder, while "Rain/Thunder" without wind
            ' uses 8d further down.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon1.Text) = "Rain/Thunder/Wind" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon1.Text) = "Few Showers" Then
            ' Few Showers shares the morning-showers file 39d in all three spellings.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon1.Text) = "Few Showers/Wind" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon1.Text) = "Few Showers/Win-d" Then
            lblCon1.Text = "Few Showers" & vbCrLf & "/Wind"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon1.Text) = "Showers Late" Then
            ' Showers Late picks 39n, the same as the PM Showers family.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(lblCon1.Text) = "Scattered Showers" Then
            ' Scattered Showers stays on one line with 40d, while Scattered Snow Showers below is
            ' wrapped and uses 42d.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/40d.png"
        ElseIf Trim(lblCon1.Text) = "Heavy Snow" Then
            ' Heavy Snow is the only branch that uses 41d.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/41d.png"
        ElseIf Trim(lblCon1.Text) = "Scattered Snow Showers" Then
            lblCon1.Text = "Scattered" & vbCrLf & "Snow Showers"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/42d.png"
        ElseIf Trim(lblCon1.Text) = "Thundershowers" Then
            ' Thundershowers and "T-showers" share 45d, and the AM and PM variants move to the 47
            ' files.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/45d.png"
        ElseIf Trim(lblCon1.Text) = "T-showers" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/45d.png"
        ElseIf Trim(lblCon1.Text) = "Snow Showers" Then
            ' Snow Showers without a qualifier uses 46d and is not wrapped, unlike the light and
            ' scattered versions.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/46d.png"
        ElseIf Trim(lblCon1.Text) = "AM Thundershowers" Then
            ' Time-qualified thundershowers follow the same day and night split as thunderstorms:
            ' AM spellings take 47d and PM spellings take 47n.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(lblCon1.Text) = "PM Thundershowers" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47n.png"
        ElseIf Trim(lblCon1.Text) = "AM T-showers" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(lblCon1.Text) = "PM T-showers" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47n.png"
        ElseIf Trim(lblCon1.Text) = "Isolated Thundershowers" Then
            ' Only the spelled-out isolated thundershowers condition is wrapped. "Isolated
            ' T-showers" keeps one line and the same 47d file.
            lblCon1.Text = "Isolated" & vbCrLf & "Thundershowers"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(lblCon1.Text) = "Isolated T-showers" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(lblCon1.Text) = "Rain/Thunder" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
        ElseIf Trim(lblCon1.Text) = "Rain/Thund-er" Then
            ' This rewrite keeps a single line, and the result equals the "Rain/Thunder" string
            ' above. A repeat call therefore still matches and sets the same icon, unlike the
            ' wrapping branches.
            lblCon1.Text = "Rain/Thunder"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
        ElseIf Trim(lblCon1.Text) = "AM Clouds/PM Sun" Then
            ' Mixed sun-and-cloud days use the partly-cloudy 30d file in either order, and the
            ' label is not rewritten.
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon1.Text) = "AM Sun/PM Clouds" Then
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon1.Text) = "" Then
            ' Trim reduces a label holding only spaces to an empty string, so blank text of any
            ' width lands here. After the rewrite, a repeat call sees "Not Available", which no
            ' branch matches, so the 44d icon stays in place.
            lblCon1.Text = "Not Available"
            pbDay1.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/44d.png"
        End If
    End Sub
End Class
