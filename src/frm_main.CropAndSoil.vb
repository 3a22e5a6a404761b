' Code behind the main form's crop and soil pages. At load it fills three typed dataset tables,
' puts fixed rows into three pathogen grids, and sets a group of sliders and their labels. When a
' crop is picked, the Crops table is read from Wasim.mdb in the application folder and each growth
' stage becomes a day-of-year slider. Each stage label then shows a date and a count of days after
' planting. Edit writes the slider and label state back to the crop's row and Delete removes the
' row, each through a fresh connection, a filled DataSet and an OleDbCommandBuilder.
' update_HSBdate parses lblplantdate.Text, so the planting label must be current before any stage
' label is computed.
Imports System.Data.OleDb
Partial Public Class frm_main
    Inherits Form

    ''' <summary>
    ''' Runs once when the form loads. It reads the database through the typed table adapters, then
    ''' fills controls with fixed values without touching the database again.
    ''' </summary>
    Private Sub frm_main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each adapter fills its matching table in WasimDataSet. These three calls are the only
        ' database reads in this handler.
        Me.IrrigationTableAdapter.Fill(Me.WasimDataSet.Irrigation)
        Me.SoilsTableAdapter.Fill(Me.WasimDataSet.Soils)
        Me.CropsTableAdapter.Fill(Me.WasimDataSet.Crops)
        ' Each slider and its label get the same start value. The label is set directly because
        ' setting ScrollBar.Value from code does not raise Scroll, so no handler would update it.
        HSB_Day.Value = 1
        lblday.Text = 1

        HSB_month.Value = 2
        lblmonth.Text = 2

        HSB_Year.Value = 3
        lblyear.Text = 3

        HSB_Tmin.Value = 4
        lbltmin.Text = 4

        HSB_Tmax.Value = 5
        lbltmax.Text = 5

        HSB_rain.Value = 6
        lblrain.Text = 6

        ' Mono sizes a ToolStripTextBox to its text, so an empty latitude box would be 0 pixels wide.
        Lat_txt.TextBox.MinimumSize = New Size(50, 0)




        '''''''''' update DGPathogen_BP

        Me.DGPathogen_BP.Rows.Clear()

        ' Rows.Clear above leaves the grid empty, so each Rows.Add appends row indx - 1, which the
        ' Item calls then fill. The result is eight rows of a name and three fixed numbers.
        For indx As Integer = 1 To 8
            Me.DGPathogen_BP.Rows.Add()
            Select Case indx
                Case 1
                    Me.DGPathogen_BP.Item(0, indx - 1).Value = "Salmonella"
                    Me.DGPathogen_BP.Item(1, indx - 1).Value = 0.00005
                    Me.DGPathogen_BP.Item(2, indx - 1).Value = 23600
                    Me.DGPathogen_BP.Item(3, indx - 1).Value = 0.313
                Case 2
                    Me.DGPathogen_BP.Item(0, indx - 1).Value = "Shigella"
                    Me.DGPathogen_BP.Item(1, indx - 1).Value = 0.00005
                    Me.DGPathogen_BP.Item(2, indx - 1).Value = 1480
                    Me.DGPathogen_BP.Item(3, indx - 1).Value = 0.265
                Case 3
                    Me.DGPathogen_BP.Item(0, indx - 1).Value = "Campylobacter"
                    Me.DGPathogen_BP.Item(1, indx - 1).Value = 0.66
                    Me.DGPathogen_BP.Item(2, indx - 1).Value = 8900
                    Me.DGPathogen_BP.Item(3, indx - 1).Value = 0.144
                Case 4
                    Me.DGPathogen_BP.Item(0, indx - 1).Value = "Rotavirus"
                    Me.DGPathogen_BP.Item(1, indx - 1).Value = 0.00005
                    Me.DGPathogen_BP.Item(2, indx - 1).Value = 6.17
                    Me.DGPathogen_BP.Item(3, indx - 1).Value = 0.253
                Case 5
                    Me.DGPathogen_BP.Item(0, indx - 1).Value = "Ecoli O157:H7"
                    Me.DGPathogen_BP.Item(1, indx - 1).Value = 0.08
                    Me.DGPathogen_BP.Item(2, indx - 1).Value = 1120
                    Me.DGPathogen_BP.Item(3, indx - 1).Value = 0.2099
                Case 6
                    Me.DGPathogen_BP.Item(0, indx - 1).Value = "Salmonella Typhi"
                    Me.DGPathogen_BP.Item(1, indx - 1).Value = 0.00005
                    Me.DGPathogen_BP.Item(2, indx - 1).Value = 1110000
                    Me.DGPathogen_BP.Item(3, indx - 1).Value = 0.175

                Case 7
                    Me.DGPathogen_BP.Item(0, indx - 1).Value = "Salmonella anatum"
                    Me.DGPathogen_BP.Item(1, indx - 1).Value = 0.00005
                    Me.DGPathogen_BP.Item(2, indx - 1).Value = 37100
                    Me.DGPathogen_BP.Item(3, indx - 1).Value = 0.318

                Case 8
                    Me.DGPathogen_BP.Item(0, indx - 1).Value = "Salmonella meleagridis"
                    Me.DGPathogen_BP.Item(1, indx - 1).Value = 0.00005
                    Me.DGPathogen_BP.Item(2, indx - 1).Value = 16800
                    Me.DGPathogen_BP.Item(3, indx - 1).Value = 0.389
            End Select
        Next

        ''' update DGpathogen_Exp 
        Me.DGpathogen_Exp.Rows.Clear()
        ' The same pattern as the loop above, giving three rows of a name and two fixed numbers.
        For indx As Integer = 1 To 3
            Me.DGpathogen_Exp.Rows.Add()
            Select Case indx
                Case 1
                    Me.DGpathogen_Exp.Item(0, indx - 1).Value = "Salmonella serotype newport"
                    Me.DGpathogen_Exp.Item(1, indx - 1).Value = 0.00005
                    Me.DGpathogen_Exp.Item(2, indx - 1).Value = 3.97E-06
                Case 2
                    Me.DGpathogen_Exp.Item(0, indx - 1).Value = "Cryptosporidium "
                    Me.DGpathogen_Exp.Item(1, indx - 1).Value = 0.000001
                    Me.DGpathogen_Exp.Item(2, indx - 1).Value = 0.0042
                Case 3
                    Me.DGpathogen_Exp.Item(0, indx - 1).Value = "Giardia "
                    Me.DGpathogen_Exp.Item(1, indx - 1).Value = 0.000001
                    Me.DGpathogen_Exp.Item(2, indx - 1).Value = 0.0199
            End Select
        Next


        ''' update DGPathogen_summary 
        Dim path_name As String
        ' Declared outside the loop and reassigned in every case 1 to 11, so no value from an
        ' earlier row carries into a later one.
        Dim path_conc As Single
        Me.DG_summaryPath.Rows.Clear()
        ' Eleven summary rows list the three names from DGpathogen_Exp first, then the eight from
        ' DGPathogen_BP, in the same order as those grids.
        For indx As Integer = 1 To 11
            Me.DG_summaryPath.Rows.Add()
            Select Case indx
                Case 1
                    path_name = "Sal.serotype newport"
                    path_conc = 0.00005
                Case 2
                    path_name = "Cryptosporidium"
                    path_conc = 0.000001
                Case 3
                    path_name = "Giardia"
                    path_conc = 0.000001
                Case 4
                    path_name = "Salmonella" 'P1
                    path_conc = 0.00005
                Case 5
                    path_name = "Schigella" 'p2
                    path_conc = 0.00005
                Case 6
                    path_name = "Campylobacter" 'P3
                    path_conc = 0.031 'gramperdm
                Case 7
                    path_name = "Rotavirus" 'P4
                    path_conc = 0.00005
                Case 8
                    path_name = "Ecoli O157:H7" 'P5
                    path_conc = 0.08 'gramperdm
                Case 9
                    path_name = "Salmonella Typhi" 'p6
                    path_conc = 0.00005
                Case 10
                    path_name = "Salmonella anatum" 'p7
                    path_conc = 0.00005 'gram/day
                Case 11
                    path_name = "Salmonella meleagridis" 'p8
                    path_conc = 0.00005 'gramperdm
            End Select
            ' Written once after the Select, so each case only has to choose the two values.
            Me.DG_summaryPath.Item(0, indx - 1).Value = path_name
            Me.DG_summaryPath.Item(1, indx - 1).Value = path_conc
        Next

    End Sub


    Private Sub CropsBindingSource_CurrentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Rereads the whole Crops table on every selection and copies the row whose first column
    ''' equals CBCrop.Text onto the sliders. Column 1 is the planting day, columns 2 to 7 are stage
    ''' lengths, and columns 8 to 12 are scaled values. Assigning a ScrollBar a Value outside its
    ''' Minimum to Maximum range throws, and nothing here catches it, so stored values must fit the
    ''' sliders.
    ''' </summary>
    Private Sub CBCrop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBCrop.SelectedIndexChanged
        Dim con As New OleDbConnection
        Dim ds As New DataSet
        Dim da As OleDbDataAdapter
        Dim strfasel1 As String
        Dim strfasel2 As String
        strfasel1 = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
        strfasel2 = "Data Source=" & Application.StartupPath & "\Wasim.mdb"
        con.ConnectionString = strfasel1 & strfasel2
        ' The connection is closed right after Fill. All later work uses the in-memory copy in ds.
        con.Open()

        Dim i_isRecordexist As Integer

        Dim Sql As String = "select * FROM Crops"
        da = New OleDbDataAdapter(Sql, con)
        da.Fill(ds, "Crop table")
        con.Close()
        i_isRecordexist = -1
        Dim dummy As Integer
        ' There is no Exit For, so if two rows share a name, each match is applied in turn and the
        ' last one's values remain.
        For index As Integer = 0 To ds.Tables("Crop table").Rows.Count - 1
            If (ds.Tables("Crop table").Rows(index).Item(0) = CBCrop.Text) Then
                ' The planting slider and label are set first. Every stage formula below uses
                ' HSBplantdate.Value, and update_HSBdate parses lblplantdate.Text.
                Me.HSBplantdate.Value = ds.Tables("Crop table").Rows(index).Item(1)
                lblplantdate.Text = update_HSBplantdate(HSBplantdate.Value)

                ' Holds indexes 0 to 2. update_HSBdate fills index 1 with the date text and index
                ' 2 with the day count, and each stage below overwrites both.
                Dim str3(2) As String

                ' ''''''''''''''  update HSBharvest
                dummy = ds.Tables("Crop table").Rows(index).Item(2) + HSBplantdate.Value - 1

                ' Columns 2 to 7 hold days after planting, with the planting day counted as day 1.
                ' For example, planting day 100 and 30 days gives slider day 129. Past day 365 the
                ' stage wraps into the next year: planting day 300 and 100 days gives day 100 -
                ' (365 - 300) - 1 = 34. update_HSBdate and Edit_btn_Click turn 34 back into 100, so
                ' all three formulas must be changed together.
                If dummy > 365 Then
                    HSBharvest.Value = ds.Tables("Crop table").Rows(index).Item(2) - (365 - HSBplantdate.Value) - 1
                Else
                    HSBharvest.Value = dummy
                End If


                ' Arrays are reference types, so update_HSBdate writes str3 in place even though
                ' it is passed ByVal. The function's return value is not used.
                update_HSBdate(HSBharvest.Value, str3)
                LBLHarvest.Text = str3(1)
                LBLharvest_DAP.Text = str3(2)

                ' ''''''''''''''  update HSBemergencedate
                dummy = ds.Tables("Crop table").Rows(index).Item(3) + HSBplantdate.Value - 1

                ' Same wrap as harvest, applied to column 3 (emergence).
                If dummy > 365 Then
                    HSBemergencedate.Value = ds.Tables("Crop table").Rows(index).Item(3) - (365 - HSBplantdate.Value) - 1
                Else
                    HSBemergencedate.Value = dummy
                End If


                update_HSBdate(HSBemergencedate.Value, str3)
                LBLEmergencedate.Text = str3(1)
                lblemergencedate_DAP.Text = str3(2)


                ' ''''''''''''''  update HSB20Cover
                dummy = ds.Tables("Crop table").Rows(index).Item(4) + HSBplantdate.Value - 1

                ' Same wrap, applied to column 4.
                If dummy > 365 Then
                    HSB20Cover.Value = ds.Tables("Crop table").Rows(index).Item(4) - (365 - HSBplantdate.Value) - 1
                Else
                    HSB20Cover.Value = dummy
                End If


                update_HSBdate(HSB20Cover.Value, str3)
                lbl20cover.Text = str3(1)
                lbl20cover_DAP.Text = str3(2)

                ' ''''''''''''''  update full cover
                dummy = ds.Tables("Crop table").Rows(index).Item(5) + HSBplantdate.Value - 1

                ' Same wrap, applied to column 5.
                If dummy > 365 Then
                    HSBfullcover.Value = ds.Tables("Crop table").Rows(index).Item(5) - (365 - HSBplantdate.Value) - 1
                Else
                    HSBfullcover.Value = dummy
                End If


                update_HSBdate(HSBfullcover.Value, str3)
                lblfullcover.Text = str3(1)
                lblfullcover_DAP.Text = str3(2)

                ' ''''''''''''''  update maturity
                dummy = ds.Tables("Crop table").Rows(index).Item(6) + HSBplantdate.Value - 1

                ' Same wrap, applied to column 6.
                If dummy > 365 Then
                    HSBmaturity.Value = ds.Tables("Crop table").Rows(index).Item(6) - (365 - HSBplantdate.Value) - 1
                Else
                    HSBmaturity.Value = dummy
                End If

                update_HSBdate(HSBmaturity.Value, str3)
                LBLmaturity.Text = str3(1)
                lblmaturity_DAP.Text = str3(2)

                ' ''''''''''''''  update root
                dummy = ds.Tables("Crop table").Rows(index).Item(7) + HSBplantdate.Value - 1

                ' Same wrap, applied to column 7.
                If dummy > 365 Then
                    HSBrootdate.Value = ds.Tables("Crop table").Rows(index).Item(7) - (365 - HSBplantdate.Value) - 1
                Else
                    HSBrootdate.Value = dummy
                End If

                update_HSBdate(HSBrootdate.Value, str3)
                LBLrootdate.Text = str3(1)
                LBLrootdate_DAP.Text = str3(2)

                ' ''''''''''''''  update plntdepth
                HSBplntdepth.Value = ds.Tables("Crop table").Rows(index).Item(8) * 100
                ' Column 8 is stored as a decimal and the slider holds it times 100. For example,
                ' 0.05 becomes slider 5 and label 0.05. Edit saves the label back, so the round
                ' trip keeps two decimals.
                lblplantdepth.Text = HSBplntdepth.Value / 100

                ' ''''''''''''''  update maxroot
                HSBmaxroot.Value = ds.Tables("Crop table").Rows(index).Item(9) * 10
                ' Column 9 uses a factor of 10. For example, 1.5 gives slider 15 and label 1.5.
                lblmaxroot.Text = HSBmaxroot.Value / 10

                ' ''''''''''''''  update maxcover
                HSBmaxcover.Value = ds.Tables("Crop table").Rows(index).Item(10)
                ' Column 10 goes to the slider and label unscaled.
                lblmaxcover.Text = HSBmaxcover.Value

                ' ''''''''''''''  update kc
                HSBKc.Value = ds.Tables("Crop table").Rows(index).Item(11)
                ' Column 11 is already in slider units, and only the label is divided. For
                ' example, 115 shows as 1.15. Edit saves HSBKc.Value, not the label, so the stored
                ' form stays the same.
                lblkc.Text = HSBKc.Value / 100

                ' ''''''''''''''  update pfraction
                HSBPfraction.Value = ds.Tables("Crop table").Rows(index).Item(12) * 100
                ' Column 12 uses a factor of 100, the same as plant depth. For example, 0.5 gives
                ' slider 50 and label 0.5.
                LblPFraction.Text = HSBPfraction.Value / 100


            End If

        Next

    End Sub

    ''' <summary>
    ''' Turns a day of the year into day and abbreviated month text, counting from 1 January of the
    ''' current year. For example, day 32 gives 01/Feb. Because the current year is used, from day
    ''' 60 on the result in a leap year is one day earlier than in other years.
    ''' </summary>
    Function update_HSBplantdate(ByVal dayofyear As Integer) As String
        Dim m_currdate As Date = New Date(Date.Today.Year, 1, 1)
        Dim m_futuredate As Date
        '' covert the inter day to  date string
        m_futuredate = m_currdate.AddDays(dayofyear - 1)
        Dim dayasstring As String
        dayasstring = m_futuredate.ToString("dd/MMM")
        Return dayasstring
    End Function
    ''' <summary>
    ''' Fills str(1) with the stage's date text and str(2) with its day count after planting, with
    ''' the planting day counted as day 1, and also returns str(2). For example, planting day 100
    ''' and stage day 129 give a DateDiff of 28 and a count of 29, which is the 29 days that
    ''' produced 129 in CBCrop_SelectedIndexChanged.
    ''' </summary>
    Function update_HSBdate(ByVal dayofyear As Integer, ByVal str() As String)
        Dim m_currdate As Date = New Date(Date.Today.Year, 1, 1)
        Dim m_futuredate As Date
        ''' covert the inter day to  date string
        m_futuredate = m_currdate.AddDays(dayofyear - 1)

        str(1) = m_futuredate.ToString("dd/MMM")
        ' Both dates are parsed back from dd/MMM text. With no year in the text, CDate supplies
        ' the current year, so both fall in the same year and a stage in the next year comes out
        ' negative.
        Dim plantingdate As Date = CDate(lblplantdate.Text)
        Dim harvestdate As Date = CDate(str(1))

        ' DateDiff returns a number that is stored as text. The comparison and additions below
        ' convert it back through late-bound conversion.
        str(2) = DateDiff(DateInterval.Day, plantingdate, harvestdate)
        ' A negative difference means the stage falls in the following year. For example, day 35
        ' against planting day 300 gives -265, then 365 - 265 + 1 = 101. Either way 1 is added so
        ' the planting day counts as day 1.
        If (str(2) < 0) Then
            str(2) = 365 + str(2) + 1
        Else
            str(2) = str(2) + 1
        End If


        Return str(2)
    End Function
    ''' <summary>
    ''' Shows the default FrmAddsoil instance with crop captions. Btnaddnew_Click opens the same
    ''' form with soil captions.
    ''' </summary>
    Private Sub New_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles New_btn.Click
        FrmAddsoil.Show()
        FrmAddsoil.Label5.Text = "Crop type"
        FrmAddsoil.Text = "Add New Crop"

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then reloads Crops and marks the first row whose name equals
    ''' CBCrop.Text as deleted. Update then sends that deletion to the database. If no row matches,
    ''' Update has nothing to send but the success message still appears.
    ''' </summary>
    Private Sub Delete_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Delete_btn.Click


        Dim response As Integer

        Try
            ' MessageBox.Show returns a DialogResult. MsgBoxResult gives Yes and No the same
            ' underlying values, so comparing through the Integer picks the right branch.
            response = MessageBox.Show("Are you sure you want to delete " & CBCrop.Text & " ?", "caption", MessageBoxButtons.YesNo)
            If response = MsgBoxResult.No Then
                Exit Sub
            End If
            If response = MsgBoxResult.Yes Then

                Dim ConnCrop As New OleDbConnection
                Dim adapCrop As OleDbDataAdapter
                Dim str1 As String
                Dim dsCrop As New DataSet
                Dim str2 As String
                Dim i_isRecordexist As Integer
                Dim sqlCrop As String
                str1 = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
                str2 = "Data Source=" & Application.StartupPath & "\Wasim.mdb"
                ConnCrop.ConnectionString = str1 & str2
                ConnCrop.Open()
                sqlCrop = "select * FROM Crops"
                adapCrop = New OleDbDataAdapter(sqlCrop, ConnCrop)
                ' Finally closes the connection even when Fill throws. The exception then reaches
                ' the outer Catch.
                Try
                    adapCrop.Fill(dsCrop, "Crop table")
                Finally
                    ConnCrop.Close()
                End Try

                i_isRecordexist = dsCrop.Tables("Crop table").Rows.Count

                For m_indx As Integer = 0 To dsCrop.Tables("Crop table").Rows.Count - 1

                    If (dsCrop.Tables("Crop table").Rows(m_indx).Item(0) = CBCrop.Text) Then
                        dsCrop.Tables("Crop table").Rows(m_indx).Delete()
                        Exit For

                    End If
                Next
                ' The command builder generates the DELETE from the SELECT. This needs a primary
                ' key or unique column in Crops, otherwise Update throws and the generic error is
                ' shown.
                Dim cmdb As New OleDbCommandBuilder(adapCrop)
                adapCrop.Update(dsCrop, "Crop table")
                ' Update accepts the changes, which drops the deleted row from this table. The
                ' combo box is then bound to this local table, so the removed crop no longer
                ' appears.
                CBCrop.DataSource = dsCrop.Tables("Crop table")
                MessageBox.Show("Crop record has been removed from the Database")

            End If
        Catch ex As Exception
            ' Every failure, whether a missing file, an open error or an Update error, ends in
            ' this one message, and ex is not shown.
            MessageBox.Show("Unexpected error has occured", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Same read and match as Delete, but the matching row is overwritten from the form's state.
    ''' Column 1 comes from the planting slider, column 2 is worked out again from two sliders,
    ''' columns 3 to 7 come from the _DAP label texts, and columns 8 to 12 come from labels or the
    ''' Kc slider.
    ''' </summary>
    Private Sub Edit_btn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Edit_btn.Click
        Dim response As Integer
        Try
            response = MessageBox.Show("Are you sure you want to change " & CBCrop.Text & " ?", "caption", MessageBoxButtons.YesNo)
            If response = MsgBoxResult.No Then
                Exit Sub
            End If
            If response = MsgBoxResult.Yes Then

                Dim ConnCrop As New OleDbConnection
                Dim adapCrop As OleDbDataAdapter
                Dim str1 As String
                Dim dsCrop As New DataSet
                Dim str2 As String
                Dim i_isRecordexist As Integer
                Dim sqlCrop As String
                str1 = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
                str2 = "Data Source=" & Application.StartupPath & "\Wasim.mdb"
                ConnCrop.ConnectionString = str1 & str2
                ConnCrop.Open()
                sqlCrop = "select * FROM Crops"
                adapCrop = New OleDbDataAdapter(sqlCrop, ConnCrop)
                Try
                    adapCrop.Fill(dsCrop, "Crop table")
                Finally
                    ConnCrop.Close()
                End Try

                ''''''''''''''''''''''''''''''    Save newly changed record 

                i_isRecordexist = dsCrop.Tables("Crop table").Rows.Count

                For m_indx As Integer = 0 To dsCrop.Tables("Crop table").Rows.Count - 1

                    If (dsCrop.Tables("Crop table").Rows(m_indx).Item(0) = CBCrop.Text) Then

                        ' Planting day is saved as the slider's day of the year, which
                        ' CBCrop_SelectedIndexChanged reads straight back into HSBplantdate.
                        dsCrop.Tables("Crop table").Rows(m_indx).Item(1) = HSBplantdate.Value
                        ' Inverse of the wrap used when loading. For example, planting day 300 and
                        ' harvest day 34 gives 365 - 300 + 34 + 1 = 100 days.
                        If HSBplantdate.Value > HSBharvest.Value Then
                            dsCrop.Tables("Crop table").Rows(m_indx).Item(2) = 365 - HSBplantdate.Value + HSBharvest.Value + 1
                        Else
                            dsCrop.Tables("Crop table").Rows(m_indx).Item(2) = (HSBharvest.Value - HSBplantdate.Value) + 1
                        End If
                        ' The _DAP labels already hold days after planting as text, and the
                        ' DataRow converts them to the column type. Text that does not convert
                        ' throws and ends in the Catch.
                        dsCrop.Tables("Crop table").Rows(m_indx).Item(3) = lblemergencedate_DAP.Text
                        dsCrop.Tables("Crop table").Rows(m_indx).Item(4) = lbl20cover_DAP.Text
                        dsCrop.Tables("Crop table").Rows(m_indx).Item(5) = lblfullcover_DAP.Text
                        dsCrop.Tables("Crop table").Rows(m_indx).Item(6) = lblmaturity_DAP.Text
                        dsCrop.Tables("Crop table").Rows(m_indx).Item(7) = LBLrootdate_DAP.Text

                        ' FormatNumber returns text rounded to two decimals, matching the
                        ' hundredths step of the plant depth slider.
                        dsCrop.Tables("Crop table").Rows(m_indx).Item(8) = FormatNumber(lblplantdepth.Text, 2)
                        dsCrop.Tables("Crop table").Rows(m_indx).Item(9) = FormatNumber(lblmaxroot.Text, 2)
                        dsCrop.Tables("Crop table").Rows(m_indx).Item(10) = lblmaxcover.Text
                        ' The raw slider integer is saved, not the divided label, which matches
                        ' how column 11 is loaded.
                        dsCrop.Tables("Crop table").Rows(m_indx).Item(11) = HSBKc.Value
                        dsCrop.Tables("Crop table").Rows(m_indx).Item(12) = LblPFraction.Text

                        Exit For

                    End If
                Next

                ' The builder generates the UPDATE from the SELECT, under the same key requirement
                ' as Delete.
                Dim cmdb As New OleDbCommandBuilder(adapCrop)
                adapCrop.Update(dsCrop, "Crop table")

                MessageBox.Show("Record has been smodified")
            End If

        Catch ex As Exception
            MessageBox.Show("Unexpected error has occured", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Only the planting label changes here. The stage sliders, their date labels and their _DAP
    ''' counts keep their values until each stage slider scrolls or a crop is chosen again.
    ''' </summary>
    Private Sub HSBplantdate_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBplantdate.Scroll
        lblplantdate.Text = update_HSBplantdate(HSBplantdate.Value)
    End Sub

    ''' <summary>
    ''' Recomputes the emergence date and day count against the current planting label, the same as
    ''' the stage code in CBCrop_SelectedIndexChanged.
    ''' </summary>
    Private Sub HSBemergencedate_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBemergencedate.Scroll
        Dim str3(2) As String
        update_HSBdate(HSBemergencedate.Value, str3)
        LBLEmergencedate.Text = str3(1)
        lblemergencedate_DAP.Text = str3(2)
    End Sub


    ''' <summary>
    ''' Same pattern for the 20 cover stage.
    ''' </summary>
    Private Sub HSB20Cover_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSB20Cover.Scroll
        Dim str3(2) As String
        update_HSBdate(HSB20Cover.Value, str3)
        lbl20cover.Text = str3(1)
        lbl20cover_DAP.Text = str3(2)
    End Sub

    ''' <summary>
    ''' Same pattern for the full cover stage.
    ''' </summary>
    Private Sub HSBfullcover_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBfullcover.Scroll
        Dim str3(2) As String
        update_HSBdate(HSBfullcover.Value, str3)
        lblfullcover.Text = str3(1)
        lblfullcover_DAP.Text = str3(2)
    End Sub

    ''' <summary>
    ''' Same pattern for the maturity stage.
    ''' </summary>
    Private Sub HSBmaturity_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBmaturity.Scroll
        Dim str3(2) As String
        update_HSBdate(HSBmaturity.Value, str3)
        LBLmaturity.Text = str3(1)
        lblmaturity_DAP.Text = str3(2)
    End Sub

    ''' <summary>
    ''' Edit_btn_Click does not read LBLharvest_DAP and works the harvest length out from the two
    ''' sliders. This label is for display only.
    ''' </summary>
    Private Sub HSBharvest_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBharvest.Scroll
        Dim str3(2) As String
        update_HSBdate(HSBharvest.Value, str3)
        LBLHarvest.Text = str3(1)
        LBLharvest_DAP.Text = str3(2)
    End Sub

    ''' <summary>
    ''' Same pattern for the root stage.
    ''' </summary>
    Private Sub HSBrootdate_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBrootdate.Scroll
        Dim str3(2) As String
        update_HSBdate(HSBrootdate.Value, str3)
        LBLrootdate.Text = str3(1)
        LBLrootdate_DAP.Text = str3(2)
    End Sub
    ''' <summary>
    ''' Maximum cover is shown unscaled, as when loaded.
    ''' </summary>
    Private Sub HSBmaxcover_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBmaxcover.Scroll
        lblmaxcover.Text = HSBmaxcover.Value
    End Sub

    ''' <summary>
    ''' Divides by 100, the same scaling CBCrop_SelectedIndexChanged uses for lblkc.
    ''' </summary>
    Private Sub HSBKc_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBKc.Scroll
        lblkc.Text = HSBKc.Value / 100
    End Sub
    ''' <summary>
    ''' Divides by 100, the inverse of the factor of 100 applied to column 8.
    ''' </summary>
    Private Sub HSBplntdepth_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBplntdepth.Scroll
        lblplantdepth.Text = HSBplntdepth.Value / 100
    End Sub
    ''' <summary>
    ''' Divides by 10, the inverse of the factor of 10 applied to column 9.
    ''' </summary>
    Private Sub HSBmaxroot_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBmaxroot.Scroll
        lblmaxroot.Text = HSBmaxroot.Value / 10
    End Sub
    ''' <summary>
    ''' Divides by 100, the inverse of the factor of 100 applied to column 12.
    ''' </summary>
    Private Sub HSBPfraction_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBPfraction.Scroll
        LblPFraction.Text = HSBPfraction.Value / 100
    End Sub
    ''' <summary>
    ''' Soil slider values are shown divided by 10. For example, 345 shows as 34.5.
    ''' </summary>
    Private Sub HsbSaturation_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HsbSaturation.Scroll
        LblSaturation.Text = HsbSaturation.Value / 10
    End Sub
    Private Sub HsbFC_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HsbFC.Scroll
        lblFC.Text = HsbFC.Value / 10
    End Sub
    Private Sub HSBPWP_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBPWP.Scroll
        lblPWP.Text = HSBPWP.Value / 10
    End Sub
    ''' <summary>
    ''' Divides by 100, a finer step than the other soil sliders.
    ''' </summary>
    Private Sub HSBDrainage_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBDrainage.Scroll
        lblDrainage.Text = HSBDrainage.Value / 100
    End Sub

    Private Sub HSBConductivity_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBConductivity.Scroll
        LBLConductivity.Text = HSBConductivity.Value / 10
    End Sub


    ''' <summary>
    ''' Curve number is shown unscaled.
    ''' </summary>
    Private Sub HSBCN_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBCN.Scroll
        LBLCN.Text = HSBCN.Value
    End Sub
    ''' <summary>
    ''' Opens the same form as New_btn_Click, with soil captions.
    ''' </summary>
    Private Sub Btnaddnew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnaddnew.Click
        FrmAddsoil.Show()
        FrmAddsoil.Label5.Text = "Soil type"
        FrmAddsoil.Text = "Add New soil"
    End Sub
    ''' <summary>
    ''' Same flow as Delete_btn_Click, applied to the Soils table and CBSoil.
    ''' </summary>
    Private Sub BtnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnDelete.Click
        Dim response As Integer

        Try
            response = MessageBox.Show("Are you sure you want to delete " & CBSoil.Text & " ?", "caption", MessageBoxButtons.YesNo)
            If response = MsgBoxResult.No Then
                Exit Sub
            End If
            If response = MsgBoxResult.Yes Then

                Dim ConnSoil As New OleDbConnection
                Dim adapSoil As OleDbDataAdapter
                Dim str1 As String
                Dim dssoil As New DataSet
                Dim str2 As String
                Dim i_isRecordexist As Integer
                Dim sqlsoil As String
                str1 = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
                str2 = "Data Source=" & Application.StartupPath & "\Wasim.mdb"
                ConnSoil.ConnectionString = str1 & str2
                ConnSoil.Open()
                sqlsoil = "select * FROM Soils"
                adapSoil = New OleDbDataAdapter(sqlsoil, ConnSoil)
                Try
                    adapSoil.Fill(dssoil, "Soil table")
                Finally
                    ConnSoil.Close()
                End Try

                i_isRecordexist = dssoil.Tables("Soil table").Rows.Count

                For m_indx As Integer = 0 To dssoil.Tables("Soil table").Rows.Count - 1

                    If (dssoil.Tables("Soil table").Rows(m_indx).Item(0) = CBSoil.Text) Then
                        dssoil.Tables("Soil table").Rows(m_indx).Delete()
                        Exit For

                    End If
                Next
                Dim cmdb As New OleDbCommandBuilder(adapSoil)
                adapSoil.Update(dssoil, "Soil table")
                ' The lookup by "soil table" still finds "Soil table", because DataTableCollection
                ' falls back to a case-insensitive match when there is exactly one candidate.
                CBSoil.DataSource = dssoil.Tables("soil table")
                MsgBox("Record has been removed from the Database", , )


            End If

        Catch ex As Exception
            MessageBox.Show("Unexpected error has occured", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
