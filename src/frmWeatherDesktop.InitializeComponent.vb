Option Explicit On

Partial Public Class frmWeatherDesktop
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWeatherDesktop))
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.cmbZip = New System.Windows.Forms.ComboBox()
        Me.btnGo = New System.Windows.Forms.Button()
        Me.cmbStates = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TMPTimer = New System.Windows.Forms.Timer(Me.components)
        Me.WVTimer = New System.Windows.Forms.Timer(Me.components)
        Me.WDTimer = New System.Windows.Forms.Timer(Me.components)
        Me.tt1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmbCity = New System.Windows.Forms.ComboBox()
        Me.cmbWoeID = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.pnlAbout = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.TextBoxDescription = New System.Windows.Forms.TextBox()
        Me.LabelCompanyName = New System.Windows.Forms.Label()
        Me.LabelCopyright = New System.Windows.Forms.Label()
        Me.LabelVersion = New System.Windows.Forms.Label()
        Me.LabelProductName = New System.Windows.Forms.Label()
        Me.pnlMaps = New System.Windows.Forms.Panel()
        Me.picWindChill = New System.Windows.Forms.PictureBox()
        Me.picHeatIndex = New System.Windows.Forms.PictureBox()
        Me.picIR = New System.Windows.Forms.PictureBox()
        Me.pbMap = New System.Windows.Forms.PictureBox()
        Me.pnlFiveDayForecast = New System.Windows.Forms.Panel()
        Me.LabelDay5 = New System.Windows.Forms.Label()
        Me.lblLow5 = New System.Windows.Forms.Label()
        Me.lblHigh5 = New System.Windows.Forms.Label()
        Me.LabelDay4 = New System.Windows.Forms.Label()
        Me.lblLow4 = New System.Windows.Forms.Label()
        Me.lblHigh4 = New System.Windows.Forms.Label()
        Me.LabelDay3 = New System.Windows.Forms.Label()
        Me.lblLow3 = New System.Windows.Forms.Label()
        Me.lblHigh3 = New System.Windows.Forms.Label()
        Me.LabelDay2 = New System.Windows.Forms.Label()
        Me.lblLow2 = New System.Windows.Forms.Label()
        Me.lblHigh2 = New System.Windows.Forms.Label()
        Me.LabelDay1 = New System.Windows.Forms.Label()
        Me.lblLow1 = New System.Windows.Forms.Label()
        Me.lblHigh1 = New System.Windows.Forms.Label()
        Me.lblCon5 = New System.Windows.Forms.Label()
        Me.lblCon4 = New System.Windows.Forms.Label()
        Me.lblCon3 = New System.Windows.Forms.Label()
        Me.lblCon2 = New System.Windows.Forms.Label()
        Me.lblCon1 = New System.Windows.Forms.Label()
        Me.lblDay5 = New System.Windows.Forms.Label()
        Me.lblDay4 = New System.Windows.Forms.Label()
        Me.lblDay3 = New System.Windows.Forms.Label()
        Me.lblDay2 = New System.Windows.Forms.Label()
        Me.lblDay1 = New System.Windows.Forms.Label()
        Me.pbDay5 = New System.Windows.Forms.PictureBox()
        Me.pbDay4 = New System.Windows.Forms.PictureBox()
        Me.pbDay3 = New System.Windows.Forms.PictureBox()
        Me.pbDay2 = New System.Windows.Forms.PictureBox()
        Me.pbDay1 = New System.Windows.Forms.PictureBox()
        Me.pnlTwoDayForecast = New System.Windows.Forms.Panel()
        Me.lblDate2 = New System.Windows.Forms.Label()
        Me.lblDate1 = New System.Windows.Forms.Label()
        Me.lblcc2 = New System.Windows.Forms.Label()
        Me.lblcc1 = New System.Windows.Forms.Label()
        Me.lblTomorrow = New System.Windows.Forms.Label()
        Me.lblToday = New System.Windows.Forms.Label()
        Me.picSmall2 = New System.Windows.Forms.PictureBox()
        Me.picSmall1 = New System.Windows.Forms.PictureBox()
        Me.lblHi2 = New System.Windows.Forms.Label()
        Me.lblLo1 = New System.Windows.Forms.Label()
        Me.lblHi1 = New System.Windows.Forms.Label()
        Me.lblLo2 = New System.Windows.Forms.Label()
        Me.pnlLocalWeather = New System.Windows.Forms.Panel()
        Me.BUI3 = New NextUI.BaseUI.BaseUI()
        Me.lblWindVelocity = New System.Windows.Forms.Label()
        Me.BUI2 = New NextUI.BaseUI.BaseUI()
        Me.lblWindDirection = New System.Windows.Forms.Label()
        Me.BUI1 = New NextUI.BaseUI.BaseUI()
        Me.lblLongitude = New System.Windows.Forms.Label()
        Me.lblTodaysDate = New System.Windows.Forms.Label()
        Me.lblSunset = New System.Windows.Forms.Label()
        Me.lblSunrise = New System.Windows.Forms.Label()
        Me.lblLow = New System.Windows.Forms.Label()
        Me.lblHigh = New System.Windows.Forms.Label()
        Me.lblLatitude = New System.Windows.Forms.Label()
        Me.lblPressure = New System.Windows.Forms.Label()
        Me.lblDewPoint = New System.Windows.Forms.Label()
        Me.lblHumidity = New System.Windows.Forms.Label()
        Me.lblVisibility = New System.Windows.Forms.Label()
        Me.lblHeatIndexWindChill = New System.Windows.Forms.Label()
        Me.lblCondition = New System.Windows.Forms.Label()
        Me.pbCondition = New System.Windows.Forms.PictureBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblTemperature = New System.Windows.Forms.Label()
        Me.lblLocation = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAbout.SuspendLayout()
        Me.pnlMaps.SuspendLayout()
        CType(Me.picWindChill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picHeatIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picIR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbMap, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFiveDayForecast.SuspendLayout()
        CType(Me.pbDay5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDay4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDay3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDay2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDay1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTwoDayForecast.SuspendLayout()
        CType(Me.picSmall2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSmall1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLocalWeather.SuspendLayout()
        CType(Me.pbCondition, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(685, 594)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(49, 21)
        Me.btnPrevious.TabIndex = 4
        Me.btnPrevious.Text = "Back"
        Me.btnPrevious.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(685, 570)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(49, 20)
        Me.btnNext.TabIndex = 5
        Me.btnNext.Text = "Next"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'cmbZip
        '
        Me.cmbZip.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbZip.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cmbZip.FormattingEnabled = True
        Me.cmbZip.Location = New System.Drawing.Point(63, 570)
        Me.cmbZip.Name = "cmbZip"
        Me.cmbZip.Size = New System.Drawing.Size(83, 21)
        Me.cmbZip.TabIndex = 6
        '
        'btnGo
        '
        Me.btnGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGo.Location = New System.Drawing.Point(354, 599)
        Me.btnGo.Name = "btnGo"
        Me.btnGo.Size = New System.Drawing.Size(152, 29)
        Me.btnGo.TabIndex = 7
        Me.btnGo.Text = "Get Weather"
        Me.btnGo.UseVisualStyleBackColor = True
        '
        'cmbStates
        '
        Me.cmbStates.AutoCompleteCustomSource.AddRange(New String() {"alabama", "alaska", "arizona", "arkansas", "california", "colorado", "connecticut", "delaware", "florida", "georgia", "hawaii", "idaho ", "illinois", "indiana", "iowa", "kansas", "kentucky", "louisiana", "maine", "maryland", "massachusetts", "michigan", "minnesota", "mississippi", "missouri", "montana", "nebraska", "nevada", "new-hampshire", "new-jersey", "new-mexico", "new-york", "north-carolina", "north-dakota", "ohio", "oklahoma", "oregon", "pennsylvania", "rhode-island", "south-carolina", "south-dakota", "tennessee", "texas", "utah", "vermont", "virginia", "washington", "west-virginia", "wisconsin", "wyoming"})
        Me.cmbStates.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbStates.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cmbStates.FormattingEnabled = True
        Me.cmbStates.Items.AddRange(New Object() {"alabama", "alaska", "arizona", "arkansas", "california", "colorado", "connecticut", "delaware", "florida", "georgia", "hawaii", "idaho ", "illinois", "indiana", "iowa", "kansas", "kentucky", "louisiana", "maine", "maryland", "massachusetts", "michigan", "minnesota", "mississippi", "missouri", "montana", "nebraska", "nevada", "new-hampshire", "new-jersey", "new-mexico", "new-york", "north-carolina", "north-dakota", "ohio", "oklahoma", "oregon", "pennsylvania", "rhode-island", "south-carolina", "south-dakota", "tennessee", "texas", "utah", "vermont", "virginia", "washington", "west-virginia", "wisconsin", "wyoming"})
        Me.cmbStates.Location = New System.Drawing.Point(204, 570)
        Me.cmbStates.Name = "cmbStates"
        Me.cmbStates.Size = New System.Drawing.Size(103, 21)
        Me.cmbStates.TabIndex = 10
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Lime
        Me.Label6.Location = New System.Drawing.Point(324, 573)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "City"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Lime
        Me.Label12.Location = New System.Drawing.Point(512, 573)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "WoeID"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.ForeColor = System.Drawing.Color.Lime
        Me.Label27.Location = New System.Drawing.Point(166, 573)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(32, 13)
        Me.Label27.TabIndex = 13
        Me.Label27.Text = "State"
        '
        'TMPTimer
        '
        Me.TMPTimer.Interval = 50
        '
        'WVTimer
        '
        Me.WVTimer.Interval = 50
        '
        'WDTimer
        '
        Me.WDTimer.Interval = 50
        '
        'tt1
        '
        Me.tt1.IsBalloon = True
        Me.tt1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.tt1.ToolTipTitle = "Weather Desktop Info"
        '
        'cmbCity
        '
        Me.cmbCity.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.cmbCity.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.cmbCity.FormattingEnabled = True
        Me.cmbCity.Location = New System.Drawing.Point(354, 570)
        Me.cmbCity.Name = "cmbCity"
        Me.cmbCity.Size = New System.Drawing.Size(152, 21)
        Me.cmbCity.TabIndex = 15
        '
        'cmbWoeID
        '
        Me.cmbWoeID.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWoeID.FormattingEnabled = True
        Me.cmbWoeID.Location = New System.Drawing.Point(559, 570)
        Me.cmbWoeID.Name = "cmbWoeID"
        Me.cmbWoeID.Size = New System.Drawing.Size(115, 21)
        Me.cmbWoeID.TabIndex = 16
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Lime
        Me.Label13.Location = New System.Drawing.Point(12, 573)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 13)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "Zip Code"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(747, 583)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(49, 21)
        Me.btnClose.TabIndex = 18
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = My.Resources.Resources.ma_nws_we_1
        Me.PictureBox1.Location = New System.Drawing.Point(76, 599)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(208, 33)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'pnlAbout
        '
        Me.pnlAbout.BackgroundImage = My.Resources.Resources.Film_Frame2
        Me.pnlAbout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlAbout.Controls.Add(Me.TextBox1)
        Me.pnlAbout.Controls.Add(Me.RichTextBox1)
        Me.pnlAbout.Controls.Add(Me.TextBoxDescription)
        Me.pnlAbout.Controls.Add(Me.LabelCompanyName)
        Me.pnlAbout.Controls.Add(Me.LabelCopyright)
        Me.pnlAbout.Controls.Add(Me.LabelVersion)
        Me.pnlAbout.Controls.Add(Me.LabelProductName)
        Me.pnlAbout.Location = New System.Drawing.Point(1113, 48)
        Me.pnlAbout.Name = "pnlAbout"
        Me.pnlAbout.Size = New System.Drawing.Size(814, 561)
        Me.pnlAbout.TabIndex = 3
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(480, 438)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(282, 66)
        Me.TextBox1.TabIndex = 6
        Me.TextBox1.Text = "The data (conditions, forecasts, news, images, logos)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "contained in this ap" & _
            "plication are the copyrighted material" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of Yahoo! Inc. and the Weat" & _
            "her Channel Enterprises, Inc."
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(480, 264)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(307, 159)
        Me.RichTextBox1.TabIndex = 5
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'TextBoxDescription
        '
        Me.TextBoxDescription.Location = New System.Drawing.Point(37, 388)
        Me.TextBoxDescription.Multiline = True
        Me.TextBoxDescription.Name = "TextBoxDescription"
        Me.TextBoxDescription.Size = New System.Drawing.Size(251, 86)
        Me.TextBoxDescription.TabIndex = 4
        '
        'LabelCompanyName
        '
        Me.LabelCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCompanyName.ForeColor = System.Drawing.Color.White
        Me.LabelCompanyName.Location = New System.Drawing.Point(33, 191)
        Me.LabelCompanyName.Name = "LabelCompanyName"
        Me.LabelCompanyName.Size = New System.Drawing.Size(224, 26)
        Me.LabelCompanyName.TabIndex = 3
        Me.LabelCompanyName.Text = "LabelCompanyName"
        Me.LabelCompanyName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCopyright
        '
        Me.LabelCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCopyright.ForeColor = System.Drawing.Color.White
        Me.LabelCopyright.Location = New System.Drawing.Point(33, 144)
        Me.LabelCopyright.Name = "LabelCopyright"
        Me.LabelCopyright.Size = New System.Drawing.Size(224, 26)
        Me.LabelCopyright.TabIndex = 2
        Me.LabelCopyright.Text = "LabelCopyright"
        Me.LabelCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelVersion
        '
        Me.LabelVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVersion.ForeColor = System.Drawing.Color.White
        Me.LabelVersion.Location = New System.Drawing.Point(33, 90)
        Me.LabelVersion.Name = "LabelVersion"
        Me.LabelVersion.Size = New System.Drawing.Size(224, 26)
        Me.LabelVersion.TabIndex = 1
        Me.LabelVersion.Text = "LabelVersion"
        Me.LabelVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelProductName
        '
        Me.LabelProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelProductName.ForeColor = System.Drawing.Color.White
        Me.LabelProductName.Location = New System.Drawing.Point(33, 43)
        Me.LabelProductName.Name = "LabelProductName"
        Me.LabelProductName.Size = New System.Drawing.Size(224, 26)
        Me.LabelProductName.TabIndex = 0
        Me.LabelProductName.Text = "LabelProductName"
        Me.LabelProductName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlMaps
        '
        Me.pnlMaps.BackgroundImage = My.Resources.Resources.Film_Frame
        Me.pnlMaps.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlMaps.Controls.Add(Me.picWindChill)
        Me.pnlMaps.Controls.Add(Me.picHeatIndex)
        Me.pnlMaps.Controls.Add(Me.picIR)
        Me.pnlMaps.Controls.Add(Me.pbMap)
        Me.pnlMaps.Location = New System.Drawing.Point(1026, 92)
        Me.pnlMaps.Name = "pnlMaps"
        Me.pnlMaps.Size = New System.Drawing.Size(814, 561)
        Me.pnlMaps.TabIndex = 14
        '
        'picWindChill
        '
        Me.picWindChill.Location = New System.Drawing.Point(409, 279)
        Me.picWindChill.Name = "picWindChill"
        Me.picWindChill.Size = New System.Drawing.Size(400, 238)
        Me.picWindChill.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWindChill.TabIndex = 3
        Me.picWindChill.TabStop = False
        '
        'picHeatIndex
        '
        Me.picHeatIndex.Location = New System.Drawing.Point(3, 279)
        Me.picHeatIndex.Name = "picHeatIndex"
        Me.picHeatIndex.Size = New System.Drawing.Size(400, 238)
        Me.picHeatIndex.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHeatIndex.TabIndex = 2
        Me.picHeatIndex.TabStop = False
        '
        'picIR
        '
        Me.picIR.Location = New System.Drawing.Point(409, 35)
        Me.picIR.Name = "picIR"
        Me.picIR.Size = New System.Drawing.Size(400, 238)
        Me.picIR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIR.TabIndex = 1
        Me.picIR.TabStop = False
        '
        'pbMap
        '
        Me.pbMap.Location = New System.Drawing.Point(3, 35)
        Me.pbMap.Name = "pbMap"
        Me.pbMap.Size = New System.Drawing.Size(400, 238)
        Me.pbMap.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbMap.TabIndex = 0
        Me.pbMap.TabStop = False
        '
        'pnlFiveDayForecast
        '
        Me.pnlFiveDayForecast.BackgroundImage = My.Resources.Resources.Film_Frame
        Me.pnlFiveDayForecast.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlFiveDayForecast.Controls.Add(Me.LabelDay5)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblLow5)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblHigh5)
        Me.pnlFiveDayForecast.Controls.Add(Me.LabelDay4)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblLow4)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblHigh4)
        Me.pnlFiveDayForecast.Controls.Add(Me.LabelDay3)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblLow3)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblHigh3)
        Me.pnlFiveDayForecast.Controls.Add(Me.LabelDay2)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblLow2)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblHigh2)
        Me.pnlFiveDayForecast.Controls.Add(Me.LabelDay1)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblLow1)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblHigh1)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblCon5)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblCon4)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblCon3)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblCon2)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblCon1)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblDay5)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblDay4)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblDay3)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblDay2)
        Me.pnlFiveDayForecast.Controls.Add(Me.lblDay1)
        Me.pnlFiveDayForecast.Controls.Add(Me.pbDay5)
        Me.pnlFiveDayForecast.Controls.Add(Me.pbDay4)
        Me.pnlFiveDayForecast.Controls.Add(Me.pbDay3)
        Me.pnlFiveDayForecast.Controls.Add(Me.pbDay2)
        Me.pnlFiveDayForecast.Controls.Add(Me.pbDay1)
        Me.pnlFiveDayForecast.Location = New System.Drawing.Point(918, 138)
        Me.pnlFiveDayForecast.Name = "pnlFiveDayForecast"
        Me.pnlFiveDayForecast.Size = New System.Drawing.Size(814, 561)
        Me.pnlFiveDayForecast.TabIndex = 2
        '
        'LabelDay5
        '
        Me.LabelDay5.AutoSize = True
        Me.LabelDay5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDay5.ForeColor = System.Drawing.Color.Lime
        Me.LabelDay5.Location = New System.Drawing.Point(680, 387)
        Me.LabelDay5.Name = "LabelDay5"
        Me.LabelDay5.Size = New System.Drawing.Size(74, 16)
        Me.LabelDay5.TabIndex = 30
        Me.LabelDay5.Text = "LabelDay5"
        '
        'lblLow5
        '
        Me.lblLow5.AutoSize = True
        Me.lblLow5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLow5.ForeColor = System.Drawing.Color.Lime
        Me.lblLow5.Location = New System.Drawing.Point(680, 299)
        Me.lblLow5.Name = "lblLow5"
        Me.lblLow5.Size = New System.Drawing.Size(53, 16)
        Me.lblLow5.TabIndex = 29
        Me.lblLow5.Text = "lblLow5"
        '
        'lblHigh5
        '
        Me.lblHigh5.AutoSize = True
        Me.lblHigh5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHigh5.ForeColor = System.Drawing.Color.Lime
        Me.lblHigh5.Location = New System.Drawing.Point(680, 257)
        Me.lblHigh5.Name = "lblHigh5"
        Me.lblHigh5.Size = New System.Drawing.Size(57, 16)
        Me.lblHigh5.TabIndex = 28
        Me.lblHigh5.Text = "lblHigh5"
        '
        'LabelDay4
        '
        Me.LabelDay4.AutoSize = True
        Me.LabelDay4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDay4.ForeColor = System.Drawing.Color.Lime
        Me.LabelDay4.Location = New System.Drawing.Point(521, 387)
        Me.LabelDay4.Name = "LabelDay4"
        Me.LabelDay4.Size = New System.Drawing.Size(74, 16)
        Me.LabelDay4.TabIndex = 27
        Me.LabelDay4.Text = "LabelDay4"
        '
        'lblLow4
        '
        Me.lblLow4.AutoSize = True
        Me.lblLow4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLow4.ForeColor = System.Drawing.Color.Lime
        Me.lblLow4.Location = New System.Drawing.Point(521, 299)
        Me.lblLow4.Name = "lblLow4"
        Me.lblLow4.Size = New System.Drawing.Size(53, 16)
        Me.lblLow4.TabIndex = 26
        Me.lblLow4.Text = "lblLow4"
        '
        'lblHigh4
        '
        Me.lblHigh4.AutoSize = True
        Me.lblHigh4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHigh4.ForeColor = System.Drawing.Color.Lime
        Me.lblHigh4.Location = New System.Drawing.Point(521, 257)
        Me.lblHigh4.Name = "lblHigh4"
        Me.lblHigh4.Size = New System.Drawing.Size(57, 16)
        Me.lblHigh4.TabIndex = 25
        Me.lblHigh4.Text = "lblHigh4"
        '
        'LabelDay3
        '
        Me.LabelDay3.AutoSize = True
        Me.LabelDay3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDay3.ForeColor = System.Drawing.Color.Lime
        Me.LabelDay3.Location = New System.Drawing.Point(368, 387)
        Me.LabelDay3.Name = "LabelDay3"
        Me.LabelDay3.Size = New System.Drawing.Size(74, 16)
        Me.LabelDay3.TabIndex = 24
        Me.LabelDay3.Text = "LabelDay3"
        '
        'lblLow3
        '
        Me.lblLow3.AutoSize = True
        Me.lblLow3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLow3.ForeColor = System.Drawing.Color.Lime
        Me.lblLow3.Location = New System.Drawing.Point(368, 299)
        Me.lblLow3.Name = "lblLow3"
        Me.lblLow3.Size = New System.Drawing.Size(53, 16)
        Me.lblLow3.TabIndex = 23
        Me.lblLow3.Text = "lblLow3"
        '
        'lblHigh3
        '
        Me.lblHigh3.AutoSize = True
        Me.lblHigh3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHigh3.ForeColor = System.Drawing.Color.Lime
        Me.lblHigh3.Location = New System.Drawing.Point(368, 257)
        Me.lblHigh3.Name = "lblHigh3"
        Me.lblHigh3.Size = New System.Drawing.Size(57, 16)
        Me.lblHigh3.TabIndex = 22
        Me.lblHigh3.Text = "lblHigh3"
        '
        'LabelDay2
        '
        Me.LabelDay2.AutoSize = True
        Me.LabelDay2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDay2.ForeColor = System.Drawing.Color.Lime
        Me.LabelDay2.Location = New System.Drawing.Point(227, 387)
        Me.LabelDay2.Name = "LabelDay2"
        Me.LabelDay2.Size = New System.Drawing.Size(74, 16)
        Me.LabelDay2.TabIndex = 21
        Me.LabelDay2.Text = "LabelDay2"
        '
        'lblLow2
        '
        Me.lblLow2.AutoSize = True
        Me.lblLow2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLow2.ForeColor = System.Drawing.Color.Lime
        Me.lblLow2.Location = New System.Drawing.Point(227, 299)
        Me.lblLow2.Name = "lblLow2"
        Me.lblLow2.Size = New System.Drawing.Size(53, 16)
        Me.lblLow2.TabIndex = 20
        Me.lblLow2.Text = "lblLow2"
        '
        'lblHigh2
        '
        Me.lblHigh2.AutoSize = True
        Me.lblHigh2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHigh2.ForeColor = System.Drawing.Color.Lime
        Me.lblHigh2.Location = New System.Drawing.Point(227, 257)
        Me.lblHigh2.Name = "lblHigh2"
        Me.lblHigh2.Size = New System.Drawing.Size(57, 16)
        Me.lblHigh2.TabIndex = 19
        Me.lblHigh2.Text = "lblHigh2"
        '
        'LabelDay1
        '
        Me.LabelDay1.AutoSize = True
        Me.LabelDay1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDay1.ForeColor = System.Drawing.Color.Lime
        Me.LabelDay1.Location = New System.Drawing.Point(68, 387)
        Me.LabelDay1.Name = "LabelDay1"
        Me.LabelDay1.Size = New System.Drawing.Size(74, 16)
        Me.LabelDay1.TabIndex = 18
        Me.LabelDay1.Text = "LabelDay1"
        '
        'lblLow1
        '
        Me.lblLow1.AutoSize = True
        Me.lblLow1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLow1.ForeColor = System.Drawing.Color.Lime
        Me.lblLow1.Location = New System.Drawing.Point(68, 299)
        Me.lblLow1.Name = "lblLow1"
        Me.lblLow1.Size = New System.Drawing.Size(53, 16)
        Me.lblLow1.TabIndex = 17
        Me.lblLow1.Text = "lblLow1"
        '
        'lblHigh1
        '
        Me.lblHigh1.AutoSize = True
        Me.lblHigh1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHigh1.ForeColor = System.Drawing.Color.Lime
        Me.lblHigh1.Location = New System.Drawing.Point(68, 257)
        Me.lblHigh1.Name = "lblHigh1"
        Me.lblHigh1.Size = New System.Drawing.Size(57, 16)
        Me.lblHigh1.TabIndex = 16
        Me.lblHigh1.Text = "lblHigh1"
        '
        'lblCon5
        '
        Me.lblCon5.AutoEllipsis = True
        Me.lblCon5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCon5.ForeColor = System.Drawing.Color.White
        Me.lblCon5.Location = New System.Drawing.Point(635, 175)
        Me.lblCon5.Name = "lblCon5"
        Me.lblCon5.Size = New System.Drawing.Size(154, 63)
        Me.lblCon5.TabIndex = 15
        Me.lblCon5.Text = "lblCon5"
        Me.lblCon5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCon4
        '
        Me.lblCon4.AutoEllipsis = True
        Me.lblCon4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCon4.ForeColor = System.Drawing.Color.White
        Me.lblCon4.Location = New System.Drawing.Point(481, 175)
        Me.lblCon4.Name = "lblCon4"
        Me.lblCon4.Size = New System.Drawing.Size(148, 63)
        Me.lblCon4.TabIndex = 14
        Me.lblCon4.Text = "lblCon4"
        Me.lblCon4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCon3
        '
        Me.lblCon3.AutoEllipsis = True
        Me.lblCon3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCon3.ForeColor = System.Drawing.Color.White
        Me.lblCon3.Location = New System.Drawing.Point(330, 175)
        Me.lblCon3.Name = "lblCon3"
        Me.lblCon3.Size = New System.Drawing.Size(145, 63)
        Me.lblCon3.TabIndex = 13
        Me.lblCon3.Text = "lblCon3"
        Me.lblCon3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCon2
        '
        Me.lblCon2.AutoEllipsis = True
        Me.lblCon2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCon2.ForeColor = System.Drawing.Color.White
        Me.lblCon2.Location = New System.Drawing.Point(178, 175)
        Me.lblCon2.Name = "lblCon2"
        Me.lblCon2.Size = New System.Drawing.Size(146, 63)
        Me.lblCon2.TabIndex = 12
        Me.lblCon2.Text = "lblCon2"
        Me.lblCon2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblCon1
        '
        Me.lblCon1.AutoEllipsis = True
        Me.lblCon1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCon1.ForeColor = System.Drawing.Color.White
        Me.lblCon1.Location = New System.Drawing.Point(30, 175)
        Me.lblCon1.Name = "lblCon1"
        Me.lblCon1.Size = New System.Drawing.Size(142, 63)
        Me.lblCon1.TabIndex = 11
        Me.lblCon1.Text = "lblCon1"
        Me.lblCon1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDay5
        '
        Me.lblDay5.AutoSize = True
        Me.lblDay5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDay5.ForeColor = System.Drawing.Color.White
        Me.lblDay5.Location = New System.Drawing.Point(680, 49)
        Me.lblDay5.Name = "lblDay5"
        Me.lblDay5.Size = New System.Drawing.Size(61, 16)
        Me.lblDay5.TabIndex = 10
        Me.lblDay5.Text = "lblDay5"
        Me.lblDay5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay4
        '
        Me.lblDay4.AutoSize = True
        Me.lblDay4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDay4.ForeColor = System.Drawing.Color.White
        Me.lblDay4.Location = New System.Drawing.Point(521, 49)
        Me.lblDay4.Name = "lblDay4"
        Me.lblDay4.Size = New System.Drawing.Size(61, 16)
        Me.lblDay4.TabIndex = 9
        Me.lblDay4.Text = "lblDay4"
        Me.lblDay4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay3
        '
        Me.lblDay3.AutoSize = True
        Me.lblDay3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDay3.ForeColor = System.Drawing.Color.White
        Me.lblDay3.Location = New System.Drawing.Point(368, 49)
        Me.lblDay3.Name = "lblDay3"
        Me.lblDay3.Size = New System.Drawing.Size(61, 16)
        Me.lblDay3.TabIndex = 8
        Me.lblDay3.Text = "lblDay3"
        Me.lblDay3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDay2
        '
        Me.lblDay2.AutoSize = True
        Me.lblDay2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDay2.ForeColor = System.Drawing.Color.White
        Me.lblDay2.Location = New System.Drawing.Point(212, 49)
        Me.lblDay2.Name = "lblDay2"
        Me.lblDay2.Size = New System.Drawing.Size(77, 16)
        Me.lblDay2.TabIndex = 7
        Me.lblDay2.Text = "Tomorrow"
        '
        'lblDay1
        '
        Me.lblDay1.AutoSize = True
        Me.lblDay1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDay1.ForeColor = System.Drawing.Color.White
        Me.lblDay1.Location = New System.Drawing.Point(68, 49)
        Me.lblDay1.Name = "lblDay1"
        Me.lblDay1.Size = New System.Drawing.Size(61, 16)
        Me.lblDay1.TabIndex = 6
        Me.lblDay1.Text = "lblDay1"
        Me.lblDay1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pbDay5
        '
        Me.pbDay5.Location = New System.Drawing.Point(675, 73)
        Me.pbDay5.Name = "pbDay5"
        Me.pbDay5.Size = New System.Drawing.Size(115, 93)
        Me.pbDay5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbDay5.TabIndex = 5
        Me.pbDay5.TabStop = False
        '
        'pbDay4
        '
        Me.pbDay4.Location = New System.Drawing.Point(522, 73)
        Me.pbDay4.Name = "pbDay4"
        Me.pbDay4.Size = New System.Drawing.Size(115, 93)
        Me.pbDay4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbDay4.TabIndex = 4
        Me.pbDay4.TabStop = False
        '
        'pbDay3
        '
        Me.pbDay3.Location = New System.Drawing.Point(365, 73)
        Me.pbDay3.Name = "pbDay3"
        Me.pbDay3.Size = New System.Drawing.Size(115, 93)
        Me.pbDay3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbDay3.TabIndex = 3
        Me.pbDay3.TabStop = False
        '
        'pbDay2
        '
        Me.pbDay2.Location = New System.Drawing.Point(218, 73)
        Me.pbDay2.Name = "pbDay2"
        Me.pbDay2.Size = New System.Drawing.Size(115, 93)
        Me.pbDay2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbDay2.TabIndex = 2
        Me.pbDay2.TabStop = False
        '
        'pbDay1
        '
        Me.pbDay1.Location = New System.Drawing.Point(67, 73)
        Me.pbDay1.Name = "pbDay1"
        Me.pbDay1.Size = New System.Drawing.Size(115, 93)
        Me.pbDay1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbDay1.TabIndex = 1
        Me.pbDay1.TabStop = False
        '
        'pnlTwoDayForecast
        '
        Me.pnlTwoDayForecast.BackgroundImage = My.Resources.Resources.Film_Frame
        Me.pnlTwoDayForecast.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlTwoDayForecast.Controls.Add(Me.lblDate2)
        Me.pnlTwoDayForecast.Controls.Add(Me.lblDate1)
        Me.pnlTwoDayForecast.Controls.Add(Me.lblcc2)
        Me.pnlTwoDayForecast.Controls.Add(Me.lblcc1)
        Me.pnlTwoDayForecast.Controls.Add(Me.lblTomorrow)
        Me.pnlTwoDayForecast.Controls.Add(Me.lblToday)
        Me.pnlTwoDayForecast.Controls.Add(Me.picSmall2)
        Me.pnlTwoDayForecast.Controls.Add(Me.picSmall1)
        Me.pnlTwoDayForecast.Controls.Add(Me.lblHi2)
        Me.pnlTwoDayForecast.Controls.Add(Me.lblLo1)
        Me.pnlTwoDayForecast.Controls.Add(Me.lblHi1)
        Me.pnlTwoDayForecast.Controls.Add(Me.lblLo2)
        Me.pnlTwoDayForecast.Location = New System.Drawing.Point(820, 200)
        Me.pnlTwoDayForecast.Name = "pnlTwoDayForecast"
        Me.pnlTwoDayForecast.Size = New System.Drawing.Size(814, 561)
        Me.pnlTwoDayForecast.TabIndex = 1
        '
        'lblDate2
        '
        Me.lblDate2.AutoSize = True
        Me.lblDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate2.ForeColor = System.Drawing.Color.Lime
        Me.lblDate2.Location = New System.Drawing.Point(536, 399)
        Me.lblDate2.Name = "lblDate2"
        Me.lblDate2.Size = New System.Drawing.Size(58, 16)
        Me.lblDate2.TabIndex = 28
        Me.lblDate2.Text = "lblDate2"
        '
        'lblDate1
        '
        Me.lblDate1.AutoSize = True
        Me.lblDate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate1.ForeColor = System.Drawing.Color.Lime
        Me.lblDate1.Location = New System.Drawing.Point(222, 399)
        Me.lblDate1.Name = "lblDate1"
        Me.lblDate1.Size = New System.Drawing.Size(58, 16)
        Me.lblDate1.TabIndex = 27
        Me.lblDate1.Text = "lblDate1"
        '
        'lblcc2
        '
        Me.lblcc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcc2.ForeColor = System.Drawing.Color.White
        Me.lblcc2.Location = New System.Drawing.Point(462, 229)
        Me.lblcc2.Name = "lblcc2"
        Me.lblcc2.Size = New System.Drawing.Size(189, 66)
        Me.lblcc2.TabIndex = 26
        Me.lblcc2.Text = "lblcc2"
        Me.lblcc2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblcc1
        '
        Me.lblcc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcc1.ForeColor = System.Drawing.Color.White
        Me.lblcc1.Location = New System.Drawing.Point(157, 229)
        Me.lblcc1.Name = "lblcc1"
        Me.lblcc1.Size = New System.Drawing.Size(189, 66)
        Me.lblcc1.TabIndex = 25
        Me.lblcc1.Text = "lblcc1"
        Me.lblcc1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblTomorrow
        '
        Me.lblTomorrow.AutoSize = True
        Me.lblTomorrow.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTomorrow.ForeColor = System.Drawing.Color.White
        Me.lblTomorrow.Location = New System.Drawing.Point(516, 49)
        Me.lblTomorrow.Name = "lblTomorrow"
        Me.lblTomorrow.Size = New System.Drawing.Size(87, 20)
        Me.lblTomorrow.TabIndex = 24
        Me.lblTomorrow.Text = "Tomorrow"
        '
        'lblToday
        '
        Me.lblToday.AutoSize = True
        Me.lblToday.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToday.ForeColor = System.Drawing.Color.White
        Me.lblToday.Location = New System.Drawing.Point(221, 49)
        Me.lblToday.Name = "lblToday"
        Me.lblToday.Size = New System.Drawing.Size(57, 20)
        Me.lblToday.TabIndex = 23
        Me.lblToday.Text = "Today"
        '
        'picSmall2
        '
        Me.picSmall2.Location = New System.Drawing.Point(504, 79)
        Me.picSmall2.Name = "picSmall2"
        Me.picSmall2.Size = New System.Drawing.Size(186, 147)
        Me.picSmall2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSmall2.TabIndex = 22
        Me.picSmall2.TabStop = False
        '
        'picSmall1
        '
        Me.picSmall1.Location = New System.Drawing.Point(199, 79)
        Me.picSmall1.Name = "picSmall1"
        Me.picSmall1.Size = New System.Drawing.Size(186, 147)
        Me.picSmall1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSmall1.TabIndex = 21
        Me.picSmall1.TabStop = False
        '
        'lblHi2
        '
        Me.lblHi2.AutoSize = True
        Me.lblHi2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHi2.ForeColor = System.Drawing.Color.Lime
        Me.lblHi2.Location = New System.Drawing.Point(536, 295)
        Me.lblHi2.Name = "lblHi2"
        Me.lblHi2.Size = New System.Drawing.Size(42, 16)
        Me.lblHi2.TabIndex = 19
        Me.lblHi2.Text = "lblHi2"
        '
        'lblLo1
        '
        Me.lblLo1.AutoSize = True
        Me.lblLo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLo1.ForeColor = System.Drawing.Color.Lime
        Me.lblLo1.Location = New System.Drawing.Point(222, 327)
        Me.lblLo1.Name = "lblLo1"
        Me.lblLo1.Size = New System.Drawing.Size(44, 16)
        Me.lblLo1.TabIndex = 18
        Me.lblLo1.Text = "lblLo1"
        '
        'lblHi1
        '
        Me.lblHi1.AutoSize = True
        Me.lblHi1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHi1.ForeColor = System.Drawing.Color.Lime
        Me.lblHi1.Location = New System.Drawing.Point(222, 295)
        Me.lblHi1.Name = "lblHi1"
        Me.lblHi1.Size = New System.Drawing.Size(42, 16)
        Me.lblHi1.TabIndex = 17
        Me.lblHi1.Text = "lblHi1"
        '
        'lblLo2
        '
        Me.lblLo2.AutoSize = True
        Me.lblLo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLo2.ForeColor = System.Drawing.Color.Lime
        Me.lblLo2.Location = New System.Drawing.Point(536, 327)
        Me.lblLo2.Name = "lblLo2"
        Me.lblLo2.Size = New System.Drawing.Size(44, 16)
        Me.lblLo2.TabIndex = 20
        Me.lblLo2.Text = "lblLo2"
        '
        'pnlLocalWeather
        '
        Me.pnlLocalWeather.BackgroundImage = My.Resources.Resources.Film_Frame
        Me.pnlLocalWeather.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlLocalWeather.Controls.Add(Me.BUI3)
        Me.pnlLocalWeather.Controls.Add(Me.lblWindVelocity)
        Me.pnlLocalWeather.Controls.Add(Me.BUI2)
        Me.pnlLocalWeather.Controls.Add(Me.lblWindDirection)
        Me.pnlLocalWeather.Controls.Add(Me.BUI1)
        Me.pnlLocalWeather.Controls.Add(Me.lblLongitude)
        Me.pnlLocalWeather.Controls.Add(Me.lblTodaysDate)
        Me.pnlLocalWeather.Controls.Add(Me.lblSunset)
        Me.pnlLocalWeather.Controls.Add(Me.lblSunrise)
        Me.pnlLocalWeather.Controls.Add(Me.lblLow)
        Me.pnlLocalWeather.Controls.Add(Me.lblHigh)
        Me.pnlLocalWeather.Controls.Add(Me.lblLatitude)
        Me.pnlLocalWeather.Controls.Add(Me.lblPressure)
        Me.pnlLocalWeather.Controls.Add(Me.lblDewPoint)
        Me.pnlLocalWeather.Controls.Add(Me.lblHumidity)
        Me.pnlLocalWeather.Controls.Add(Me.lblVisibility)
        Me.pnlLocalWeather.Controls.Add(Me.lblHeatIndexWindChill)
        Me.pnlLocalWeather.Controls.Add(Me.lblCondition)
        Me.pnlLocalWeather.Controls.Add(Me.pbCondition)
        Me.pnlLocalWeather.Controls.Add(Me.Label26)
        Me.pnlLocalWeather.Controls.Add(Me.Label25)
        Me.pnlLocalWeather.Controls.Add(Me.lblTemperature)
        Me.pnlLocalWeather.Controls.Add(Me.lblLocation)
        Me.pnlLocalWeather.Controls.Add(Me.Label11)
        Me.pnlLocalWeather.Controls.Add(Me.Label10)
        Me.pnlLocalWeather.Controls.Add(Me.Label9)
        Me.pnlLocalWeather.Controls.Add(Me.Label8)
        Me.pnlLocalWeather.Controls.Add(Me.Label7)
        Me.pnlLocalWeather.Controls.Add(Me.Label5)
        Me.pnlLocalWeather.Controls.Add(Me.Label4)
        Me.pnlLocalWeather.Controls.Add(Me.Label3)
        Me.pnlLocalWeather.Controls.Add(Me.Label2)
        Me.pnlLocalWeather.Controls.Add(Me.Label1)
        Me.pnlLocalWeather.Location = New System.Drawing.Point(0, 0)
        Me.pnlLocalWeather.Name = "pnlLocalWeather"
        Me.pnlLocalWeather.Size = New System.Drawing.Size(814, 561)
        Me.pnlLocalWeather.TabIndex = 0
        '
        'BUI3
        '
        Me.BUI3.BackColor = System.Drawing.Color.Silver
        Me.BUI3.Interact = False
        Me.BUI3.Location = New System.Drawing.Point(7, 475)
        Me.BUI3.Name = "BUI3"
        Me.BUI3.Size = New System.Drawing.Size(804, 52)
        Me.BUI3.TabIndex = 43
        '
        'lblWindVelocity
        '
        Me.lblWindVelocity.AutoSize = True
        Me.lblWindVelocity.ForeColor = System.Drawing.Color.Lime
        Me.lblWindVelocity.Location = New System.Drawing.Point(368, 459)
        Me.lblWindVelocity.Name = "lblWindVelocity"
        Me.lblWindVelocity.Size = New System.Drawing.Size(72, 13)
        Me.lblWindVelocity.TabIndex = 44
        Me.lblWindVelocity.Text = "Wind Velocity"
        '
        'BUI2
        '
        Me.BUI2.BackColor = System.Drawing.Color.Silver
        Me.BUI2.Interact = False
        Me.BUI2.Location = New System.Drawing.Point(7, 403)
        Me.BUI2.Name = "BUI2"
        Me.BUI2.Size = New System.Drawing.Size(804, 52)
        Me.BUI2.TabIndex = 42
        '
        'lblWindDirection
        '
        Me.lblWindDirection.AutoSize = True
        Me.lblWindDirection.ForeColor = System.Drawing.Color.Lime
        Me.lblWindDirection.Location = New System.Drawing.Point(367, 387)
        Me.lblWindDirection.Name = "lblWindDirection"
        Me.lblWindDirection.Size = New System.Drawing.Size(77, 13)
        Me.lblWindDirection.TabIndex = 45
        Me.lblWindDirection.Text = "Wind Direction"
        '
        'BUI1
        '
        Me.BUI1.BackColor = System.Drawing.Color.Silver
        Me.BUI1.Interact = False
        Me.BUI1.Location = New System.Drawing.Point(7, 331)
        Me.BUI1.Name = "BUI1"
        Me.BUI1.Size = New System.Drawing.Size(804, 52)
        Me.BUI1.TabIndex = 41
        '
        'lblLongitude
        '
        Me.lblLongitude.AutoSize = True
        Me.lblLongitude.ForeColor = System.Drawing.Color.White
        Me.lblLongitude.Location = New System.Drawing.Point(682, 260)
        Me.lblLongitude.Name = "lblLongitude"
        Me.lblLongitude.Size = New System.Drawing.Size(64, 13)
        Me.lblLongitude.TabIndex = 35
        Me.lblLongitude.Text = "lblLongitude"
        '
        'lblTodaysDate
        '
        Me.lblTodaysDate.AutoSize = True
        Me.lblTodaysDate.ForeColor = System.Drawing.Color.White
        Me.lblTodaysDate.Location = New System.Drawing.Point(682, 228)
        Me.lblTodaysDate.Name = "lblTodaysDate"
        Me.lblTodaysDate.Size = New System.Drawing.Size(75, 13)
        Me.lblTodaysDate.TabIndex = 34
        Me.lblTodaysDate.Text = "lblTodaysDate"
        '
        'lblSunset
        '
        Me.lblSunset.AutoSize = True
        Me.lblSunset.ForeColor = System.Drawing.Color.White
        Me.lblSunset.Location = New System.Drawing.Point(682, 196)
        Me.lblSunset.Name = "lblSunset"
        Me.lblSunset.Size = New System.Drawing.Size(50, 13)
        Me.lblSunset.TabIndex = 33
        Me.lblSunset.Text = "lblSunset"
        '
        'lblSunrise
        '
        Me.lblSunrise.AutoSize = True
        Me.lblSunrise.ForeColor = System.Drawing.Color.White
        Me.lblSunrise.Location = New System.Drawing.Point(682, 164)
        Me.lblSunrise.Name = "lblSunrise"
        Me.lblSunrise.Size = New System.Drawing.Size(52, 13)
        Me.lblSunrise.TabIndex = 32
        Me.lblSunrise.Text = "lblSunrise"
        '
        'lblLow
        '
        Me.lblLow.AutoSize = True
        Me.lblLow.ForeColor = System.Drawing.Color.White
        Me.lblLow.Location = New System.Drawing.Point(682, 132)
        Me.lblLow.Name = "lblLow"
        Me.lblLow.Size = New System.Drawing.Size(37, 13)
        Me.lblLow.TabIndex = 31
        Me.lblLow.Text = "lblLow"
        '
        'lblHigh
        '
        Me.lblHigh.AutoSize = True
        Me.lblHigh.ForeColor = System.Drawing.Color.White
        Me.lblHigh.Location = New System.Drawing.Point(682, 100)
        Me.lblHigh.Name = "lblHigh"
        Me.lblHigh.Size = New System.Drawing.Size(39, 13)
        Me.lblHigh.TabIndex = 30
        Me.lblHigh.Text = "lblHigh"
        '
        'lblLatitude
        '
        Me.lblLatitude.AutoSize = True
        Me.lblLatitude.ForeColor = System.Drawing.Color.White
        Me.lblLatitude.Location = New System.Drawing.Point(105, 258)
        Me.lblLatitude.Name = "lblLatitude"
        Me.lblLatitude.Size = New System.Drawing.Size(55, 13)
        Me.lblLatitude.TabIndex = 29
        Me.lblLatitude.Text = "lblLatitude"
        '
        'lblPressure
        '
        Me.lblPressure.AutoSize = True
        Me.lblPressure.ForeColor = System.Drawing.Color.White
        Me.lblPressure.Location = New System.Drawing.Point(105, 227)
        Me.lblPressure.Name = "lblPressure"
        Me.lblPressure.Size = New System.Drawing.Size(101, 13)
        Me.lblPressure.TabIndex = 28
        Me.lblPressure.Text = "Barometric Pressure"
        '
        'lblDewPoint
        '
        Me.lblDewPoint.AutoSize = True
        Me.lblDewPoint.ForeColor = System.Drawing.Color.White
        Me.lblDewPoint.Location = New System.Drawing.Point(105, 196)
        Me.lblDewPoint.Name = "lblDewPoint"
        Me.lblDewPoint.Size = New System.Drawing.Size(63, 13)
        Me.lblDewPoint.TabIndex = 27
        Me.lblDewPoint.Text = "lblDewPoint"
        '
        'lblHumidity
        '
        Me.lblHumidity.AutoSize = True
        Me.lblHumidity.ForeColor = System.Drawing.Color.White
        Me.lblHumidity.Location = New System.Drawing.Point(105, 165)
        Me.lblHumidity.Name = "lblHumidity"
        Me.lblHumidity.Size = New System.Drawing.Size(57, 13)
        Me.lblHumidity.TabIndex = 26
        Me.lblHumidity.Text = "lblHumidity"
        '
        'lblVisibility
        '
        Me.lblVisibility.AutoSize = True
        Me.lblVisibility.ForeColor = System.Drawing.Color.White
        Me.lblVisibility.Location = New System.Drawing.Point(105, 134)
        Me.lblVisibility.Name = "lblVisibility"
        Me.lblVisibility.Size = New System.Drawing.Size(53, 13)
        Me.lblVisibility.TabIndex = 25
        Me.lblVisibility.Text = "lblVisibility"
        '
        'lblHeatIndexWindChill
        '
        Me.lblHeatIndexWindChill.AutoSize = True
        Me.lblHeatIndexWindChill.ForeColor = System.Drawing.Color.White
        Me.lblHeatIndexWindChill.Location = New System.Drawing.Point(105, 103)
        Me.lblHeatIndexWindChill.Name = "lblHeatIndexWindChill"
        Me.lblHeatIndexWindChill.Size = New System.Drawing.Size(25, 13)
        Me.lblHeatIndexWindChill.TabIndex = 24
        Me.lblHeatIndexWindChill.Text = "128"
        '
        'lblCondition
        '
        Me.lblCondition.AutoSize = True
        Me.lblCondition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCondition.ForeColor = System.Drawing.Color.Lime
        Me.lblCondition.Location = New System.Drawing.Point(343, 271)
        Me.lblCondition.Name = "lblCondition"
        Me.lblCondition.Size = New System.Drawing.Size(90, 16)
        Me.lblCondition.TabIndex = 23
        Me.lblCondition.Text = "lblCondition"
        '
        'pbCondition
        '
        Me.pbCondition.Location = New System.Drawing.Point(284, 92)
        Me.pbCondition.Name = "pbCondition"
        Me.pbCondition.Size = New System.Drawing.Size(275, 176)
        Me.pbCondition.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbCondition.TabIndex = 22
        Me.pbCondition.TabStop = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.Color.Lime
        Me.Label26.Location = New System.Drawing.Point(615, 258)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(60, 13)
        Me.Label26.TabIndex = 21
        Me.Label26.Text = "Longitude :"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Lime
        Me.Label25.Location = New System.Drawing.Point(23, 258)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(51, 13)
        Me.Label25.TabIndex = 20
        Me.Label25.Text = "Latitude :"
        '
        'lblTemperature
        '
        Me.lblTemperature.AutoSize = True
        Me.lblTemperature.ForeColor = System.Drawing.Color.Lime
        Me.lblTemperature.Location = New System.Drawing.Point(364, 315)
        Me.lblTemperature.Name = "lblTemperature"
        Me.lblTemperature.Size = New System.Drawing.Size(80, 13)
        Me.lblTemperature.TabIndex = 19
        Me.lblTemperature.Text = "Temperature is "
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Consolas", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLocation.ForeColor = System.Drawing.Color.White
        Me.lblLocation.Location = New System.Drawing.Point(21, 38)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.Size(775, 38)
        Me.lblLocation.TabIndex = 13
        Me.lblLocation.Text = "lblLocation"
        Me.lblLocation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.ForeColor = System.Drawing.Color.Lime
        Me.Label11.Location = New System.Drawing.Point(615, 227)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 13)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Date :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Lime
        Me.Label10.Location = New System.Drawing.Point(615, 196)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Sunset :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.Lime
        Me.Label9.Location = New System.Drawing.Point(615, 165)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Sunrise :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Lime
        Me.Label8.Location = New System.Drawing.Point(615, 134)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Low  :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Lime
        Me.Label7.Location = New System.Drawing.Point(615, 103)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "High :"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.Lime
        Me.Label5.Location = New System.Drawing.Point(23, 227)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 5
        Me.Label5.Text = "Barometer :"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Lime
        Me.Label4.Location = New System.Drawing.Point(23, 196)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Dew Point :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.Lime
        Me.Label3.Location = New System.Drawing.Point(23, 165)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Humidity :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Lime
        Me.Label2.Location = New System.Drawing.Point(23, 134)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Visibility :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Lime
        Me.Label1.Location = New System.Drawing.Point(23, 103)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Feels Like :"
        '
        'frmWeatherDesktop
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(816, 640)
        Me.Controls.Add(Me.pnlTwoDayForecast)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.cmbWoeID)
        Me.Controls.Add(Me.cmbCity)
        Me.Controls.Add(Me.pnlLocalWeather)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmbStates)
        Me.Controls.Add(Me.btnGo)
        Me.Controls.Add(Me.cmbZip)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.pnlFiveDayForecast)
        Me.Controls.Add(Me.pnlMaps)
        Me.Controls.Add(Me.pnlAbout)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmWeatherDesktop"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Your Local Weather"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAbout.ResumeLayout(False)
        Me.pnlAbout.PerformLayout()
        Me.pnlMaps.ResumeLayout(False)
        CType(Me.picWindChill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picHeatIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbMap, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFiveDayForecast.ResumeLayout(False)
        Me.pnlFiveDayForecast.PerformLayout()
        CType(Me.pbDay5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDay4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDay3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDay1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTwoDayForecast.ResumeLayout(False)
        Me.pnlTwoDayForecast.PerformLayout()
        CType(Me.picSmall2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSmall1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLocalWeather.ResumeLayout(False)
        Me.pnlLocalWeather.PerformLayout()
        CType(Me.pbCondition, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
