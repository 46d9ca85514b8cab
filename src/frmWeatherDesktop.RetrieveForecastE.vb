Partial Public Class frmWeatherDesktop
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Maps the fifth day's condition text in lblCon5 to an icon for pbDay5. For some long names it
    ''' also rewrites the label over several lines. If the text matches no entry, both the label and
    ''' pbDay5 are left untouched, so the picture box keeps whatever image it showed before.
    ''' </summary>
    Private Sub RetrieveForecastE()
        ' Inside this With block every leading dot refers to this form, so the method reads only
        ' lblCon5 and writes at most lblCon5.Text and pbDay5.ImageLocation. No other field or
        ' control changes, whichever branch runs.
        With Me
            ' Trim applies only to the value being compared. The label keeps any leading or
            ' trailing spaces unless a branch replaces its text. Each test is whole-string
            ' equality, so "Mostly Cloudy/Wind" never falls into the "Mostly Cloudy" branch, and
            ' every new condition name needs its own exact entry. Because all tests are ElseIf on
            ' the same text, at most one branch runs per call.
            If Trim(.lblCon5.Text) = "Tornado" Then
                ' Setting ImageLocation makes the PictureBox fetch the picture from this URL, so
                ' the icon only appears when the image set can be reached over the network.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"
            ElseIf Trim(.lblCon5.Text) = "Tropical Storm" Then
                ' Tornado and Tropical Storm share one icon file. Neither branch rewrites the
                ' label, so calling the method again matches the same entry and assigns the same
                ' location again.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"
            ElseIf Trim(.lblCon5.Text) = "Hurricane" Then
                ' Whether this assignment holds up the form while the picture downloads depends on
                ' pbDay5.WaitOnLoad. If the download fails, the PictureBox shows its ErrorImage
                ' rather than the earlier picture.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/2d.png"
            ElseIf Trim(.lblCon5.Text) = "Severe Thunderstorms" Then
                ' The label is rewritten before the image is set, and this changes the very text
                ' the chain compares. Only one branch runs, so this is harmless within a call. A
                ' second call, however, sees "Severe" + CRLF + "Thunderstorms", matches nothing,
                ' and leaves the icon already set.
                .lblCon5.Text = "Severe" & vbCrLf & "Thunderstorms"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
            ElseIf Trim(.lblCon5.Text) = "Severe T-storms" Then
                ' The short spelling is split the same way as the long one above and gets the same
                ' icon, so the two spellings differ on screen only in the second word.
                .lblCon5.Text = "Severe" & vbCrLf & "T-storms"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
            ElseIf Trim(.lblCon5.Text) = "Thunderstorms" Then
                ' Plain Thunderstorms and T-storms stay on one line and share a different icon
                ' from the severe pair, so one extra word in the text changes the picture.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/4d.png"
            ElseIf Trim(.lblCon5.Text) = "T-storms" Then
                ' Under Visual Basic's default binary Option Compare, these equality tests are
                ' case-sensitive. With that setting, "t-storms" in lower case would match no entry
                ' and leave pbDay5 unchanged.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/4d.png"
            ElseIf Trim(.lblCon5.Text) = "Mixed Rain and Snow" Then
                ' The three Mixed entries all break after the first two words and put the "and
                ' ..." part on the second line. Each of them gets a separate icon file.
                .lblCon5.Text = "Mixed Rain" & vbCrLf & "and Snow"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/5d.png"
            ElseIf Trim(.lblCon5.Text) = "Mixed Rain and Sleet" Then
                .lblCon5.Text = "Mixed Rain" & vbCrLf & "and Sleet"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/6d.png"
            ElseIf Trim(.lblCon5.Text) = "Mixed Snow and Sleet" Then
                .lblCon5.Text = "Mixed Snow" & vbCrLf & "and Sleet"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/7d.png"
            ElseIf Trim(.lblCon5.Text) = "Freezing Drizzle" Then
                ' Freezing Drizzle has its own icon, separate from the shared drizzle file below.
                ' Because the whole string is compared, it never reaches the plain "Drizzle" test.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
            ElseIf Trim(.lblCon5.Text) = "Drizzle" Then
                ' Many drizzle and rain branches use this same file. Each branch holds its own
                ' copy of the URL, so changing the icon for a group means editing every branch
                ' that names it.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
            ElseIf Trim(.lblCon5.Text) = "AM Drizzle" Then
                ' The AM, PM, Early, Late and Fog variants of drizzle all resolve to the plain
                ' drizzle icon, so the extra word never changes the picture here.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
            ElseIf Trim(.lblCon5.Text) = "PM Drizzle" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
            ElseIf Trim(.lblCon5.Text) = "Drizzle Early" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
            ElseIf Trim(.lblCon5.Text) = "Drizzle Late" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
            ElseIf Trim(.lblCon5.Text) = "Drizzle/Fog" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
            ElseIf Trim(.lblCon5.Text) = "Freezing Rain" Then
                ' Freezing Rain shares its file with the heavy-rain entries and with "Rain/Wind"
                ' and "Rain/Thunder/Wind" further down. Changing this icon means editing all of
                ' those branches.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
            ElseIf Trim(.lblCon5.Text) = "Showers" Then
                ' Plain Showers gets its own file, while the timed and Few variants further down
                ' use another. "Showers" and "AM Showers" therefore show different pictures.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/11d.png"
            ElseIf Trim(.lblCon5.Text) = "Snow Flurries" Then
                ' Snow Flurries has its own file. Light Snow Showers, Snow and Snow Showers each
                ' use a different one.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/13d.png"
            ElseIf Trim(.lblCon5.Text) = "Light Snow Showers" Then
                ' Only the Light form is split, into "Light Snow" over "Showers". Plain "Snow
                ' Showers", near the end of the chain, stays on one line and has a different icon.
                .lblCon5.Text = "Light Snow" & vbCrLf & "Showers"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/14d.png"
            ElseIf Trim(.lblCon5.Text) = "Blowing Snow" Then
                ' Blowing Snow, Snow, Hail and Sleet each map to a distinct file, and none of them
                ' rewrites the label.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/15d.png"
            ElseIf Trim(.lblCon5.Text) = "Snow" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/16d.png"
            ElseIf Trim(.lblCon5.Text) = "Hail" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/17d.png"
            ElseIf Trim(.lblCon5.Text) = "Sleet" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/18d.png"
            ElseIf Trim(.lblCon5.Text) = "Dust" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/19d.png"
            ElseIf Trim(.lblCon5.Text) = "Dust" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/19n.png"
            ElseIf Trim(.lblCon5.Text) = "Foggy" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/20d.png"
            ElseIf Trim(.lblCon5.Text) = "AM Fog/PM Sun" Then
                ' AM Fog/PM Sun uses the same file as Foggy, so the afternoon half of the
                ' condition has no effect on the icon.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/20d.png"
            ElseIf Trim(.lblCon5.Text) = "Haze" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/21d.png"
            ElseIf Trim(.lblCon5.Text) = "Haze" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/21n.png"
            ElseIf Trim(.lblCon5.Text) = "Smoky" Then
                ' Smoky, Blustery, Windy and Cold each have their own file and keep the label text
                ' exactly as received.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/22d.png"
            ElseIf Trim(.lblCon5.Text) = "Blustery" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/23d.png"
            ElseIf Trim(.lblCon5.Text) = "Windy" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/24d.png"
            ElseIf Trim(.lblCon5.Text) = "Cold" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/25d.png"
            ElseIf Trim(.lblCon5.Text) = "Cloudy" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
            ElseIf Trim(.lblCon5.Text) = "Cloudy/Wind" Then
                ' In the cloudy and sunny groups a /Wind suffix never changes the icon.
                ' "Cloudy/Wind" uses the Cloudy file, and the same holds for the Mostly, Partly
                ' and Sunny pairs below.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
            ElseIf Trim(.lblCon5.Text) = "Mostly Cloudy" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
            ElseIf Trim(.lblCon5.Text) = "Mostly Cloudy/Wind" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
            ElseIf Trim(.lblCon5.Text) = "Mostly Cloudy/Win-d" Then
                ' The hyphenated input "Win-d" is matched as its own entry and shown as the
                ' unhyphenated "Cloudy/Wind" on a second line. The plain "Mostly Cloudy/Wind"
                ' above keeps its one-line text.
                .lblCon5.Text = "Mostly" & vbCrLf & "Cloudy/Wind"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
            ElseIf Trim(.lblCon5.Text) = "Partly Cloudy" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
            ElseIf Trim(.lblCon5.Text) = "Partly Cloudy/Wind" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
            ElseIf Trim(.lblCon5.Text) = "Partly Cloudy/Win-d" Then
                ' This is the same split as the hyphenated Mostly Cloudy entry, with "Partly"
                ' alone on the first line.
                .lblCon5.Text = "Partly" & vbCrLf & "Cloudy/Wind"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
            ElseIf Trim(.lblCon5.Text) = "Clouds Late/Clearing Early" Then
                ' Both clouds-and-clearing entries use the plain Cloudy file rather than the
                ' Partly Cloudy one, whichever order clouds and clearing come in.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
            ElseIf Trim(.lblCon5.Text) = "Clouds Early/Clearing Late" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
            ElseIf Trim(.lblCon5.Text) = "Clear" Then
                ' Clear, Mostly Clear and AM Clear share one file. PM Clear alone takes the file
                ' whose name ends in n instead of d.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
            ElseIf Trim(.lblCon5.Text) = "Mostly Clear" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
            ElseIf Trim(.lblCon5.Text) = "AM Clear" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
            ElseIf Trim(.lblCon5.Text) = "PM Clear" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31n.png"
            ElseIf Trim(.lblCon5.Text) = "Mostly Sunny" Then
                ' Mostly Sunny and Sunny, with or without wind, share a single file. The Mostly
                ' qualifier survives only in the label text, not in the picture.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
            ElseIf Trim(.lblCon5.Text) = "Mostly Sunny/Wind" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
            ElseIf Trim(.lblCon5.Text) = "Mostly Sunny/Win-d" Then
                .lblCon5.Text = "Mostly" & vbCrLf & "Sunny/Wind"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
            ElseIf Trim(.lblCon5.Text) = "Sunny" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
            ElseIf Trim(.lblCon5.Text) = "Sunny/Wind" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
            ElseIf Trim(.lblCon5.Text) = "Fair" Then
                ' Fair, Mixed Rain and Hail, and Hot each map to a file of their own. None of them
                ' is rewritten, so their text stays as received.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/33d.png"
            ElseIf Trim(.lblCon5.Text) = "Mixed Rain and Hail" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/35d.png"
            ElseIf Trim(.lblCon5.Text) = "Hot" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/36d.png"
            ElseIf Trim(.lblCon5.Text) = "Isolated Thunderstorms" Then
                ' The long "Isolated Thunderstorms" stays on one line, while the shorter "Isolated
                ' T-storms" below is split. All three Isolated storm entries share one icon.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
            ElseIf Trim(.lblCon5.Text) = "Isolated T-storms/W-ind" Then
                ' This splits over three lines, "Isolated", "T-storms" and "Wind", and drops the
                ' slash from the input. The scattered variant keeps the slash as "/Wind".
                .lblCon5.Text = "Isolated" & vbCrLf & "T-storms" & vbCrLf & "Wind"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
            ElseIf Trim(.lblCon5.Text) = "Isolated T-storms" Then
                ' The plain entry comes after the /W-ind entry, but this order has no effect: with
                ' whole-string equality, neither text can match the other's test.
                .lblCon5.Text = "Isolated" & vbCrLf & "T-storms"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
            ElseIf Trim(.lblCon5.Text) = "Scattered Thunderstorms" Then
                ' Among the six Scattered storm entries, only this one and the two hyphenated ones
                ' rewrite the label. "Scattered T-storms" and both plain /Wind forms keep their
                ' text, and all six share one icon.
                .lblCon5.Text = "Scattered" & vbCrLf & "Thunderstorms"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
            ElseIf Trim(.lblCon5.Text) = "Scattered T-storms" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
            ElseIf Trim(.lblCon5.Text) = "Scattered Thunderstorms/Wind" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
            ElseIf Trim(.lblCon5.Text) = "Scattered Strong Storms/Win-d" Then
                ' Only two lines here: "Scattered Strong" stays together on the first, and
                ' "Storms/Wind" with the hyphen removed goes on the second.
                .lblCon5.Text = "Scattered Strong" & vbCrLf & "Storms/Wind"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
            ElseIf Trim(.lblCon5.Text) = "Scattered T-storms/Wind" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
            ElseIf Trim(.lblCon5.Text) = "Scattered T-storms/W-ind" Then
                .lblCon5.Text = "Scattered" & vbCrLf & "T-storms" & vbCrLf & "/Wind"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
            ElseIf Trim(.lblCon5.Text) = "PM Thunderstorms" Then
                ' The timed storm entries are split by their time word. PM and Late forms take the
                ' n-suffixed variant of the scattered-storm file, and AM and Early forms the
                ' d-suffixed one, for both spellings.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
            ElseIf Trim(.lblCon5.Text) = "Thunderstorms Late" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
            ElseIf Trim(.lblCon5.Text) = "AM Thunderstorms" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
            ElseIf Trim(.lblCon5.Text) = "Thunderstorms Early" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
            ElseIf Trim(.lblCon5.Text) = "PM T-storms" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
            ElseIf Trim(.lblCon5.Text) = "T-storms Late" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
            ElseIf Trim(.lblCon5.Text) = "AM T-storms" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
            ElseIf Trim(.lblCon5.Text) = "T-storms Early" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
            ElseIf Trim(.lblCon5.Text) = "PM Showers" Then
                ' PM Showers in all three forms uses the n-suffixed showers file. The AM and Few
                ' Showers entries further down use the d-suffixed one.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
            ElseIf Trim(.lblCon5.Text) = "PM Showers/Wind" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
            ElseIf Trim(.lblCon5.Text) = "PM Showers/Win-d" Then
                ' The slash starts the second line, giving "PM Showers" then "/Wind". The AM and
                ' Few Showers variants follow the same layout.
                .lblCon5.Text = "PM Showers" & vbCrLf & "/Wind"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
            ElseIf Trim(.lblCon5.Text) = "Light Rain" Then
                ' Light Rain, Rain and Rain/Snow reuse the drizzle file from earlier, so these
                ' three show the same picture as "Drizzle".
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
            ElseIf Trim(.lblCon5.Text) = "Rain" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
            ElseIf Trim(.lblCon5.Text) = "Rain/Snow" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
            ElseIf Trim(.lblCon5.Text) = "Heavy Rain" Then
                ' Heavy Rain and its wind forms use the freezing-rain file, not the drizzle file
                ' that plain "Rain" gets, so the two conditions show different pictures.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
            ElseIf Trim(.lblCon5.Text) = "Heavy Rain/Wind" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
            ElseIf Trim(.lblCon5.Text) = "Heavy Rain/Win-d" Then
                ' Only the hyphenated Heavy Rain entry is rewritten, to "Heavy" over "Rain/Wind".
                ' "Heavy Rain/Wind" without the hyphen keeps its one-line text.
                .lblCon5.Text = "Heavy" & vbCrLf & "Rain/Wind"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
            ElseIf Trim(.lblCon5.Text) = "Heavy Thunderstorms" Then
                ' Heavy Thunderstorms shares the severe-storm file but is not rewritten. Unlike
                ' "Severe Thunderstorms", it still matches on a repeated call.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
            ElseIf Trim(.lblCon5.Text) = "Rain Early" Then
                ' Rain Early reuses the drizzle file, while Showers Early below uses the
                ' d-suffixed showers file, so the two early-rain wordings end with different
                ' icons.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
            ElseIf Trim(.lblCon5.Text) = "AM Showers" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
            ElseIf Trim(.lblCon5.Text) = "AM Showers/Wind" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
            ElseIf Trim(.lblCon5.Text) = "AM Showers/Win-d" Then
                .lblCon5.Text = "AM Showers" & vbCrLf & "/Wind"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
            ElseIf Trim(.lblCon5.Text) = "Showers Early" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
            ElseIf Trim(.lblCon5.Text) = "Showers/Wind" Then
                ' Adding /Wind moves showers off the file that plain "Showers" uses and onto the
                ' drizzle file. Rain/Wind and Rain/Thunder/Wind instead take the heavy-rain file.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
            ElseIf Trim(.lblCon5.Text) = "Rain/Wind" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
            ElseIf Trim(.lblCon5.Text) = "Rain/Thunder/Wind" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
            ElseIf Trim(.lblCon5.Text) = "Few Showers" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
            ElseIf Trim(.lblCon5.Text) = "Few Showers/Wind" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
            ElseIf Trim(.lblCon5.Text) = "Few Showers/Win-d" Then
                .lblCon5.Text = "Few Showers" & vbCrLf & "/Wind"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
            ElseIf Trim(.lblCon5.Text) = "Showers Late" Then
                ' Showers Late pairs with Showers Early as PM Showers pairs with AM Showers: the
                ' late form takes the n-suffixed file.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
            ElseIf Trim(.lblCon5.Text) = "Scattered Showers" Then
                ' Scattered Showers, Heavy Snow and Scattered Snow Showers each have their own
                ' file. Only the snow-showers entry is split, with "Scattered" alone on the first
                ' line.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/40d.png"
            ElseIf Trim(.lblCon5.Text) = "Heavy Snow" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/41d.png"
            ElseIf Trim(.lblCon5.Text) = "Scattered Snow Showers" Then
                .lblCon5.Text = "Scattered" & vbCrLf & "Snow Showers"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/42d.png"
            ElseIf Trim(.lblCon5.Text) = "Thundershowers" Then
                ' Thundershowers and the short T-showers spelling share one file, and Snow
                ' Showers, just below, has its own.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/45d.png"
            ElseIf Trim(.lblCon5.Text) = "T-showers" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/45d.png"
            ElseIf Trim(.lblCon5.Text) = "Snow Showers" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/46d.png"
            ElseIf Trim(.lblCon5.Text) = "AM Thundershowers" Then
                ' Timed thundershowers follow the same rule as timed storms. PM forms take the
                ' n-suffixed file and AM forms the d-suffixed one, in both spellings.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
            ElseIf Trim(.lblCon5.Text) = "PM Thundershowers" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47n.png"
            ElseIf Trim(.lblCon5.Text) = "AM T-showers" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
            ElseIf Trim(.lblCon5.Text) = "PM T-showers" Then
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47n.png"
            ElseIf Trim(.lblCon5.Text) = "Isolated Thundershowers" Then
                ' Both Isolated thundershower spellings are split after "Isolated". They share the
                ' AM thundershower file rather than the plain Thundershowers one.
                .lblCon5.Text = "Isolated" & vbCrLf & "Thundershowers"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
            ElseIf Trim(.lblCon5.Text) = "Isolated T-showers" Then
                .lblCon5.Text = "Isolated" & vbCrLf & "T-showers"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
            ElseIf Trim(.lblCon5.Text) = "Rain/Thunder" Then
                ' Rain/Thunder shares the freezing-drizzle file, whereas "Rain/Thunder/Wind" above
                ' uses the heavy-rain file.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
            ElseIf Trim(.lblCon5.Text) = "Rain/Thund-er" Then
                ' Only the hyphen is removed, and the result stays on one line with no line break.
                .lblCon5.Text = "Rain/Thunder"
                ' The rewritten text equals the unhyphenated entry just above. A second call
                ' therefore matches "Rain/Thunder" and sets the same icon again, unlike the other
                ' rewrites, whose output matches no test.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
            ElseIf Trim(.lblCon5.Text) = "AM Clouds/PM Sun" Then
                ' The slash moves to the start of the second line: "AM Clouds" then "/PM Sun".
                .lblCon5.Text = "AM Clouds" & vbCrLf & "/PM Sun"
                ' Both AM/PM cloud-and-sun entries use the Partly Cloudy file, whichever half
                ' comes first.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
            ElseIf Trim(.lblCon5.Text) = "AM Sun/PM Clouds" Then
                ' Here the break comes after the slash: "AM Sun/" then "PM Clouds". This differs
                ' from the clouds-then-sun entry just above.
                .lblCon5.Text = "AM Sun/" & vbCrLf & "PM Clouds"
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
            ElseIf Trim(.lblCon5.Text) = "" Then
                ' "Not Available" matches no entry, so running the method again leaves this text
                ' and the placeholder icon in place.
                .lblCon5.Text = "Not Available"
                ' Trim is applied before the test, so a label holding only spaces also lands here.
                ' This is the last test in the chain, so a blank label is checked against every
                ' other entry first. Any other unmatched text falls through with no change.
                .pbDay5.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/44d.png"
            End If

        End With
    End Sub

End Class
