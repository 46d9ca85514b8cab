' Designer-generated half of the weather desktop form. It declares the form's controls and two
' user32 imports for loading a cursor file and moving the pointer. It also holds fields for city
' and WOEID strings, old/new temperature and wind readings, heat index inputs and constants, a
' panel list with an index into it, and three taskbar thumbnail buttons with two timers. The
' constructor runs InitializeComponent before anything else, and Dispose releases the designer's
' component container before the base form.
Imports Microsoft.WindowsAPICodePack.Taskbar
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWeatherDesktop
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblDay2 As System.Windows.Forms.Label
    Friend WithEvents lblDay1 As System.Windows.Forms.Label
    Friend WithEvents pbDay5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbDay4 As System.Windows.Forms.PictureBox
    Friend WithEvents pbDay3 As System.Windows.Forms.PictureBox
    Friend WithEvents pbDay2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbDay1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelProductName As System.Windows.Forms.Label
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label
    Friend WithEvents LabelCompanyName As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents TextBoxDescription As System.Windows.Forms.TextBox
    Friend WithEvents BUI3 As NextUI.BaseUI.BaseUI
    Friend WithEvents lblWindVelocity As System.Windows.Forms.Label
    Friend WithEvents BUI2 As NextUI.BaseUI.BaseUI
    Friend WithEvents lblWindDirection As System.Windows.Forms.Label
    Friend WithEvents BUI1 As NextUI.BaseUI.BaseUI
    Friend WithEvents tt1 As System.Windows.Forms.ToolTip
    Friend WithEvents pnlMaps As System.Windows.Forms.Panel
    Friend WithEvents picWindChill As System.Windows.Forms.PictureBox
    Friend WithEvents picHeatIndex As System.Windows.Forms.PictureBox
    Friend WithEvents picIR As System.Windows.Forms.PictureBox
    Friend WithEvents pbMap As System.Windows.Forms.PictureBox
    Friend WithEvents cmbCity As System.Windows.Forms.ComboBox
    Friend WithEvents cmbWoeID As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Returns a handle to a cursor read from the given file path; Win32 reports failure as a zero
    ''' handle, so callers should check for IntPtr.Zero before using it.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="LoadCursorFromFile")> _
    Private Shared Function LoadCursorFromFile(ByVal path As String) As IntPtr
    End Function   'LoadCursorFromFile method

    ''' <summary>
    ''' Moves the mouse pointer to screen coordinates x and y, returning False if Windows rejects
    ''' the move.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SetCursorPos")> _
    Private Shared Function SetCursorPos(ByVal x As Integer, ByVal y As Integer) As Boolean
    End Function   'SetCursorPos method

    Private strCity As String
    Private strWOEID As String
    Private strThumbNailToolTip As String
    ''' <summary>
    ''' Built once at field initialisation from the startup folder, so the path follows wherever the
    ''' executable is installed; the file itself may be absent.
    ''' </summary>
    Private DDcursor As String = System.Windows.Forms.Application.StartupPath & "\Cursors\Daffy Duck.cur" ' custom mouse pointer relative to the applications location

    Private oldTemp As Integer
    Private newTemp As Integer

    Private oldWindD As Integer
    Private newWindD As Integer

    Private oldWindS As Integer
    Private newWindS As Integer

    Private strMyString As String = String.Empty
    Private strGUID As String = String.Empty

#Region "Heat Index / Wind Chill Variables and Constants"
    'Heat Index
    Private HI As Long        ' Heat Index
    ''' <summary>
    ''' Integer fields, so air temperature, humidity and dewpoint hold only whole degrees and whole
    ''' percentages.
    ''' </summary>
    Private AT As Integer     ' Air Temp
    Private RH As Integer     ' Relative Humidity
    Private DP As Integer     ' Dewpoint Temp

    ' Heat Index constants
    Private Const C1 As Double = 16.923
    Private Const C2 As Double = 0.18521200000000002
    Private Const C3 As Double = 5.37941
    Private Const C4 As Double = 0.10025400000000001
    Private Const C5 As Double = 0.00941695
    Private Const C6 As Double = 0.00728898
    Private Const C7 As Double = 0.00034537200000000004
    Private Const C8 As Double = 0.0008149710000000001
    Private Const C9 As Double = 1.0210200000000001E-05
    Private Const C10 As Double = 3.8646E-05
    Private Const C11 As Double = 2.9158300000000005E-05
    Private Const C12 As Double = 1.42721E-06
    Private Const C13 As Double = 1.97483E-07
    Private Const C14 As Double = 2.18429E-08
    Private Const C15 As Double = 8.432959999999999E-10
    Private Const C16 As Double = 4.81975E-11
#End Region

#Region "Two ways to use app"
    ''' <summary>
    ''' Starts empty, so currentIndex 0 refers to no panel until panels are added; any lookup before
    ''' then would fail.
    ''' </summary>
    Private panels As IList(Of Panel) = New List(Of Panel)
    Private currentIndex As Integer = 0

    ''' <summary>
    ''' Declared WithEvents so handlers elsewhere in the class can attach through Handles clauses.
    ''' </summary>
    Private WithEvents animationTimer As Timer = New Timer()
    ''' <summary>
    ''' Created at field initialisation with resource icons and tooltip text; they appear on the
    ''' taskbar preview only after being added through the Code Pack's thumbnail toolbar, which
    ''' needs the form's window handle.
    ''' </summary>
    Private WithEvents buttonPrevious As New ThumbnailToolbarButton(My.Resources.Previous, "Previous")
    Private WithEvents buttonNext As New ThumbnailToolbarButton(My.Resources._Next, "Next")
    Private WithEvents buttonClose As New ThumbnailToolbarButton(My.Resources._Exit, "Close the Application!")
    Private WithEvents tooltipTimer As Timer = New Timer()
#End Region

#Region "   M A I N   -   W E A T H E R   -   D E S K T O P   "
    ''' <summary>
    ''' InitializeComponent must run first so every WithEvents control exists before later setup
    ''' touches it.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees the base form is disposed even if releasing the component
        ' container throws.
        Try
            ' When disposing is False (finalizer path) managed components are left alone, and
            ' components is Nothing if the designer registered none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
