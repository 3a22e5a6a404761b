''' <summary>
''' Drives the climate part of the main form from start to finish. Each test opens the form, picks
''' an ET0 method in CB_ETmethod and presses toolbar buttons, then checks the messages shown, the
''' DGClima grid and any file written. ClimateFile builds the shared workbook, and Import presses
''' the import button with a file name as the dialog's answer. Sliders name which file column feeds
''' a grid column, so they are set before the import that needs them. Grid dates are day-first text
''' and numbers are two-decimal text.
''' </summary>
Public Class ClimateTests
    ''' <summary>
    ''' Five data rows are written, but the fourth has no month, so an import stops after 15, 16 and
    ''' 17 June. The fifth row is there to show that nothing past the gap is read. Columns follow
    ''' the header, so RH, Wind and Sun sit in file columns 8, 9 and 10.
    ''' </summary>
    Friend Shared Function ClimateFile() As String
        Return Workbook("climate.xlsx",
            {"Day", "Month", "Year", "Tmin", "Tmax", "Rain", "ET0", "RH", "Wind", "Sun"},
            {15, 6, 2025, 15, 29, 0, 4.5, 60, 2, 10},
            {16, 6, 2025, 14.5, 27.25, 3.2, 3.9, 70, 3.5, 8},
            {17, 6, 2025, 16, 30.5, 0, 5.1, 55, 1.5, 12},
            {18, Nothing, 2025, 16, 30, 0, 5, 55, 1.5, 12},
            {19, 6, 2025, 16, 30, 0, 5, 55, 1.5, 12})
    End Function

    ''' <summary>
    ''' The method has to be set before the press. Only the last entry is checked, because earlier
    ''' entries hold the file dialog's title and any warning.
    ''' </summary>
    Friend Shared Sub Import(ByVal main As frm_main, ByVal method As String, ByVal file As String)
        main.CB_ETmethod.Text = method
        Assert.Equal("Climate file was successfully uploaded", ShownBy(Sub() Press(main.TS_import), file).Last())
    End Sub

    <Fact>
    Public Sub ImportFillsTheGridByEachEtMethodUpToTheFirstEmptyRow()
        Dim main = OpenMain()
        Dim file = ClimateFile()
        main.Lat_txt.Text = "40"
        main.Land_txt.Text = "200"

        Import(main, "Hargreaves-Samani", file)
        ' There are only three dates, because the import stops at the 18th, whose month cell is
        ' empty.
        Assert.Equal({"15/06/2025", "16/06/2025", "17/06/2025"}, Cells(main.DGClima).Select(Function(row) row(0)))
        ' Row 1 is 16 June with its date skipped: Tmin, Tmax, RH, wind, sun, rain, ET0. Under
        ' Hargreaves-Samani the RH, wind and sun cells stay empty, and ET0 is computed from
        ' latitude 40 and elevation 200, giving 6.38.
        Assert.Equal({"14.50", "27.25", Nothing, Nothing, Nothing, "3.20", "6.38"}, Cells(main.DGClima)(1).Skip(1))
        Assert.Equal({"6.88", "6.38", "7.22"}, Cells(main.DGClima).Select(Function(row) row(7)))

        ' Points RH, wind and sun at file columns 8, 9 and 10 for Penman-Monteith. For 16 June
        ' they give 70, 3.5 and 8.
        Slide(main.HSB_RH, 8)
        Slide(main.HSB_WS, 9)
        Slide(main.HSB_SH, 10)
        Import(main, "Penman-Monteith", file)
        Assert.Equal({"14.50", "27.25", "70.00", "3.50", "8.00", "3.20", "4.72"}, Cells(main.DGClima)(1).Skip(1))
        Assert.Equal({"5.27", "4.72", "5.72"}, Cells(main.DGClima).Select(Function(row) row(7)))

        ' Assigned copies the file's ET0 column (4.5, 3.9 and 5.1) instead of computing it.
        Import(main, "Assigned", file)
        Assert.Equal({"4.50", "3.90", "5.10"}, Cells(main.DGClima).Select(Function(row) row(7)))
    End Sub

    <Fact>
    Public Sub LatitudeBoxKeepsItsWidthWhenEmpty()
        Dim main = OpenMain()
        main.CB_ETmethod.Text = "Hargreaves-Samani"
        Find(main.Lat_txt.Owner)
        ' Choosing a method while the latitude is empty must leave the box 50 wide.
        Assert.Equal(50, main.Lat_txt.Width)
    End Sub

    <Fact>
    Public Sub SavedGridHasItsHeaderAndOpensAgain()
        Dim main = OpenMain()
        Import(main, "Assigned", ClimateFile())
        Dim saved = Folder("climate-saved.xlsx")
        ShownBy(Sub() Press(main.TS_save), saved)
        ' The saved sheet has a header plus the three grid rows, with RH, wind and sun placed
        ' before rain and ET. Grid texts come back as numbers, so 3.20 reads 3.2 and empty cells
        ' read Nothing.
        Dim rows = Sheet(saved)
        Assert.Equal({"Day", "Month", "Year", "Tmin", "Tmax", "RH (%)", "Wind (m/s)", "Sun (h)", "Rain", "ET"}, rows(0))
        Assert.Equal({16.0, 6.0, 2025.0, 14.5, 27.25, Nothing, Nothing, Nothing, 3.2, 3.9}, rows(2))
        Assert.Equal(4, rows.Length)

        Dim before = Cells(main.DGClima)
        ' In the saved layout rain is column 9 and ET is column 10, so the sliders move there
        ' before the file is read back. The grid must then equal what was saved.
        Slide(main.HSB_rain, 9)
        Slide(main.HSB_ET0, 10)
        Import(main, "Assigned", saved)
        Assert.Equal(before, Cells(main.DGClima))
    End Sub

    <Fact>
    Public Sub UnreadableColumnSliderOrCancelOpensAndWritesNothing()
        Dim main = OpenMain()
        main.CB_ETmethod.Text = "Penman-Monteith"
        ' With no RH, wind or sun column chosen, Penman-Monteith fails before any file dialog
        ' opens. So the message is the only entry and the grid stays empty.
        Assert.Equal({"Missing records or error in reading Penman-Monteith climate parameters"}, ShownBy(Sub() Press(main.TS_import)))
        Assert.Equal(0, main.DGClima.Rows.Count)

        Dim saved = Folder("climate-cancelled.xlsx")
        ' Cancelling the save dialog leaves only its title in the list and writes no file.
        Assert.Single(ShownBy(Sub() Press(main.TS_save), "Cancel"))
        Assert.False(IO.File.Exists(saved))

        main.CB_ETmethod.Text = "Hargreaves-Samani"
        Assert.Single(ShownBy(Sub() Press(main.TS_import), "Cancel"))
        ' The second row is dated 31 June, which is not a real date, so the whole file is rejected
        ' and nothing reaches the grid.
        Dim wrongDay = Workbook("climate-wrong-day.xlsx", {"Day", "Month", "Year", "Tmin", "Tmax", "Rain"}, {30, 6, 2025, 15, 29, 0}, {31, 6, 2025, 15, 29, 0})
        Assert.Equal("Missing records or error in reading the climate file", ShownBy(Sub() Press(main.TS_import), wrongDay).Last())
        Assert.Equal(0, main.DGClima.Rows.Count)
        ' No latitude was typed here, so ET0 fails for some records and a warning is shown, yet
        ' the rows still load. Skip(1) drops the dialog's title.
        Assert.Equal({"ET0 could not be calculated for some records, check the latitude and land elevation", "Climate file was successfully uploaded"}, ShownBy(Sub() Press(main.TS_import), ClimateFile()).Skip(1))
        Assert.Equal(3, main.DGClima.Rows.Count)
    End Sub

    <Fact>
    Public Sub AddRecordDatesTheDayAfterTheLastAndRemoveTakesTheLast()
        Dim main = OpenMain()
        main.CB_ETmethod.Text = "Hargreaves-Samani"
        ' Removing from an empty grid does nothing.
        Press(main.ToolStripButton2)
        Assert.Equal(0, main.DGClima.Rows.Count)
        Press(main.ToolStripButton1)
        Press(main.ToolStripButton1)
        Press(main.ToolStripButton1)
        ' On an empty grid the first added record is dated tomorrow, and each later one the day
        ' after the last.
        Assert.Equal({1, 2, 3}.Select(Function(d) Date.Today.AddDays(d).ToString("dd/MM/yyyy")), Cells(main.DGClima).Select(Function(row) CStr(row(0))))
        Press(main.ToolStripButton2)
        ' Removing takes the last row, which leaves today plus two as the end.
        Assert.Equal(Date.Today.AddDays(2).ToString("dd/MM/yyyy"), Cells(main.DGClima).Last()(0))
        Assert.Equal(2, main.DGClima.Rows.Count)

        ' Where the month comes first, the day-first dates are still read as such.
        Import(main, "Assigned", ClimateFile())
        ' Under en-US the last date, 17/06/2025, must still be read day-first, so the added row is
        ' the 18th. The culture is restored in Finally so later tests on this thread keep their
        ' own.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            Press(main.ToolStripButton1)
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
        Assert.Equal("18/06/2025", Cells(main.DGClima).Last()(0))
    End Sub

    <Fact>
    Public Sub CalculateEtFillsTheEt0ColumnByTheChosenMethodOrSaysWhatIsMissing()
        Dim main = OpenMain()
        main.CB_ETmethod.Text = "Hargreaves-Samani"
        ' With an empty grid the button only warns.
        Assert.Equal({"Climate records are missing! load climate file before estimating ET0"}, ShownBy(Sub() Press(main.ToolStripButton3)))

        main.Land_txt.Text = "200"
        Slide(main.HSB_RH, 8)
        Slide(main.HSB_WS, 9)
        Slide(main.HSB_SH, 10)
        For Each method In {New With {.Name = "Hargreaves-Samani", .ET0 = {"6.88", "6.38", "7.22"}}, New With {.Name = "Penman-Monteith", .ET0 = {"5.27", "4.72", "5.72"}}}
            ' Importing at latitude 0 and calculating at 40 must give the same ET0 as importing at
            ' 40 in the first test. This shows the button recomputes from the current latitude.
            main.Lat_txt.Text = "0"
            Import(main, method.Name, ClimateFile())
            main.Lat_txt.Text = "40"
            Assert.Equal({"Done"}, ShownBy(Sub() Press(main.ToolStripButton3)))
            Assert.Equal(method.ET0, Cells(main.DGClima).Select(Function(row) row(7)))
        Next

        ' A latitude that is not a number gives a format message and no "Done".
        main.Lat_txt.Text = "north"
        Assert.Equal({"Insert Latitude in the appropriate format i.e. 53.128"}, ShownBy(Sub() Press(main.ToolStripButton3)))
    End Sub
End Class
