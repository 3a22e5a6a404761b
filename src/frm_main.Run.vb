' Simulates a soil water balance for one crop season, one day at a time, on the main form. Crop,
' soil, salinity, microbial and nutrient inputs come from form controls and climate comes from the
' DGClima grid. In automated mode the irrigation thresholds for each growth stage also come from
' the Irrigation table of wasim.mdb. For each climate row from planting on, RunWater_balance works
' out root depth, canopy cover and layer capacities, then removes runoff and crop or bare-soil
' water use. It then adds irrigation that overflows through three layers and updates the optional
' salinity, E. coli and nitrogen/phosphorus balances, in that order. The nutrient pools (NO3, NH4,
' OrgN, Psolution and others) and CN are not declared in the method. On the harvest date or the
' last climate row, the loop fills DG_summary, draws the three ZedGraph charts and stops.
Imports System.Data.OleDb 'provides access to Microsoft.Jet.OLEDB.4.0 
Imports ZedGraph  'Provides access to ZedGraph charts
Imports System.Math

Partial Public Class frm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Any Scheduletype other than 1 reads DG_irr as it stands, so a manual run replays whatever
    ''' rows are in that grid, including the events that an earlier automated run wrote there.
    ''' </summary>
    Sub RunWater_balance(ByVal Scheduletype As Integer)
        'PURPOSE: Run water balance from planting to maturity. irrigation is automated
        'INPUTS: Scheduletype used to decide the type of irrigation: Scheduletype = 1 use automated else use irrigation assigned by the user
        'OUTPUTS: water balance calculations in the form of datagrid views and charts. 
        'NOTES: This is the main subroutine.

        'DECLARE SOIL WATER CAPACITIES OF THE LAYERS
        Dim CA() As Single
        ' Holds the previous day's root depth; water_rootchange compares it with today's depth to
        ' find the water the roots gain as they extend.
        Dim root_depth_last As Single
        'THESE ARE TOTALS USED TO DETERMINE SEASONAL WATER BALANCE
        Dim TA_etsoil As Single, TA_rain As Single, TA_irr As Single, TA_etc As Single, TA_eto As Single
        ' TA_leaching sums daily drainage (DR_irrigation) and TA_salt_stress sums daily ECe, so
        ' the summary can later divide it by Days_counted to get a seasonal mean.
        Dim TA_leaching As Single, TA_runoff As Single, TA_salt_stress As Single, TA_salinity_correction As Single
        ' Plant_CI sums Kc_stress only on days with a nonzero crop demand, and Total_leach sums
        ' the water counted as CFU leaching; both feed the summary ratios.
        Dim Plant_CI As Single, Total_leach As Single
        ' SWCcurrent is the combined capacity of layers 1 and 2, and last_theta1m is their water
        ' content before the day's balance. DELTAL_RAW_THETA is the day's change in that content
        ' divided by 1000, and soil_temp receives it as an absolute value.
        Dim SWCcurrent As Single, last_theta1m As Single, SIMULATED_THETA As Single, DELTAL_RAW_THETA As Single
        ' Season_days is the inclusive day count from planting to harvest and sizes the daily
        ' climate arrays.
        Dim Season_days As Integer, Ecoli_CFUcon As Single
        Dim Tdate As Date, Day As Date
        'declare spatial variables and temporal variables and constant plant
        Dim Canopy_cover As Single, DR_irrigation As Single, Planting_dateYTD As Date, HarvestdateYTD As Date
        ' FC, PWP and Saturation hold fractions, because the label percentages are divided by 100
        ' when read.
        Dim FC As Single, PWP As Single, Saturation As Single, Soil_density As Single, Volumetric_saturation As Single
        Dim Planting_depth As Single, KZmax As Integer, Rootmax As Single, Fraction_Plant As Single, Kc As Single
        ' These are day-after-planting counts compared against Days_counted; E20cover, Efullcover
        ' and Emature also set the growth-stage boundaries.
        Dim Eemerg As Integer, E20cover As Integer, Efullcover As Integer, Emature As Integer, EHarvest As Integer, MaxCover As Integer
        Dim Root_Depth As Single, Ksalinity As Single, deltathetaroot As Single
        ' Day_diff_append counts the days since the last irrigation and resets to 0 on each event;
        ' fas is the growth stage 1 to 4 and picks the Irrigation_code threshold.
        Dim Days_counted As Integer, Day_diff_append As Integer, Irr_timing As Integer, fas As Integer
        'DECLARE RUNOFF PARAMETERS
        Dim CNs() As Single, CNchoice As Single
        'DECLARE VARIABLES FOR ACTUAL WATER BALANCE
        Dim soilinitialaverageaccumulated() As Single, SoilWaterbalance() As Single
        ' These daily arrays are indexed by Days_counted starting at 1, so index 0 stays at its
        ' default unless set explicitly.
        Dim SMD() As Single, RAW_THETA_subsurface() As Single, RAW_thetaroot() As Single, TAW_total() As Single
        Dim Canopy_cover_daily() As Single, irrigation_needed() As Single, AvailableTDS() As Single
        ' aroot holds the CFU count in the root zone per day, with aroot(0) seeded from the
        ' initial content; aL_Micro holds the CFU removed that day.
        Dim salinity_micro_correction() As Single, aroot() As Single, aL_Micro() As Single, ECe_daily() As Single
        ' The climate arrays are sized to Season_days. soil_temperature(Days_counted - 1) is read
        ' as the previous day's value from day 2 on.
        Dim Tmin_daily() As Single, Tmax_daily() As Single, rainfall() As Single, ET0_daily() As Single, soil_temperature() As Single
        ' Only elements 1 to 4 are used, one threshold per growth stage.
        Dim Irrigation_code() As String
        Dim Salinity_micro As Boolean, Ecoli_balance As Boolean, Nutrient_balance As Boolean
        'Declare variables for the salinity balance
        Dim ECsat As Single, ECW As Single, ECmin As Single, ECmax As Single, Slope_salinity As Single
        ' accumulated_micro is ECe times the saturated water volume, so dividing it by
        ' Volumetric_saturation gives back ECEdaily after salt is added or leached.
        Dim ECEdaily As Single, accumulated_micro As Single, deltacon As Single, defined_salinity As Single
        'Declare variables for the yield response
        Dim KeCM As Single, Kstress_YTD As Single, Kr_YTD As Single, Ky_water As Single
        'Declare variables for the daily water balance
        Dim dailyrunoff As Single, DC_irreco As Single, DC_ecco As Single, RAINFALL_balanc As Single, eco_irr_check As Boolean
        ' Kc_stress and evaporation are read after Water_balance. On bare-soil days Kc_stress is
        ' not reassigned, so it keeps its last value, which is 0 before any cropped day.
        Dim Kc_stress As Single, evaporation As Single, Topsoil_water As Single, Current_soilwatertotal As Single
        Dim DR_irrigation_eco As Single, DR_irrigation_inter_eco As Single, Irr_applied As Single
        'Declare variables for the E.coli balance
        Dim Current_theta1m As Single, X_distribution As Single, declafa As Single, Slope As Single, Zinterpt As Single, DD1 As Single
        Dim Threshold_ecoli_CFU As Single, In_threshold_balance_CFU As Single, Total_water_profile As Single, CFUleached As Single, c1b As Single
        Dim Holding_capacity_CFU As Single, Holding_capacity As Single, CFU_holding_capacity As Single, Drained_profile_water As Single, CFU_concentration As Single
        'Declare variables for the nutrient balance
        Dim P_added As Single, Total_nitrogen_mg_kgsoil As Single, Total_P_uptake As Single
        ' A fresh mNutrient is created each day only to call soil_temp on it.
        Dim soil_temp As mNutrient
        Dim Chartname_txt As String

        ' Each inner Try exits with a specific message. Anything else, such as an index past 700
        ' in the daily arrays, reaches the outer Catch and its generic message.
        Try
            'DAILY RESULT ARRAYS
            ReDim SMD(700)
            ' The 701-slot arrays cap the season at 700 days. SMD(0) stays 0, so the first day's
            ' automated irrigation call sees no previous deficit.
            ReDim RAW_THETA_subsurface(700)
            ReDim RAW_thetaroot(700)
            ReDim TAW_total(700)
            ReDim Canopy_cover_daily(700)
            ReDim irrigation_needed(700)
            ReDim AvailableTDS(700)
            ReDim salinity_micro_correction(700)
            ReDim aroot(700)
            ReDim aL_Micro(700)
            ReDim ECe_daily(700)

            ' The three checkbox states are copied into flags once, so the daily loop tests the
            ' flags. The nutrient block further down reads Chk_nutrients.Checked directly.
            If Chk_salinity.Checked = False Then
                Salinity_micro = False
            Else
                Salinity_micro = True
            End If

            If Chk_Ecoli.Checked = False Then
                Ecoli_balance = False
            Else
                Ecoli_balance = True
            End If

            If Chk_nutrients.Checked = False Then
                Nutrient_balance = False
            Else
                Nutrient_balance = True
            End If

            ' An automated run rebuilds DG_irr from the events it schedules, so the old rows are
            ' removed first; a manual run keeps them as its schedule.
            If Scheduletype = 1 Then DG_irr.Rows.Clear()
            ' All seasonal totals restart at zero, so a second run does not add onto the previous
            ' run's totals.
            TA_runoff = 0
            Plant_CI = 0
            TA_etsoil = 0
            TA_leaching = 0
            TA_rain = 0
            TA_eto = 0
            TA_etc = 0
            TA_irr = 0
            TA_salinity_correction = 0
            Total_leach = 0

            Try
                ' The first climate date supplies the year used to complete the planting and
                ' harvest dates. A missing or misformatted value (not d/M/yyyy) aborts the run.
                Tdate = Date.ParseExact(DGClima(0, 0).Value, "d/M/yyyy", Nothing)
            Catch ex As Exception
                MessageBox.Show("Climate data are missing, check that climate input is correctly uploaded")
                Exit Sub
            End Try

            Try
                ' These first conversions turn the day-month labels into dates in the current year
                ' with the current culture. Their only use is to test whether the harvest comes
                ' earlier in the calendar than planting.
                Planting_dateYTD = lblplantdate.Text
                HarvestdateYTD = LBLHarvest.Text
                ' A harvest earlier than planting means the season crosses a year end, so the
                ' harvest takes the next year. For example, planting 1/10 and harvest 15/3 with a
                ' 2023 climate start give 1/10/2023 and 15/3/2024.
                If HarvestdateYTD < Planting_dateYTD Then
                    Planting_dateYTD = lblplantdate.Text & "/" & Tdate.Year
                    HarvestdateYTD = LBLHarvest.Text & "/" & Tdate.Year + 1
                Else
                    Planting_dateYTD = lblplantdate.Text & "/" & Tdate.Year
                    HarvestdateYTD = LBLHarvest.Text & "/" & Tdate.Year
                End If
                ' The +1 makes the count inclusive. For example, 1/3 to 10/3 gives a DateDiff of 9
                ' and a Season_days of 10.
                Season_days = (DateDiff(DateInterval.Day, Planting_dateYTD, HarvestdateYTD)) + 1
                Planting_depth = lblplantdepth.Text
                ' KZmax is the day after planting when roots reach Rootmax; find_rdepth uses it
                ' with Planting_depth.
                KZmax = LBLrootdate_DAP.Text
                Rootmax = lblmaxroot.Text
                Eemerg = lblemergencedate_DAP.Text
                E20cover = lbl20cover_DAP.Text
                Efullcover = lblfullcover_DAP.Text
                Emature = lblmaturity_DAP.Text
                EHarvest = LBLharvest_DAP.Text
                MaxCover = lblmaxcover.Text
                Fraction_Plant = LblPFraction.Text
                ' Every crop label converts implicitly, so any non-numeric text jumps to the Catch
                ' and stops the run.
                Kc = lblkc.Text  ' used in the simulation of Crop coefficient
            Catch ex As Exception
                MessageBox.Show("Crop data are missing, check that crop input are correctly assigned")
                Exit Sub
            End Try

            ReDim CA(4)
            Try
                ' Percent labels become fractions; for example, a field capacity label of 30 gives
                ' FC = 0.30.
                FC = CSng(lblFC.Text) / 100
                PWP = CSng(lblPWP.Text) / 100
                Saturation = CSng(LblSaturation.Text) / 100
                Soil_density = lbldensity.Text
                ' CN is not declared in this method, so this assignment changes a value that lives
                ' outside it.
                CN = LBLCN.Text
                ' The run stops if there is no available water (FC equal to PWP), if saturation
                ' does not exceed FC, or if density or CN is zero. In a single-line If, the Exit
                ' Sub after the colon runs only when the condition is true.
                If FC = PWP Or Saturation <= FC Or Soil_density = 0 Or CN = 0 Then MessageBox.Show("Soil data are missing, check that soil parameters are correctly assigned") : Exit Sub
            Catch ex As Exception
                MessageBox.Show("Soil data are missing, check that soil parameters are correctly assigned")
                Exit Sub
            End Try

            'RUNOFF_FACTOR CALCULATION-------------------------------------------------
            ReDim CNs(2)
            ' Indexes 1 to 3 hold the water in the topsoil, second and third layers; index 0 is
            ' unused.
            ReDim soilinitialaverageaccumulated(3)
            ReDim SoilWaterbalance(3)
            ' runoff_factors derives CNs and CNchoice from CN once, and runoff reuses them every
            ' day.
            runoff_factors(CN, CNs, CNchoice)
            'END-----------------------------------------------------------------------

            'DECLARE VARIABLES FOR DAILY WATER BALANCE------------------------
            ReDim Tmin_daily(Season_days)
            ' These arrays are sized by Season_days. Rows are only counted from planting onward
            ' and the loop stops at harvest, which keeps Days_counted within that size when the
            ' climate rows are consecutive days.
            ReDim Tmax_daily(Season_days)
            ReDim ET0_daily(Season_days)
            ReDim rainfall(Season_days)
            ReDim soil_temperature(Season_days)
            Days_counted = 0
            Day_diff_append = 0

            ReDim Irrigation_code(4)
            'define irrigation thresholds given from the schedule database if irrigation is automated
            If Scheduletype = 1 Then
                Dim DBND2 As OleDbConnection
                Dim data_adapter4 As OleDbDataAdapter
                Dim ds4 As DataSet
                Dim sqlstring2 As String
                Dim accessstring2 As String
                Dim sqlstring As String

                DBND2 = New OleDbConnection
                ds4 = New DataSet

                ' The database is expected next to the executable and is opened through the Jet
                ' 4.0 OLE DB provider.
                accessstring2 = "Data Source=" & Application.StartupPath & "\wasim.mdb"
                sqlstring2 = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
                DBND2.ConnectionString = sqlstring2 & accessstring2 ' LOAD THE DATABASE
                DBND2.Open()
                sqlstring = "select * FROM Irrigation" 'Select all table
                data_adapter4 = New OleDbDataAdapter(sqlstring, DBND2)
                ' The whole Irrigation table is copied into the DataSet as "Irr Prog", and the
                ' connection is closed before the rows are read.
                data_adapter4.Fill(ds4, "Irr Prog")
                DBND2.Close()
                ' These zeros remain the thresholds for all four stages if no table row matches
                ' the selected irrigation type.
                Irrigation_code(1) = 0
                Irrigation_code(2) = 0
                Irrigation_code(3) = 0
                Irrigation_code(4) = 0
                'Assign irrigation threshold based on the irrigation type selected
                For iri As Integer = 1 To ds4.Tables("Irr Prog").Rows.Count
                    ' Column 1 is matched against the irrigation type in CBirrigation, and columns
                    ' 2 to 5 give the thresholds for stages 1 to 4. The first matching row wins.
                    If ds4.Tables("Irr Prog").Rows(iri - 1)(1) = CBirrigation.Text Then
                        Irrigation_code(1) = ds4.Tables("Irr Prog").Rows(iri - 1)(2)
                        Irrigation_code(2) = ds4.Tables("Irr Prog").Rows(iri - 1)(3)
                        Irrigation_code(3) = ds4.Tables("Irr Prog").Rows(iri - 1)(4)
                        Irrigation_code(4) = ds4.Tables("Irr Prog").Rows(iri - 1)(5)
                        Exit For
                    End If
                Next iri
            End If

            ' Irr_timing counts the irrigation events and, in automated mode, is the 1-based row
            ' of DG_irr being written.
            Irr_timing = 0
            ' Every result grid is emptied, because the loop adds exactly one row per season day
            ' and indexes it as Days_counted - 1.
            DGquality.Rows.Clear()
            DG_summary.Rows.Clear()
            DGwater.Rows.Clear()
            DGplant.Rows.Clear()
            DGsoil.Rows.Clear()
            DG_N.Rows.Clear()
            DG_P.Rows.Clear()

            ' Clearing the curve lists makes a re-run replace the previous charts instead of
            ' stacking new curves on them.
            Dim myPane As GraphPane = zg1.GraphPane
            myPane.CurveList.Clear()
            'edit the title and axis labels
            myPane.YAxis.Title.Text = "SMD(mm) / Canopy Cover (%)"
            'disable xaxis Title
            myPane.XAxis.Title.IsVisible = False
            Dim myList As New PointPairList()
            Dim myList1 As New PointPairList()
            Dim myList2 As New PointPairList()
            Dim myList3 As New PointPairList()
            Dim myList4 As New PointPairList()
            Dim myList5 As New PointPairList()
            Dim myList6 As New PointPairList()
            Dim myList7 As New PointPairList()

            myList.Clear()
            myList1.Clear()
            myList2.Clear()
            myList3.Clear()
            myList4.Clear()
            myList5.Clear()
            myList6.Clear()
            myList7.Clear()
            'CLEAR OTHER CHARTS IF EXITS
            'E.coli
            Dim myPane2 As GraphPane = zg2.GraphPane
            myPane2.CurveList.Clear()
            myPane2.YAxis.Title.Text = "log10 CFU/rootzone"
            myPane2.Y2Axis.Title.Text = "ECe(dS/m)"
            myPane2.XAxis.Title.IsVisible = False
            Dim mylist_lnCFU As New PointPairList()
            Dim Mylist_lnSalinity As New PointPairList()
            mylist_lnCFU.Clear()
            Mylist_lnSalinity.Clear()
            'N and P uptake chart
            Dim myPane3 As GraphPane = ZG_Nuptake.GraphPane
            myPane3.CurveList.Clear()
            myPane3.YAxis.Title.Text = "N uptake (kg/ha)"
            myPane3.Y2Axis.Title.Text = "P uptake (kg/ha)"
            myPane3.XAxis.Title.IsVisible = False
            Dim Mylist_Ntot As New PointPairList()
            Dim MylistP_Uptake As New PointPairList()
            Mylist_Ntot.Clear()
            MylistP_Uptake.Clear()
            ' Irr_applied and TA_salt_stress are reset here along with the other run totals.
            Irr_applied = 0
            TA_salt_stress = 0

            '-------------- parameters used,affecting the salinity balance---------------------------- 
            If Salinity_micro = True Then
                Try
                    ECsat = txt_ECsat.Text
                    ECW = txt_ECW.Text
                    ECmin = txt_ECmin.Text
                    ECmax = txt_Ecmax.Text
                    ' Slope_salinity is the percent yield reduction per dS/m above ECmin; for
                    ' example, ECmin 2 and ECmax 12 give 10.
                    Slope_salinity = 100 / (ECmax - ECmin)
                Catch ex As Exception
                    MessageBox.Show("Salinity parameters missing!")
                    Exit Sub
                End Try
            End If
            'Read the yield response factor-------------------
            Try
                ' KeCM scales both the daily salinity factor and the final water-stress yield
                ' reduction.
                KeCM = txt_ky.Text
            Catch ex As Exception
                MessageBox.Show("yield response factor to water stress (Ky) is missing!")
                Exit Sub
            End Try

            'Begin the loop
            For N As Integer = 1 To DGClima.Rows.Count
                ' Column 0 of each climate row must hold a d/M/yyyy date; a parse failure here
                ' goes to the outer Catch.
                Day = Date.ParseExact(DGClima(0, N - 1).Value, "d/M/yyyy", Nothing)

                'Plant is emerged and the plant uptake of water and nutrients starts
                If Day >= Planting_dateYTD Then
                    ' One row is added to each daily grid per season day, so grid row Days_counted
                    ' - 1 always belongs to the current day.
                    DGquality.Rows.Add()
                    DGwater.Rows.Add()
                    DGplant.Rows.Add()
                    DGsoil.Rows.Add()
                    Days_counted = Days_counted + 1
                    ' Counts the days since the last irrigation event; it is cleared whenever
                    ' water is applied.
                    Day_diff_append = Day_diff_append + 1

                    'READ DAILY CLIMATE----------  
                    Try
                        ' The climate columns used are 1 for Tmin, 2 for Tmax, 6 for rainfall and
                        ' 7 for ET0.
                        Tmin_daily(Days_counted) = DGClima(1, N - 1).Value
                        Tmax_daily(Days_counted) = DGClima(2, N - 1).Value
                        rainfall(Days_counted) = DGClima(6, N - 1).Value
                        ET0_daily(Days_counted) = DGClima(7, N - 1).Value
                    Catch ex As Exception
                        MessageBox.Show("Error in reading climate data! , check climate data")
                        Exit Sub
                    End Try

                    ' Root depth depends only on the day count and the crop's planting depth,
                    ' KZmax and Rootmax, so it can be recomputed each day without carried state.
                    Root_Depth = find_rdepth(Days_counted, Planting_depth, KZmax, Rootmax)
                    ' ----- PLANT COVER Canopy_cover and water saturated volume calculation
                    Canopy_cover = ccover(Days_counted, Eemerg, E20cover, Efullcover, Emature, EHarvest, MaxCover)
                    ' The layer capacities CA(1) to CA(4) are rebuilt every day from the current
                    ' root depth. Everything that follows uses today's capacities.
                    assign_thetas(CA, FC, PWP, Saturation, Root_Depth, Rootmax, Fraction_Plant)
                    ' This is the saturated water over the maximum root depth, the volume salt is
                    ' spread in. For example, Saturation 0.45 and Rootmax 1.2 give 540.
                    Volumetric_saturation = Saturation * 1000 * Rootmax
                    ' DR_irrigation collects the day's drainage from rain overflow, irrigation
                    ' overflow and CFU adjustments, so it must start at zero.
                    DR_irrigation = 0
                    'Set a value for the first soil water contents for the first day
                    If Days_counted = 1 Then
                        '::::::::::::::::::::::::::::::::::DEFINE THE INITIAL THETAS VALUES::::::::::
                        root_depth_last = Root_Depth
                        ' On day 1 layers 1 and 2 start at the CB_WCi percentage of their capacity
                        ' and layer 3 starts full. For example, CA(1) = 20 at 60 percent gives 12.
                        soilinitialaverageaccumulated(1) = CA(1) * (CB_WCi.Text / 100)
                        soilinitialaverageaccumulated(2) = CA(2) * (CB_WCi.Text / 100)
                        soilinitialaverageaccumulated(3) = CA(3)

                        Try
                            ' A blank or invalid soil temperature falls back to the day's mean air
                            ' temperature.
                            soil_temperature(Days_counted) = Tsoil_txt.Text
                        Catch ex As Exception
                            soil_temperature(Days_counted) = (Tmin_daily(Days_counted) + Tmax_daily(Days_counted)) / 2
                        End Try

                        'ASSIGN INITIAL ECOLI CONTENT--------------------------------------------------
                        If Ecoli_balance = True Then
                            Try
                                ' The initial count is mantissa times ten to the exponent; for
                                ' example, 2 and 5 give 200000. It is stored in aroot(0) so day 1
                                ' decays from it.
                                Ecoli_CFUcon = CSng(Txt_C0.Text) * (10 ^ CSng(Txt_C0_10.Text))
                                aroot(Days_counted - 1) = Ecoli_CFUcon
                            Catch ex As Exception
                                MessageBox.Show("Initial soil CFU content is missing! ")
                                Exit Sub
                            End Try
                        End If

                        If Salinity_micro = True Then
                            ' The initial salt store is ECsat times the saturated volume, so
                            ' ECEdaily and accumulated_micro stay consistent from the start.
                            ECEdaily = ECsat 'assign initial salinity to the first day
                            accumulated_micro = ECEdaily * Volumetric_saturation
                        End If

                    End If

                    'WATER UPTAKE CALCULATION
                    If Salinity_micro = True And ECEdaily > ECmin Then
                        ' Water uptake falls linearly with yesterday's ECe above ECmin, and
                        ' nothing clamps Ksalinity at zero. For example, slope 10, ECe 4, ECmin 2
                        ' and KeCM 1 give 1 - 10*2/100 = 0.8.
                        Ksalinity = 1 - Slope_salinity * (ECEdaily - ECmin) / (KeCM * 100)
                    Else
                        Ksalinity = 1
                    End If
                    ' Runoff is worked out from the topsoil water and capacity before any of
                    ' today's water moves.
                    dailyrunoff = runoff(rainfall(Days_counted), soilinitialaverageaccumulated(1), CA(1), CNs, CNchoice)
                    ' DC_irreco is the crop demand without the salinity factor and feeds TA_etc;
                    ' DC_ecco includes Ksalinity and drives the balance. For example, ET0 5, Kc
                    ' 1.1 and cover 0.5 give 2.75.
                    DC_irreco = ET0_daily(Days_counted) * Kc * Canopy_cover
                    eco_irr_check = False
                    DC_ecco = ET0_daily(Days_counted) * Kc * Canopy_cover * Ksalinity
                    RAINFALL_balanc = rainfall(Days_counted) - dailyrunoff
                    ' Runoff can never turn effective rainfall negative.
                    If RAINFALL_balanc < 0 Then RAINFALL_balanc = 0
                    ' deltathetaroot is the water change from today's root growth, found from the
                    ' old and new depths.
                    deltathetaroot = water_rootchange(Root_Depth, root_depth_last, FC, PWP)
                    ' This records the water in layers 1 and 2 before the balance, so the day's
                    ' change can be measured afterwards.
                    last_theta1m = soilinitialaverageaccumulated(1) + soilinitialaverageaccumulated(2)

                    ' Water_balance handles the cropped days. Bare-soil days below take
                    ' evaporation only from the topsoil, add rain, and send any overflow straight
                    ' to drainage.
                    If Canopy_cover <> 0 Then
                        Water_balance(soilinitialaverageaccumulated, CA, RAINFALL_balanc, DC_ecco, Canopy_cover, Kc_stress, evaporation, DR_irrigation, deltathetaroot)
                    Else
                        'count only evaporation since no plant uptake occured
                        Topsoil_water = soilinitialaverageaccumulated(1)
                        ' Evaporation takes the full ET0 while the topsoil holds more than that;
                        ' otherwise it takes whatever water remains, leaving the layer dry.
                        If Topsoil_water > ET0_daily(Days_counted) Then
                            evaporation = ET0_daily(Days_counted)
                            soilinitialaverageaccumulated(1) = soilinitialaverageaccumulated(1) - evaporation
                        Else
                            If Topsoil_water < ET0_daily(Days_counted) Then
                                evaporation = soilinitialaverageaccumulated(1)
                                soilinitialaverageaccumulated(1) = 0
                            End If
                        End If
                        ' Rain is added after evaporation and any excess over CA(1) drains without
                        ' filling layer 2. For example, with CA(1) = 20, 15 left after evaporation
                        ' plus 10 of rain gives 5 drained and a full layer.
                        soilinitialaverageaccumulated(1) = soilinitialaverageaccumulated(1) + RAINFALL_balanc
                        If soilinitialaverageaccumulated(1) > CA(1) Then
                            DR_irrigation = soilinitialaverageaccumulated(1) - CA(1)
                            soilinitialaverageaccumulated(1) = CA(1)
                        End If
                        eco_irr_check = True
                    End If

                    'Growth stage
                    Select Case Days_counted
                        ' The stage is set by the first boundary the day count does not exceed.
                        ' For example, boundaries 20, 45 and 90 put day 30 in stage 2 and day 91
                        ' in stage 4.
                        Case Is <= E20cover
                            fas = 1
                        Case Is <= Efullcover
                            fas = 2
                        Case Is <= Emature
                            fas = 3
                        Case Is > Emature
                            fas = 4
                    End Select

                    ' DGplant columns hold the date, day, stage, cover percent, root depth,
                    ' Kc_stress, evaporation, soil temperature (filled later in the loop), mean
                    ' air temperature and rain.
                    DGplant(0, Days_counted - 1).Value = Day.ToString("dd/MMM")
                    DGplant(1, Days_counted - 1).Value = Days_counted
                    DGplant(2, Days_counted - 1).Value = fas
                    DGplant(3, Days_counted - 1).Value = FormatNumber(Canopy_cover * 100, 0)
                    DGplant(4, Days_counted - 1).Value = FormatNumber(Root_Depth, 2)
                    DGplant(5, Days_counted - 1).Value = FormatNumber(Kc_stress, 2)
                    DGplant(6, Days_counted - 1).Value = FormatNumber(evaporation, 2)
                    DGplant(8, Days_counted - 1).Value = FormatNumber((Tmax_daily(Days_counted) + Tmin_daily(Days_counted)) / 2, 2)
                    DGplant(9, Days_counted - 1).Value = FormatNumber(rainfall(Days_counted), 1)
                    ' The root-layer capacity is taken after assign_thetas, so it reflects today's
                    ' root depth. It drives automated irrigation and the leaching dilution ratios.
                    SWCcurrent = CA(1) + CA(2)

                    ':::::::::::::::::::::::::::::::::IRRIGATION APPLICATION::::::::::::::::::::::::::
                    DR_irrigation_inter_eco = 0
                    DR_irrigation_eco = 0
                    CFUleached = 0

                    'Define the irrigation application as function automated interface scheduling or from the database
                    If Scheduletype = 1 Then
                        'automated irrigation
                        DR_irrigation_eco = auto_irr_volume(Irrigation_code(fas), SMD(Days_counted - 1), Day_diff_append, SWCcurrent)

                        If Nutrient_balance = True Then
                            ' Each nutrient gain is the water's concentration times the depth
                            ' times 10/1000; for example, 20 times 25 mm gives 5.
                            NH4 = NH4 + Ammonia_txt.Text * DR_irrigation_eco * 10 / 1000  'mgN/kg soil
                            NO3 = NO3 + Nitrate_txt.Text * DR_irrigation_eco * 10 / 1000     'mgN/kg soil
                            OrgN = OrgN + OrgN_txt.Text * DR_irrigation_eco * 10 / 1000      'mgN/kg soil
                            Psolution = Psolution + Ortho_P.Text * DR_irrigation_eco * 10 / 1000
                            Phumic = Phumic + OrgP_txt.Text * DR_irrigation_eco * 10 / 1000
                        End If
                        If Salinity_micro = True And DR_irrigation_eco <> 0 Then
                            ' Irrigation adds depth times ECW to the salt store, and the new ECe
                            ' is that store over the saturated volume.
                            accumulated_micro = accumulated_micro + DR_irrigation_eco * ECW
                            ECEdaily = accumulated_micro / Volumetric_saturation
                            If ECmin < ECEdaily Then
                                defined_salinity = (ECEdaily - ECmin) * Volumetric_saturation
                                ' The extra water is the applied depth times the share of the salt
                                ' store lying above ECmin. For example, store 1500, volume 500 and
                                ' ECmin 2 give 500/1500, so 30 mm becomes 40 mm. The extra water
                                ' adds no salt.
                                salinity_micro_correction(Days_counted) = defined_salinity / accumulated_micro * DR_irrigation_eco 'extra water applied to keep salinity within the crop tolerance
                                DR_irrigation_eco = DR_irrigation_eco + salinity_micro_correction(Days_counted)
                            End If
                        End If
                    Else
                        ' In manual mode the first DG_irr row whose column 1 equals today's day
                        ' number supplies the depth (column 2), CFU concentration (column 3), ECW
                        ' (column 4) and nutrient concentrations (columns 5 to 9).
                        For iri As Integer = 1 To DG_irr.Rows.Count
                            'MANUAL TYPE OF IRRIGATION------------------------
                            If Days_counted = DG_irr(1, iri - 1).Value Then
                                DR_irrigation_eco = DG_irr(2, iri - 1).Value
                                If Ecoli_balance = True Then DR_irrigation_inter_eco = DG_irr(3, iri - 1).Value
                                If Salinity_micro = True Then
                                    ECW = DG_irr(4, iri - 1).Value
                                    ' ECmin is re-read on each manual event; ECEdaily is updated
                                    ' from the row's ECW without the automated salinity
                                    ' correction.
                                    ECmin = txt_ECmin.Text
                                    accumulated_micro = accumulated_micro + DR_irrigation_eco * ECW
                                    ECEdaily = accumulated_micro / Volumetric_saturation
                                End If
                                If Nutrient_balance = True Then
                                    NH4 = NH4 + DG_irr(5, iri - 1).Value * DR_irrigation_eco * 10 / 1000  'mgN/kg soil
                                    NO3 = NO3 + DG_irr(6, iri - 1).Value * DR_irrigation_eco * 10 / 1000     'mgN/kg soil
                                    OrgN = OrgN + DG_irr(7, iri - 1).Value * DR_irrigation_eco * 10 / 1000      'mgN/kg soil
                                    Psolution = Psolution + DG_irr(8, iri - 1).Value * DR_irrigation_eco * 10 / 1000
                                    Phumic = Phumic + DG_irr(9, iri - 1).Value * DR_irrigation_eco * 10 / 1000
                                End If
                                Exit For
                            End If
                        Next
                    End If

                    'Record the irrigation event
                    If DR_irrigation_eco <> 0 Then
                        ' Any nonzero depth counts as an event, which also restarts the
                        ' days-since-irrigation counter used by auto_irr_volume.
                        Irr_timing = Irr_timing + 1 'Counter used to move over dates of irrigation if there were more than one.
                        Day_diff_append = 0
                        If Scheduletype = 1 Then
                            DG_irr.Rows.Add()
                            ' Automated events are appended in order, so row Irr_timing - 1 is the
                            ' row just added. The stored depth is rounded by CInt while the
                            ' balance keeps the unrounded value.
                            DG_irr(0, Irr_timing - 1).Value = DGClima(0, N - 1).Value
                            DG_irr(2, Irr_timing - 1).Value = CInt(DR_irrigation_eco)
                            DG_irr(1, Irr_timing - 1).Value = Days_counted
                            If Ecoli_balance = True Then
                                Try
                                    ' The irrigation water's CFU concentration is written in
                                    ' one-decimal scientific notation with the invariant culture.
                                    DG_irr(3, Irr_timing - 1).Value = (CSng(txt_C.Text) * (10 ^ CSng(txt_C_10.Text))).ToString("E1", System.Globalization.CultureInfo.InvariantCulture)
                                Catch ex As Exception
                                    MessageBox.Show("water CFU content value is missing! ")
                                    Exit Sub
                                End Try
                            End If
                            If Salinity_micro = True Then DG_irr(4, Irr_timing - 1).Value = FormatNumber(ECW, 2)
                            If Nutrient_balance = True Then
                                DG_irr(5, Irr_timing - 1).Value = FormatNumber(Ammonia_txt.Text, 2)
                                DG_irr(6, Irr_timing - 1).Value = FormatNumber(Nitrate_txt.Text, 2)
                                DG_irr(7, Irr_timing - 1).Value = FormatNumber(OrgN_txt.Text, 2)
                                DG_irr(8, Irr_timing - 1).Value = FormatNumber(Ortho_P.Text, 2)
                                DG_irr(9, Irr_timing - 1).Value = FormatNumber(OrgP_txt.Text, 2)
                            End If
                        End If
                    End If

                    ' Irr_applied keeps the gross depth before it overflows through the layers;
                    ' DR_irrigation_eco is then reused for the overflow.
                    Irr_applied = DR_irrigation_eco
                    'ADD THE IRRIGATION TO THE LAYERS
                    If DR_irrigation_eco <> 0 Then
                        ' The water fills each layer to capacity in turn and only the remainder
                        ' goes deeper. For example, with capacities 20/40/60, contents 15/35/60
                        ' and 30 applied, layer 1 passes 25, layer 2 passes 20, and 20 drains from
                        ' layer 3.
                        soilinitialaverageaccumulated(1) = soilinitialaverageaccumulated(1) + DR_irrigation_eco
                        If soilinitialaverageaccumulated(1) > CA(1) Then
                            DR_irrigation_eco = (soilinitialaverageaccumulated(1) - CA(1))
                            soilinitialaverageaccumulated(1) = CA(1)
                        Else
                            DR_irrigation_eco = 0
                        End If

                        soilinitialaverageaccumulated(2) = soilinitialaverageaccumulated(2) + DR_irrigation_eco

                        If soilinitialaverageaccumulated(2) > CA(2) Then
                            DR_irrigation_eco = (soilinitialaverageaccumulated(2) - CA(2))
                            soilinitialaverageaccumulated(2) = CA(2)
                        Else
                            DR_irrigation_eco = 0
                        End If

                        soilinitialaverageaccumulated(3) = soilinitialaverageaccumulated(3) + DR_irrigation_eco

                        If soilinitialaverageaccumulated(3) > CA(3) Then
                            DR_irrigation_eco = (soilinitialaverageaccumulated(3) - CA(3))
                            soilinitialaverageaccumulated(3) = CA(3)
                        Else
                            DR_irrigation_eco = 0
                        End If

                        DR_irrigation = DR_irrigation + DR_irrigation_eco
                    End If

                    ' This measures the day's change in layers 1 and 2 from the earlier snapshot;
                    ' its size, not its sign, is passed to the soil temperature model.
                    SIMULATED_THETA = soilinitialaverageaccumulated(1) + soilinitialaverageaccumulated(2)
                    DELTAL_RAW_THETA = (last_theta1m - SIMULATED_THETA) / 1000

                    '::::::::::::::DAILY SOIL TEMPERATURE CALCULATIONS::::::::::::::::::::::
                    soil_temp = New mNutrient()
                    ' Day 1 keeps the initial soil temperature. Later days derive it at half the
                    ' root depth from the mean air temperature, yesterday's soil temperature, the
                    ' water change and the density.
                    If Days_counted <> 1 Then soil_temperature(Days_counted) = soil_temp.soil_temp(Root_Depth / 2, (Tmin_daily(Days_counted) + Tmax_daily(Days_counted)) / 2, soil_temperature(Days_counted - 1), Math.Abs(DELTAL_RAW_THETA), Soil_density)
                    DGplant(7, Days_counted - 1).Value = FormatNumber(soil_temperature(Days_counted), 2)
                    'SALT LEACHING
                    If Salinity_micro = True Then
                        If DR_irrigation > 0 Then
                            ' Salt leaves in proportion to drainage over the root-layer capacity
                            ' and never drops below zero. For example, 10 mm drained from a
                            ' capacity of 100 removes a tenth of a store of 1500, which is 150.
                            deltacon = DR_irrigation * accumulated_micro / SWCcurrent
                            accumulated_micro = accumulated_micro - deltacon
                            If accumulated_micro < 0 Then accumulated_micro = 0
                            ECEdaily = accumulated_micro / Volumetric_saturation
                        End If
                        ' ECe_daily is only filled when salinity is on; otherwise it stays 0 for
                        ' the ECe chart.
                        ECe_daily(Days_counted) = ECEdaily
                    End If

                    ' This stores today's root depth for tomorrow's water_rootchange call.
                    root_depth_last = Root_Depth
                    TA_runoff = TA_runoff + dailyrunoff
                    TA_etsoil = TA_etsoil + evaporation
                    TA_rain = TA_rain + rainfall(Days_counted)
                    TA_salinity_correction = TA_salinity_correction + salinity_micro_correction(Days_counted)
                    ' Days with no crop demand add nothing to TA_etc or Plant_CI, so bare-soil
                    ' evaporation stays out of the crop ratios.
                    If DC_irreco <> 0 Then
                        TA_etc = TA_etc + DC_irreco - evaporation
                        Plant_CI = Plant_CI + Kc_stress
                    End If
                    ' The soil moisture deficit is the capacity of layers 1 and 2 minus the water
                    ' in them; layer 3 is not counted.
                    SMD(Days_counted) = CA(1) + CA(2) - soilinitialaverageaccumulated(1) - soilinitialaverageaccumulated(2)
                    ' RAW_thetaroot is the root-layer capacity minus CA(4). The chart plots it
                    ' negated as the YTD line, beside the negated total capacity as the PWP line.
                    RAW_thetaroot(Days_counted) = SWCcurrent - CA(4)
                    TAW_total(Days_counted) = CA(2) + CA(1)
                    Canopy_cover_daily(Days_counted) = Canopy_cover * 100
                    Current_soilwatertotal = soilinitialaverageaccumulated(1) + soilinitialaverageaccumulated(2) + soilinitialaverageaccumulated(3)
                    DGsoil(0, Days_counted - 1).Value = Day.ToString("dd/MMM")
                    DGsoil(1, Days_counted - 1).Value = FormatNumber(soilinitialaverageaccumulated(1), 2)
                    DGsoil(2, Days_counted - 1).Value = FormatNumber(soilinitialaverageaccumulated(2), 2)
                    DGsoil(3, Days_counted - 1).Value = FormatNumber(soilinitialaverageaccumulated(3), 2)
                    DGsoil(4, Days_counted - 1).Value = FormatNumber(Current_soilwatertotal, 2)

                    ':::::::::::MICROBIAL BACTERIAL BALANCE::::::::::::::::::::
                    If Ecoli_balance = True Then
                        ' The water in layers 1 and 2 is capacity minus deficit, and x_value
                        ' scales it against the total capacity.
                        Current_theta1m = TAW_total(Days_counted) - SMD(Days_counted)
                        X_distribution = x_value(Current_theta1m, TAW_total(Days_counted), 0)
                        declafa = ft_value(soil_temperature(Days_counted))
                        k_value(soil_temperature(Days_counted), Slope, Zinterpt)
                        DD1 = Slope * X_distribution + Zinterpt
                        ' The count decays as exp(-DD1 * declafa), where DD1 is linear in the
                        ' moisture value with a temperature-based slope and intercept. For
                        ' example, DD1 0.2 and declafa 1 keep about 82 percent.
                        aroot(Days_counted) = aroot(Days_counted - 1) * Exp(-DD1 * declafa)
                        If Irr_applied <> 0 Then
                            If Scheduletype = 1 Then
                                ' On an irrigation day the decayed value is replaced with
                                ' yesterday's count plus concentration times 10 times depth. For
                                ' example, 1000 CFU times 10 times 20 mm adds 200000.
                                aroot(Days_counted) = aroot(Days_counted - 1) + CSng(txt_C.Text) * (10 ^ CSng(txt_C_10.Text)) * 10 * Irr_applied
                            Else
                                aroot(Days_counted) = aroot(Days_counted - 1) + DR_irrigation_inter_eco * 10 * Irr_applied
                            End If
                            If chk_fresh.Checked = True Then
                                Try
                                    ' The threshold is entered as a base-10 exponent, so 6 means
                                    ' one million CFU.
                                    Threshold_ecoli_CFU = 10 ^ txt_threshold.Text
                                Catch ex As Exception
                                    MessageBox.Show("CFU threshold value is missing! ")
                                    Exit Sub
                                End Try
                                If aroot(Days_counted) > Threshold_ecoli_CFU Then
                                    ' If yesterday was already above the threshold, the excess is
                                    ' judged against yesterday's count and the whole profile
                                    ' water; otherwise the code below handles the first crossing.
                                    If aroot(Days_counted - 1) > Threshold_ecoli_CFU Then
                                        In_threshold_balance_CFU = CA(1) + CA(2) + CA(3) + DR_irrigation
                                        Select Case CB_leaching.Text
                                            Case "Proportional to leached water volume"
                                                aL_Micro(Days_counted) = aroot(Days_counted - 1) - Threshold_ecoli_CFU
                                                ' The leaching water is the whole-profile water
                                                ' times the share of yesterday's count above the
                                                ' threshold. For example, 2e6 against 1e6 with 120
                                                ' mm gives 60 mm. DR_irrigation takes the difference
                                                ' from the applied depth and Irr_applied becomes 60.
                                                CFUleached = aL_Micro(Days_counted) * In_threshold_balance_CFU / aroot(Days_counted - 1)
                                                DR_irrigation += CFUleached - Irr_applied
                                                Irr_applied = CFUleached
                                                aroot(Days_counted) = Threshold_ecoli_CFU
                                            Case "No leaching"
                                                aL_Micro(Days_counted) = 0
                                                ' With No leaching the count is held at yesterday's
                                                ' value and the applied depth counts as the leaching
                                                ' water.
                                                aroot(Days_counted) = aroot(Days_counted - 1)
                                                CFUleached = Irr_applied
                                            Case "Threshold retention capacity"
                                                aL_Micro(Days_counted) = aroot(Days_counted - 1) - Threshold_ecoli_CFU
                                                CFUleached = aL_Micro(Days_counted) * In_threshold_balance_CFU / aroot(Days_counted - 1)
                                                DR_irrigation += CFUleached - Irr_applied
                                                Irr_applied = CFUleached
                                                aroot(Days_counted) = Threshold_ecoli_CFU
                                                'compare the CFU values with holding capacity of the soil
                                                Try
                                                    ' The holding capacity is Rootmax times ten to
                                                    ' txt_lamda; any count above it is removed on top of
                                                    ' the threshold excess.
                                                    Holding_capacity_CFU = Rootmax * (10 ^ txt_lamda.Text)
                                                Catch ex As Exception
                                                    MessageBox.Show("soil CFU holding capacity value is missing! ")
                                                    Exit Sub
                                                End Try
                                                If aroot(Days_counted) > Holding_capacity_CFU Then
                                                    aL_Micro(Days_counted) += aroot(Days_counted) - Holding_capacity_CFU
                                                    aroot(Days_counted) = Holding_capacity_CFU
                                                End If
                                        End Select
                                        ' Salt leaves with the leaching water in the same ratio as
                                        ' drainage does. GoTo 1 then skips the drainage-based CFU
                                        ' removal below.
                                        deltacon = CFUleached * accumulated_micro / SWCcurrent
                                        accumulated_micro -= deltacon
                                        If accumulated_micro < 0 Then accumulated_micro = 0
                                        ECEdaily = accumulated_micro / Volumetric_saturation
                                        GoTo 1
                                    End If
                                    Total_water_profile = CA(1) + CA(2) + CA(3) + DR_irrigation
                                    Select Case CB_leaching.Text
                                        Case "Proportional to leached water volume"
                                            aL_Micro(Days_counted) = aroot(Days_counted) - Threshold_ecoli_CFU
                                            ' For a first crossing, the applied depth is scaled by
                                            ' the share of today's count above the threshold. For
                                            ' example, 1.5e6 against 1e6 with 30 mm gives 10 mm.
                                            CFUleached = aL_Micro(Days_counted) / aroot(Days_counted) * Irr_applied
                                            aroot(Days_counted) = Threshold_ecoli_CFU
                                        Case "No leaching"
                                            ' Here the count is still set to the threshold and
                                            ' leaching water is computed, but aL_Micro records no
                                            ' removed CFU.
                                            c1b = aroot(Days_counted) - Threshold_ecoli_CFU
                                            CFUleached = c1b / aroot(Days_counted) * Irr_applied
                                            aL_Micro(Days_counted) = 0
                                            aroot(Days_counted) = Threshold_ecoli_CFU
                                        Case "Threshold retention capacity"
                                            aL_Micro(Days_counted) = aroot(Days_counted) - Threshold_ecoli_CFU
                                            CFUleached = aL_Micro(Days_counted) / aroot(Days_counted) * Irr_applied
                                            aroot(Days_counted) = Threshold_ecoli_CFU
                                            'Check the value of CFU compared to the holding capacity
                                            Holding_capacity = Rootmax * (10 ^ txt_lamda.Text)
                                            If aroot(Days_counted) > Holding_capacity Then
                                                aL_Micro(Days_counted) += aroot(Days_counted) - Holding_capacity
                                                aroot(Days_counted) = Holding_capacity
                                            End If
                                    End Select
                                    deltacon = CFUleached * accumulated_micro / SWCcurrent
                                    accumulated_micro -= deltacon
                                    If accumulated_micro < 0 Then accumulated_micro = 0
                                    ECEdaily = accumulated_micro / Volumetric_saturation
                                    GoTo 1
                                End If
                            End If
                        End If
                        ' Without the threshold path, drainage carries CFU out; under Proportional
                        ' the share is drainage over profile water plus drainage. For example, 10
                        ' mm against 120 mm removes 10/130 of the count.
                        If DR_irrigation > 0 Then
                            Drained_profile_water = CA(1) + CA(2) + CA(3) + DR_irrigation
                            Select Case CB_leaching.Text
                                Case "Proportional to leached water volume"
                                    aL_Micro(Days_counted) = DR_irrigation / Drained_profile_water * aroot(Days_counted)
                                Case "No leaching"
                                    aL_Micro(Days_counted) = 0
                                Case "Threshold retention capacity"
                                    'check if the retention capacity has been surpassed
                                    Try
                                        CFU_holding_capacity = Rootmax * (10 ^ txt_lamda.Text)
                                    Catch ex As Exception
                                        MessageBox.Show("soil CFU holding capacity value is missing! ")
                                        Exit Sub
                                    End Try
                                    ' Only the count above the holding capacity leaves; below it
                                    ' aL_Micro stays 0.
                                    If aroot(Days_counted) > CFU_holding_capacity Then aL_Micro(Days_counted) = aroot(Days_counted) - CFU_holding_capacity
                            End Select
                            aroot(Days_counted) = aroot(Days_counted) - aL_Micro(Days_counted)
                        End If
1:
                        ' Counts below one CFU are rounded down to zero.
                        If aroot(Days_counted) < 1 Then aroot(Days_counted) = 0
                        CFU_concentration = aroot(Days_counted) / Current_soilwatertotal / 1000
                    End If

                    ' Irr_applied may by now have been replaced by the CFU leaching water, and
                    ' that value is what the daily grids, the charts and TA_irr receive.
                    irrigation_needed(Days_counted) = Irr_applied
                    If Irr_applied <> 0 Then
                        DGquality(1, Days_counted - 1).Value = FormatNumber(irrigation_needed(Days_counted), 0)
                    End If
                    DGwater(0, Days_counted - 1).Value = Day.ToString("dd/MMM")
                    DGwater(1, Days_counted - 1).Value = FormatNumber(rainfall(Days_counted), 1)
                    DGwater(3, Days_counted - 1).Value = FormatNumber(DR_irrigation, 2)
                    DGwater(4, Days_counted - 1).Value = FormatNumber(dailyrunoff, 2)
                    DGwater(2, Days_counted - 1).Value = FormatNumber(irrigation_needed(Days_counted), 0)
                    ' This column reports evaporation plus Kc_stress as the day's total water use.
                    DGwater(5, Days_counted - 1).Value = FormatNumber(evaporation + Kc_stress, 2)
                    ' The daily ECe is summed whether or not salinity is on; the summary divides
                    ' the sum by Days_counted.
                    TA_salt_stress = TA_salt_stress + ECEdaily
                    TA_irr = TA_irr + Irr_applied
                    TA_leaching = TA_leaching + DR_irrigation
                    Total_leach = Total_leach + CFUleached

                    DGquality(0, Days_counted - 1).Value = Day.ToString("dd/MMM")
                    DGquality(1, Days_counted - 1).Value = FormatNumber(Irr_applied, 0)
                    DGquality(2, Days_counted - 1).Value = FormatNumber(ECEdaily, 2)
                    DGquality(3, Days_counted - 1).Value = FormatNumber(salinity_micro_correction(Days_counted), 0)
                    DGquality(4, Days_counted - 1).Value = FormatNumber(aroot(Days_counted), 0)
                    DGquality(5, Days_counted - 1).Value = FormatNumber(aL_Micro(Days_counted), 0)
                    DGquality(6, Days_counted - 1).Value = FormatNumber(aroot(Days_counted) / (Soil_density * Rootmax), 0)
                    'NUTRIENT BALANCE
                    If Chk_nutrients.Checked = True Then
                        Dim nutrient_balance1 As mNutrient = New mNutrient()
                        If Days_counted = 1 Then
                            OM = OrgC_txt.Text
                            RSD = RSD_txt.Text
                            NO3 = NO3i_txt.Text
                            NH4 = NH4i_txt.Text
                            'Initial conditons for N
                            NO3_leached = 0
                            Ntot_uptake = 0
                            Ptot_uptake = 0

                            nutrient_balance1.N_initialisation(Rootmax, Soil_density, OM, RSD, OrgN, NO3, OrgN_active, OrgN_stable, OrgN_fresh, CN_humic_txt.Text, f_txt.Text / 100)

                            'INTITIAL conditions for P
                            Psolution = Psolution_txt.Text
                            nutrient_balance1.P_initialisation(Rootmax, Psolution, OrgN, RSD, mineralP_active, mineralP_stable, Phumic, Pfresh, PAI_txt.Text, NP_ratio_txt.Text, fP_txt.Text)
                        Else
                            'N balance
                            nutrient_balance1.N_balance(OM, soil_temperature(Days_counted), FC * Rootmax * 1000, PWP * Rootmax * 1000, Rootmax, Current_soilwatertotal + PWP * 1000 * Rootmax, OrgN_active, OrgN_stable, NO3, OrgN_fresh, RSD, orgP_fresh, Psolution, NH4, N_nitrification, N_denitrification, N_volatilization, f_txt.Text / 100, beta_transfer_txt.Text, beta_mineralization_txt.Text, nu_CEC_txt.Text, Ywater_th_txt.Text / 100, Beta_denitrification_txt.Text, beta_residue_txt.Text)
                            'P balance
                            nutrient_balance1.P_balance(soil_temperature(Days_counted), FC * Rootmax * 1000, Current_soilwatertotal + PWP * 1000 * Rootmax, OrgN_active, OrgN_stable, orgP_active, OrgP_stable, Phumic, Pfresh, Psolution, RSD, OrgN_fresh, NO3, P_added, mineralP_active, mineralP_stable, beta_residue_txt.Text, PAI_txt.Text, beta_equ_txt.Text)
                        End If
                        If DR_irrigation > 0 Then
                            ' Nitrate leaches in proportion to drainage over the root-layer
                            ' capacity plus drainage. For example, NO3 30, 10 mm drained and
                            ' capacity 90 remove 3.
                            NO3_leached = NO3 * DR_irrigation / (SWCcurrent + DR_irrigation)
                        Else
                            NO3_leached = 0
                        End If

                        NO3 -= NO3_leached
                        'Nitrate uptake
                        Total_nitrogen_mg_kgsoil = NO3 * (Root_Depth / Rootmax) * (Kc_stress / (soilinitialaverageaccumulated(1) + soilinitialaverageaccumulated(2)))
                        NO3 -= Total_nitrogen_mg_kgsoil
                        Total_P_uptake = Psolution * (Root_Depth / Rootmax) * (Kc_stress / (soilinitialaverageaccumulated(1) + soilinitialaverageaccumulated(2)))
                        Psolution -= Total_P_uptake
                        Ntot_uptake += Total_nitrogen_mg_kgsoil
                        Ptot_uptake += Total_P_uptake
                        'Nitrogen rows
                        DG_N.Rows.Add()
                        DG_N(0, Days_counted - 1).Value = Day.ToString("dd/MMM")
                        DG_N(1, Days_counted - 1).Value = FormatNumber(OrgN_fresh, 0)
                        DG_N(2, Days_counted - 1).Value = FormatNumber(OrgN_stable, 0)
                        DG_N(3, Days_counted - 1).Value = FormatNumber(OrgN_active, 0)
                        DG_N(4, Days_counted - 1).Value = FormatNumber(NO3, 0)
                        DG_N(5, Days_counted - 1).Value = FormatNumber(NH4, 0)
                        DG_N(6, Days_counted - 1).Value = FormatNumber(N_nitrification, 0)
                        DG_N(7, Days_counted - 1).Value = FormatNumber(N_denitrification, 0)
                        DG_N(8, Days_counted - 1).Value = FormatNumber(N_volatilization, 0)
                        DG_N(9, Days_counted - 1).Value = FormatNumber(NO3_leached, 0)
                        DG_N(10, Days_counted - 1).Value = FormatNumber(Total_nitrogen_mg_kgsoil, 2)
                        'add the row that contain P related issues
                        DG_P.Rows.Add()
                        DG_P(0, Days_counted - 1).Value = Day.ToString("dd/MMM")
                        DG_P(1, Days_counted - 1).Value = FormatNumber(orgP_fresh, 0)
                        DG_P(2, Days_counted - 1).Value = FormatNumber(OrgP_stable, 0)
                        DG_P(3, Days_counted - 1).Value = FormatNumber(orgP_active, 0)
                        DG_P(4, Days_counted - 1).Value = FormatNumber(Psolution, 0)
                        DG_P(5, Days_counted - 1).Value = FormatNumber(mineralP_stable, 0)
                        DG_P(6, Days_counted - 1).Value = FormatNumber(mineralP_active, 0)
                        DG_P(7, Days_counted - 1).Value = FormatNumber(Total_P_uptake, 2)
                        Ntot_txt.Text = FormatNumber(Ntot_uptake, 0)
                        Ptot_txt.Text = FormatNumber(Ptot_uptake, 0)
                        'N and P uptake chart points
                        Dim Actual_season_temp As Date = Planting_dateYTD.AddDays(Days_counted - 1)
                        Dim date1 As New ZedGraph.XDate(Actual_season_temp)
                        Dim x8 As Double = date1
                        Dim y8 As Double = Total_nitrogen_mg_kgsoil
                        Mylist_Ntot.Add(x8, y8)

                        Dim y9 As Double = Total_P_uptake
                        MylistP_Uptake.Add(x8, y9)
                    End If

                    '************************************************************************************************
                    'STARTING THE SUMMARY CALCULATION
                    '****************************************************************************************************
                    If Day >= HarvestdateYTD Or Day = Date.ParseExact(DGClima(0, DGClima.Rows.Count - 1).Value, "d/M/yyyy", Nothing) Then
                        Kstress_YTD = TA_salt_stress / Days_counted
                        If Kstress_YTD <= ECmin Then
                            Kr_YTD = 0
                        Else
                            ' The salinity yield reduction is linear in the season's mean ECe
                            ' above ECmin. For example, a mean of 5 with ECmin 2 and ECmax 12
                            ' gives 30 percent.
                            Kr_YTD = 100 / (ECmax - ECmin) * (Kstress_YTD - ECmin)
                        End If
                        txt_RY_salinity.Text = FormatNumber(Kr_YTD, 2)
                        ' The water-stress reduction is KeCM times the shortfall of Plant_CI
                        ' against TA_etc. For example, KeCM 1.1, 360 and 400 give 11 percent.
                        Ky_water = (KeCM * (1 - (Plant_CI / TA_etc))) * 100
                        txt_RY_water.Text = FormatNumber(Ky_water, 2)
                        DG_summary.Rows.Add()
                        ' The summary has a single row, written at index 0.
                        DG_summary(0, 0).Value = CInt(Plant_CI)
                        DG_summary(1, 0).Value = CInt(TA_etsoil)
                        DG_summary(2, 0).Value = CInt(TA_leaching)
                        DG_summary(3, 0).Value = FormatNumber(TA_runoff, 0)
                        DG_summary(4, 0).Value = CInt(TA_rain)
                        DG_summary(5, 0).Value = FormatNumber(Plant_CI * 100 / TA_etc, 2)
                        DG_summary(6, 0).Value = FormatNumber(TA_irr, 0)
                        DG_summary(7, 0).Value = FormatNumber(TA_salinity_correction, 0)
                        DG_summary(8, 0).Value = FormatNumber(Total_leach, 0)
                        ' Percentage of the applied irrigation that was not counted as CFU
                        ' leaching water; with no irrigation the cell stays empty.
                        If TA_irr > 0 Then DG_summary(9, 0).Value = FormatNumber((TA_irr - Total_leach) * 100 / TA_irr, 2)
                        ' The three chart x axes span planting to harvest, even if the climate
                        ' data ended earlier.
                        Dim dateP As New ZedGraph.XDate(Planting_dateYTD)
                        Dim Xmin As Double = dateP
                        Dim dateH As New ZedGraph.XDate(HarvestdateYTD)
                        Dim Xmax As Double = dateH
                        Dim valyy As Single
                        valyy = 0
                        ' The stored daily values are replayed into point lists; deficits and
                        ' capacities are negated, so they plot below zero against the positive
                        ' canopy cover.
                        For ib As Integer = 1 To Days_counted
                            Dim Actual_date As Date = Planting_dateYTD.AddDays(ib - 1)
                            Dim date10 As New ZedGraph.XDate(Actual_date)
                            Dim x23 As Double = date10
                            Dim y23 As Double = -SMD(ib)
                            Dim y24 As Double = -RAW_thetaroot(ib)
                            Dim y26 As Double = -TAW_total(ib)
                            Dim y25 As Double = -RAW_THETA_subsurface(ib)
                            Dim y27 As Double = irrigation_needed(ib)
                            Dim y28 As Double = Canopy_cover_daily(ib)
                            Dim y_blank As Double
                            myList.Add(x23, y23)
                            myList1.Add(x23, y24)
                            myList2.Add(x23, y26)
                            myList3.Add(x23, y25)
                            myList4.Add(x23, y_blank)
                            myList5.Add(x23, y27)
                            myList7.Add(x23, y28)

                            ' CFU counts are charted as base-10 logarithms.
                            Dim y22 As Double = Math.Log10(aroot(ib))
                            mylist_lnCFU.Add(x23, y22)
                            Dim y29 As Double = ECe_daily(ib)
                            Mylist_lnSalinity.Add(x23, y29)
                            ' valyy tracks the highest daily ECe, which sets the top of the ECe
                            ' axis.
                            If valyy < ECe_daily(ib) Then valyy = ECe_daily(ib)
                        Next

                        ' add a curve
                        Dim myCurve1 As LineItem = myPane.AddCurve("SMD", myList, Color.Blue, SymbolType.Default)
                        myCurve1.Line.Width = 3

                        Dim myCurve6 As LineItem = myPane.AddCurve("", myList6, Color.Red, SymbolType.Default)
                        myCurve6.Line.Width = 3

                        Dim myCurve2 As LineItem = myPane.AddCurve("CC", myList7, Color.Green, SymbolType.Default)
                        myCurve2.Line.Width = 3

                        Dim myCurve3 As LineItem = myPane.AddCurve("YTD", myList1, Color.Green, SymbolType.Default)
                        myCurve3.Line.Width = 3
                        myCurve3.Line.Style = Drawing2D.DashStyle.Dot

                        Dim myCurve4 As LineItem = myPane.AddCurve("PWP", myList2, Color.Red, SymbolType.Default)
                        myCurve4.Line.Width = 3
                        myCurve4.Line.Style = Drawing2D.DashStyle.Dash

                        ' The daily irrigation depths appear as bars on the SMD chart.
                        Dim myCurve_bar As BarItem = myPane.AddBar("Irrigation NEED", myList5, Color.DarkRed)
                        myCurve_bar.Bar.Border.Color = Color.DarkRed

                        Dim myCurve5 As LineItem = myPane2.AddCurve("CFU", mylist_lnCFU, Color.Blue, SymbolType.Default)
                        myCurve5.Line.Width = 3

                        Dim myCurve7 As LineItem = myPane2.AddCurve("ECe", Mylist_lnSalinity, Color.Red, SymbolType.Default)
                        myCurve7.Line.Width = 3

                        Dim myCurve8 As LineItem = myPane3.AddCurve("N_uptake", Mylist_Ntot, Color.Red, SymbolType.Default)
                        myCurve8.Line.Width = 3

                        Dim myCurve9 As LineItem = myPane3.AddCurve("P_Uptake", MylistP_Uptake, Color.Blue, SymbolType.Default)
                        myCurve9.Line.Width = 3

                        ' The date axis uses the XDate values from the planting and harvest dates.
                        myPane.XAxis.Scale.Min = Xmin
                        myPane.XAxis.Scale.Max = Xmax
                        myPane.XAxis.Type = AxisType.Date

                        ' Enable the X axis grid lines
                        myPane.XAxis.MinorGrid.IsVisible = True
                        myPane.IsFontsScaled = True
                        'Title of the charts
                        myPane.Title.Text = Chartname_txt

                        zg1.IsShowContextMenu = True

                        zg1.IsEnableHEdit = False
                        zg1.IsEnableZoom = True
                        zg1.IsShowHScrollBar = True
                        zg1.IsShowVScrollBar = False
                        zg1.IsAutoScrollRange = True
                        zg1.IsEnableVZoom = False
                        zg1.IsShowPointValues = True 'shows the value whenever a cursor on the point (use context menu)
                        ' AxisChange recalculates the scales after the curves and ranges are set,
                        ' so it must come last for each control.
                        zg1.AxisChange()

                        'E.coli graph properties
                        myPane2.XAxis.Scale.Min = Xmin
                        myPane2.XAxis.Scale.Max = Xmax
                        myPane2.XAxis.Type = AxisType.Date

                        myPane2.XAxis.MinorGrid.IsVisible = True
                        myPane2.IsFontsScaled = True  'same font reduced when scaled
                        myPane2.Title.IsVisible = False

                        ' ECe is drawn on the right-hand axis, from 0 to one above its seasonal
                        ' peak, beside the log CFU curve.
                        myCurve7.IsY2Axis = True
                        myPane2.Y2Axis.IsVisible = True
                        myPane2.Y2Axis.Scale.Min = 0
                        myPane2.Y2Axis.Scale.Max = valyy + 1
                        zg2.IsShowContextMenu = True
                        zg2.IsEnableHEdit = False
                        zg2.IsEnableZoom = True
                        zg2.IsShowHScrollBar = True
                        zg2.IsShowVScrollBar = False
                        zg2.IsAutoScrollRange = True
                        zg2.IsEnableVZoom = False
                        zg2.IsShowPointValues = True 'shows the value whenever a cursor on the point (use context menu)
                        zg2.AxisChange()

                        'N and P uptake graph properties
                        myPane3.XAxis.Scale.Min = Xmin
                        myPane3.XAxis.Scale.Max = Xmax
                        myPane3.XAxis.Type = AxisType.Date

                        myPane3.XAxis.MinorGrid.IsVisible = True
                        myPane3.IsFontsScaled = True  'same font reduced when scaled
                        myPane3.Title.IsVisible = False

                        ' P uptake goes on the right-hand axis so it can be read beside N uptake
                        ' on its own scale.
                        myCurve9.IsY2Axis = True
                        myPane3.Y2Axis.IsVisible = True
                        myPane3.Y2Axis.Scale.Min = 0

                        ZG_Nuptake.IsShowContextMenu = True
                        ZG_Nuptake.IsEnableHEdit = False
                        ZG_Nuptake.IsEnableZoom = True
                        ZG_Nuptake.IsShowHScrollBar = True
                        ZG_Nuptake.IsShowVScrollBar = False
                        ZG_Nuptake.IsAutoScrollRange = True
                        ZG_Nuptake.IsEnableVZoom = False
                        ZG_Nuptake.IsShowPointValues = True 'shows the value whenever a cursor on the point (use context menu)
                        ZG_Nuptake.AxisChange()

                        ' This ends the daily loop once the summary and charts are drawn.
                        Exit For
                    End If
                End If
            Next

        Catch ex As Exception
            ' Any conversion or indexing error not caught by an inner Try ends the run here with
            ' this single message.
            MessageBox.Show("Uncknown error in the water balnce module occured, check your input data!")
        End Try
        ':::::end of the water balance module ::::::

    End Sub


End Class
