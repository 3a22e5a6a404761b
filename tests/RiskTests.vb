Imports System.Drawing

''' <summary>
''' Checks the risk assessment of the prepared ten-day season against figures recomputed here: soil
''' concentrations from the quality grid's count column, risks from the BetaPoisson helper, then the
''' per-pathogen summary and chart built from them. Both tests run the season before assessing, and
''' press Button3 so the summary thresholds hold their shipped values. The second test also has
''' btn_default restore edited pathogen tables, and a blank soil quantity stop the assessment with a
''' message.
''' </summary>
Public Class RiskTests
    ''' <summary>
    ''' Beta-Poisson risk of a dose: 1 - (1 + dose / N50 * (2^(1/alpha) - 1))^-alpha.
    ''' </summary>
    Private Shared Function BetaPoisson(ByVal dose As Double, ByVal n50 As Double, ByVal alpha As Double) As Double
        ' At a dose equal to N50 the bracket is 2^(1/alpha), which raised to -alpha gives one
        ' half, so the risk is 0.5; a dose of 0 gives 0.
        Return 1 - (1 + dose / n50 * (2 ^ (1 / alpha) - 1)) ^ -alpha
    End Function

    <Fact>
    Public Sub AssessmentAfterARunFillsTheRiskGridsSummaryAndChart()
        Dim main = Prepare(OpenMain())
        main.CBirrigation.Text = "Weekly 25 mm"
        Run(main)
        ' The 0.5 is there only to be overwritten: Button3 resets the threshold, as the 0.000224
        ' expected below shows.
        main.DG_summaryPath(1, 5).Value = 0.5
        Press(main.Button3)
        main.txtVC.Text = "100"
        Assert.Empty(ShownBy(Sub() Press(main.Button2)))

        Assert.Equal(Cells(main.DGplant).Select(Function(row) row(0)), Cells(main.DG_risk).Select(Function(row) row(0)))
        ' Soil concentration: CFU over density 1.4 x root depth 1.2 x 1000; Campylobacter takes 0.66
        ' of it, N50 8900 and alpha 0.144; Shigella 0.00005, 1480 and 0.265.
        Dim concentration = Numbers(main.DGquality, 4).Select(Function(count) count / (1.4 * 1.2 * 1000)).ToArray()
        ' The dose is the concentration times the 0.66 share times the 100 typed into txtVC.
        Dim campylobacter = concentration.Select(Function(c) BetaPoisson(c * 0.66 * 100, 8900, 0.144)).ToArray()
        ' Risks are compared as the grid shows them, E1 in the invariant culture, so a risk of
        ' 0.000123 must read 1.2E-004.
        Assert.Equal({campylobacter(0), BetaPoisson(concentration(0) * 0.00005 * 100, 1480, 0.265)}.Select(Function(risk) risk.ToString("E1", Globalization.CultureInfo.InvariantCulture)), {main.DG_risk(6, 0).Value, main.DG_risk(5, 0).Value})
        Assert.Equal(Color.Red, main.DG_risk.Rows(0).Cells(6).Style.BackColor)
        Assert.Equal(Color.LightBlue, main.DG_risk.Rows(0).Cells(5).Style.BackColor)

        Dim above = campylobacter.Count(Function(risk) risk > 0.000224)
        Assert.Equal(0.000224F, main.DG_summaryPath(1, 5).Value)
        Assert.Equal(campylobacter.Average(), CDbl(main.DG_summaryPath(2, 5).Value), 6)
        Assert.Equal(campylobacter.Max(), CDbl(main.DG_summaryPath(3, 5).Value), 6)
        ' With three days above the threshold the grid must hold 3 and 30; both sides are cast to
        ' Single before comparing.
        Assert.Equal({CSng(above), CSng(above * 10)}, {CSng(main.DG_summaryPath(4, 5).Value), CSng(main.DG_summaryPath(5, 5).Value)})

        Assert.Empty(main.Zg_path.GraphPane.CurveList)
        main.Chk_Giardia.Checked = True
        main.Chk_crypt.Checked = True
        For Each curve In {New With {.Label = "Giardia", .Column = 3}, New With {.Label = "Cryptosporidium", .Column = 2}}
            Dim points = main.Zg_path.GraphPane.CurveList(curve.Label).Points
            Assert.Equal(10, points.Count)
            ' The fifth point divided by the risk grid's value for that day must be 1 to one
            ' decimal.
            Assert.Equal(1, points(4).Y / Numbers(main.DG_risk, curve.Column)(4), 1)
        Next
    End Sub

    <Fact>
    Public Sub DefaultButtonsRestoreTheTablesAndMissingSoilQuantityStops()
        Dim main = Prepare(OpenMain())
        Run(main)
        main.DGPathogen_BP(2, 0).Value = 1
        main.DGpathogen_Exp(2, 2).Value = 1
        main.DG_summaryPath(1, 0).Value = 1
        Press(main.btn_default)
        Press(main.Button3)
        Assert.Equal({23600, 0.0199, 0.00075F}, {main.DGPathogen_BP(2, 0).Value, main.DGpathogen_Exp(2, 2).Value, main.DG_summaryPath(1, 0).Value})
        Assert.Equal({8, 3}, {main.DGPathogen_BP.Rows.Count, main.DGpathogen_Exp.Rows.Count})

        main.txtVC.Text = ""
        Assert.Equal({"Quantity of soil injested is missing"}, ShownBy(Sub() Press(main.Button2)))
        Assert.Equal(0, main.DG_risk.Rows.Count)
    End Sub
End Class
