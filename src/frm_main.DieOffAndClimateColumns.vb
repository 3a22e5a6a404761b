' Supplies piecewise-linear temperature and moisture factors, drives the climate input controls,
' and estimates daily reference evapotranspiration (ET0) for every row of the DGClima grid.
' ft_value, x_value and k_value build their curves by calling interpolation on each segment. The
' scroll handlers copy each scroll bar's position into its label. The ET-method combo box sets
' which inputs and grid columns are active. The ET0 button reads a date and Tmin/Tmax (plus
' humidity, wind and sun hours for Penman-Monteith) from each row and writes the result to column
' 7.
Partial Public Class frm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Traces the points (0,0), (5,0.25), (10,0.5), (15,0.75), (20,1), (25,1.4), (30,2), so temp 12
    ''' gives 0.5 + 0.25*2/5 = 0.6. It is not clamped: below 0 the first segment extrapolates (−2
    ''' gives −0.1), and above 30 the last one does (35 gives 2.6).
    ''' </summary>
    Public Function ft_value(ByVal temp As Single) As Single
        Select Case temp
            Case Is <= 5
                ft_value = interpolation(0, 5, 0, 0.25, temp)
            Case Is <= 10
                ft_value = interpolation(5, 10, 0.25, 0.5, temp)
            Case Is <= 15
                ft_value = interpolation(10, 15, 0.5, 0.75, temp)
            Case Is <= 20
                ft_value = interpolation(15, 20, 0.75, 1, temp)
            Case Is <= 25
                ft_value = interpolation(20, 25, 1, 1.4, temp)
            Case Else
                ft_value = interpolation(25, 30, 1.4, 2, temp)
        End Select
    End Function

    ''' <summary>
    ''' Falls linearly from 5 at PWP to 1 at FC, so WC halfway between them gives 3. Values outside
    ''' that range extrapolate, and FC equal to PWP divides by zero.
    ''' </summary>
    Public Function x_value(ByVal WC As Single, ByVal FC As Single, ByVal PWP As Single) As Single
        x_value = interpolation(PWP, FC, 5, 1, WC)
    End Function

    ''' <summary>
    ''' Returns both rates through ByRef. Below 0 both are zero, and above 25 both stay at their
    ''' 25-degree values rather than extrapolating. Example: temp 7.5 gives m_K = 0.023 + 0.0231*0.5
    ''' = 0.03455. k_C is negative up to about 10 degrees, rises to its peak at 20, then falls.
    ''' </summary>
    Public Sub k_value(ByVal temp As Single, ByRef m_K As Single, ByRef k_C As Single)
        Select Case temp
            Case Is < 0
                m_K = 0
                k_C = 0
            Case Is <= 5
                m_K = interpolation(0, 5, 0, 0.023, temp)
                k_C = interpolation(0, 5, 0, -0.00002, temp)
            Case Is <= 10
                m_K = interpolation(5, 10, 0.023, 0.0461, temp)
                k_C = interpolation(5, 10, -0.00002, 0.0000006, temp)
            Case Is <= 15
                m_K = interpolation(10, 15, 0.0461, 0.0691, temp)
                k_C = interpolation(10, 15, 0.0000006, 0.000004, temp)
            Case Is <= 20
                m_K = interpolation(15, 20, 0.0691, 0.0921, temp)
                k_C = interpolation(15, 20, 0.000004, 0.00002, temp)
            Case Is <= 25
                m_K = interpolation(20, 25, 0.0921, 0.1289, temp)
                k_C = interpolation(20, 25, 0.00002, 0.00001, temp)
            Case Else
                m_K = 0.1289
                k_C = 0.00001
        End Select
    End Sub

    ''' <summary>
    ''' Straight line through (x0,y0) and (x1,y1), evaluated at x with no clamping. For example,
    ''' (10,15,0.5,0.75,12) gives 0.6. Equal x0 and x1 divide by zero in Single arithmetic and give
    ''' a non-finite result instead of throwing.
    ''' </summary>
    Public Function interpolation(ByVal x0 As Single, ByVal x1 As Single, ByVal y0 As Single, ByVal y1 As Single, ByVal x As Single) As Single
        interpolation = y0 + ((y1 - y0) * (x - x0) / (x1 - x0))
    End Function

    Private Sub txt_C_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt_C.TextChanged

    End Sub
    Private Sub Label31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label31.Click

    End Sub

    Private Sub DG_results2_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub
    Private Sub Label34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Each of these scroll handlers shows the bar's integer Value in its paired label through an
    ''' implicit conversion to text.
    ''' </summary>
    Private Sub HSB_Day_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSB_Day.Scroll
        lblday.Text = HSB_Day.Value
    End Sub
    Private Sub HSB_month_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSB_month.Scroll
        lblmonth.Text = HSB_month.Value
    End Sub
    Private Sub HSB_Year_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSB_Year.Scroll
        lblyear.Text = HSB_Year.Value
    End Sub
    Private Sub HSB_Tmin_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSB_Tmin.Scroll
        lbltmin.Text = HSB_Tmin.Value
    End Sub
    Private Sub HSB_Tmax_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSB_Tmax.Scroll
        lbltmax.Text = HSB_Tmax.Value
    End Sub
    Private Sub HSB_RH_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSB_RH.Scroll
        lblrh.Text = HSB_RH.Value
    End Sub
    Private Sub HSB_WS_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSB_WS.Scroll
        lblWS.Text = HSB_WS.Value
    End Sub
    Private Sub HSB_SH_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSB_SH.Scroll
        lblSH.Text = HSB_SH.Value
    End Sub
    ''' <summary>
    ''' The first selection also enables GroupBox8. Columns 3, 4 and 5 of DGClima hold relative
    ''' humidity, wind and sun hours, the extra inputs the Penman-Monteith branch of the ET0 button
    ''' reads.
    ''' </summary>
    Private Sub CB_ETmethod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_ETmethod.SelectedIndexChanged
        If GroupBox8.Enabled = False Then GroupBox8.Enabled = True
        Select Case CB_ETmethod.Text
            ' Hargreaves-Samani needs only temperatures, latitude and extraterrestrial radiation,
            ' so the humidity, wind, sunshine and elevation inputs are switched off.
            Case "Hargreaves-Samani"
                ToolStrip1.Enabled = True
                HSB_RH.Enabled = False
                HSB_SH.Enabled = False
                HSB_WS.Enabled = False
                Land_txt.Enabled = False
                HSB_ET0.Enabled = False
                DGClima.Columns(3).Visible = False
                DGClima.Columns(4).Visible = False
                DGClima.Columns(5).Visible = False
                Lat_txt.Enabled = True
            Case "Penman-Monteith"
                ToolStrip1.Enabled = True
                HSB_RH.Enabled = True
                HSB_SH.Enabled = True
                HSB_WS.Enabled = True
                Land_txt.Enabled = True
                HSB_ET0.Enabled = False
                DGClima.Columns(3).Visible = True
                DGClima.Columns(4).Visible = True
                DGClima.Columns(5).Visible = True
                Lat_txt.Enabled = True
            ' Any other method takes ET0 directly from HSB_ET0, so latitude is disabled and the
            ' bar is reset to 7.
            Case Else
                ToolStrip1.Enabled = True
                HSB_RH.Enabled = False
                HSB_SH.Enabled = False
                HSB_WS.Enabled = False
                HSB_ET0.Enabled = True
                Land_txt.Enabled = False
                DGClima.Columns(3).Visible = False
                DGClima.Columns(4).Visible = False
                DGClima.Columns(5).Visible = False
                ' Setting Value in code does not raise the Scroll event, so the label is updated
                ' by hand to match.
                HSB_ET0.Value = 7
                lblET0.Text = 7
                Lat_txt.Enabled = False
        End Select
    End Sub

    Private Sub HSB_rain_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSB_rain.Scroll
        lblrain.Text = HSB_rain.Value
    End Sub


    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Column layout used: 0 is the date as d/M/yyyy, 1 is Tmin, 2 is Tmax, 3 to 5 are the
    ''' Penman-Monteith inputs, and 7 receives ET0.
    ''' </summary>
    Private Sub ToolStripButton3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        label.Text = "Please wait!!!"
        If DGClima.Rows.Count = 0 Then
            MessageBox.Show("Climate records are missing! load climate file before estimating ET0")
        Else
            Dim latt As Single
            Try
                ' Latitude comes from an implicit text conversion, so text that cannot be
                ' converted throws and ends the run before any row is touched.
                latt = Lat_txt.Text
            Catch ex As Exception
                MessageBox.Show("Insert Latitude in the appropriate format i.e. 53.128")
                label.Text = ""
                Exit Sub
            End Try


            ' i counts from 1 so that the error message shows a 1-based row number, while the grid
            ' is indexed with i − 1.
            For i = 1 To DGClima.Rows.Count
                Dim doy As Integer
                Dim cell_tmax, cell_Tmin As Single
                Dim ET0, Tavg As Single
                Try
                    ' A Nothing provider means the current culture. Only the day of year from this
                    ' date feeds the radiation term.
                    Dim dateTime As Date = Date.ParseExact(DGClima.Item(0, i - 1).Value, "d/M/yyyy", Nothing)
                    cell_tmax = DGClima.Item(2, i - 1).Value
                    cell_Tmin = DGClima.Item(1, i - 1).Value
                    doy = dateTime.DayOfYear
                    Tavg = (cell_Tmin + cell_tmax) / 2
                    Dim Ra As Single = Radiation(doy, latt)
                    If CB_ETmethod.Text = "Penman-Monteith" Then
                        Dim Rhumid, Wind, Sun_hours As Single
                        Rhumid = DGClima.Item(3, i - 1).Value
                        Wind = DGClima.Item(4, i - 1).Value
                        Sun_hours = DGClima.Item(5, i - 1).Value
                        ' Read again for every row, so bad elevation text is reported as an error
                        ' at row 1.
                        Dim elevation As Single = Land_txt.Text
                        ET0 = assignET0(cell_Tmin, cell_tmax, Wind, Rhumid, Sun_hours, latt, elevation, doy)
                    Else
                        ' Hargreaves-Samani: 0.0023 × √(Tmax − Tmin) × (Tavg + 17.8) × Ra.
                        ' Example: Tmin 10 and Tmax 26 give 0.0023 × 4 × 35.8 ≈ 0.329 × Ra.
                        ET0 = 0.0023 * ((cell_tmax - cell_Tmin) ^ 0.5) * (Tavg + 17.8) * Ra
                    End If
                    ' Stored as text rounded to two decimals.
                    DGClima.Item(7, i - 1).Value = FormatNumber(ET0, 2)
                Catch ex As Exception
                    MessageBox.Show("Error occured at row " & i & ", Check your data!")
                    label.Text = ""
                    Exit Sub
                End Try
            Next
            label.Text = ""
            TStrip.Value = 0
            MessageBox.Show("Done")
        End If
    End Sub
End Class
