''' <summary>
''' Typing into number boxes and a grid cell keeps only the keys each box allows. For example,
''' "1a2.5.-" becomes 12.5, the C0_10 box drops the dot in "4.2-x", and the grid cell turns
''' ".-1.2.5a-" into -1.25.
''' </summary>
Public Class KeyTests
    <Fact>
    Public Sub NumberBoxesAndGridCellsTakeOnlyNumbers()
        Dim main = OpenMain()
        Assert.Equal("12.5", Typed(main.txt_ky, "1a2.5.-"))
        Assert.Equal("53.12", Typed(main.Lat_txt.TextBox, "5-3.1.2"))
        Assert.Equal("42", Typed(main.Txt_C0_10, "4.2-x"))
        Assert.Equal("0.01", Typed(main.txtVC, "3" & ControlChars.Back))

        main.CB_ETmethod.Text = "Assigned"
        Press(main.ToolStripButton1)
        main.DGClima.CurrentCell = main.DGClima(1, 0)
        main.DGClima.BeginEdit(True)
        Assert.Equal("-1.25", Typed(main.DGClima.EditingControl, ".-1.2.5a-"))
    End Sub
End Class
