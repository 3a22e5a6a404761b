''' <summary>
''' Exercises the manual irrigation schedule: rows added with ToolStripButton4, deleted by selection
''' with ToolStripButton5, dated from planting with ToolStripButton8, opened from an .xlsx with
''' ToolStripButton7 and saved with ToolStripButton6. ManualSchedule opens a fresh main window with
''' automatic irrigation off and checks the schedule group can be shown. The file dialogs are
''' answered through ShownBy with a path or Cancel.
''' </summary>
Public Class ScheduleTests
    Private Shared Function ManualSchedule() As frm_main
        Dim main = OpenMain()
        main.chk_auto_irr.Checked = False
        Assert.True(Find(main.GB_irrigation).Visible)
        Return main
    End Function

    <Fact>
    Public Sub RowsAreAddedDeletedWhenSelectedAndDatedFromPlanting()
        Dim main = ManualSchedule()
        For Each dap In {"10", "20", "30"}
            Press(main.ToolStripButton4)
            main.DG_irr(1, main.DG_irr.Rows.Count - 1).Value = dap
        Next
        main.DG_irr.ClearSelection()
        main.DG_irr.Rows(0).Selected = True
        main.DG_irr.Rows(2).Selected = True
        Press(main.ToolStripButton5)
        ' Deleting the selected first and third rows leaves only the row with DAP 20.
        Assert.Equal({"20"}, Cells(main.DG_irr).Select(Function(row) row(1)))
        Press(main.ToolStripButton8)
        ' The date is the planting date plus the DAP, shown as day and short month.
        Assert.Equal(CDate(main.lblplantdate.Text).AddDays(20).ToString("dd/MMM"), main.DG_irr(0, 0).Value)
    End Sub

    <Fact>
    Public Sub ScheduleOpensFromAnXlsxAndSavesToOneThatOpensAgain()
        Dim main = ManualSchedule()
        Dim header = {"DAP", "Volume (mm)", "E.coli (CFU/100ml)", "ECw (dS/m)", "Ammonia-N (g/m3)", "Nitrate (g/m3)", "Org-N (g/m3)", "Ortho-P (g/m3)", "Org-P (g/m3)"}
        Dim file = Workbook("schedule.xlsx", header, {10, 25.4, 1000, 1.2, 5, 10, 2, 3, 1}, {20, 30, 0, 0.8, 0, 0, 0, 0, 0})
        Press(main.ToolStripButton4)
        Assert.Equal("Done", ShownBy(Sub() Press(main.ToolStripButton7), file).Last())
        ' The imported row has an empty date, the DAP as typed and the rest at two decimals with a
        ' thousands separator; only the two file rows remain.
        Assert.Equal({Nothing, "10", "25.40", "1,000.00", "1.20", "5.00", "10.00", "2.00", "3.00", "1.00"}, Cells(main.DG_irr)(0))
        Assert.Equal(2, main.DG_irr.Rows.Count)

        Dim saved = Folder("schedule-saved.xlsx")
        ShownBy(Sub() Press(main.ToolStripButton6), saved)
        Dim rows = Sheet(saved)
        Assert.Equal(header, rows(0))
        Assert.Equal({10.0, 25.4, 1000.0, 1.2, 5.0, 10.0, 2.0, 3.0, 1.0}, rows(1).Cast(Of Double))
        Dim before = Cells(main.DG_irr)
        ShownBy(Sub() Press(main.ToolStripButton7), saved)
        Assert.Equal(before, Cells(main.DG_irr))
        ' Cancelling the open dialog shows one box and leaves the grid as it was.
        Assert.Single(ShownBy(Sub() Press(main.ToolStripButton7), "Cancel"))
        Assert.Equal(before, Cells(main.DG_irr))
    End Sub
End Class
