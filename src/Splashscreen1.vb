Public NotInheritable Class SplashScreen1
    Dim radius As Integer = 4
    Private Delegate Sub UpdateStatus(ByVal text As String)

    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        RoundMyCorners()
        Version.Text = "Version : " & My.Application.Info.Version.ToString & vbCrLf & My.Application.Info.Copyright.ToString & vbCrLf & "Jordan M. Ellis"
        Me.Cursor = Cursors.WaitCursor
        Status("Please Wait - Retrieving Zip-Code Info...")

    End Sub
    ''' <summary>
    ''' Clips the splash screen to its rectangle with corners rounded by radius pixels.
    ''' </summary>
    Private Sub RoundMyCorners()
        ' With radius 4 each corner arc is drawn in an 8 by 8 box, so the curve begins 4 pixels in
        ' from each edge.
        Dim diameter As Integer = radius * 2
        Dim path As New Drawing2D.GraphicsPath
        path.AddArc(0, 0, diameter, diameter, 180, 90)
        path.AddArc(Width - diameter, 0, diameter, diameter, 270, 90)
        path.AddArc(Width - diameter, Height - diameter, diameter, diameter, 0, 90)
        path.AddArc(0, Height - diameter, diameter, diameter, 90, 90)
        path.CloseFigure()
        Region = New Region(path)
    End Sub
    Private Sub UpdateStatusText(ByVal text As String)
        lblLoading.Text = text
    End Sub
    Sub Status(ByVal text As String)
        If Created Then
            ' Invoke needs a window handle, so Status does nothing until the form has been
            ' created.
            lblLoading.Invoke(New UpdateStatus(AddressOf UpdateStatusText), text)
        End If
    End Sub
End Class
