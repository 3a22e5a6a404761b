''' <summary>
''' A short season as a user sets it up: twenty days of made-up climate from 28/04/2025 (Tmin 10
''' to 12, Tmax 24, 30 mm of rain on 4 May, ET0 5 assigned) imported on the Climate tab, Maize on
''' Loam with its stages moved to a ten-day season from 1 May, and the options' values typed in.
''' </summary>
Friend Module Season
    Public Function Prepare(ByVal main As frm_main) As frm_main
        Dim rows As New List(Of Object()) From {New Object() {"Day", "Month", "Year", "Tmin", "Tmax", "Rain", "ET0"}}
        For d = 0 To 19
            Dim day = New Date(2025, 4, 28).AddDays(d)
            rows.Add({day.Day, day.Month, day.Year, 10 + d Mod 3, 24, If(day.Day = 4, 30, 0), 5})
        Next
        main.CB_ETmethod.Text = "Assigned"
        ShownBy(Sub() Press(main.TS_import), Workbook("season.xlsx", rows.ToArray()))
        main.CBCrop.Text = "Maize"
        main.CBSoil.Text = "Loam"
        Dim plant = New Date(Date.Today.Year, 5, 1).DayOfYear
        Slide(main.HSBplantdate, plant)
        For Each stage In {New With {.Bar = main.HSBemergencedate, .Day = 2}, New With {.Bar = main.HSB20Cover, .Day = 4}, New With {.Bar = main.HSBfullcover, .Day = 6},
                           New With {.Bar = main.HSBmaturity, .Day = 8}, New With {.Bar = main.HSBharvest, .Day = 10}, New With {.Bar = main.HSBrootdate, .Day = 6}}
            Slide(stage.Bar, plant + stage.Day - 1)
        Next
        main.txt_ky.Text = "1.25"
        main.txt_ECsat.Text = "2"
        main.txt_ECW.Text = "1.5"
        main.txt_ECmin.Text = "1.7"
        main.txt_Ecmax.Text = "10"
        main.Txt_C0.Text = "1"
        main.Txt_C0_10.Text = "3"
        main.txt_C.Text = "1"
        main.txt_C_10.Text = "2"
        main.OrgC_txt.Text = "1.5"
        main.RSD_txt.Text = "1000"
        main.NO3i_txt.Text = "10"
        main.NH4i_txt.Text = "2"
        main.Psolution_txt.Text = "5"
        Return main
    End Function

    ''' <summary>
    ''' Presses the run button and gives the texts of the boxes it showed.
    ''' </summary>
    Public Function Run(ByVal main As frm_main) As List(Of String)
        Return ShownBy(Sub() Press(main.Btn_run))
    End Function

    ''' <summary>
    ''' A column of a grid as numbers.
    ''' </summary>
    Public Function Numbers(ByVal grid As DataGridView, ByVal index As Integer) As Double()
        Return Cells(grid).Select(Function(row) CDbl(row(index))).ToArray()
    End Function
End Module
