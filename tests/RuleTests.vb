''' <summary>
''' Checks how the config dialog combines ships, lasers, upgrades and crystals into the yield, and
''' when the countdown timer stops. Each factor is checked against the single-turret yield read
''' before any change.
''' </summary>
Public Class RuleTests
    <Fact>
    Sub UpgradesMultiplyAndCrystalsNeedTheModulatedMiner()
        Dim main As frmMain = StartMain(ConfigXml())
        WithConfig(main,
            Sub(dialog)
                Dim oneTurret As Double = Yield
                ' Two low-slot upgrades at these indices multiply to 1.1881; the slot 7 upgrade
                ' adds 1.01 only after turret 0 holds crystal 2.
                dialog.cboLowSlot1.SelectedIndex = 6
                dialog.cboLowSlot2.SelectedIndex = 5
                Assert.Equal(oneTurret * 1.1881, CDbl(Yield), 6)
                Crystal(0) = 2
                dialog.cboSlot7.SelectedIndex = 1
                Assert.Equal(oneTurret * 1.1881 * 1.01, CDbl(Yield), 6)
            End Sub)
        main.Close()
    End Sub

    <Fact>
    Sub ShipsSetTurretsAndTheExhumerBonus()
        Dim main As frmMain = StartMain(ConfigXml())
        WithConfig(main,
            Sub(dialog)
                Dim oneTurret As Double = Yield
                ' Ship 2 gives three turrets, so three lasers triple the yield; ship 0 returns to
                ' one turret and zeroes the third's yield.
                dialog.cboShip.SelectedIndex = 2
                dialog.cboLaser2.SelectedIndex = 1
                dialog.cboLaser3.SelectedIndex = 1
                Assert.Equal(oneTurret * 3, CDbl(Yield), 6)
                dialog.cboShip.SelectedIndex = 0
                Assert.Equal(oneTurret, CDbl(Yield), 6)
                Assert.Equal(0.0, ActualYield(2))
                dialog.cboShip.SelectedIndex = 5
                Assert.Equal(oneTurret * 1.12 * 3, CDbl(Yield), 6)
            End Sub)
        main.Close()
    End Sub

    <Fact>
    Sub CountdownStops()
        Dim main As frmMain = StartMain(ConfigXml())
        ' With zero units the timer still runs at 600 ms but stops within the next 2000 ms; with a
        ' yield of 0 it never runs.
        main.TextBox1.Text = "0"
        main.btnGo.PerformClick()
        Pump(600)
        Assert.True(main.Timer1.Enabled)
        Pump(2000)
        Assert.False(main.Timer1.Enabled)
        main.Close()

        main = StartMain(ConfigXml("0"))
        main.btnGo.PerformClick()
        Pump(400)
        Assert.False(main.Timer1.Enabled)
        Assert.Equal("0:00", main.txtElapsed.Text)
        main.Close()
    End Sub
End Class
