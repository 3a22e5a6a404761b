' Draws daily pathogen infection-risk curves on the Zg_path ZedGraph control, fills the pathogen
' parameter grids with built-in values, and handles a few input and export events of the main
' form. plot_risk takes the season's year from the climate grid and the planting and harvest dates
' from their labels. It then reads one P_risk column per row of DGquality and adds a point list
' for each checked pathogen. Last, it adds the curves and limits the date axis to planting through
' harvest. Each handled pathogen checkbox calls plot_risk, which rebuilds the pane from scratch.
Imports ZedGraph


Partial Public Class frm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the whole pane on every call, which is why the curve list is cleared first, so
    ''' repeated redraws from the checkbox handlers don't stack duplicate curves. Any exception,
    ''' such as unparsable date text, an empty climate grid or a day index outside P_risk, ends in
    ''' the single message box below, and the pane may be left partly built.
    ''' </summary>
    Sub plot_risk()
        Try

            Dim d13, d23 As Date
            Dim Line1, Line2, Line3, Line4, Line5, Line6, Line7 As LineItem
            ' With As New on several names, VB creates a separate PointPairList for each variable.
            Dim List1, List2, List3, List4, List5, List6, List7 As New PointPairList()
            Dim myPane = Zg_path.GraphPane

            myPane.CurveList.Clear()
            myPane.YAxis.Title.Text = "Infection risk (pppd)"
            myPane.XAxis.Title.IsVisible = False
            myPane.Title.IsVisible = False

            List1.Clear()
            List2.Clear()
            List3.Clear()
            List4.Clear()
            List5.Clear()
            List6.Clear()
            List7.Clear()
            Dim P_risk1(11) As Double


            ' Only the year of this date is used; the cell must be in day/month/year form, or
            ' ParseExact throws.
            d13 = Date.ParseExact(DGClima(0, 0).Value, "d/M/yyyy", Nothing)
            ' These label-to-Date conversions are implicit and follow the current culture; this
            ' first pair is used only to compare the order of planting and harvest.
            d23 = lblplantdate.Text

            'fix the problem when ZedGraph does not show the x values , do not change this part
            Dim d33 As Date
            d33 = LBLHarvest.Text

            ' A harvest that falls before planting means the season crosses the new year. For
            ' example, with planting in October, harvest in March and climate year Y, planting
            ' gets Y and harvest gets Y + 1. Otherwise both get Y.
            If d33 < d23 Then

                d23 = lblplantdate.Text & "/" & d13.Year
                d33 = LBLHarvest.Text & "/" & d13.Year + 1
            Else

                d23 = lblplantdate.Text & "/" & d13.Year
                d33 = LBLHarvest.Text & "/" & d13.Year
            End If

            ' XDate turns each Date into the double that ZedGraph uses for date axes, and x23 and
            ' x_22 later become the visible x range.
            Dim Z33 As New XDate(d23)
            Dim x23 = CDbl(Z33)
            Dim Z34 As New XDate(d33)
            Dim x_22 = CDbl(Z34)


            Dim P_riskx As Single = 0
            Dim DAYs As Date

            ' One point per DGquality row; day t is planting plus t days, so the first point lands
            ' on the day after planting, and P_risk is read at column t.
            For t As Integer = 1 To DGquality.Rows.Count
                DAYs = d23.AddDays(t)


                Dim Y1 = New XDate(DAYs)
                Dim x1 = CDbl(Y1)


                Dim i As Integer
                For i = 1 To 7
                    ' Pathogen i reads P_risk at index i + 1, so slots 1 to 7 hold
                    ' Cryptosporidium, Giardia, Salmonella, Shigella, Campylobacter, Rotavirus and
                    ' E. coli, the order of DG_risk; slots 0 and 8 to 11 stay unused.
                    P_risk1(i) = P_risk(i + 1, t)


                Next
                ' Point lists are filled only for checked pathogens; the same checkbox states are
                ' read again below when the curves are created, so every filled list gets a curve.
                If Chk_Giardia.Checked Then
                    List1.Add(x1, P_risk1(2))

                End If
                If Chk_crypt.Checked Then
                    List2.Add(x1, P_risk1(1))

                End If
                If chk_salm.Checked Then
                    List3.Add(x1, P_risk1(3))


                End If
                If Chk_Shigella.Checked Then
                    List4.Add(x1, P_risk1(4))

                End If
                If chk_Camp.Checked Then
                    List5.Add(x1, P_risk1(5))

                End If
                If chk_rotavirus.Checked Then
                    List6.Add(x1, P_risk1(6))

                End If
                If Chk_Ecolii.Checked Then
                    List7.Add(x1, P_risk1(7))

                End If
            Next
            ' Each checked pathogen gets a 3-pixel line; Salmonella and Shigella share green and
            ' differ only by Shigella's dotted style.
            If Chk_Giardia.Checked Then
                Line1 = myPane.AddCurve("Giardia", List1, Color.Blue, SymbolType.Default)
                Line1.Line.Width = 3

            End If

            If Chk_crypt.Checked Then

                Line2 = myPane.AddCurve("Cryptosporidium", List2, Color.Red, SymbolType.Default)
                Line2.Line.Width = 3

            End If

            If chk_salm.Checked Then

                Line3 = myPane.AddCurve("Salmonella", List3, Color.Green, SymbolType.Default)
                Line3.Line.Width = 3
            End If

            If Chk_Shigella.Checked Then

                Line4 = myPane.AddCurve("Schigella", List4, Color.Green, SymbolType.Default)
                Line4.Line.Width = 3
                Line4.Line.Style = Drawing2D.DashStyle.Dot
            End If

            If chk_Camp.Checked Then

                Line5 = myPane.AddCurve("Campylobacter", List5, Color.Violet, SymbolType.Default)
                Line5.Line.Width = 3
                Line5.Line.Style = Drawing2D.DashStyle.Dash
            End If

            If chk_rotavirus.Checked Then

                Line6 = myPane.AddCurve("Rotavirus", List6, Color.YellowGreen, SymbolType.Default)
                Line6.Line.Width = 3
                Line6.Line.Style = Drawing2D.DashStyle.Dash
            End If

            If Chk_Ecolii.Checked Then

                Line7 = myPane.AddCurve("Ecoli O157:H7", List7, Color.Black, SymbolType.Default)
                Line7.Line.Width = 3
                Line7.Line.Style = Drawing2D.DashStyle.Dash
            End If

            'this part limits the plotting screen to actual date (x axes)
            myPane.XAxis.Scale.Min = x23

            ' Points dated after harvest, when DGquality has more rows than season days, fall
            ' outside this range.
            myPane.XAxis.Scale.Max = x_22

            myPane.YAxis.Scale.MaxAuto = True

            ' Makes the axis label the XDate doubles as calendar dates instead of raw numbers.
            myPane.XAxis.Type = AxisType.Date
            myPane.XAxis.MinorGrid.IsVisible = True

            myPane.IsFontsScaled = True

            Zg_path.IsShowContextMenu = True

            ' Zoom and scrolling work horizontally only, so the y range stays on its automatic
            ' scale.
            Zg_path.IsEnableHEdit = False
            Zg_path.IsEnableZoom = True
            Zg_path.IsShowHScrollBar = True
            Zg_path.IsShowVScrollBar = False
            Zg_path.IsAutoScrollRange = True
            Zg_path.IsEnableVZoom = False
            Zg_path.IsShowPointValues = True

            ' Recomputes the automatic scales from the new curves and the fixed x range, which is
            ' why it comes after every curve and range is set.
            Zg_path.AxisChange()
        Catch ex As Exception
            MessageBox.Show("Error in plotting the pathogen risks!")
        End Try
    End Sub


    ''' <summary>
    ''' Redraws with the new selection.
    ''' </summary>
    Private Sub Chk_Giardia_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Giardia.CheckedChanged
        plot_risk()
    End Sub

    Private Sub Chk_crypt_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_crypt.CheckedChanged
        plot_risk()
    End Sub

    Private Sub chk_salm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_salm.CheckedChanged
        plot_risk()
    End Sub

    Private Sub Chk_Shigella_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Shigella.CheckedChanged
        plot_risk()
    End Sub

    Private Sub chk_cholera_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        plot_risk()
    End Sub

    Private Sub chk_Camp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_Camp.CheckedChanged
        plot_risk()
    End Sub

    Private Sub chk_rotavirus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_rotavirus.CheckedChanged
        plot_risk()
    End Sub

    ''' <summary>
    ''' Replaces both parameter grids with built-in rows. Because each grid is cleared first, row i
    ''' is at index i - 1 right after Rows.Add, which the Item calls rely on. DGPathogen_BP gets
    ''' eight rows of name plus three numbers, and DGpathogen_Exp gets three rows of name plus two
    ''' numbers.
    ''' </summary>
    Private Sub btn_default_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_default.Click

        ' Pathogen default datagrid
        DGPathogen_BP.Rows.Clear()
        Dim i As Integer
        For i = 1 To 8
            DGPathogen_BP.Rows.Add()
            Select Case i
                Case 1
                    DGPathogen_BP.Item(0, i - 1).Value = "Salmonella"
                    DGPathogen_BP.Item(1, i - 1).Value = 0.00005
                    DGPathogen_BP.Item(2, i - 1).Value = 23600
                    DGPathogen_BP.Item(3, i - 1).Value = 0.313
                Case 2
                    DGPathogen_BP.Item(0, i - 1).Value = "Shigella"
                    DGPathogen_BP.Item(1, i - 1).Value = 0.00005
                    DGPathogen_BP.Item(2, i - 1).Value = 1480
                    DGPathogen_BP.Item(3, i - 1).Value = 0.265
                Case 3
                    DGPathogen_BP.Item(0, i - 1).Value = "Campylobacter"
                    DGPathogen_BP.Item(1, i - 1).Value = 0.66
                    DGPathogen_BP.Item(2, i - 1).Value = 8900
                    DGPathogen_BP.Item(3, i - 1).Value = 0.144
                Case 4
                    DGPathogen_BP.Item(0, i - 1).Value = "Rotavirus"
                    DGPathogen_BP.Item(1, i - 1).Value = 0.00005
                    DGPathogen_BP.Item(2, i - 1).Value = 6.17
                    DGPathogen_BP.Item(3, i - 1).Value = 0.253
                Case 5
                    DGPathogen_BP.Item(0, i - 1).Value = "Ecoli O157:H7"
                    DGPathogen_BP.Item(1, i - 1).Value = 0.08
                    DGPathogen_BP.Item(2, i - 1).Value = 1120
                    DGPathogen_BP.Item(3, i - 1).Value = 0.2099
                Case 6
                    DGPathogen_BP.Item(0, i - 1).Value = "Salmonella Typhi"
                    DGPathogen_BP.Item(1, i - 1).Value = 0.00005
                    DGPathogen_BP.Item(2, i - 1).Value = 1110000
                    DGPathogen_BP.Item(3, i - 1).Value = 0.175
                Case 7
                    DGPathogen_BP.Item(0, i - 1).Value = "Salmonella anatum"
                    DGPathogen_BP.Item(1, i - 1).Value = 0.00005
                    DGPathogen_BP.Item(2, i - 1).Value = 37100
                    DGPathogen_BP.Item(3, i - 1).Value = 0.318
                Case 8
                    DGPathogen_BP.Item(0, i - 1).Value = "Salmonella meleagridis"
                    DGPathogen_BP.Item(1, i - 1).Value = 0.00005
                    DGPathogen_BP.Item(2, i - 1).Value = 16800
                    DGPathogen_BP.Item(3, i - 1).Value = 0.389
            End Select

        Next

        'default experimental data
        DGpathogen_Exp.Rows.Clear()
        ' Same clear-then-add pattern, with two numeric columns per row.
        For i = 1 To 3
            DGpathogen_Exp.Rows.Add()
            Select Case i
                Case 1
                    DGpathogen_Exp.Item(0, i - 1).Value = "Salmonella serotype newport"
                    DGpathogen_Exp.Item(1, i - 1).Value = 0.00005
                    DGpathogen_Exp.Item(2, i - 1).Value = 0.00000397
                Case 2
                    DGpathogen_Exp.Item(0, i - 1).Value = "Cryptosporidium "
                    DGpathogen_Exp.Item(1, i - 1).Value = 0.000001
                    DGpathogen_Exp.Item(2, i - 1).Value = 0.0042
                Case 3
                    DGpathogen_Exp.Item(0, i - 1).Value = "Giardia "
                    DGpathogen_Exp.Item(1, i - 1).Value = 0.000001
                    DGpathogen_Exp.Item(2, i - 1).Value = 0.0199
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Writes one value into column 1 of each of the first eleven DG_summaryPath rows. The grid
    ''' must already hold at least eleven rows, or the Item access throws, and nothing here catches
    ''' it. Rows 1, 3, 4, 5, 9, 10 and 11 share the same value.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        'summary of pathogen params
        Dim i As Integer
        Dim A As Single
        For i = 1 To 11
            Select Case i
                Case 1
                    A = 0.00075
                Case 2
                    A = 0.001768
                Case 3
                    A = 0.00075
                Case 4
                    A = 0.00075
                Case 5
                    A = 0.00075
                Case 6
                    A = 0.000224
                Case 7
                    A = 0.000571
                Case 8
                    A = 0.000343
                Case 9
                    A = 0.00075
                Case 10
                    A = 0.00075
                Case 11
                    A = 0.00075

            End Select

            DG_summaryPath.Item(1, i - 1).Value = A

        Next
    End Sub

    ''' <summary>
    ''' The grid reuses one editing control across cells, so the handler is removed before it is
    ''' added to keep a single KeyPress subscription. The column test holds for any valid column, so
    ''' in effect only a null control is skipped. The cast expects the editing control to be a
    ''' TextBox, as with text columns.
    ''' </summary>
    Private Sub DG_summaryPath_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles DG_summaryPath.EditingControlShowing
        If DG_summaryPath.CurrentCell.ColumnIndex <= DG_summaryPath.Columns.Count And Not e.Control Is Nothing Then
            Dim tb As TextBox = CType(e.Control, TextBox)
            RemoveHandler tb.KeyPress, AddressOf mPublics.TextBox_KeyPress
            AddHandler tb.KeyPress, AddressOf mPublics.TextBox_KeyPress
        End If
    End Sub

    Private Sub txtVC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtVC.TextChanged

    End Sub

    Private Sub txtVC_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtVC.KeyPress
        ' Passes the current text along with the key event so double_keypress can judge the key
        ' against what is already typed.
        double_keypress(txtVC.Text, sender, e)
    End Sub

    Private Sub chk_fresh_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_fresh.CheckedChanged
        ' The threshold box and its two labels are shown only while chk_fresh is checked.
        If chk_fresh.Checked = True Then
            txt_threshold.Visible = True
            lbl_threshold1.Visible = True
            lbl_threshold2.Visible = True
        Else
            txt_threshold.Visible = False
            lbl_threshold1.Visible = False
            lbl_threshold2.Visible = False
        End If

    End Sub

    Private Sub ToolStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked
    End Sub

    ''' <summary>
    ''' Asks for an .xlsx path and passes it to saveresultsFile. The dialog result is not checked;
    ''' instead, an empty FileName, as after cancelling a fresh dialog, skips the save.
    ''' </summary>
    Private Sub btn_export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_export.Click

        Dim sfd As New SaveFileDialog
        sfd.Filter = "Excel File|*.xlsx"
        sfd.Title = "Save an Excel File"
        sfd.ShowDialog()

        If sfd.FileName <> "" Then

            saveresultsFile(sfd.FileName)
        End If


    End Sub

End Class
