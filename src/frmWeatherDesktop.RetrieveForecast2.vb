' Turns the condition text in lblcc2 into a display-ready caption and a matching weather picture
' for picSmall2. RetrieveForecast2 trims the label's current text and tests it against a fixed
' chain of exact phrases. The first branch whose phrase equals the trimmed text runs. That branch
' sets the picture's ImageLocation to an image address. It may also rewrite the label with line
' breaks or shorter wording. Nothing is returned: the label and picture box are the state this
' method reads and writes, so lblcc2 must already hold the raw condition phrase before the call.
Imports System.Security.Cryptography
Imports pWeatherLib
Imports Microsoft.WindowsAPICodePack.Shell

Partial Public Class frmWeatherDesktop
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gets its result by evaluating Trim(lblcc2.Text) afresh in each ElseIf until one equals a
    ''' listed phrase, so at most one branch acts per call. Text that matches no phrase leaves both
    ''' the label and the picture exactly as they were. Because matched branches often rewrite the
    ''' label, calling the method twice is not a repeat of the first call. For example, "Tropical
    ''' Storm" becomes "Tropical" + vbNewLine + "Storm". On the second call that text equals no
    ''' phrase, so nothing changes. Callers must reload the raw phrase before each call.
    ''' </summary>
    Private Sub RetrieveForecast2()
        Dim tempForecast As New pWeatherLib.pWeatherForecast(cmbZip.Text, pWeatherLib.pWeatherForecast.temperatureUnit.Fahrenheit)
        ' Trim strips only leading and trailing spaces, so " Tornado " matches here while
        ' "Tornado." or a phrase with doubled inner spaces does not. The comparison is against the
        ' whole string, never a prefix or substring.
        If Trim(lblcc2.Text) = "Tornado" Then
            ' Single-word phrases keep their label text untouched, including any surrounding
            ' spaces, and only the picture changes. Assigning ImageLocation makes the PictureBox
            ' load the image from that address itself. A failed load is handled by the control,
            ' not by this method.
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"
        ElseIf Trim(lblcc2.Text) = "Tropical Storm" Then
            ' The inserted vbNewLine splits the phrase over two lines of the label. The same
            ' pattern recurs below for most multi-word phrases, while short ones such as
            ' "Drizzle/Fog" or "Rain/Wind" stay on one line.
            lblcc2.Text = "Tropical" & vbNewLine & "Storm"
            ' Reuses the Tornado picture, so several phrases can map to one image address. Adding
            ' a phrase means adding its own ElseIf, not editing a shared table.
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/1d.png"
        ElseIf Trim(lblcc2.Text) = "Hurricane" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/2d.png"
        ElseIf Trim(lblcc2.Text) = "Severe Thunderstorms" Then
            lblcc2.Text = "Severe" & vbNewLine & "Thunderstorms"
            ' Severe Thunderstorms gets its own picture here, which Heavy Thunderstorms below also
            ' reuses.
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
        ElseIf Trim(lblcc2.Text) = "Thunderstorms" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/4d.png"
        ElseIf Trim(lblcc2.Text) = "Mixed Rain and Snow" Then
            lblcc2.Text = "Mixed Rain" & vbNewLine & "and Snow"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/5d.png"
        ElseIf Trim(lblcc2.Text) = "Mixed Rain and Sleet" Then
            lblcc2.Text = "Mixed Rain" & vbNewLine & "and Sleet"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/6d.png"
        ElseIf Trim(lblcc2.Text) = "Freezing Drizzle" Then
            lblcc2.Text = "Freezing" & vbNewLine & "Drizzle"
            ' The same picture address is assigned again further down for "Rain/Thunder", so
            ' changing it here does not change that branch.
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
        ElseIf Trim(lblcc2.Text) = "Drizzle" Then
            ' This picture is the most shared in the chain: the Drizzle variants, Showers/Wind,
            ' Few Showers/Wind, Light Rain, Rain Early, Rain and Rain/Snow all assign it.
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblcc2.Text) = "AM Drizzle" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblcc2.Text) = "PM Drizzle" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblcc2.Text) = "Drizzle Early" Then
            ' The "Early"/"Late" suffix moves to its own line, so "Drizzle Late" below renders as
            ' two lines in the same way.
            lblcc2.Text = "Drizzle" & vbNewLine & "Early"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblcc2.Text) = "Drizzle Late" Then
            lblcc2.Text = "Drizzle" & vbNewLine & "Late"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblcc2.Text) = "Drizzle/Fog" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblcc2.Text) = "Freezing Rain" Then
            lblcc2.Text = "Freezing" & vbNewLine & "Rain"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblcc2.Text) = "Showers" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/11d.png"
        ElseIf Trim(lblcc2.Text) = "Snow Flurries" Then
            lblcc2.Text = "Snow" & vbNewLine & "Flurries"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/13d.png"
        ElseIf Trim(lblcc2.Text) = "Light Snow Showers" Then
            ' A three-word phrase is split at every space, giving three lines: "Light", "Snow",
            ' "Showers". The label needs room for that height.
            lblcc2.Text = "Light" & vbNewLine & "Snow" & vbNewLine & "Showers"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/14d.png"
        ElseIf Trim(lblcc2.Text) = "Blowing Snow" Then
            lblcc2.Text = "Blowing" & vbNewLine & "Snow"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/15d.png"
        ElseIf Trim(lblcc2.Text) = "Snow" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/16d.png"
        ElseIf Trim(lblcc2.Text) = "Hail" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/17d.png"
        ElseIf Trim(lblcc2.Text) = "Sleet" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/18d.png"
        ElseIf Trim(lblcc2.Text) = "Dust" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/19d.png"
        ElseIf Trim(lblcc2.Text) = "Dust" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/19n.png"
        ElseIf Trim(lblcc2.Text) = "Foggy" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/20d.png"
        ElseIf Trim(lblcc2.Text) = "AM Fog/PM Sun" Then
            ' Here the slash stays at the end of the first line ("AM Fog/" then "PM Sun"). Some
            ' later branches instead start the second line with the slash. The label's final look
            ' depends on which form each branch uses.
            lblcc2.Text = "AM Fog/" & vbNewLine & "PM Sun"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/20d.png"
        ElseIf Trim(lblcc2.Text) = "Haze" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/21d.png"
        ElseIf Trim(lblcc2.Text) = "Haze" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/21n.png"
        ElseIf Trim(lblcc2.Text) = "Smoky" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/22d.png"
        ElseIf Trim(lblcc2.Text) = "Blustery" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/23d.png"
        ElseIf Trim(lblcc2.Text) = "Windy" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/24d.png"
        ElseIf Trim(lblcc2.Text) = "Cold" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/25d.png"
        ElseIf Trim(lblcc2.Text) = "Cloudy" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(lblcc2.Text) = "Cloudy/Wind" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(lblcc2.Text) = "Mostly Cloudy" Then
            lblcc2.Text = "Mostly" & vbNewLine & "Cloudy"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
        ElseIf Trim(lblcc2.Text) = "Mostly Cloudy/Wind" Then
            ' Three-line form with the slash leading the last line: "Mostly Cloudy/Wind" becomes
            ' "Mostly", "Cloudy", "/Wind". The partly-cloudy and mostly-sunny wind variants below
            ' follow the same layout.
            lblcc2.Text = "Mostly" & vbNewLine & "Cloudy" & vbNewLine & "/Wind"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/28d.png"
        ElseIf Trim(lblcc2.Text) = "Partly Cloudy" Then
            lblcc2.Text = "Partly" & vbNewLine & "Cloudy"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblcc2.Text) = "Partly Cloudy/Wind" Then
            lblcc2.Text = "Partly" & vbNewLine & "Cloudy" & vbNewLine & "/Wind"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblcc2.Text) = "Clouds Late/Clearing Early" Then
            ' Long two-part phrases are broken only at the slash, giving "Clouds Late/" and
            ' "Clearing Early" as two lines of two words each.
            lblcc2.Text = "Clouds Late/" & vbNewLine & "Clearing Early"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(lblcc2.Text) = "Clouds Early/Clearing Late" Then
            lblcc2.Text = "Clouds Early/" & vbNewLine & "Clearing Late"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/26d.png"
        ElseIf Trim(lblcc2.Text) = "Clear" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(lblcc2.Text) = "Mostly Clear" Then
            lblcc2.Text = "Mostly" & vbNewLine & "Clear"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(lblcc2.Text) = "PM Clear" Then
            ' PM Clear is the one clear-sky phrase pointing at the "31n" address. The other clear
            ' phrases all use "31d".
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31n.png"
        ElseIf Trim(lblcc2.Text) = "AM Clear" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/31d.png"
        ElseIf Trim(lblcc2.Text) = "Mostly Sunny" Then
            lblcc2.Text = "Mostly" & vbNewLine & "Sunny"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblcc2.Text) = "Mostly Sunny/Wind" Then
            lblcc2.Text = "Mostly" & vbNewLine & "Sunny" & vbNewLine & "/Wind"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblcc2.Text) = "Sunny" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblcc2.Text) = "Sunny/Wind" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/32d.png"
        ElseIf Trim(lblcc2.Text) = "Fair" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/33d.png"
        ElseIf Trim(lblcc2.Text) = "Mixed Rain and Hail" Then
            lblcc2.Text = "Mixed Rain" & vbNewLine & "and Hail"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/35d.png"
        ElseIf Trim(lblcc2.Text) = "Hot" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/36d.png"
        ElseIf Trim(lblcc2.Text) = "Isolated Thunderstorms" Then
            lblcc2.Text = "Isolated" & vbNewLine & "Thunderstorms"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
        ElseIf Trim(lblcc2.Text) = "Isolated Thunderstorms/Wind" Then
            ' The phrase is shortened as well as split. "Thunderstorms" becomes "T-storms", giving
            ' "Isolated", "T-storms", "Wind" on three lines. The scattered variant below keeps
            ' "/Wind" on its last line.
            lblcc2.Text = "Isolated" & vbNewLine & "T-storms" & vbNewLine & "Wind"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/37d.png"
        ElseIf Trim(lblcc2.Text) = "Scattered Thunderstorms" Then
            lblcc2.Text = "Scattered" & vbNewLine & "Thunderstorms"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblcc2.Text) = "Scattered Thunderstorms/Wind" Then
            lblcc2.Text = "Scattered" & vbNewLine & "T-storms" & vbNewLine & "/Wind"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblcc2.Text) = "PM Thunderstorms" Then
            ' Shortened to one line with no break, "PM T-storms". The Thunderstorms Late and AM
            ' Thunderstorms branches do the same, while Thunderstorms Early is split over two
            ' lines.
            lblcc2.Text = "PM T-storms"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
        ElseIf Trim(lblcc2.Text) = "Thunderstorms Late" Then
            lblcc2.Text = "T-storms Late"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38n.png"
        ElseIf Trim(lblcc2.Text) = "AM Thunderstorms" Then
            lblcc2.Text = "AM T-storms"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblcc2.Text) = "Thunderstorms Early" Then
            lblcc2.Text = "T-storms" & vbNewLine & "Early"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/38d.png"
        ElseIf Trim(lblcc2.Text) = "PM Showers" Then
            ' The PM and Late shower phrases share the "39n" address, while the AM and Early
            ' shower phrases further down share "39d".
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(lblcc2.Text) = "PM Showers/Wind" Then
            lblcc2.Text = "PM" & vbNewLine & "Showers" & vbNewLine & "/Wind"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(lblcc2.Text) = "Showers Late" Then
            lblcc2.Text = "Showers" & vbNewLine & "Late"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39n.png"
        ElseIf Trim(lblcc2.Text) = "Showers/Wind" Then
            lblcc2.Text = "Showers" & vbNewLine & "/Wind"
            ' Showers/Wind does not reuse the Showers picture ("11d"). It points at the drizzle
            ' picture instead, so the two phrases look different on screen.
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblcc2.Text) = "Few Showers/Wind" Then
            lblcc2.Text = "Few" & vbNewLine & "Showers" & vbNewLine & "/Wind"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblcc2.Text) = "Rain/Wind" Then
            ' Keeps its one-line label. Rain/Thunder/Wind below is split into three lines yet
            ' shares this picture, as do Freezing Rain and the Heavy Rain phrases.
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblcc2.Text) = "Rain/Thunder/Wind" Then
            lblcc2.Text = "Rain/" & vbNewLine & "Thunder" & vbNewLine & "/Wind"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblcc2.Text) = "AM Showers" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblcc2.Text) = "AM Showers/Wind" Then
            lblcc2.Text = "AM" & vbNewLine & "Showers" & vbNewLine & "/Wind"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblcc2.Text) = "Showers Early" Then
            lblcc2.Text = "Showers" & vbNewLine & "Early"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblcc2.Text) = "Few Showers" Then
            lblcc2.Text = "Few" & vbNewLine & "Showers"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/39d.png"
        ElseIf Trim(lblcc2.Text) = "Light Rain" Then
            lblcc2.Text = "Light" & vbNewLine & "Rain"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblcc2.Text) = "Rain Early" Then
            lblcc2.Text = "Rain" & vbNewLine & "Early"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblcc2.Text) = "Rain" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblcc2.Text) = "Rain/Snow" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/9d.png"
        ElseIf Trim(lblcc2.Text) = "Heavy Rain" Then
            lblcc2.Text = "Heavy" & vbNewLine & "Rain"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblcc2.Text) = "Heavy Rain/Wind" Then
            lblcc2.Text = "Heavy" & vbNewLine & "Rain" & vbNewLine & "/Wind"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/10d.png"
        ElseIf Trim(lblcc2.Text) = "Heavy Thunderstorms" Then
            lblcc2.Text = "Heavy" & vbNewLine & "T-storms"
            ' Abbreviated to "Heavy" and "T-storms" on two lines, and given the Severe
            ' Thunderstorms picture rather than a separate one.
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/3d.png"
        ElseIf Trim(lblcc2.Text) = "Scattered Showers" Then
            lblcc2.Text = "Scattered" & vbNewLine & "Showers"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/40d.png"
        ElseIf Trim(lblcc2.Text) = "Heavy Snow" Then
            lblcc2.Text = "Heavy" & vbNewLine & "Snow"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/41d.png"
        ElseIf Trim(lblcc2.Text) = "Scattered Snow Showers" Then
            lblcc2.Text = "Scattered" & vbNewLine & "Snow" & vbNewLine & "Showers"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/42d.png"
        ElseIf Trim(lblcc2.Text) = "Thundershowers" Then
            ' Thundershowers phrases are all shortened to "T-showers". Only the Isolated form also
            ' gains a line break, giving "Isolated" and "T-showers".
            lblcc2.Text = "T-showers"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/45d.png"
        ElseIf Trim(lblcc2.Text) = "Snow Showers" Then
            lblcc2.Text = "Snow" & vbNewLine & "Showers"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/46d.png"
        ElseIf Trim(lblcc2.Text) = "Isolated Thundershowers" Then
            lblcc2.Text = "Isolated" & vbNewLine & "T-showers"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(lblcc2.Text) = "AM Thundershowers" Then
            lblcc2.Text = "AM T-showers"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47d.png"
        ElseIf Trim(lblcc2.Text) = "PM Thundershowers" Then
            lblcc2.Text = "PM T-showers"
            ' PM Thundershowers uses the "47n" address, whereas the AM and Isolated forms above
            ' use "47d".
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/47n.png"
        ElseIf Trim(lblcc2.Text) = "Rain/Thunder" Then
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/8d.png"
        ElseIf Trim(lblcc2.Text) = "AM Clouds/PM Sun" Then
            ' The two AM/PM cloud-and-sun phrases split differently: "AM Clouds" then "/PM Sun"
            ' here, and "AM Sun/" then "PM Clouds" below. Both use the partly-cloudy picture.
            lblcc2.Text = "AM Clouds" & vbNewLine & "/PM Sun"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblcc2.Text) = "AM Sun/PM Clouds" Then
            lblcc2.Text = "AM Sun/" & vbNewLine & "PM Clouds"
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/30d.png"
        ElseIf Trim(lblcc2.Text) = "" Then
            ' After this the label reads "Not Available", which is not a listed phrase. A repeat
            ' call with the label unchanged therefore matches nothing and leaves this picture in
            ' place.
            lblcc2.Text = "Not Available"
            ' Placeholder picture shown whenever no condition text was supplied. Unrecognised
            ' non-empty text gets no picture change at all, so only the empty case reaches this
            ' address.
            picSmall2.ImageLocation = "http://l.yimg.com/a/i/us/nws/weather/gr/44d.png"
        End If
    End Sub
End Class
