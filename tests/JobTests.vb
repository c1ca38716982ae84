''' <summary>
''' Checks the main form end to end: each test writes a config, opens the form, edits inputs or
''' presses buttons, then checks the shown estimate, the timer or the saved file. Closing the main
''' form or the config dialog writes CyvaNorConfig.xml, which some tests read back.
''' </summary>
Public Class JobTests
    <Fact>
    Sub StartLoadsOresYieldAndColour()
        ' The colour fragment lands inside Config, and every checked control takes that colour
        ' except txtElapsed, which stays black.
        Dim main As frmMain = StartMain(ConfigXml(colour:="<FormColourRGB>10,20,30</FormColourRGB>"))
        Assert.Equal("Veldspar", main.cboMins.SelectedItem)
        Assert.Equal(500.0, CDbl(Yield))
        Dim colour As Color = Color.FromArgb(10, 20, 30)
        Assert.Equal(colour, main.BackColor)
        Assert.Equal(colour, main.Label2.BackColor)
        Assert.Equal(colour, main.txtCycles.BackColor)
        Assert.Equal(Color.Black, main.txtElapsed.BackColor)
        main.Close()

        ' Without FormColourRGB, the loaded config row gets 255,165,0.
        main = StartMain(ConfigXml())
        Assert.Equal("255,165,0", dtConfig.Rows(0)("FormColourRGB"))
        main.Close()
    End Sub

    <Fact>
    Sub EstimateFollowsTheQuantity()
        Dim main As frmMain = StartMain(ConfigXml())
        main.btnGo.PerformClick()
        ' 200000 units at volume 0.1 is 20000 m3, and 20000 divided by the yield of 500 is 40
        ' cycles; 2:00:00 is 7200 s, so each cycle counts 180 s.
        main.TextBox1.Text = "200000"
        Assert.False(main.Timer1.Enabled)
        Assert.Equal("200000", main.txtUnits.Text)
        Assert.Equal("20000", main.txtM3.Text)
        Assert.Equal("40", main.txtCycles.Text)
        Assert.Equal("2:00:00", main.txtRemaining.Text)
        ' 1234 units is 123.4 m3, or 0.2468 cycles, shown as 0.25; 0.2468 × 180 s is 44.4 s, shown
        ' as 0:44.
        main.TextBox1.Text = "1234"
        Assert.Equal("0.25", main.txtCycles.Text)
        Assert.Equal("0:44", main.txtRemaining.Text)
        main.TextBox1.Text = "lots"
        Assert.Equal("0", main.txtUnits.Text)
        main.Close()
    End Sub

    <Fact>
    Sub ChoosingAnOreTakesItsVolume()
        Dim main As frmMain = StartMain(ConfigXml())
        ' Volume 2,50 counts as 2.5: 10000 units give 25000 m3, and 50 cycles at 180 s give
        ' 2:30:00.
        main.cboMins.SelectedItem = "Test Ore"
        Assert.Equal("25000", main.txtM3.Text)
        Assert.Equal("2:30:00", main.txtRemaining.Text)
        main.Close()
    End Sub

    <Fact>
    Sub GoCountsDown()
        Dim main As frmMain = StartMain(ConfigXml())
        main.btnGo.PerformClick()
        ' The timer only ticks while messages are pumped; after 700 ms a few units are off the
        ' 10000 start.
        Pump(700)
        Assert.True(main.Timer1.Enabled)
        Assert.InRange(CInt(main.txtUnits.Text), 9900, 9995)
        Assert.True(CDbl(main.txtM3.Text) < 1000)
        main.Close()
    End Sub

    <Fact>
    Sub ConfigWorksOutTheYield()
        Dim main As frmMain = StartMain(ConfigXml())
        WithConfig(main,
            Sub(dialog)
                Assert.Equal(1, dialog.cboLaser1.SelectedIndex)
                Assert.Equal(4, dialog.cboExhumer.SelectedIndex)
                Assert.Equal(1047.9375, CDbl(Yield), 6)
                ' Crystal index 2 forces laser 1 to type 2 and scales the yield by 360/540 and
                ' 1.75; moving the laser back resets the crystal.
                dialog.cboCrystals1.SelectedIndex = 2
                Assert.Equal(2, dialog.cboLaser1.SelectedIndex)
                Assert.Equal(1047.9375 / 540 * 360 * 1.75, CDbl(Yield), 6)
                dialog.cboLaser1.SelectedIndex = 1
                Assert.Equal(0, dialog.cboCrystals1.SelectedIndex)
            End Sub)
        main.Close()
    End Sub

    <Fact>
    Sub ClosingConfigKeepsIt()
        Dim main As frmMain = StartMain(ConfigXml())
        WithConfig(main,
            Sub(dialog)
                dialog.cboShip.SelectedIndex = 3
                dialog.cboLowSlot2.SelectedIndex = 1
            End Sub)
        ' Ship 3 and low-slot upgrade 1 multiply the base yield by 1.12 and 1.05; closing the
        ' dialog saves both and refreshes txtCycles to two places.
        Dim expected As Double = 1047.9375 * 1.12 * 1.05
        Dim saved As New DataSet
        saved.ReadXml("CyvaNorConfig.xml")
        Assert.Equal("3", saved.Tables("Config").Rows(0)("Ship"))
        Assert.Equal(expected, CDbl(saved.Tables("Config").Rows(0)("Yield")), 6)
        Assert.Equal("1", saved.Tables("Upgrade").Rows(1)("Type"))
        Assert.Equal(CStr(CInt(1000 / expected * 100) / 100), main.txtCycles.Text)
        main.Close()
    End Sub

    <Fact>
    Sub ClosingMainSavesALoadableFile()
        Dim main As frmMain = StartMain(ConfigXml())
        main.Close()
        Dim saved As New DataSet
        saved.ReadXml("CyvaNorConfig.xml")
        Assert.Null(saved.Tables("Mineral").Columns("MinVolume"))
        main = New frmMain
        main.Show()
        Assert.Equal("Veldspar", main.cboMins.SelectedItem)
        Assert.Equal("1000", main.txtM3.Text)
        main.Close()

        ' With an empty file and no minerals, the timer closes any other form opened during
        ' startup, and closing leaves the empty file unchanged.
        dtMinerals = Nothing
        Dim dismiss As New Timer With {.Interval = 50}
        AddHandler dismiss.Tick, Sub() Application.OpenForms.Cast(Of Form).Where(Function(f) Not TypeOf f Is frmMain).ToList().ForEach(Sub(f) f.Close())
        dismiss.Start()
        main = StartMain("")
        dismiss.Dispose()
        main.Close()
        Assert.Equal("", File.ReadAllText("CyvaNorConfig.xml"))
    End Sub
End Class
