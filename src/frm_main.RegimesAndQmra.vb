' Code-behind for the main form's climate, irrigation-regime and pathogen-risk controls. Keystroke
' handlers on text boxes and grid editors pass input through shared filters in mPublics and
' TextBox_KeyPress. Regime buttons load the Irrigation table of the database beside the executable
' into a DataSet, change or delete the matching row and write it back through OleDbCommandBuilder.
' The timing/amount combo boxes come in four numbered sets, and each set feeds mInterface.Irr_code
' when a regime is saved. The risk button turns water-quality rows into pathogen doses and
' infection probabilities, then fills DG_risk and the summary grid.
Imports System.Globalization
Imports System.Data.OleDb
Partial Public Class frm_main
    Inherits System.Windows.Forms.Form

#Region "Declaration of subroutines"

    Private Sub DGClima_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DGClima.EditingControlShowing
        ' Sends keystrokes in the cell editor through TextBox_KeyPress. CType expects the editor
        ' to be a TextBox. The grid reuses its editor, so the handler is taken off before it is
        ' added again.
        If Me.DGClima.CurrentCell.ColumnIndex <= DGClima.Columns.Count And Not e.Control Is Nothing Then
            Dim tb As TextBox = CType(e.Control, TextBox)
            RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress
            AddHandler tb.KeyPress, AddressOf TextBox_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' Key filtering is left to mPublics.double_keypress, which gets the text as it stands before
    ''' the pressed key is added, since KeyPress fires ahead of the change.
    ''' </summary>
    Private Sub Lat_txt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Lat_txt.KeyPress
        mPublics.double_keypress(Me.Lat_txt.Text, sender, e)

    End Sub

    ''' <summary>
    ''' Same pattern as the latitude box, but through mPublics.integer_keypress, which is not given
    ''' the sender.
    ''' </summary>
    Private Sub Land_txt_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Land_txt.KeyPress
        mPublics.integer_keypress(Me.Land_txt.Text, e)

    End Sub

    Private Sub txt_lamda_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_lamda.KeyPress
        mPublics.double_keypress(Me.txt_lamda.Text, sender, e)

    End Sub
    ''' <summary>
    ''' GroupBox9 appears only when the selected text is exactly "Threshold retention capacity". Any
    ''' other choice, including an empty one, hides it.
    ''' </summary>
    Private Sub CB_leaching_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_leaching.SelectedIndexChanged
        Select Case Me.CB_leaching.Text
            Case "Threshold retention capacity"
                Me.GroupBox9.Visible = True
            Case Else
                Me.GroupBox9.Visible = False
        End Select
    End Sub
#End Region

    Private Sub Btn_run_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Same editor hookup as DGClima, for DG_irr. It has no Handles clause, so it runs only when
    ''' attached to the grid's EditingControlShowing event.
    ''' </summary>
    Private Sub DG_irr_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs)
        If Me.DG_irr.CurrentCell.ColumnIndex <= DG_irr.Columns.Count And Not e.Control Is Nothing Then
            Dim tb As TextBox = CType(e.Control, TextBox)
            RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress
            AddHandler tb.KeyPress, AddressOf TextBox_KeyPress
        End If
    End Sub

    ''' <summary>
    ''' The manual regime controls in GB_irrigation are shown only while automatic scheduling is
    ''' off. This matches Btn_run_Click, which passes 2 to RunWater_balance in that case.
    ''' </summary>
    Private Sub chk_auto_irr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_auto_irr.CheckedChanged
        If Me.chk_auto_irr.Checked = False Then
            GB_irrigation.Visible = True
        Else
            GB_irrigation.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Reuses the default FrmAddsoil instance and relabels it for irrigation regimes. Show is
    ''' modeless, so the captions change after the form is already on screen.
    ''' </summary>
    Private Sub Button12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        FrmAddsoil.Show()
        FrmAddsoil.Label5.Text = "Irrigation regime"
        FrmAddsoil.Text = "Add New Irrigation regime"

    End Sub

    ''' <summary>
    ''' Deletes the regime named in CBirrigation. It loads the whole Irrigation table, marks the
    ''' first row whose second column matches the name, and lets the adapter send the DELETE. Any
    ''' exception on this path ends in the same generic error box.
    ''' </summary>
    Private Sub Button10_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Try
            Dim input As Integer
            ' MessageBox.Show returns a DialogResult whose Yes/No values equal vbYes/vbNo, so the
            ' integer comparisons work.
            input = MessageBox.Show("Are you sure you want to delete " & CBirrigation.Text & " ?", "caption", MessageBoxButtons.YesNo)
            If input = vbNo Then
                Exit Sub
            ElseIf input = vbYes Then
                'declaring variables for connection
                Dim myConnection As OleDbConnection = New OleDbConnection
                Dim myDataset As DataSet = New DataSet
                Dim myDataadapter As OleDbDataAdapter
                Dim myprovider As String
                Dim myDataSource As String
                Dim SQLstring As String
                myprovider = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
                ' The path is built from Application.StartupPath, so the database file must sit in
                ' the executable's folder.
                myDataSource = "Data Source=" & Application.StartupPath & "\Wasim.mdb"
                'connect to database
                myConnection.ConnectionString = myprovider & myDataSource
                myConnection.Open()
                SQLstring = "select * FROM Irrigation"
                'Fil dataset with sql and search criterias 
                myDataadapter = New OleDbDataAdapter(SQLstring, myConnection)
                Try
                    ' The Finally closes the connection even when Fill throws; the exception still
                    ' reaches the outer Catch. Update later opens the closed connection by itself.
                    myDataadapter.Fill(myDataset, "scheduling table")
                Finally
                    myConnection.Close()
                End Try
                Dim count As Integer
                count = myDataset.Tables("scheduling table").Rows.Count
                ' Exit For limits the delete to the first match. With no match nothing is marked,
                ' Update sends no command and the success box still appears.
                For i = 0 To myDataset.Tables("scheduling table").Rows.Count - 1
                    If myDataset.Tables("scheduling table").Rows(i).Item(1) = CBirrigation.Text Then
                        myDataset.Tables("scheduling table").Rows.Item(i).Delete()
                        Exit For
                    End If
                Next i
                'Deletes the record from the data table
                Dim mycommand As OleDbCommandBuilder
                ' The builder must exist before Update, because it supplies the DELETE/UPDATE
                ' commands from the SELECT. That works only if the query returns a primary key or
                ' unique column.
                mycommand = New OleDbCommandBuilder(myDataadapter)
                myDataadapter.Update(myDataset, "scheduling table")
                ' Rebinding after Update shows the table without the removed row, since Update
                ' accepts the changes.
                CBirrigation.DataSource = myDataset.Tables("scheduling table")
                MessageBox.Show("Record has been removed from the Database", "", MessageBoxButtons.OK, MessageBoxIcon.None)
            End If

        Catch ex As Exception
            MessageBox.Show("Unexpected error has occured", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the four encoded irrigation events of the regime named in CBirrigation. It uses the
    ''' same load, find-first-match and Update path as the delete button.
    ''' </summary>
    Private Sub Button11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Try
            Dim input As Integer
            input = MessageBox.Show("Are you sure you want to change " & CBirrigation.Text & " ?", "caption", MessageBoxButtons.YesNo)
            If input = vbNo Then
                Exit Sub
            ElseIf input = vbYes Then
                'declaring variables for connection
                Dim myConnection As OleDbConnection = New OleDbConnection
                Dim myDataset As DataSet = New DataSet
                Dim myDataadapter As OleDbDataAdapter
                Dim myprovider As String
                Dim myDataSource As String
                Dim SQLstring As String
                myprovider = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
                myDataSource = "Data Source=" & Application.StartupPath & "\Wasim.mdb"
                'connect to database
                myConnection.ConnectionString = myprovider & myDataSource
                myConnection.Open()
                SQLstring = "select * FROM Irrigation"
                'Fil dataset with sql and search criterias 
                myDataadapter = New OleDbDataAdapter(SQLstring, myConnection)
                Try
                    myDataadapter.Fill(myDataset, "scheduling table")
                Finally
                    myConnection.Close()
                End Try
                Dim count As Integer
                count = myDataset.Tables("scheduling table").Rows.Count
                For i = 0 To myDataset.Tables("scheduling table").Rows.Count - 1
                    If myDataset.Tables("scheduling table").Rows(i).Item(1) = CBirrigation.Text Then
                        ' Control set 1 through 4 maps in order to columns 2 through 5, so the
                        ' column layout and the set numbering must stay aligned.
                        myDataset.Tables("scheduling table").Rows(i).Item(2) = mInterface.Irr_code(Me.HSBtiming1, Me.HSBamount1, Me.CBtiming1, Me.CBamount1)

                        myDataset.Tables("scheduling table").Rows(i).Item(3) = mInterface.Irr_code(Me.HSBtiming2, Me.HSBamount2, Me.CBtiming2, Me.CBamount2)

                        myDataset.Tables("scheduling table").Rows(i).Item(4) = mInterface.Irr_code(Me.HSBtiming3, Me.HSBamount3, Me.CBtiming3, Me.CBamount3)

                        myDataset.Tables("scheduling table").Rows(i).Item(5) = mInterface.Irr_code(Me.HSBtiming4, Me.HSBamount4, Me.CBtiming4, Me.CBamount4)

                        Exit For
                    End If
                Next i
                Dim mycommand As OleDbCommandBuilder
                mycommand = New OleDbCommandBuilder(myDataadapter)
                myDataadapter.Update(myDataset, "scheduling table")
                MessageBox.Show("Irrigation record was successfully modified", "", MessageBoxButtons.OK, MessageBoxIcon.None)
            End If

        Catch ex As Exception
            MessageBox.Show("Unexpected error has occured", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' timing_interface is passed the amount scroll bar, label and combo of the same set as well as
    ''' the timing ones. The same call repeats for sets 2 to 4 below.
    ''' </summary>
    Private Sub CBtiming1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBtiming1.SelectedIndexChanged

        mInterface.timing_interface(HSBtiming1, lbltiming1, CBtiming1, HSBamount1, Me.lblamount1, CBamount1)


    End Sub

    Private Sub CBamount1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBamount1.SelectedIndexChanged

        mInterface.amount_interface(HSBamount1, lblamount1, CBamount1)


    End Sub

    Private Sub CBtiming2_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBtiming2.SelectedIndexChanged

        mInterface.timing_interface(HSBtiming2, lbltiming2, CBtiming2, HSBamount2, Me.lblamount2, CBamount2)


    End Sub

    Private Sub CBamount2_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBamount2.SelectedIndexChanged

        mInterface.amount_interface(HSBamount2, lblamount2, CBamount2)


    End Sub

    Private Sub CBtiming3_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBtiming3.SelectedIndexChanged

        mInterface.timing_interface(HSBtiming3, lbltiming3, CBtiming3, HSBamount3, Me.lblamount3, CBamount3)


    End Sub

    Private Sub CBamount3_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBamount3.SelectedIndexChanged

        mInterface.amount_interface(HSBamount3, lblamount3, CBamount3)


    End Sub

    Private Sub CBtiming4_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBtiming4.SelectedIndexChanged

        mInterface.timing_interface(HSBtiming4, lbltiming4, CBtiming4, HSBamount4, Me.lblamount4, CBamount4)


    End Sub

    Private Sub CBamount4_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBamount4.SelectedIndexChanged

        mInterface.amount_interface(HSBamount4, lblamount4, CBamount4)


    End Sub

    ''' <summary>
    ''' Mode 1 runs the water balance with automatic irrigation scheduling; mode 2 uses the manually
    ''' entered regime.
    ''' </summary>
    Private Sub Btn_run_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_run.Click
        If chk_auto_irr.Checked = True Then
            RunWater_balance(1)

        Else
            'No automatic irrigation scheduling tool will be used
            RunWater_balance(2)
        End If


    End Sub

    ''' <summary>
    ''' The scroll bar holds the density times 100; for example, 135 shows as 1.35. Button2_Click
    ''' later reads this label as the bulk density Pti.
    ''' </summary>
    Private Sub HSBdensity_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBdensity.Scroll
        lbldensity.Text = HSBdensity.Value / 100
    End Sub


    ''' <summary>
    ''' For each DGquality row, computes the soil concentration and the ingested dose. It then gets
    ''' infection probabilities from an exponential model for the three pathogens in DGpathogen_Exp
    ''' and a beta-Poisson model for the eight in DGPathogen_BP. Results fill DG_risk columns 1 to
    ''' 11, and a per-pathogen summary is written into DG_summaryPath.
    ''' </summary>
    Public Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim C_p() As Single
        ' ReDim without Preserve drops earlier results. P_risk is indexed (pathogen 1..11, row
        ' 1..n), and index 0 is left unused.
        ReDim P_risk(11, DGquality.Rows.Count)
        Dim cons(DGquality.Rows.Count) As Object
        Dim row_conc As Double
        Dim TD_value As Single
        Dim Pti, rp, rt1, rt2, rt3, V_c As Single
        Dim path_num, N50, alpha As Single
        Try
            ' Text converts implicitly to Single, so empty or non-numeric input throws here. The
            ' handler then shows its message and stops before any grid is changed.
            V_c = Me.txtVC.Text
        Catch ex As Exception
            MessageBox.Show("Quantity of soil injested is missing")
            Exit Sub
        End Try
        Try
            Pti = Me.lbldensity.Text
        Catch ex As Exception
            MessageBox.Show("Soil bulk density value is missing")
            Exit Sub
        End Try
        Try
            rp = Me.lblmaxroot.Text
        Catch ex As Exception
            MessageBox.Show("Maximum root depth value is missing")
            Exit Sub
        End Try

        Try
            V_c = Me.txtVC.Text
        Catch ex As Exception
            MessageBox.Show("Ensure that number of pathogens / quantity of soil injected are inserted!")
            Exit Sub
        End Try

        Try
            ' The infectivity constants for the exponential model come from column 2 of the first
            ' three DGpathogen_Exp rows.
            rt1 = DGpathogen_Exp.Item(2, 0).Value
            rt2 = DGpathogen_Exp.Item(2, 1).Value
            rt3 = DGpathogen_Exp.Item(2, 2).Value
        Catch ex As Exception
            MessageBox.Show("Ensure the infectivity values for Giardia and Cryptosporidium are inserted!")
            Exit Sub
        End Try
        ' DG_risk is rebuilt from scratch with one row per DGquality row. Column 0 takes the plant
        ' name from DGplant, which needs at least as many rows.
        Me.DG_risk.Rows.Clear()
        For i = 1 To Me.DGquality.Rows.Count

            Me.DG_risk.Rows.Add()


            Me.DG_risk.Item(0, i - 1).Value = Me.DGplant.Item(0, i - 1).Value

            row_conc = Me.DGquality.Item(4, i - 1).Value 'in mg/L or g/m3
            ' For example, 2 mg/L with density 1.35 and root depth 0.5 gives 2/(1.35*0.5*1000) ≈
            ' 0.00296. If Pti or rp is 0, the Double division gives Infinity rather than throwing.
            cons(i) = row_conc / (Pti * rp * 1000)  ' 103 convert to g/m^2
            ReDim C_p(11)
            For j = 1 To 3
                path_num = DGpathogen_Exp.Item(1, j - 1).Value
                ' Dose is concentration times the pathogen count in column 1 times the ingested
                ' quantity V_c.
                TD_value = cons(i) * path_num * V_c
                Select Case j
                    Case 1
                        ' Exponential dose-response: r = 0.004 with a dose of 100 gives 1 - e^-0.4
                        ' ≈ 0.33.
                        C_p(1) = 1 - Math.Exp(-rt1 * TD_value)
                    Case 2
                        C_p(2) = 1 - Math.Exp(-rt2 * TD_value)
                    Case 3
                        C_p(3) = 1 - Math.Exp(-rt3 * TD_value)
                End Select
                P_risk(j, i) = C_p(j)

                ' Invariant "E1" formatting keeps one decimal in scientific form, so 0.3297
                ' displays as 3.3E-001 regardless of the user's culture.
                Me.DG_risk.Item(j, i - 1).Value = P_risk(j, i).ToString("E1", CultureInfo.InvariantCulture)
                ' The threshold comes from column 1 of the matching DG_summaryPath row. Only a
                ' strictly greater risk turns red; an equal one stays light blue.
                If P_risk(j, i) > CSng(DG_summaryPath.Item(1, j - 1).Value) Then
                    Me.DG_risk.Rows(i - 1).Cells(j).Style.BackColor = Color.Red
                Else
                    Me.DG_risk.Rows(i - 1).Cells(j).Style.BackColor = Color.LightBlue
                End If
            Next
            ' Beta-Poisson parameters are read from DGPathogen_BP rows 0 to 7: column 1 is the
            ' count, column 2 is N50 and column 3 is alpha.
            For j = 1 To 8
                N50 = DGPathogen_BP.Item(2, j - 1).Value
                alpha = DGPathogen_BP.Item(3, j - 1).Value
                path_num = DGPathogen_BP.Item(1, j - 1).Value
                TD_value = cons(i) * path_num * V_c

                ' Beta-Poisson with median dose N50: when the dose equals N50, the base is
                ' 2^(1/alpha), so the result is 1 - 2^-1 = 0.5 for any alpha.
                C_p(j + 3) = 1 - ((1 + (TD_value / N50) * ((2 ^ (1 / alpha)) - 1)) ^ (-alpha))

                P_risk(j + 3, i) = C_p(j + 3)

                ' These pathogens go into DG_risk columns 4 to 11 and use DG_summaryPath rows 3 to
                ' 10. The summary grid therefore lists the three exponential pathogens first, then
                ' the eight beta-Poisson ones.
                Me.DG_risk.Item(3 + j, i - 1).Value = P_risk(j + 3, i).ToString("E1", CultureInfo.InvariantCulture)

                If P_risk(j + 3, i) > CSng(DG_summaryPath.Item(1, j + 2).Value) Then

                    Me.DG_risk.Rows(i - 1).Cells(j + 3).Style.BackColor = Color.Red
                Else
                    Me.DG_risk.Rows(i - 1).Cells(j + 3).Style.BackColor = Color.LightBlue

                End If
            Next
        Next
        plot_risk()
        ' Commits any cell still being edited in the summary grid, so the thresholds compared
        ' below include what the user just typed.
        Me.DG_summaryPath.EndEdit()
        Dim max_risk(11), avg_risk(11), num_experm(11), perc_riskpath(11) As Single
        For i = 1 To 11
            Dim sum As Single = 0
            For j = 1 To DGquality.Rows.Count
                ' The first row seeds the maximum and resets the exceedance count for this
                ' pathogen.
                If j = 1 Then
                    max_risk(i) = P_risk(i, j)
                    num_experm(i) = 0
                End If
                If max_risk(i) < P_risk(i, j) Then max_risk(i) = P_risk(i, j)
                ' Counts rows whose risk is strictly above the pathogen's threshold in column 1,
                ' using the same rule as the red colouring.
                If P_risk(i, j) > Me.DG_summaryPath.Item(1, i - 1).Value Then num_experm(i) += 1

                sum += P_risk(i, j)
            Next
            ' With no DGquality rows, the inner loop never runs and this Single division gives
            ' NaN.
            avg_risk(i) = sum / DGquality.Rows.Count

            ' Share of rows over the threshold; for example, 3 of 12 rows gives 25.
            perc_riskpath(i) = num_experm(i) * 100 / DGquality.Rows.Count
            ' Summary layout: column 2 is the mean, column 3 the maximum, column 4 the exceedance
            ' count and column 5 the percentage, shown with two decimals by FormatNumber.
            Me.DG_summaryPath.Item(3, i - 1).Value = max_risk(i)
            Me.DG_summaryPath.Item(2, i - 1).Value = avg_risk(i)

            Me.DG_summaryPath.Item(4, i - 1).Value = num_experm(i)

            Me.DG_summaryPath.Item(5, i - 1).Value = FormatNumber(perc_riskpath(i), 2)

        Next

    End Sub

    ''' <summary>
    ''' Routes typing in the beta-Poisson parameter cells through TextBox_KeyPress, with the same
    ''' remove-then-add step so the reused editor never gets the handler twice.
    ''' </summary>
    Private Sub DGPathogen_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DGPathogen_BP.EditingControlShowing
        If Me.DGPathogen_BP.CurrentCell.ColumnIndex <= DGPathogen_BP.Columns.Count And Not e.Control Is Nothing Then
            Dim tb As TextBox = CType(e.Control, TextBox)
            RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress
            AddHandler tb.KeyPress, AddressOf TextBox_KeyPress
        End If
    End Sub

End Class
