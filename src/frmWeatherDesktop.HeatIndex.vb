' Computes the apparent temperature for the weather form from its AT and RH fields.
' RetrieveHeatIndex evaluates a polynomial in AT and RH with coefficients C1 to C16, then returns
' that value, the forecast's wind chill, or plain AT. GetDewPoint supplies the dew point that
' decides whether the polynomial applies.
Imports System
Imports System.Drawing
Imports System.Media
Imports System.Runtime.Serialization.Formatters
Imports Microsoft

Imports Microsoft.WindowsAPICodePack.Shell
Imports Microsoft.WindowsAPICodePack.Taskbar

Partial Public Class frmWeatherDesktop
    Inherits System.Windows.Forms.Form

    Private Function RetrieveHeatIndex(ByVal h As Long) As String
        ' Loads the forecast in Fahrenheit for the ZIP typed in cmbZip; only its wind speed and
        ' chill are read below.
        Dim p As New pWeatherLib.pWeatherForecast(Me.cmbZip.Text, pWeatherLib.pWeatherForecast.temperatureUnit.Fahrenheit)
        Dim temp As Long = Math.Round(C1 + (C2 * AT) + (C3 * RH) - (C4 * AT * RH) + (C5 * Math.Pow(AT, 2)) + (C6 * Math.Pow(RH, 2)) + (C7 * Math.Pow(AT, 2) * RH) - (C8 * AT * Math.Pow(RH, 2)) + (C9 * Math.Pow(AT, 2) * Math.Pow(RH, 2)) - (C10 * Math.Pow(AT, 3)) + (C11 * Math.Pow(RH, 3)) + (C12 * Math.Pow(AT, 3) * RH) + (C13 * AT * Math.Pow(RH, 3)) - (C14 * Math.Pow(AT, 3) * Math.Pow(RH, 2)) + (C15 * Math.Pow(AT, 2) * Math.Pow(RH, 3)) - (C16 * Math.Pow(AT, 3) * Math.Pow(RH, 3)))
        ' And does not short-circuit, so GetDewPoint always runs; with AT 85 and RH 50 the dew
        ' point is 70, so the polynomial is used.
        If (AT > 80 And GetDewPoint(RH) > 60 And RH > 40) Then
            h = temp

        ElseIf (AT <= 50 And p.rss.channel.wind.speed > 3) Then
            h = p.rss.channel.wind.chill

        Else
            h = AT

        End If


        ' h is passed ByVal and overwritten on every path, so its incoming value is never read;
        ' the Long becomes a String on return.
        Return h
    End Function

    Private Function GetDewPoint(ByVal intRH As Integer) As Integer
        ' Each humidity band subtracts a fixed offset from AT, shrinking as humidity rises until
        ' RH 100 returns AT itself.
        Select Case intRH
            Case 40 To 43
                Return AT - 18
            Case 44 To 46
                Return AT - 17
            Case 47 To 49
                Return AT - 16
            Case 50 To 52
                Return AT - 15
            Case 53 To 55
                Return AT - 14
            Case 56 To 59
                Return AT - 13
            Case 60 To 63
                Return AT - 12
            Case 64 To 66
                Return AT - 11
            Case 67 To 69
                Return AT - 10
            Case 70 To 72
                Return AT - 9
            Case 73 To 76
                Return AT - 8
            Case 77 To 79
                Return AT - 7
            Case 80 To 82
                Return AT - 6
            Case 83 To 85
                Return AT - 5
            Case 86 To 89
                Return AT - 4
            Case 90 To 93
                Return AT - 3
            Case 94 To 96
                Return AT - 2
            Case 97 To 99
                Return AT - 1
            Case 100
                Return AT
            Case Else
                ' For humidity outside 40 to 100, AT 90 with RH 30 gives 90 - 14 = 76.
                Return Math.Round(AT - ((100 - RH) / 5))
        End Select
    End Function


#Region "Fields declaration"


    ' Define the thumbnail toolbar button.


#End Region

End Class
