''' <summary>
''' Checks the crop, soil and irrigation records that the main form reads from and writes to
''' Wasim.mdb. Choosing a name in a combo box loads its sliders and labels, and the edit, new and
''' delete buttons change the database after a Yes. Query reads the tables back to confirm each
''' change. New records go through FrmAddsoil, whose Label5 names the kind of record and whose new
''' row copies the values on the main form's sliders at that moment.
''' </summary>
Public Class DatabaseTests
    <Fact>
    Public Sub CropIsChosenAddedEditedAndDeleted()
        Dim main = OpenMain()
        main.CBCrop.Text = "Tomato"
        ' Crop sliders hold days of the year, and the planting label shows day 91 as a date in the
        ' current year.
        Assert.Equal({91, 98, 125, 160, 210, 230, 150}, {main.HSBplantdate, main.HSBemergencedate, main.HSB20Cover, main.HSBfullcover, main.HSBmaturity, main.HSBharvest, main.HSBrootdate}.Select(Function(b) b.Value))
        ' Day counts include both ends. Emergence on day 98 after planting on day 91 is 98 − 91 +
        ' 1 = 8, 20% cover on day 125 gives 35, and harvest on day 230 gives 140.
        Assert.Equal({New Date(Date.Today.Year, 1, 1).AddDays(90).ToString("dd/MMM"), "8", "35", "140", "0.02", "1", "85", "1.15", "0.4"}, {main.lblplantdate, main.lblemergencedate_DAP, main.lbl20cover_DAP, main.LBLharvest_DAP, main.lblplantdepth, main.lblmaxroot, main.lblmaxcover, main.lblkc, main.LblPFraction}.Select(Function(l) l.Text))

        Slide(main.HSBmaxcover, 70)
        Slide(main.HSBharvest, 250)
        Assert.Equal({"Are you sure you want to change Tomato ?", "Record has been smodified"}, ShownBy(Sub() Press(main.Edit_btn), "Yes"))
        ' Dates are stored as day counts from planting, so harvest slider 250 is stored as 250 −
        ' 91 + 1 = 160. Max cover is stored as 70, unchanged.
        Assert.Equal({70, 160}, Query("select MaxCoverXXX, HarvestDate from Crops where Name = 'Tomato'")(0).ItemArray.Select(Function(v) CInt(v)))
        ' Switching away and back reloads Tomato from the database, which turns the stored 160
        ' back into day 250.
        main.CBCrop.Text = "Maize"
        main.CBCrop.Text = "Tomato"
        Assert.Equal({70, 250}, {main.HSBmaxcover.Value, main.HSBharvest.Value})

        Press(main.New_btn)
        Assert.Equal("Crop type", Forms.FrmAddsoil.Label5.Text)
        Forms.FrmAddsoil.txtsoilname.Text = "Late tomato"
        ' The new crop copies the sliders now on the form, so it stores planting day 91, harvest
        ' 160, and the crop coefficient shown as 1.15 as 115.
        Assert.Equal({"New Record added to the crop Database"}, ShownBy(Sub() Press(Forms.FrmAddsoil.Addrecordbtn)))
        Assert.Equal("Late tomato", main.CBCrop.Text)
        Assert.Equal({91, 160, 8, 70, 115}, Query("select PlantingDate, HarvestDate, EmergenceDateXXX, MaxCoverXXX, CropCoefficientXXX from Crops where Name = 'Late tomato'")(0).ItemArray.Select(Function(v) CInt(v)))

        Assert.Equal("Crop record has been removed from the Database", ShownBy(Sub() Press(main.Delete_btn), "Yes").Last())
        Assert.Equal(0, Query("select * from Crops where Name = 'Late tomato'").Count)
        ' Deleting must also remove the name from the combo box's rows.
        Assert.DoesNotContain("Late tomato", main.CBCrop.Items.Cast(Of DataRowView).Select(Function(r) CStr(r("Name"))))
    End Sub

    <Fact>
    Public Sub SeasonOverTheNewYearCountsThePlantingAndTheLastDay()
        Dim main = OpenMain()
        main.CBCrop.Text = "Winter wheat"
        ' Winter wheat is harvested the next year. From day 288 to the year's end is 365 − 288 =
        ' 77 days, plus 172 plus the planting day gives 250. 20% cover on day 62 gives 77 + 62 + 1
        ' = 140.
        Assert.Equal({288, 172, 62}, {main.HSBplantdate.Value, main.HSBharvest.Value, main.HSB20Cover.Value})
        Assert.Equal({"250", "140"}, {main.LBLharvest_DAP.Text, main.lbl20cover_DAP.Text})
        ' Harvest on day 365 gives 78 days, and day 1 wraps to 79, so the count crosses the new
        ' year without a jump.
        Slide(main.HSBharvest, 365)
        Assert.Equal("78", main.LBLharvest_DAP.Text)
        Slide(main.HSBharvest, 1)
        Assert.Equal("79", main.LBLharvest_DAP.Text)

        Press(main.New_btn)
        Forms.FrmAddsoil.txtsoilname.Text = "Short wheat"
        ShownBy(Sub() Press(Forms.FrmAddsoil.Addrecordbtn))
        ' The stored 79 days turn back into slider day 1 when the record reloads.
        Assert.Equal(79, CInt(Query("select HarvestDate from Crops where Name = 'Short wheat'")(0)(0)))
        main.CBCrop.Text = "Maize"
        main.CBCrop.Text = "Short wheat"
        Assert.Equal(1, main.HSBharvest.Value)
    End Sub

    <Fact>
    Public Sub SoilIsChosenAddedEditedAndDeleted()
        Dim main = OpenMain()
        main.CBSoil.Text = "Loam"
        ' Soil sliders are scaled integers: the labels show saturation 460 as 46, drainage 40 as
        ' 0.4 and density 140 as 1.4.
        Assert.Equal({460, 310, 150, 40, 250, 75, 140}, {main.HsbSaturation, main.HsbFC, main.HSBPWP, main.HSBDrainage, main.HSBConductivity, main.HSBCN, main.HSBdensity}.Select(Function(b) b.Value))
        Assert.Equal({"46", "31", "15", "0.4", "25", "75", "1.4"}, {main.LblSaturation, main.lblFC, main.lblPWP, main.lblDrainage, main.LBLConductivity, main.LBLCN, main.lbldensity}.Select(Function(l) l.Text))

        Slide(main.HSBCN, 80)
        Slide(main.HsbFC, 305)
        Assert.Equal("Record has been edited", ShownBy(Sub() Press(main.Btnedit), "Yes").Last())
        ' Field capacity is stored as a fraction, so slider 305 becomes 0.305. The curve number is
        ' stored as it stands.
        Assert.Equal({0.305, 80}, Query("select FieldCapacity, CurveNumberXXX from Soils where Name = 'Loam'")(0).ItemArray.Select(Function(v) CDbl(v)))

        Press(main.Btnaddnew)
        Assert.Equal("Soil type", Forms.FrmAddsoil.Label5.Text)
        Forms.FrmAddsoil.txtsoilname.Text = "Silt loam"
        Assert.Equal({"New Record added to the soil Database"}, ShownBy(Sub() Press(Forms.FrmAddsoil.Addrecordbtn)))
        Assert.Equal("Silt loam", main.CBSoil.Text)
        ' The new soil takes the edited values, including 0.305 and 80.
        Assert.Equal({0.46, 0.305, 0.15, 0.4, 25, 80, 1.4}, Query("select Saturation, FieldCapacity, PWP, TauXXX, KvalueXXX, CurveNumberXXX, lambda from Soils where Name = 'Silt loam'")(0).ItemArray.Select(Function(v) CDbl(v)))

        Assert.Equal("Record has been removed from the Database", ShownBy(Sub() Press(main.BtnDelete), "Yes").Last())
        Assert.Equal(0, Query("select * from Soils where Name = 'Silt loam'").Count)
        ' Three soils remain, the same count the unedited database gives in the last test.
        Assert.Equal(3, main.CBSoil.Items.Count)
    End Sub

    <Fact>
    Public Sub IrrigationRegimeIsChosenAddedEditedAndDeleted()
        Dim main = OpenMain()
        main.CBirrigation.Text = "Weekly 25 mm"
        ' Each stage has a timing choice and an amount choice. A stage set to no irrigation
        ' disables its amount box.
        Assert.Equal({"Fixed interval", "Fixed amount (mm)", "No irrigation"}, {main.CBtiming1.Text, main.CBamount1.Text, main.CBtiming4.Text})
        Assert.Equal({7, 25}, {main.HSBtiming1.Value, main.HSBamount1.Value})
        Assert.Equal({"7", "25"}, {main.lbltiming1.Text, main.lblamount1.Text})
        Assert.False(main.CBamount4.Enabled)

        main.CBtiming4.Text = "Fixed depletion (% AWC)"
        ' Switching stage 4 to depletion resets its slider to 0 on a 0 to 100 range and enables
        ' the amount box.
        Assert.Equal({0, 100}, {main.HSBtiming4.Value, main.HSBtiming4.Maximum})
        Assert.True(main.CBamount4.Enabled)
        main.CBamount4.Text = "Return to fixed depletion (%)"
        Slide(main.HSBtiming4, 60)
        Slide(main.HSBamount4, 5)
        Assert.Equal("Irrigation record was successfully modified", ShownBy(Sub() Press(main.Button11), "Yes").Last())
        ' Each stage is stored as one digit string built from its two choices and two slider
        ' values.
        Assert.Equal("33060005", Query("select stage_4 from Irrigation where Name = 'Weekly 25 mm'")(0)(0))

        Press(main.Button12)
        Assert.Equal("Irrigation regime", Forms.FrmAddsoil.Label5.Text)
        Forms.FrmAddsoil.txtsoilname.Text = "Weekly, then depletion"
        Assert.Equal({"New Record added to the irrigation Database"}, ShownBy(Sub() Press(Forms.FrmAddsoil.Addrecordbtn)))
        Assert.Equal("Weekly, then depletion", main.CBirrigation.Text)
        ' The new regime copies every stage: the three weekly stages unchanged and the edited
        ' fourth.
        Assert.Equal({"11007025", "11007025", "11007025", "33060005"}, Query("select Stage1, stage2, stage_3, stage_4 from Irrigation where Name = 'Weekly, then depletion'")(0).ItemArray)

        Assert.Equal("Record has been removed from the Database", ShownBy(Sub() Press(main.Button10), "Yes").Last())
        Assert.Equal(0, Query("select * from Irrigation where Name = 'Weekly, then depletion'").Count)
        Assert.Equal(4, main.CBirrigation.Items.Count)
    End Sub

    <Fact>
    Public Sub NamesAlreadyThereAndNoAnswersChangeNothing()
        Dim main = OpenMain()
        ' For each kind, a name already present is rejected, and the form stays open for another
        ' try. Button2 is then clicked to leave it.
        For Each add In {New With {.Button = main.New_btn, .Name = "Maize", .Message = "Crop type already exist"},
                         New With {.Button = main.Btnaddnew, .Name = "Loam", .Message = "Soil type already exist"},
                         New With {.Button = main.Button12, .Name = "Rainfed", .Message = "Irrigation regime already exist"}}
            Press(add.Button)
            Forms.FrmAddsoil.txtsoilname.Text = add.Name
            Assert.Equal({add.Message}, ShownBy(Sub() Press(Forms.FrmAddsoil.Addrecordbtn)))
            Assert.True(Forms.FrmAddsoil.Visible)
            Forms.FrmAddsoil.Button2.PerformClick()
        Next

        main.CBCrop.Text = "Potato"
        main.CBSoil.Text = "Clay"
        main.CBirrigation.Text = "Rainfed"
        Slide(main.HSBmaxcover, 50)
        Slide(main.HSBCN, 60)
        Slide(main.HSBtiming1, 9)
        ' Answering No to every edit and delete confirmation must show exactly one message each
        ' time.
        For Each button In {main.Edit_btn, main.Delete_btn, main.Btnedit, main.BtnDelete, main.Button11, main.Button10}
            Assert.Single(ShownBy(Sub() Press(button), "No"))
        Next
        ' Byte equality with the shipped copy proves that neither the No answers nor the duplicate
        ' adds wrote anything to the database.
        Assert.Equal(IO.File.ReadAllBytes(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Shipped", "Wasim.mdb")), IO.File.ReadAllBytes(Database))
        Assert.Equal({4, 3, 4}, {main.CBCrop.Items.Count, main.CBSoil.Items.Count, main.CBirrigation.Items.Count})
    End Sub
End Class
