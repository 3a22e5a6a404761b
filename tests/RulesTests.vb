''' <summary>
''' The rules the run and the risk assessment rest on, each branch once, against values worked out
''' by hand from the formulas.
''' </summary>
Public Class RulesTests
    ''' <summary>
    ''' Codes have the layout Irr_code builds in the next test: timing method, amount method, three
    ''' digits of timing value, three of amount value. Interval 007 fires on day 7 since the last
    ''' irrigation but not day 6, giving the fixed 25 mm; deficit trigger 030 fires at 35 but not 25
    ''' and returns to deficit 010, so 35 − 10 = 25; for 33050040 the expected 20 equals 60 − 40.
    ''' </summary>
    <Theory>
    <InlineData("0", 40, 9, 100, 0)>
    <InlineData("11007025", 40, 6, 100, 0)>
    <InlineData("11007025", 40, 7, 100, 25)>
    <InlineData("22030010", 25, 0, 100, 0)>
    <InlineData("22030010", 35, 0, 100, 25)>
    <InlineData("33050040", 60, 0, 100, 20)>
    <InlineData("32010050", 20, 0, 100, 0)>
    <InlineData("40000000", 90, 30, 100, 0)>
    Public Sub AutomaticIrrigationTriggersAndAmounts(ByVal code As String, ByVal deficit As Single, ByVal daysSinceLast As Integer, ByVal capacity As Single, ByVal amount As Single)
        Assert.Equal(amount, mInterface.auto_irr_volume(code, deficit, daysSinceLast, capacity))
    End Sub

    <Fact>
    Public Sub IrrigationCodesPadTheirValuesToThreeDigits()
        Dim main = Forms.frm_main
        main.CBtiming1.Text = "Fixed deficit (mm)"
        main.CBamount1.Text = "Fixed amount (mm)"
        main.HSBtiming1.Value = 35
        main.HSBamount1.Value = 7
        ' Method digits come first, 2 for the deficit trigger and 1 for the fixed amount, then 35
        ' and 7 padded to 035 and 007.
        Assert.Equal("21035007", mInterface.Irr_code(main.HSBtiming1, main.HSBamount1, main.CBtiming1, main.CBamount1))
        main.CBtiming1.Text = "Fixed interval"
        main.CBamount1.Text = "Return to fixed deficit (mm)"
        main.HSBtiming1.Value = 120
        main.HSBamount1.Value = 100
        Assert.Equal("12120100", mInterface.Irr_code(main.HSBtiming1, main.HSBamount1, main.CBtiming1, main.CBamount1))
        main.CBtiming1.Text = "No irrigation"
        ' With no irrigation the values are dropped and all six value digits are 0, whatever the
        ' bars hold.
        Assert.Equal("40000000", mInterface.Irr_code(main.HSBtiming1, main.HSBamount1, main.CBtiming1, main.CBamount1))
    End Sub

    <Fact>
    Public Sub RootsGrowInAnSCurveAndCoverFollowsTheStages()
        ' Before planting the depth is 0, on day 0 it is the starting 0.05, and past the sixth day
        ' it stays at the 1.2 maximum; day 3 falls between on the curve.
        Assert.Equal({0, 0.05, 0.6509, 1.2}, {-1, 0, 3, 7}.Select(Function(day) Math.Round(mWaterbalance.find_rdepth(day, 0.05, 6, 1.2), 4)))
        ' Cover runs linearly between stage days 2, 4, 6, 8 and 10: 0 up to day 2, 0.2 at day 4,
        ' the 90 % maximum from day 6 to 8, 0 from day 10; so day 3 gives 0.1, day 5 (0.2 + 0.9) /
        ' 2 = 0.55 and day 9 0.45.
        Assert.Equal({0, 0, 0.1, 0.2, 0.55, 0.9, 0.9, 0.45, 0}, {1, 2, 3, 4, 5, 7, 8, 9, 11}.Select(Function(day) Math.Round(mWaterbalance.ccover(day, 2, 4, 6, 8, 10, 90), 4)))
        ' A 15 % maximum lies below the 0.2 of day 4, and day 5 must give the maximum itself
        ' rather than a value between 0.2 and 0.15.
        Assert.Equal(0.15F, mWaterbalance.ccover(5, 2, 4, 6, 8, 10, 15))
    End Sub

    <Fact>
    Public Sub LayersRunoffAndTheDailyBalance()
        Dim theta(4) As Single
        mWaterbalance.assign_thetas(theta, 0.3, 0.15, 0.45, 0.5, 1.0, 0.5)
        Assert.Equal({15, 15, 60, 75, 37.5}, theta.Select(Function(t) Math.Round(t, 3)))
        ' Changing the fourth value from 0.5 to 0.05 must leave entries 2 and 3 at 0.
        mWaterbalance.assign_thetas(theta, 0.3, 0.15, 0.45, 0.05, 1.0, 0.5)
        Assert.Equal({0.0F, 0.0F}, {theta(2), theta(3)})

        Dim w(2) As Single, retention As Single
        mWaterbalance.runoff_factors(75, w, retention)
        Assert.Equal(190.08, retention, 2)
        ' No rain and 5 mm of rain both give no runoff; only the 60 mm day yields some, with the
        ' retention of 190.08 from the factors above.
        Assert.Equal({0, 0, 25.367}, {mWaterbalance.runoff(0, 4, 16, w, retention), mWaterbalance.runoff(5, 4, 16, w, retention), Math.Round(mWaterbalance.runoff(60, 16, 16, w, retention), 3)})

        Dim capacity As Single() = {0, 16, 40, 100, 30}
        Dim transpiration, evaporation As Single
        For Each day In {New With {.Water = New Single() {0, 10, 20, 30}, .Rain = 20, .Demand = 4, .Cover = 0.5, .After = {16.0, 30.0, 30.0}, .Transpiration = 2.0, .Evaporation = 2.0, .Drainage = 0.0},
                         New With {.Water = New Single() {0, 2, 20, 30}, .Rain = 0, .Demand = 6, .Cover = 0.5, .After = {0.0, 17.8667, 30.0}, .Transpiration = 2.1333, .Evaporation = 2.0, .Drainage = 0.0},
                         New With {.Water = New Single() {0, 15, 39, 99}, .Rain = 10, .Demand = 2, .Cover = 1.0, .After = {16.0, 40.0, 100.0}, .Transpiration = 2.0, .Evaporation = 0.0, .Drainage = 5.0},
                         New With {.Water = New Single() {0, 2, 1, 0.2}, .Rain = 0, .Demand = 6, .Cover = 0.5, .After = {0.0, 1.0, 0.0}, .Transpiration = 0.0, .Evaporation = 2.0, .Drainage = 0.0}}
            Dim drainage As Single = 0
            ' On the first three days the layers balance: water before plus rain, less
            ' transpiration, evaporation and drainage, equals water after, e.g. 60 + 20 − 2 − 2 =
            ' 16 + 30 + 30. On the third day every layer ends at capacity, 5 mm drains, and full
            ' cover leaves no evaporation.
            mWaterbalance.Water_balance(day.Water, capacity, day.Rain, day.Demand, day.Cover, transpiration, evaporation, drainage, 0)
            Assert.Equal(day.After, day.Water.Skip(1).Select(Function(t) Math.Round(t, 4)))
            Assert.Equal({day.Transpiration, day.Evaporation, day.Drainage}, {Math.Round(transpiration, 4), Math.Round(evaporation, 4), Math.Round(drainage, 4)})
        Next
    End Sub

    <Fact>
    Public Sub NutrientPoolsStartAndStayAtTheirBalance()
        Dim orgN, active, stable, fresh As Single
        Dim no3 As Single = -99
        Dim nutrients As New mNutrient()
        ' The starting nitrate of -99 is replaced by the call; active N comes out at 0.02 of
        ' organic N, 156 of 7800, and stable N is the remaining 7644.
        nutrients.N_initialisation(0.3, 1.3, 2, 1000, orgN, no3, active, stable, fresh, 10, 0.02)
        Assert.Equal({7800, 156, 7644, 13.5, 5.186}, {orgN, active, stable, fresh, no3}.Select(Function(v) Math.Round(v, 3)))

        Dim nh4 As Single = 10
        Dim nitrified, denitrified, volatilised As Single
        ' After this day at 3 °C the stable pool and ammonium are expected unchanged.
        nutrients.N_balance(2, 3, 300, 150, 0.3, 250, active, stable, no3, fresh, 1000, 0, 5, nh4, nitrified, denitrified, volatilised, 0.02, 0.00005, 0.0003, 0.15, 0.98, 0.15, 0.05)
        Assert.Equal(7644, stable, 1)
        Assert.Equal(10.0F, nh4)

        Dim solution As Single = 10
        Dim mineralActive, mineralStable, humic, residue As Single
        nutrients.P_initialisation(0.3, solution, 7800, 1000, mineralActive, mineralStable, humic, residue, 0.4, 8, 0.03)
        ' Active mineral P is the solution 10 times (1 − 0.4) / 0.4 = 15, stable P four times
        ' that, and humic P the 7800 divided by 8.
        Assert.Equal({15, 60, 975, 0.01}, {mineralActive, mineralStable, humic, residue}.Select(Function(v) Math.Round(v, 3)))

        Assert.Equal(10.245, nutrients.soil_temp(0.3, 20, 10, 0.01, 1.4), 3)
    End Sub

    <Fact>
    Public Sub MineralPMovesTowardItsEquilibriaFromEitherSide()
        Dim nutrients As New mNutrient()
        ' At PAI 0.5 solution P balances active P one to one; no mineralisation at 0 °C.
        For Each pools In {New With {.Solution = 10.0F, .Active = 30.0F, .Stable = 112.0F, .SolutionAfter = 12.0, .ActiveAfter = 28.0, .StableAfter = 112.0},
                           New With {.Solution = 30.0F, .Active = 30.0F, .Stable = 200.0F, .SolutionAfter = 30.0, .ActiveAfter = 34.0, .StableAfter = 196.0}}
            Dim solution As Single = pools.Solution, active As Single = pools.Active, stable As Single = pools.Stable, fresh As Single = 0
            ' In the first case 2 moves from active to solution P, a tenth of their gap of 20, and
            ' stable P stays; in the second, solution and active already match, so only
            ' stable-to-active flow acts: (200 − 4 × 30) × 0.05 = 4.
            nutrients.P_balance(0, 300, 150, 1, 1, 0, 0, 0, fresh, solution, 0, 1, 1, 0, active, stable, 0.05, 0.5, 0.5)
            Assert.Equal({pools.SolutionAfter, pools.ActiveAfter, pools.StableAfter}, {Math.Round(solution, 3), Math.Round(active, 3), Math.Round(stable, 3)})
        Next
    End Sub

    <Fact>
    Public Sub ResidueDecaysAtItsScarcerNutrientAndNitrificationFollowsWaterAndWarmth()
        Dim nutrients As New mNutrient()
        ' Residue 1000 at 20 °C and field capacity with 10 + 10 N and 1 + 0.5 P: the C:P ratio 387
        ' limits the decay more than the C:N ratio 29 does.
        Dim decayed = 0.05 * Math.Exp(-0.693 * (580 / 1.5 - 200) / 200) * Math.Sqrt(0.9 * 20 / (20 + Math.Exp(9.93 - 0.312 * 20)) + 0.1)
        Dim freshP As Single = 1, solution As Single = 0.5
        nutrients.P_balance(20, 300, 300, 1, 1, 0, 0, 0, freshP, solution, 1000, 10, 10, 0, 0, 0, 0.05, 0.5, 0.5)
        Assert.Equal(1 - decayed, freshP, 3)

        Dim no3 As Single = 10, freshN As Single = 10, nh4 As Single = 0, nitrified As Single = 0
        nutrients.N_balance(2, 20, 300, 150, 0.3, 300, 0, 0, no3, freshN, 1000, 1, 0.5, nh4, nitrified, 0, 0, 0.02, 0.00005, 0, 0, 1.1, 0.15, 0.05)
        Assert.Equal(10 - 10 * decayed, freshN, 3)
        ' Fresh N loses the same decayed fraction of its 10, and 8 of every 10 decayed reach
        ' nitrate.
        Assert.Equal(10 + 8 * decayed, no3, 3)

        ' Below a quarter of the available water nitrification slows: 160 mm between 150 and 300
        ' gives (160 - 150) / 37.5 of the rate 0.41 at 15 °C; at 5 °C the rate is 0.
        For Each soil In {New With {.Temperature = 15.0F, .Rate = 0.41 * 10 / 37.5}, New With {.Temperature = 5.0F, .Rate = 0.0}}
            no3 = 10 : nh4 = 10 : nitrified = 0
            nutrients.N_balance(2, soil.Temperature, 300, 150, 0.3, 160, 0, 0, no3, 0, 0, 0, 1, nh4, nitrified, 0, 0, 0.02, 0.00005, 0, 0, 1.1, 0.15, 0.05)
            ' At 15 °C the rate is about 0.109, so about 1.04 of the 10 ammonium is nitrified; at
            ' 5 °C none is.
            Assert.Equal(10 * (1 - Math.Exp(-soil.Rate)), nitrified, 3)
            Assert.Equal(10 + nitrified, no3, 3)
        Next
    End Sub

    <Fact>
    Public Sub Et0AndDieOffFactorsAtTheirBounds()
        Dim main = Forms.frm_main
        Assert.Equal(0.0F, main.assignET0(-10, -8, 0, 100, 0, 60, 0, 355))
        Assert.Equal(0.0F, main.Radiation(172, 80))
        ' Beyond the polar circle: polar night gives 0, midnight sun a day of 24 hours.
        Assert.Equal(0.0F, main.assignET0(-20, -15, 2, 80, 0, 80, 0, 355))
        Assert.InRange(main.assignET0(5, 15, 2, 70, 20, 80, 0, 172), 1.0F, 10.0F)
        Assert.Equal({-0.1, 1.16, 2.6}, {-2, 22, 35}.Select(Function(t) Math.Round(main.ft_value(t), 4)))
        Assert.Equal(3.0F, main.x_value(75, 150, 0))
        For Each band In {New With {.Temperature = -1.0F, .Slope = 0.0, .Intercept = 0.0}, New With {.Temperature = 12.5F, .Slope = 0.0576, .Intercept = 0.0000023}, New With {.Temperature = 30.0F, .Slope = 0.1289, .Intercept = 0.00001}}
            Dim slope, intercept As Single
            main.k_value(band.Temperature, slope, intercept)
            ' Each temperature band gives its own slope and intercept, with both 0 below freezing.
            Assert.Equal({band.Slope, band.Intercept}, {Math.Round(slope, 7), Math.Round(intercept, 7)})
        Next
    End Sub
End Class
