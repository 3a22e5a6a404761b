' Handles the schedule side of the main form. The irrigation grid DG_irr gets rows added, selected
' rows removed and its date column rebuilt from day offsets and the planting date, and it is
' loaded from an .xlsx sheet through Excel interop or written out by saveirriFile. The nutrient
' checkbox shows or hides grid columns 5 to 9 and the nutrient groups, and it resets the edit
' checkbox, which in turn gates GB_nutrients. Numeric text boxes pass each key press to
' double_keypress or integer_keypress, which keeps all key filtering in those two helpers.
Option Strict Off
Option Explicit On

Imports Microsoft.Office.Interop


Partial Public Class frm_main
    Inherits System.Windows.Forms.Form


    Private Sub HSB_ET0_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSB_ET0.Scroll
        ' With Option Strict Off, the Integer scroll value is converted to String implicitly when
        ' it is assigned to the label text.
        lblET0.Text = HSB_ET0.Value
    End Sub

    Private Sub Label54_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Chk_Ecolii_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_Ecolii.CheckedChanged

        ' Both directions of the toggle redraw the plot through plot_risk; this handler passes no
        ' arguments to it.
        plot_risk()
    End Sub

    Private Sub DG_summaryPath_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_summaryPath.CellContentClick

    End Sub

    Private Sub DG_risk_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DG_risk.CellContentClick

    End Sub

    Private Sub DGquality_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGquality.CellContentClick

    End Sub

    Private Sub GroupBox7_Enter(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Label64_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Label66_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Label74_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Psolution_txt_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub NO3i_txt_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub NH4i_txt_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Label58_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Chk_edit_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_edit.CheckedChanged
        ' Only GB_nutrients depends on this box. Chk_nutrients_CheckedChanged also sets it, so
        ' this handler runs from there as well as from the user.
        If Chk_edit.Checked Then
            GB_nutrients.Enabled = True
        Else
            GB_nutrients.Enabled = False
        End If
    End Sub

    Private Sub Chk_nutrients_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles Chk_nutrients.CheckedChanged
        ' If any step throws, for example a grid with fewer than ten columns, the Catch swallows
        ' the exception and the steps after it are skipped with no message.
        Try
            If Chk_nutrients.Checked Then
                GB_nutrients_1.Visible = True
                GB_WaterNutr.Enabled = True
                Chk_edit.Enabled = True
                ' Clearing Chk_edit raises its CheckedChanged only when it was checked, and that
                ' handler then disables GB_nutrients. If it was already clear, GB_nutrients keeps
                ' whatever state it had.
                Chk_edit.Checked = False
                ' Columns 5 to 9 are the same grid columns that the Excel import fills from sheet
                ' columns E to I, so hiding them does not drop their values.
                DG_irr.Columns(5).Visible = True
                DG_irr.Columns(6).Visible = True
                DG_irr.Columns(7).Visible = True
                DG_irr.Columns(8).Visible = True
                DG_irr.Columns(9).Visible = True
            Else
                GB_nutrients_1.Visible = False
                GB_WaterNutr.Enabled = False
                Chk_edit.Enabled = False
                Chk_edit.Checked = False
                DG_irr.Columns(5).Visible = False
                DG_irr.Columns(6).Visible = False
                DG_irr.Columns(7).Visible = False
                DG_irr.Columns(8).Visible = False
                DG_irr.Columns(9).Visible = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton8_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton8.Click
        Dim myind, offset As Integer
        Dim mydate As Date

        ' EndEdit commits a cell that is still being edited, so an offset the user just typed is
        ' read in the loop below and not its old value.
        DG_irr.EndEdit()
        DG_irr.Refresh()

        For myind = 0 To DG_irr.Rows.Count - 1
            ' CInt turns an empty offset cell into 0, which gives that row the planting date
            ' itself. Text that is not numeric throws, because nothing here catches it.
            offset = CInt(DG_irr.Item(1, myind).Value)
            ' The planting date is parsed from the label text with the current culture on every
            ' pass, so text that cannot be parsed fails on the first row.
            mydate = CDate(lblplantdate.Text)
            ' Example: a planting date of 10 March and an offset of 25 gives 4 April, written as
            ' "04/Apr". The month abbreviation follows the current culture.
            DG_irr.Item(0, myind).Value = mydate.AddDays(offset).ToString("dd/MMM")
        Next

    End Sub

    Private Sub ToolStripButton5_Click_1(sender As System.Object, e As System.EventArgs) Handles ToolStripButton5.Click
        Dim rown = DG_irr.Rows.Count
        ' The selection is read first: removing a row clears it under Mono.
        Dim selected = DG_irr.SelectedRows.Cast(Of DataGridViewRow).ToList()
        If rown <> 0 Then
' After each removal the loop jumps back here and restarts, because removing a row shifts every
' later index down by one and the For bound is fixed when the loop starts. Example: in rows 0 to 4
' with 1 and 3 selected, row 1 is removed first, the old row 3 is then found at index 2, and a
' final pass finds no match.
Back:       For myindex = 1 To rown
                If selected.Contains(DG_irr.Rows(myindex - 1)) Then
                    DG_irr.Rows.RemoveAt(myindex - 1)
                    rown = rown - 1
                    ' Once the grid is empty there is nothing left to scan, and restarting would
                    ' run the loop from 1 to 0.
                    If rown = 0 Then Exit Sub
                    GoTo Back
                End If
            Next
        End If


    End Sub

    Private Sub ToolStripButton4_Click_2(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click
        ' A new row has no date until the recompute button (ToolStripButton8) runs over the
        ' offsets.
        DG_irr.Rows.Add()
    End Sub

    Private Sub ToolStripButton6_Click_1(sender As System.Object, e As System.EventArgs) Handles ToolStripButton6.Click
        Dim sf As New SaveFileDialog()
        sf.Filter = "Excel File|*.xlsx"
        sf.Title = "Save an Excel File"
        ' The dialog's result code is not checked. Only whether a file name was set decides
        ' whether saveirriFile runs.
        sf.ShowDialog()
        If sf.FileName <> "" Then
            saveirriFile(sf.FileName)
        End If

    End Sub

    Private Sub ToolStripButton7_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton7.Click
        Dim ofdAFile As New OpenFileDialog() ' Show File Dialog
        Dim mycount As Integer
        Dim infile As String
        Dim rownum As Integer
        Dim i As Integer

        ofdAFile.Filter = "Network files (*.xlsx)|*.xlsx"
        mycount = 0
        rownum = 0

        If ofdAFile.ShowDialog = Windows.Forms.DialogResult.OK Then
            infile = ofdAFile.FileName

            Dim xlApp As New Excel.Application
            Dim xlWorkBook As Excel.Workbook
            Dim xlWorkSheet As Excel.Worksheet

            ' The workbook is opened before the grid is cleared. If opening fails, the exception
            ' leaves the existing schedule untouched.
            xlWorkBook = xlApp.Workbooks.Open(infile)
            xlWorkSheet = xlWorkBook.ActiveSheet
            DG_irr.Rows.Clear()
            ' Rows.Count is the total row count of the worksheet, so the real end of the loop is
            ' the first row whose column B is empty. Example: a header plus three data rows fills
            ' grid rows 0 to 2, and the loop exits at i = 4 when cell (5,2) is empty.
            For i = 1 To xlWorkSheet.Rows.Count Step 1
                mycount = mycount + 1
                ' The sheet row is i + 1 because row 1 is the header, and the grid row is i - 1
                ' because grid indices start at 0.
                If xlWorkSheet.Cells(i + 1, 2).value Is Nothing Then Exit For
                DG_irr.Rows.Add()
                ' FormatNumber stores text in the cells, using the current culture's decimal and
                ' grouping symbols.
                DG_irr.Item(1, i - 1).Value = FormatNumber(xlWorkSheet.Cells(i + 1, 1).value, 0)
                ' Days are whole; amounts keep two decimals, as the automatic schedule writes them.
                DG_irr.Item(2, i - 1).Value = FormatNumber(xlWorkSheet.Cells(i + 1, 2).value, 2)
                DG_irr.Item(3, i - 1).Value = FormatNumber(xlWorkSheet.Cells(i + 1, 3).value, 2)
                DG_irr.Item(4, i - 1).Value = FormatNumber(xlWorkSheet.Cells(i + 1, 4).value, 2)
                DG_irr.Item(5, i - 1).Value = FormatNumber(xlWorkSheet.Cells(i + 1, 5).value, 2)
                DG_irr.Item(6, i - 1).Value = FormatNumber(xlWorkSheet.Cells(i + 1, 6).value, 2)
                DG_irr.Item(7, i - 1).Value = FormatNumber(xlWorkSheet.Cells(i + 1, 7).value, 2)
                DG_irr.Item(8, i - 1).Value = FormatNumber(xlWorkSheet.Cells(i + 1, 8).value, 2)
                DG_irr.Item(9, i - 1).Value = FormatNumber(xlWorkSheet.Cells(i + 1, 9).value, 2)
            Next
            ' Quit closes the Excel instance that was opened for this import. The workbook is only
            ' read, never saved.
            xlApp.Quit()
            MsgBox("Done")
        End If

    End Sub

    Private Sub txt_Ecmax_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_Ecmax.TextChanged

    End Sub

    Private Sub Label64_Click_1(sender As System.Object, e As System.EventArgs) Handles Label64.Click

    End Sub

    Private Sub Land_txt_TextChanged(sender As System.Object, e As System.EventArgs) Handles Land_txt.TextChanged

    End Sub

    Private Sub Lat_txt_Click(sender As System.Object, e As System.EventArgs) Handles Lat_txt.Click

    End Sub

    Private Sub Tsoil_txt_TextChanged(sender As System.Object, e As System.EventArgs) Handles Tsoil_txt.TextChanged

    End Sub

    Private Sub Tsoil_txt_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Tsoil_txt.KeyPress
        ' KeyPress fires before the key reaches the box, so the helper gets the text as it stands
        ' without the new character. Setting e.Handled in the helper would reject the key.
        double_keypress(Tsoil_txt.Text, sender, e)

    End Sub

    Private Sub txt_ECsat_KeyPress_1(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ECsat.KeyPress
        double_keypress(txt_ECsat.Text, sender, e)
    End Sub

    Private Sub Txt_C0_KeyPress_1(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_C0.KeyPress
        double_keypress(Txt_C0.Text, sender, e)
    End Sub

    Private Sub Txt_C0_10_TextChanged(sender As System.Object, e As System.EventArgs) Handles Txt_C0_10.TextChanged

    End Sub

    Private Sub Txt_C0_10_KeyPress_1(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Txt_C0_10.KeyPress
        ' Whole-number fields use integer_keypress, which takes only the current text and the
        ' event arguments, not the sender.
        integer_keypress(Txt_C0_10.Text, e)
    End Sub

    Private Sub txt_threshold_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_threshold.TextChanged

    End Sub

    Private Sub OrgC_txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles OrgC_txt.KeyPress
        double_keypress(OrgC_txt.Text, sender, e)
    End Sub

    Private Sub RSD_txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles RSD_txt.KeyPress
        double_keypress(RSD_txt.Text, sender, e)
    End Sub

    Private Sub Psolution_txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Psolution_txt.KeyPress
        double_keypress(Psolution_txt.Text, sender, e)
    End Sub

    Private Sub NO3i_txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles NO3i_txt.KeyPress
        double_keypress(NO3i_txt.Text, sender, e)
    End Sub

    Private Sub NH4i_txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles NH4i_txt.KeyPress
        double_keypress(NH4i_txt.Text, sender, e)
    End Sub

    Private Sub txt_threshold_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_threshold.KeyPress
        ' The threshold box accepts whole numbers only, so it uses the integer helper like the
        ' other count and ratio fields.
        integer_keypress(txt_threshold.Text, e)
    End Sub

    Private Sub OrgN_txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles OrgN_txt.KeyPress
        double_keypress(OrgN_txt.Text, sender, e)
    End Sub

    Private Sub OrgP_txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles OrgP_txt.KeyPress
        double_keypress(OrgP_txt.Text, sender, e)
    End Sub

    Private Sub Ammonia_txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Ammonia_txt.KeyPress
        double_keypress(Ammonia_txt.Text, sender, e)
    End Sub

    Private Sub Ortho_P_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Ortho_P.KeyPress
        double_keypress(Ortho_P.Text, sender, e)
    End Sub

    Private Sub Nitrate_txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Nitrate_txt.KeyPress
        double_keypress(Nitrate_txt.Text, sender, e)
    End Sub

    Private Sub CN_humic_txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CN_humic_txt.KeyPress
        ' The C:N, N:P and f boxes below also use integer_keypress, so fractional values cannot be
        ' typed into them.
        integer_keypress(CN_humic_txt.Text, e)
    End Sub

    Private Sub NP_ratio_txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles NP_ratio_txt.KeyPress
        integer_keypress(NP_ratio_txt.Text, e)
    End Sub

    Private Sub f_txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles f_txt.KeyPress
        integer_keypress(f_txt.Text, e)
    End Sub

    Private Sub beta_mineralization_txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles beta_mineralization_txt.KeyPress
        double_keypress(beta_mineralization_txt.Text, sender, e)
    End Sub

    Private Sub beta_transfer_txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles beta_transfer_txt.KeyPress
        double_keypress(beta_transfer_txt.Text, sender, e)
    End Sub

    Private Sub nu_CEC_txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles nu_CEC_txt.KeyPress
        double_keypress(nu_CEC_txt.Text, sender, e)
    End Sub

    ''' <summary>
    ''' Here e is declared as EventArgs. Option Strict Off allows the implicit narrowing when it is
    ''' passed on, and the object that KeyPress raises is a KeyPressEventArgs, so the conversion
    ''' succeeds at run time.
    ''' </summary>
    Private Sub Ywater_th_txt_KeyPress(sender As System.Object, e As System.EventArgs) Handles Ywater_th_txt.KeyPress
        integer_keypress(Ywater_th_txt.Text, e)
    End Sub

    Private Sub Beta_denitrification_txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Beta_denitrification_txt.KeyPress
        double_keypress(Beta_denitrification_txt.Text, sender, e)
    End Sub

    Private Sub beta_residue_txt_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles beta_residue_txt.KeyPress
        double_keypress(beta_residue_txt.Text, sender, e)
    End Sub

    ''' <summary>
    ''' The same relaxed EventArgs signature applies to this handler and the next two, which all
    ''' call double_keypress.
    ''' </summary>
    Private Sub fP_txt_KeyPress(sender As System.Object, e As System.EventArgs) Handles fP_txt.KeyPress
        double_keypress(fP_txt.Text, sender, e)
    End Sub

    Private Sub PAI_txt_KeyPress(sender As System.Object, e As System.EventArgs) Handles PAI_txt.KeyPress
        double_keypress(PAI_txt.Text, sender, e)
    End Sub

    Private Sub beta_equ_txt_KeyPress(sender As System.Object, e As System.EventArgs) Handles beta_equ_txt.KeyPress
        double_keypress(beta_equ_txt.Text, sender, e)
    End Sub

    Private Sub Label69_Click(sender As System.Object, e As System.EventArgs) Handles Label69.Click

    End Sub

    Private Sub txt_ky_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt_ky.TextChanged

    End Sub

    Private Sub txt_ky_KeyPress_1(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ky.KeyPress
        ' txt_ky accepts decimals through the same helper as the other real-valued parameters.
        double_keypress(txt_ky.Text, sender, e)
    End Sub



End Class
