''' <summary>
''' Starts the program and checks the start window's OK. With the terms accepted it hides the start
''' window and opens the main window, its crop and soil lists filled from the shipped database; with
''' them cleared it shows one message and keeps the main window hidden, and Cancel disposes the
''' start window.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub OkWithTheTermsAcceptedOpensTheMainWindowWithTheDatabaseLists()
        Dim main = OpenMain()
        Assert.True(main.Visible)
        Assert.False(Forms.frm_start.Visible)
        Assert.Equal({"Maize", "Tomato", "Potato", "Winter wheat"}, main.CBCrop.Items.Cast(Of DataRowView).Select(Function(r) r("Name")))
        Assert.Equal(3, main.CBSoil.Items.Count)
        Assert.Equal("Full irrigation", main.CBirrigation.Text)
    End Sub

    <Fact>
    Public Sub OkWithTheTermsClearedAsksForThemAndCancelCloses()
        Dim start = Program.Start()
        start.Chk_terms.Checked = False
        Assert.Equal({"Please accept the terms and conditions"}, ShownBy(Sub() start.Button1.PerformClick()))
        Assert.False(Forms.frm_main.Visible)
        start.Button2.PerformClick()
        Assert.True(start.IsDisposed)
    End Sub
End Class
