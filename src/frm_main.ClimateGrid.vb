' Manages a climate grid (DGClima) on the main form. Toolbar buttons add a row dated one day after
' the last row, or remove the last row, and saveExcelFile copies every row into a new Excel
' workbook through late-bound COM automation. Dates live in column 0 as day-first text, so the
' row-adding handler and the export both parse them with the d/M/yyyy pattern. assignET0 turns one
' day's weather, latitude, elevation and day of year into Penman-Monteith reference
' evapotranspiration. Radiation gives a scaled extraterrestrial radiation for a day and latitude,
' deriving sunset angle and declination the same way.
Partial Public Class frm_main
    Inherits System.Windows.Forms.Form

    Sub saveExcelFile(ByVal FileName As String)
        ' Start Excel and get Application object
        Dim oXL As Object
        ' CreateObject binds late, so every property and method used below is resolved only at run
        ' time, and Excel must be registered on the machine.
        oXL = CreateObject("Excel.Application")

        ' Get a new workbook.
        oXL.screenupdating = True
        oXL.Visible = True
        Dim oWB As Object
        oWB = oXL.workbooks.add

        'and now I build the file
        For i As Integer = 0 To DGClima.Rows.Count
            If i = 0 Then ' frist line is the header
                oXL.workbooks(1).worksheets(1).cells(1, 1).value = "Day"
                oXL.workbooks(1).worksheets(1).cells(1, 2).value = "Month"
                oXL.workbooks(1).worksheets(1).cells(1, 3).value = "Year"
                oXL.workbooks(1).worksheets(1).cells(1, 4).value = "Tmin"
                oXL.workbooks(1).worksheets(1).cells(1, 5).value = "Tmax"
                oXL.workbooks(1).worksheets(1).cells(1, 6).value = "RH (%)"
                oXL.workbooks(1).worksheets(1).cells(1, 7).value = "Wind (m/s)"
                oXL.workbooks(1).worksheets(1).cells(1, 8).value = "Sun (h)"
                oXL.workbooks(1).worksheets(1).cells(1, 9).value = "Rain"
                oXL.workbooks(1).worksheets(1).cells(1, 10).value = "ET"
            Else
                Dim data As Date = New Date
                ' Each date is split into three numeric cells rather than written as a single date
                ' value.
                data = Date.ParseExact(DGClima.Item(0, i - 1).Value, "d/M/yyyy", Nothing)
                oXL.workbooks(1).worksheets(1).cells(i + 1, 1).value = data.Day
                oXL.workbooks(1).worksheets(1).cells(i + 1, 2).value = data.Month
                oXL.workbooks(1).worksheets(1).cells(i + 1, 3).value = data.Year
                ' Grid columns 1 to 7 go to worksheet columns 4 to 10, in the header's order from
                ' Tmin through ET.
                oXL.workbooks(1).worksheets(1).cells(i + 1, 4).value = DGClima.Item(1, i - 1).Value
                oXL.workbooks(1).worksheets(1).cells(i + 1, 5).value = DGClima.Item(2, i - 1).Value
                oXL.workbooks(1).worksheets(1).cells(i + 1, 6).value = DGClima.Item(3, i - 1).Value
                oXL.workbooks(1).worksheets(1).cells(i + 1, 7).value = DGClima.Item(4, i - 1).Value
                oXL.workbooks(1).worksheets(1).cells(i + 1, 8).value = DGClima.Item(5, i - 1).Value
                oXL.workbooks(1).worksheets(1).cells(i + 1, 9).value = DGClima.Item(6, i - 1).Value
                oXL.workbooks(1).worksheets(1).cells(i + 1, 10).value = DGClima.Item(7, i - 1).Value
            End If
        Next
        'Save file path
        Try
            ' A failed save, such as one blocked by a file that is open elsewhere, only shows the
            ' message below.
            oWB.SaveAs(FileName)
            oXL.quit()
            oXL = Nothing

        Catch ex As Exception
            MessageBox.Show("Couldn't save the xlsx file! check that the xlsx file is not open or in use")
        End Try


    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' The count is read before Add, so it is both the new row's index and one past the
        ' previous last row.
        Dim linhas As Integer = DGClima.Rows.Count
        DGClima.Rows.Add()

        Dim dataAnterior As Date = New Date
        If linhas = 0 Then
            dataAnterior = Date.Now
        Else
            ' The grid holds day-first text, so it is read in that form whatever the culture.
            dataAnterior = Date.ParseExact(DGClima.Item(0, linhas - 1).Value, "d/M/yyyy", Nothing)
        End If
        ' The new row is dated one day after the previous row, or tomorrow on an empty grid; the
        ' two-digit day and month still parse with d/M/yyyy.
        DGClima.Item(0, linhas).Value = dataAnterior.AddDays(1).ToString("dd/MM/yyyy")
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim linhas As Integer = DGClima.Rows.Count
        ' Removes the last row; an empty grid has none to remove.
        If linhas > 0 Then DGClima.Rows.RemoveAt(linhas - 1)
    End Sub
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    '=========================================================================================================================================
    Function assignET0(ByVal Tmin As Single, ByVal Tmax As Single, ByVal WS As Single, ByVal RH As Single, ByVal Sun As Single, ByVal latitude As Single, ByVal land As Single, ByVal doy As Integer) As Single

        Dim lat As Single
        Dim dr As Single
        Dim Delta As Single
        Dim sunsetAngle As Single
        Dim Ra As Single
        Dim Rs As Single
        Dim Rso As Single
        Dim Rns As Single
        Dim Rnl As Single
        Dim Rn As Single
        Dim Tav As Single
        Dim psy As Single
        Dim eTmin As Single
        Dim eTmax As Single
        Dim es As Single
        Dim ea As Single
        Dim ET0 As Single
        Dim N As Single

        lat = latitude * Math.PI / 180.0 ' R
        ' dr is the inverse relative Earth-Sun distance: 1.033 when doy is 0, and about 0.967 half
        ' a year later, where the cosine is -1.
        dr = 1 + 0.033 * Math.Cos((2 * Math.PI / 365) * doy)
        ' Acos is only defined on [-1, 1]: beyond it the sun does not set (angle PI) or rise (0).
        sunsetAngle = Math.Acos(Math.Max(-1, Math.Min(1, -Math.Tan(lat) * Math.Tan(0.409 * Math.Sin(((2 * Math.PI / 365) * doy) - 1.39)))))
        Delta = 0.409 * Math.Sin(((2 * Math.PI / 365) * doy) - 1.39)
        ' This is the psychrometric constant from the elevation in land: 0.0674 at 0 and about
        ' 0.0599 at 1000.
        psy = 0.0673645 * ((293.0 - 0.0065 * land) / 293.0) ^ 5.26
        ' These are daylight hours: a sunset angle of PI/2 gives N = 12, and PI gives 24.
        N = (24 / Math.PI) * sunsetAngle
        ' In polar night there is no radiation, and ET0 is 0 as Radiation gives for it.
        If N = 0 Then Return 0
        Ra = (24 * 60 / Math.PI) * (0.0820) * dr * _
                            ((sunsetAngle * Math.Sin(lat) * Math.Sin(Delta)) + (Math.Cos(lat) * Math.Cos(Delta) * Math.Sin(sunsetAngle)))

        Tav = (Tmin + Tmax) / 2
        If Sun < 0 Then
            Sun = 0
        End If
        ' The sunshine fraction Sun/N scales Ra: full sunshine gives 0.75 Ra and none gives 0.25
        ' Ra. Rso is the clear-sky value used in Rs/Rso.
        Rs = (0.25 + 0.5 * (Sun / N)) * Ra
        Rso = (0.75 + 0.00002 * land) * Ra
        Rns = 0.77 * Rs

        eTmin = 0.6108 * Math.Exp((17.27 * Tmin) / (Tmin + 237.3))
        eTmax = 0.6108 * Math.Exp((17.27 * Tmax) / (Tmax + 237.3))
        es = (eTmin + eTmax) / 2
        ' At 0 degrees the saturation pressure is 0.6108, and an RH of 50 halves the mean to give
        ' the actual pressure.
        ea = es * RH / 100

        ' The last factor tracks cloud: at land 0, Rs/Rso is 1 under full sunshine (factor 1.0)
        ' and 1/3 with none (factor 0.1).
        Rnl = 4.903E-09 * ((Math.Pow(Tmax + 273.16, 4) + Math.Pow(Tmin + 273.16, 4)) / 2.0) * (0.34 - 0.14 * Math.Sqrt(ea)) * (1.35 * (Rs / Rso) - 0.35)
        Rn = Rns - Rnl

        ' Delta is reused here as the slope of the saturation vapour curve at the mean
        ' temperature, replacing the declination.
        Delta = 4098 * (0.6108 * Math.Exp((17.27 * Tav) / (Tav + 237.3))) / Math.Pow((Tav + 237.3), 2)
        ' The radiation term plus the wind-driven vapour-deficit term are divided by the slope
        ' plus the wind-adjusted psychrometric weight; negative results clip to 0.
        ET0 = ((0.408 * Delta * Rn) + (psy * (900 / (Tav + 273)) * WS * (es - ea))) / (Delta + psy * (1 + 0.34 * WS))
        If ET0 < 0 Then
            ET0 = 0
        End If
        Return ET0
    End Function
    Public Function Radiation(ByVal d As Integer, ByVal lat As Single) As Single
        Dim latR As Single
        Dim dr As Single
        Dim delta As Single
        Dim ws As Single
        Dim Ra As Single

        latR = lat * Math.PI / 180.0 'lat R
        dr = 1 + 0.033 * Math.Cos((2 * Math.PI / 365) * d)
        ' Outside [-1, 1] the sun never sets or never rises, and this function returns 0 for both
        ' cases, where assignET0 clamps instead.
        ws = -Math.Tan(latR) * Math.Tan(0.409 * Math.Sin(((2 * Math.PI / 365) * d) - 1.39))  'this is the sunset hangle (w)
        If ws >= -1 And ws <= 1 Then
            ws = Math.Acos(ws)
            delta = 0.409 * Math.Sin(((2 * Math.PI / 365) * d) - 1.39) 'latitude (lamda) and day of the year (d)
            Ra = (24 * 60 / Math.PI) * (0.0820) * dr * _
                                ((ws * Math.Sin(latR) * Math.Sin(delta)) + (Math.Cos(latR) * Math.Cos(delta) * Math.Sin(ws)))
            ' This is the same extraterrestrial radiation as in assignET0, scaled by 0.48 before
            ' it is returned.
            Radiation = Ra * 0.48
        Else
            Radiation = 0
        End If
    End Function

End Class
