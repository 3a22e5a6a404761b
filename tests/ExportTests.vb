Imports System.Globalization

''' <summary>
''' Runs the model and exports its results through the save dialog, then checks every written cell
''' against the grids. AsCell turns grid text into the number a cell stores, so the two sides
''' compare equal.
''' </summary>
Public Class ExportTests
    ''' <summary>
    ''' A grid value as a cell holds it: a text that reads as a number becomes that number.
    ''' </summary>
    Private Shared Function AsCell(ByVal value As Object) As Object
        Dim number As Double
        Return If(Double.TryParse(CStr(value), NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.CurrentCulture, number) AndAlso Not Double.IsNaN(number), CObj(number), value)
    End Function

    Private Shared Function Export(ByVal main As frm_main, ByVal name As String) As Object()()
        Dim file = Folder(name)
        ShownBy(Sub() Press(main.btn_export), file)
        Return Sheet(file)
    End Function

    <Fact>
    Public Sub ExportWritesTheSummaryAndTheDailyColumnsOfTheTickedOptions()
        Dim main = Prepare(OpenMain())
        ' Exporting before any run fails on empty grids and reports the exception's text after the
        ' fixed message.
        Dim early = ShownBy(Sub() Press(main.btn_export), Folder("results-early.xlsx")).Last()
        Assert.StartsWith("Couldn't save the xlsx file! check that the xlsx file is not open or in use" & vbCrLf & "Index was out of range", early)
        main.CBirrigation.Text = "Weekly 25 mm"
        Run(main)
        Dim rows = Export(main, "results.xlsx")
        Assert.Equal("Summary table", rows(0)(0))
        Assert.Equal({"Transpiration (mm)", "Soil evaporation (mm)", "Drainage (mm)", "Runoff (mm)", "Rain (mm)", "tr/trmax", "Irrigation (mm)", "Leaching volume (mm)", "Fresh water volume(mm)", "% CALTEVO"}, rows(1).Take(10))
        Assert.Equal(Cells(main.DG_summary)(0).Select(AddressOf AsCell), rows(2).Take(10))
        Assert.Equal({"Date", "DAP", "GS"}, rows(4).Take(3))
        Assert.Equal({"ETc (mm)", "ECe (dS/m)", "Leaching volume (mm)", "CFU/Rootzone", "CFU leached", "CFU/ g soil", "OrgN_fresh (kg/ha)"}, rows(4).Skip(14).Take(7))
        Assert.Equal({"Mineral P_active (kg/ha)", "N_uptake (kg/ha)", "P_uptake (kg/ha)"}, rows(4).Skip(34))
        ' Rows 0 to 2 hold the summary, row 4 the daily header, and rows 5 to 14 the ten days.
        Assert.Equal(15, rows.Length)
        For day = 0 To 9
            ' Each daily row joins slices of the plant, soil, water, quality, N and P grids, then
            ' that day's column 10 of DG_N and column 7 of DG_P.
            Dim grids = Cells(main.DGplant)(day).Take(7).Concat(Cells(main.DGsoil)(day).Skip(1).Take(3)).Concat(Cells(main.DGwater)(day).Skip(1)).Concat(Cells(main.DGquality)(day).Skip(2)) _
                .Concat(Cells(main.DG_N)(day).Skip(1).Take(9)).Concat(Cells(main.DG_P)(day).Skip(1).Take(6)).Concat({main.DG_N(10, day).Value, main.DG_P(7, day).Value})
            Assert.Equal(grids.Select(AddressOf AsCell), rows(5 + day))
        Next

        main.Chk_salinity.Checked = False
        main.Chk_Ecoli.Checked = False
        main.CBirrigation.Text = "Rainfed"
        Run(main)
        rows = Export(main, "results-nutrients.xlsx")
        ' With salinity and E. coli unticked, the summary's tenth cell is empty and their daily
        ' columns are dropped. That leaves 32 columns, so the last P value moves to column 31.
        Assert.Null(rows(2)(9))
        Assert.Equal("0.00", main.txt_RY_salinity.Text)
        Assert.Equal({"ETc (mm)", "OrgN_fresh (kg/ha)"}, rows(4).Skip(14).Take(2))
        Assert.Equal(32, rows(4).Length)
        Assert.Equal(AsCell(main.DG_P(7, 9).Value), rows(14)(31))

        Dim cancelled = Folder("results-cancelled.xlsx")
        ' Cancelling the dialog writes no file.
        ShownBy(Sub() Press(main.btn_export), "Cancel")
        Assert.False(IO.File.Exists(cancelled))
    End Sub
End Class
