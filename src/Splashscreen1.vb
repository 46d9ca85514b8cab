Public NotInheritable Class SplashScreen1
    Dim radius As Integer = 4
    Private Delegate Sub UpdateStatus(ByVal text As String)

    Private Sub SplashScreen1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        RoundMyCorners()
        Version.Text = "Version : " & My.Application.Info.Version.ToString & vbCrLf & My.Application.Info.Copyright.ToString & vbCrLf & "Jordan M. Ellis"
        Me.Cursor = Cursors.WaitCursor
        Status("Please Wait - Retrieving Zip-Code Info...")

    End Sub
    Private Sub UpdateStatusText(ByVal text As String)
        lblLoading.Text = text
    End Sub
    ''' <summary>
    ''' Status can be called from any thread, because Invoke runs the label update on the UI thread.
    ''' </summary>
    Sub Status(ByVal text As String)
        ' Text sent before the form is created is dropped.
        If Created Then
            lblLoading.Invoke(New UpdateStatus(AddressOf UpdateStatusText), text)
        End If
    End Sub
End Class
