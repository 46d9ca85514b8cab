Imports System.IO
Imports NextUI.Frame

Public Class StartTests

    <Fact>
    Sub StartFillsTheZipAndWoeIDListsInFileOrderAndCreatesTheGauges()
        Using form = ShowForm()
            ' The data file is read from the test's own output folder; each line holds a zip, a
            ' comma and a WoeID.
            Dim lines = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ZipsandWoeids.txt"))
            Assert.Equal(lines.Select(Function(line) line.Split(","c)(0)), form.cmbZip.Items.Cast(Of String)())
            Assert.Equal(lines.Select(Function(line) line.Split(","c)(1)), form.cmbWoeID.Items.Cast(Of String)())
            ' Before any weather is fetched, every label of the local page is empty.
            Assert.All({form.lblHeatIndexWindChill, form.lblVisibility, form.lblHumidity, form.lblDewPoint, form.lblPressure,
                        form.lblHigh, form.lblLow, form.lblSunrise, form.lblSunset, form.lblTodaysDate, form.lblCondition,
                        form.lblLocation, form.lblLatitude, form.lblLongitude}, Sub(label) Assert.Equal("", label.Text))
            ' Each gauge must carry exactly one pointer, the one GetWeatherTests reads.
            Assert.All({form.BUI1, form.BUI2, form.BUI3},
                       Sub(gauge) Assert.Single(DirectCast(gauge.Frame(0), HorizontalFrame).ScaleCollection(0).Pointer))
        End Using
    End Sub

End Class
