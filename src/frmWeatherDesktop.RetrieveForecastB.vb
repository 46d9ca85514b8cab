' Chooses the picture and the label wording for the second forecast day from the condition text
' already shown in lblCon2. One method reads that label, trims it, and walks an If/ElseIf chain of
' whole-string matches. The matching entry points pbDay2.ImageLocation at a remote image. For long
' phrases it also rewrites lblCon2 with vbCrLf breaks, so the text sits on two or three lines. The
' form's two controls are the only state involved, so the label must be filled before the method
' runs. Text that matches no entry leaves both controls as they were.
Imports pWeatherLib
Imports System.Drawing.Drawing2D
Imports Microsoft.WindowsAPICodePack.Shell
Imports WeatherDesktop.My.Resources

Partial Public Class frmWeatherDesktop
    Inherits Form

#Region "Retrieves weather icons - 2 to 5"

    ''' <summary>
    ''' The chain stops at the first equal entry. The method reads lblCon2 and may rewrite it, so it
    ''' expects to run once per fresh condition text. For example, "Severe Thunderstorms" is
    ''' rewritten to "Severe" &amp; vbCrLf &amp; "Thunderstorms", which no longer equals any entry
    ''' after Trim. A second call would then find no branch and keep the picture already loaded.
    ''' Setting ImageLocation makes the PictureBox fetch the image itself, synchronously or not
    ''' according to its WaitOnLoad setting.
    ''' </summary>
    Private Sub RetrieveForecastB()
        ' Each test trims leading and trailing spaces, then compares the whole string. So "
        ' Tornado " matches, but "Tornado Warning" matches nothing. Case sensitivity follows the
        ' project's Option Compare setting.
        If Trim(lblCon2.Text) = "Tornado" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"
        ElseIf Trim(lblCon2.Text) = "Tropical Storm" Then
            ' Tropical Storm reuses the Tornado image. Many later entries likewise share one image
            ' file between different wordings of a condition.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"
        ElseIf Trim(lblCon2.Text) = "Hurricane" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/2d.png"
        ElseIf Trim(lblCon2.Text) = "Severe Thunderstorms" Then
            ' Label text and image are set in the same branch, so their order does not change
            ' which image loads. Worked example: "Severe Thunderstorms" becomes two lines,
            ' "Severe" then "Thunderstorms".
            lblCon2.Text = "Severe" & vbCrLf & "Thunderstorms"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
        ElseIf Trim(lblCon2.Text) = "Severe T-storms" Then
            ' The short T-storms wording keeps its text and loads the same image as the long
            ' Severe Thunderstorms form, so both spellings look alike on screen.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
        ElseIf Trim(lblCon2.Text) = "Thunderstorms" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/4d.png"
        ElseIf Trim(lblCon2.Text) = "T-storms" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/4d.png"
        ElseIf Trim(lblCon2.Text) = "Mixed Rain and Snow" Then
            ' Only the longer phrases get a vbCrLf inserted; short ones such as Freezing Drizzle
            ' keep their single line.
            lblCon2.Text = "Mixed Rain" & vbCrLf & "and Snow"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/5d.png"
        ElseIf Trim(lblCon2.Text) = "Mixed Rain and Sleet" Then
            lblCon2.Text = "Mixed Rain" & vbCrLf & "and Sleet"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/6d.png"
        ElseIf Trim(lblCon2.Text) = "Mixed Snow and Sleet" Then
            lblCon2.Text = "Mixed Snow" & vbCrLf & "and Sleet"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/7d.png"
        ElseIf Trim(lblCon2.Text) = "Freezing Drizzle" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"

        ElseIf Trim(lblCon2.Text) = "Drizzle" Then
            ' Drizzle and its AM, PM, Early, Late and Fog variants all load one image. Supporting
            ' a new wording only needs another ElseIf with the address of the image it should
            ' share.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon2.Text) = "AM Drizzle" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon2.Text) = "PM Drizzle" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon2.Text) = "Drizzle Early" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon2.Text) = "Drizzle Late" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon2.Text) = "Drizzle/Fog" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"

        ElseIf Trim(lblCon2.Text) = "Freezing Rain" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon2.Text) = "Showers" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/11d.png"
        ElseIf Trim(lblCon2.Text) = "Snow Flurries" Then
            ' Names are matched whole, so "Snow Flurries", "Light Snow Showers", "Snow" and "Snow
            ' Showers" are distinct entries. Their position in the chain does not change the
            ' result.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/13d.png"
        ElseIf Trim(lblCon2.Text) = "Light Snow Showers" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/14d.png"
        ElseIf Trim(lblCon2.Text) = "Blowing Snow" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/15d.png"
        ElseIf Trim(lblCon2.Text) = "Snow" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/16d.png"
        ElseIf Trim(lblCon2.Text) = "Hail" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/17d.png"
        ElseIf Trim(lblCon2.Text) = "Sleet" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/18d.png"
        ElseIf Trim(lblCon2.Text) = "Dust" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/19d.png"
        ElseIf Trim(lblCon2.Text) = "Dust" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/19n.png"
        ElseIf Trim(lblCon2.Text) = "Foggy" Then
            ' AM Fog/PM Sun loads the Foggy image rather than one of the sunny ones.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/20d.png"
        ElseIf Trim(lblCon2.Text) = "AM Fog/PM Sun" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/20d.png"
        ElseIf Trim(lblCon2.Text) = "Haze" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/21d.png"
        ElseIf Trim(lblCon2.Text) = "Haze" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/21n.png"
        ElseIf Trim(lblCon2.Text) = "Smoky" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/22d.png"
        ElseIf Trim(lblCon2.Text) = "Blustery" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/23d.png"
        ElseIf Trim(lblCon2.Text) = "Windy" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/24d.png"
        ElseIf Trim(lblCon2.Text) = "Cold" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/25d.png"
        ElseIf Trim(lblCon2.Text) = "Cloudy" Then
            ' Cloudy and Cloudy/Wind share one image. The same holds for the Mostly Cloudy and
            ' Partly Cloudy groups, where the /Wind wording changes nothing on screen.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(lblCon2.Text) = "Cloudy/Wind" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(lblCon2.Text) = "Mostly Cloudy" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
        ElseIf Trim(lblCon2.Text) = "Mostly Cloudy/Wind" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
        ElseIf Trim(lblCon2.Text) = "Mostly Cloudy/Win-d" Then
            ' The Win-d spelling is matched as written and replaced by a two-line label, "Mostly"
            ' then "Cloudy/Wind", so the hyphen is not shown. The image is the one used by plain
            ' Mostly Cloudy.
            lblCon2.Text = "Mostly" & vbCrLf & "Cloudy/Wind"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
        ElseIf Trim(lblCon2.Text) = "Partly Cloudy" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon2.Text) = "Partly Cloudy/Wind" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon2.Text) = "Partly Cloudy/Win-d" Then
            lblCon2.Text = "Partly" & vbCrLf & "Cloudy/Wind"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon2.Text) = "Clouds Late/Clearing Early" Then
            lblCon2.Text = "Clouds Late/" & vbCrLf & "Clearing Early"
            ' Both Clouds Late/Clearing Early and Clouds Early/Clearing Late load the Cloudy
            ' image. Each splits after the slash, which stays at the end of the first line.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(lblCon2.Text) = "Clouds Early/Clearing Late" Then
            lblCon2.Text = "Clouds Early/" & vbCrLf & "Clearing Late"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(lblCon2.Text) = "Clear" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(lblCon2.Text) = "Mostly Clear" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(lblCon2.Text) = "AM Clear" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(lblCon2.Text) = "PM Clear" Then
            ' PM Clear points at a different file from Clear, Mostly Clear and AM Clear. The PM
            ' and Late wordings further down follow the same pattern: their file name ends in n,
            ' where the matching AM and Early forms end in d.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31n.png"

        ElseIf Trim(lblCon2.Text) = "Mostly Sunny" Then
            ' All five Sunny wordings, with or without Mostly or /Wind, load a single image. Only
            ' the Win-d form also changes the label text.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon2.Text) = "Mostly Sunny/Wind" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon2.Text) = "Mostly Sunny/Win-d" Then
            lblCon2.Text = "Mostly" & vbCrLf & "Sunny/Wind"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon2.Text) = "Sunny" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon2.Text) = "Sunny/Wind" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblCon2.Text) = "Fair" Then
            ' Fair has its own image, separate from the Sunny group.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/33d.png"

        ElseIf Trim(lblCon2.Text) = "Mixed Rain and Hail" Then
            lblCon2.Text = "Mixed Rain" & vbCrLf & "and Hail"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/35d.png"
        ElseIf Trim(lblCon2.Text) = "Hot" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/36d.png"

        ElseIf Trim(lblCon2.Text) = "Isolated Thunderstorms" Then
            ' Isolated Thunderstorms gets a line break. Isolated T-storms, two entries down, keeps
            ' its text but shares this image.
            lblCon2.Text = "Isolated" & vbCrLf & "Thunderstorms"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
        ElseIf Trim(lblCon2.Text) = "Isolated T-storms/W-ind" Then
            ' This entry becomes three lines: "Isolated", "T-storms" and "Wind". The slash is
            ' dropped and W-ind is shown without its hyphen.
            lblCon2.Text = "Isolated" & vbCrLf & "T-storms" & vbCrLf & "Wind"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
        ElseIf Trim(lblCon2.Text) = "Isolated T-storms" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
        ElseIf Trim(lblCon2.Text) = "Scattered Thunderstorms" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon2.Text) = "Scattered T-storms" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon2.Text) = "Scattered Thunderstorms/Wind" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon2.Text) = "Scattered Strong Storms/Win-d" Then
            ' Scattered Strong Storms/Win-d shares the Scattered Thunderstorms image and is split
            ' after "Strong".
            lblCon2.Text = "Scattered Strong" & vbCrLf & "Storms/Wind"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon2.Text) = "Scattered T-storms/Wind" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon2.Text) = "Scattered T-storms/W-ind" Then
            lblCon2.Text = "Scattered" & vbCrLf & "T-storms/Wind"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon2.Text) = "PM Thunderstorms" Then
            ' PM and Late thunderstorm wordings all load one image, and AM and Early ones another.
            ' This holds whether the text says Thunderstorms or T-storms.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
        ElseIf Trim(lblCon2.Text) = "Thunderstorms Late" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
        ElseIf Trim(lblCon2.Text) = "AM Thunderstorms" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon2.Text) = "Thunderstorms Early" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon2.Text) = "PM T-storms" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
        ElseIf Trim(lblCon2.Text) = "T-storms Late" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
        ElseIf Trim(lblCon2.Text) = "AM T-storms" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon2.Text) = "T-storms Early" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblCon2.Text) = "PM Showers" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(lblCon2.Text) = "PM Showers/Wind" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(lblCon2.Text) = "PM Showers/Win-d" Then
            ' The split puts the slash at the start of the second line, giving "PM Showers" then
            ' "/Wind". Heavy Rain, AM Showers and Few Showers use the same layout for their Win-d
            ' forms.
            lblCon2.Text = "PM Showers" & vbCrLf & "/Wind"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"

        ElseIf Trim(lblCon2.Text) = "Light Rain" Then
            ' Light Rain, Rain and Rain/Snow load the same image as the Drizzle group. Rain Early
            ' below joins them.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon2.Text) = "Rain" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon2.Text) = "Rain/Snow" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"

        ElseIf Trim(lblCon2.Text) = "Heavy Rain" Then
            ' Heavy Rain shares its image with Freezing Rain. Heavy Thunderstorms below shares the
            ' Severe Thunderstorms image.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon2.Text) = "Heavy Rain/Wind" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon2.Text) = "Heavy Rain/Win-d" Then
            lblCon2.Text = "Heavy Rain" & vbCrLf & "/Wind"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon2.Text) = "Heavy Thunderstorms" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
        ElseIf Trim(lblCon2.Text) = "Heavy T-storms" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
        ElseIf Trim(lblCon2.Text) = "Rain Early" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon2.Text) = "AM Showers" Then
            ' Few Showers and Showers Early join AM Showers on one image. Showers Late joins PM
            ' Showers on the other.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon2.Text) = "AM Showers/Wind" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon2.Text) = "AM Showers/Win-d" Then
            lblCon2.Text = "AM Showers" & vbCrLf & "/Wind"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon2.Text) = "Showers Early" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon2.Text) = "Showers/Wind" Then
            ' Showers/Wind and Rain/Wind do not reuse the image of plain Showers or Rain. Each
            ' points at a different file, so for these two the wind suffix changes the picture.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblCon2.Text) = "Rain/Wind" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon2.Text) = "Rain/Thunder/Wind" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblCon2.Text) = "Few Showers" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon2.Text) = "Few Showers/Wind" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon2.Text) = "Few Showers/Win-d" Then
            lblCon2.Text = "Few Showers" & vbCrLf & "/Wind"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblCon2.Text) = "Showers Late" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(lblCon2.Text) = "Scattered Showers" Then
            ' Scattered Showers, Heavy Snow and Scattered Snow Showers each point at an image file
            ' that no other entry uses.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/40d.png"
        ElseIf Trim(lblCon2.Text) = "Heavy Snow" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/41d.png"
        ElseIf Trim(lblCon2.Text) = "Scattered Snow Showers" Then
            lblCon2.Text = "Scattered" & vbCrLf & "Snow Showers"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/42d.png"
        ElseIf Trim(lblCon2.Text) = "Thundershowers" Then
            ' Thundershowers and T-showers share one image. The AM, PM and Isolated forms below
            ' use other file names.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/45d.png"
        ElseIf Trim(lblCon2.Text) = "T-showers" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/45d.png"
        ElseIf Trim(lblCon2.Text) = "Snow Showers" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/46d.png"
        ElseIf Trim(lblCon2.Text) = "AM Thundershowers" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(lblCon2.Text) = "PM Thundershowers" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47n.png"
        ElseIf Trim(lblCon2.Text) = "AM T-showers" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(lblCon2.Text) = "PM T-showers" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47n.png"
        ElseIf Trim(lblCon2.Text) = "Isolated Thundershowers" Then
            lblCon2.Text = "Isolated" & vbCrLf & "Thundershowers"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(lblCon2.Text) = "Isolated T-showers" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(lblCon2.Text) = "Rain/Thunder" Then
            ' Rain/Thunder reuses the Freezing Drizzle image.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
        ElseIf Trim(lblCon2.Text) = "Rain/Thund-er" Then
            ' The Thund-er spelling is replaced by the plain text. Unlike the other rewrites, it
            ' stays on one line and equals an existing entry, so calling the method again still
            ' reaches the same image.
            lblCon2.Text = "Rain/Thunder"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
        ElseIf Trim(lblCon2.Text) = "AM Clouds/PM Sun" Then
            ' Both mixed-sky wordings, whichever part comes first, load the Partly Cloudy image.
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon2.Text) = "AM Sun/PM Clouds" Then
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblCon2.Text) = "" Then
            ' The placeholder is written into the label itself. On a second call the label no
            ' longer trims to empty, so this branch is skipped and the placeholder image stays in
            ' place.
            lblCon2.Text = "Not Available"
            pbDay2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/44d.png"
        End If
    End Sub

#End Region

End Class
