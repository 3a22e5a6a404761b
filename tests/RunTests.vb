Public Class RunTests
    <Fact>
    Public Sub AutomaticRunFillsTheDailyGridsTotalsAndCharts()
        Dim main = Prepare(OpenMain())
        main.CBirrigation.Text = "Weekly 25 mm"
        main.txt_ECmin.Text = "3"
        Assert.Empty(Run(main))

        For Each grid In {main.DGwater, main.DGplant, main.DGsoil, main.DGquality, main.DG_N, main.DG_P}
            Assert.Equal(10, grid.Rows.Count)
        Next
        Assert.Equal({"01/May", "11.00", "8.37", "167.63", "187.00"}, Cells(main.DGsoil)(0))
        Assert.Equal({"01/May", 1, 1, "0", "0.15"}, Cells(main.DGplant)(0).Take(5))
        Assert.Equal({"07/05/2025", 7, 25, "1.0E+002", "1.50", "75.00", "0.50", "25.00", "15.00", "10.00"}, Cells(main.DG_irr).Single())
        Assert.Equal(25, Numbers(main.DGwater, 2).Sum())
        Assert.Equal(Numbers(main.DGquality, 4)(5) + 25000 - Numbers(main.DGquality, 5)(6), Numbers(main.DGquality, 4)(6), 0)
        Assert.Equal({"30", "25", "0", "100.00"}, {4, 6, 7, 9}.Select(Function(c) CStr(main.DG_summary(c, 0).Value)))
        Assert.Equal(1.25 * (100 - CDbl(main.DG_summary(5, 0).Value)), CDbl(main.txt_RY_water.Text), 1)
        Assert.Equal("0.00", main.txt_RY_salinity.Text)
        Assert.InRange(Numbers(main.DG_N, 2).Last(), 17000, 17640)
        Assert.Equal(Numbers(main.DG_N, 10).Sum(), CDbl(main.Ntot_txt.Text), 0)
        Assert.Equal({6, 2, 2}, {main.zg1, main.zg2, main.ZG_Nuptake}.Select(Function(chart) chart.GraphPane.CurveList.Count))
        Assert.Equal(10, main.ZG_Nuptake.GraphPane.CurveList(0).Points.Count)
    End Sub
End Class
