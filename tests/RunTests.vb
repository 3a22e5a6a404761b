''' <summary>
''' Runs the prepared season and checks the daily grids, totals, yields and charts it fills, with
''' irrigation taken either from the automatic weekly rule or from schedule rows added through
''' Manual. Manual unticks automatic irrigation and adds one row per array with ToolStripButton4.
''' Run returns the messages shown, an empty list meaning the run went through; the last test blanks
''' one input at a time and deletes soil or crop rows from the fresh database.
''' </summary>
Public Class RunTests
    <Fact>
    Public Sub AutomaticRunFillsTheDailyGridsTotalsAndCharts()
        Dim main = Prepare(OpenMain())
        main.CBirrigation.Text = "Weekly 25 mm"
        main.txt_ECmin.Text = "3"
        ' ECmin is raised to 3 for the salinity loss of 0.00 expected below.
        Assert.Empty(Run(main))

        For Each grid In {main.DGwater, main.DGplant, main.DGsoil, main.DGquality, main.DG_N, main.DG_P}
            ' One row per day of the season, 1 to 10 May.
            Assert.Equal(10, grid.Rows.Count)
        Next
        Assert.Equal({"01/May", "11.00", "8.37", "167.63", "187.00"}, Cells(main.DGsoil)(0))
        Assert.Equal({"01/May", 1, 1, "0", "0.15"}, Cells(main.DGplant)(0).Take(5))
        Assert.Equal({"07/05/2025", 7, 25, "1.0E+002", "1.50", "75.00", "0.50", "25.00", "15.00", "10.00"}, Cells(main.DG_irr).Single())
        Assert.Equal(25, Numbers(main.DGwater, 2).Sum())
        ' An irrigation adds volume × CFU per 100 ml × 10 to the count, 25 × 100 × 10 = 25000
        ' here, less what column 5 shows leached on day 7.
        Assert.Equal(Numbers(main.DGquality, 4)(5) + 25000 - Numbers(main.DGquality, 5)(6), Numbers(main.DGquality, 4)(6), 0)
        Assert.Equal({"30", "25", "0", "100.00"}, {4, 6, 7, 9}.Select(Function(c) CStr(main.DG_summary(c, 0).Value)))
        ' Water-limited yield loss is the typed Ky of 1.25 times the shortfall of column 5 below
        ' 100.
        Assert.Equal(1.25 * (100 - CDbl(main.DG_summary(5, 0).Value)), CDbl(main.txt_RY_water.Text), 1)
        Assert.Equal("0.00", main.txt_RY_salinity.Text)
        Assert.InRange(Numbers(main.DG_N, 2).Last(), 17000, 17640)
        Assert.Equal(Numbers(main.DG_N, 10).Sum(), CDbl(main.Ntot_txt.Text), 0)
        Assert.Equal({6, 2, 2}, {main.zg1, main.zg2, main.ZG_Nuptake}.Select(Function(chart) chart.GraphPane.CurveList.Count))
        Assert.Equal(10, main.ZG_Nuptake.GraphPane.CurveList(0).Points.Count)
        Dim planted As Double = New ZedGraph.XDate(New Date(2025, 5, 1))
        ' The first point of the crop and N-uptake charts sits at the planting date.
        Assert.Equal({planted, planted}, {main.zg1, main.ZG_Nuptake}.Select(Function(chart) chart.GraphPane.CurveList(0).Points(0).X))
    End Sub

    Private Shared Function Manual(ByVal main As frm_main, ByVal ParamArray schedule()() As String) As frm_main
        main.chk_auto_irr.Checked = False
        For Each values In schedule
            Press(main.ToolStripButton4)
            main.DG_irr.Rows(main.DG_irr.Rows.Count - 1).SetValues(values)
        Next
        Return main
    End Function

    <Fact>
    Public Sub ManualRunTakesItsIrrigationFromTheScheduleRows()
        ' One row on day 3: 20 mm at 5000 CFU/100 ml and ECw 2, nutrient columns after; the date
        ' cell is left empty.
        Dim main = Manual(Prepare(OpenMain()), {Nothing, "3", "20", "5000", "2", "10", "5", "0", "1", "0"})
        main.txt_ECmin.Text = "1"
        Assert.Empty(Run(main))

        Assert.Equal({0, 0, 20, 0, 0, 0, 0, 0, 0, 0}, Numbers(main.DGwater, 2))
        Dim count = Numbers(main.DGquality, 4)
        ' The row adds 20 × 5000 × 10 = 1,000,000 to the count on day 3.
        Assert.Equal(count(1) + 5000 * 10 * 20 - Numbers(main.DGquality, 5)(2), count(2), 0)
        Dim ece = Numbers(main.DGquality, 2)
        Dim saturated = 0.46 * 1000 * 1.2
        Dim layers12 = 16 + (Numbers(main.DGplant, 4)(2) - 0.1) * 160
        ' Day 3 ECe: the salt in 0.46 × 1000 × 1.2 = 552 mm of saturated soil plus 20 mm at ECw 2,
        ' less the share drained from layers 1 and 2, whose capacity is 16 plus 160 per metre of
        ' root depth beyond 0.1 m; a depth of 0.3 m gives 48.
        Assert.Equal((ece(1) * saturated + 20 * 2) * (1 - Numbers(main.DGwater, 3)(2) / layers12) / saturated, ece(2), 2)
        ' Salinity loss rises linearly from ECmin 1 to ECmax 10: a mean ECe of 2.8 gives 100 / 9 ×
        ' 1.8 = 20.
        Assert.Equal(100 / (10 - 1) * (ece.Average() - 1), CDbl(main.txt_RY_salinity.Text), 1)
        Assert.Equal({"30", "20", "0"}, {4, 6, 7}.Select(Function(c) CStr(main.DG_summary(c, 0).Value)))
        Assert.Equal(1, main.DG_irr.Rows.Count)
    End Sub

    <Fact>
    Public Sub FreshWaterKeepsTheCountAtTheThresholdByEachLeachingChoice()
        Dim main = Manual(Prepare(OpenMain()), {Nothing, "3", "20", "5000", "2", "0", "0", "0", "0", "0"})
        main.chk_fresh.Checked = True
        main.txt_threshold.Text = "4"
        main.txt_lamda.Text = "3"
        For Each choice In {New With {.Leaching = "Proportional to leached water volume", .Count = 10000, .Leached = True},
                            New With {.Leaching = "No leaching", .Count = 10000, .Leached = False},
                            New With {.Leaching = "Threshold retention capacity", .Count = 1200, .Leached = True}}
            main.CB_leaching.Text = choice.Leaching
            Assert.Empty(Run(main))
            Dim before = Numbers(main.DGquality, 4)(1) + 5000 * 10 * 20
            ' With a threshold of 4 two choices hold the count at 10000, which equals 10^4, and
            ' the retention choice at 1200.
            Assert.Equal(choice.Count, Numbers(main.DGquality, 4)(2))
            ' The count above what is kept is leached, except under no leaching, where column 5
            ' stays 0.
            Assert.Equal(If(choice.Leached, before - choice.Count, 0), Numbers(main.DGquality, 5)(2), 0)
            Assert.Equal({"20", "20"}, {main.DGwater(2, 2).Value, main.DG_summary(8, 0).Value})
            ' Column 9 is the kept count as a percentage of the count before leaching.
            Assert.Equal(10000 / before * 100, CDbl(main.DG_summary(9, 0).Value), 2)
        Next

        main.Txt_C0_10.Text = "5"
        For Each choice In {New With {.Leaching = "Proportional to leached water volume", .Count = 10000}, New With {.Leaching = "Threshold retention capacity", .Count = 1200}}
            main.CB_leaching.Text = choice.Leaching
            Assert.Empty(Run(main))
            Dim previous = Numbers(main.DGquality, 4)(1)
            Assert.Equal(choice.Count, Numbers(main.DGquality, 4)(2))
            ' Above the threshold the day before, the flushing depth replaces the 20 mm: the excess
            ' share of the profile water (capacity 1.2 m x 160 mm/m, and the drainage shown less that
            ' change).
            Dim flushed = Numbers(main.DGwater, 2)(2)
            Assert.Equal((previous - 10000) / previous * (1.2 * 160 + Numbers(main.DGwater, 3)(2) - flushed + 20), flushed, 0)
        Next
    End Sub

    <Fact>
    Public Sub MissingInputsStopTheRunWithTheirMessages()
        Dim main = OpenMain()
        Assert.Equal({"Climate data are missing, check that climate input is correctly uploaded"}, Run(main))
        Prepare(main)
        For Each missing In {New With {.Box = main.txt_ECmin, .Message = "Salinity parameters missing!"},
                             New With {.Box = main.txt_ky, .Message = "yield response factor to water stress (Ky) is missing!"},
                             New With {.Box = main.Txt_C0, .Message = "Initial soil CFU content is missing! "}}
            Dim typed = missing.Box.Text
            missing.Box.Text = ""
            ' Each blanked box stops the run with its own message and leaves the summary empty;
            ' restoring it keeps only one input missing at a time.
            Assert.Equal({missing.Message}, Run(main))
            Assert.Equal(0, main.DG_summary.Rows.Count)
            missing.Box.Text = typed
        Next
        ' Start copies the shipped database again, so the deletion made before the window opens
        ' does not carry into other tests.
        Assert.Equal({"Soil data are missing, check that soil parameters are correctly assigned"}, Run(Prepare(OpenMain("delete from Soils"))))
        Assert.Equal({"Crop data are missing, check that crop input are correctly assigned"}, Run(Prepare(OpenMain("delete from Crops"))))
    End Sub
End Class
