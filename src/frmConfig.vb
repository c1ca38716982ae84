Public Class frmConfig

    ''' <summary>
    ''' Ship index follows the cboShip list. Turrets = Ship Mod 3 + 1 gives 1, 2, 3 turrets for
    ''' indices 0-2 and again for 3-5, so that list must keep the barges and exhumers in matching
    ''' order.
    ''' </summary>
    Private Sub cboShip_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboShip.SelectedIndexChanged

        'change turret availability to reflect the new ship
        'store selected ship
        Ship = cboShip.SelectedIndex
        'turret number
        Turrets = Ship Mod 3 + 1
        'exhumer bonus
        If Ship < 3 Then
            ' Indices 0-2 get no exhumer bonus, so ExhumerLevel has no effect for them.
            ExhumerBonus = 0
        Else
            ' Indices 3-5 get 3% per Exhumer level, e.g. level 5 gives a factor of 1.15.
            ExhumerBonus = 3
        End If
        'show stripmine controls for the available number of turrets
        Select Case Turrets
            ' Hidden turrets keep their Laser and Crystal values, and those are still saved on
            ' close. recalc only counts turrets below Turrets, so hidden ones yield 0.
            Case 1
                cboCrystals1.Visible = True
                cboCrystals2.Visible = False
                cboCrystals3.Visible = False
                cboLaser1.Visible = True
                cboLaser2.Visible = False
                cboLaser3.Visible = False
                lblYield1.Visible = True
                lblYield2.Visible = False
                lblYield3.Visible = False
            Case 2
                cboCrystals1.Visible = True
                cboCrystals2.Visible = True
                cboCrystals3.Visible = False
                cboLaser1.Visible = True
                cboLaser2.Visible = True
                cboLaser3.Visible = False
                lblYield1.Visible = True
                lblYield2.Visible = True
                lblYield3.Visible = False
            Case 3
                cboCrystals1.Visible = True
                cboCrystals2.Visible = True
                cboCrystals3.Visible = True
                cboLaser1.Visible = True
                cboLaser2.Visible = True
                cboLaser3.Visible = True
                lblYield1.Visible = True
                lblYield2.Visible = True
                lblYield3.Visible = True
        End Select
        recalc()
    End Sub

    Private Sub recalc()
        Dim BonusYield As Double

        'recalc yields per cycle, given ships and upgrades and implants and boosters...

        For i As Short = 0 To 2
            ' Clear all three slots so turrets beyond Turrets show 0 and don't keep an old yield
            ' in the total.
            ActualYield(i) = 0
        Next i

        For i As Short = 0 To Turrets - 1
            'basic yield
            Select Case Laser(i)
                Case 0
                    BonusYield = 0
                Case 1
                    BonusYield = 540
                Case 2
                    BonusYield = 360
            End Select

            'add percentages for special skills

            BonusYield = BonusYield * (1 + (MiningLevel * (MiningBonus / 100)))
            ' Each skill factor is 1 + level × bonus%.
            BonusYield = BonusYield * (1 + (AstroLevel * (AstroBonus / 100)))
            BonusYield = BonusYield * (1 + (ExhumerLevel * (ExhumerBonus / 100)))
            BonusYield = BonusYield * (1 + (BargeLevel * (BargeBonus / 100)))
            BonusYield = BonusYield * (1 + (ForemanLevel * (ForemanBonus / 100)))


            'modules added: two low slot upgrade modules
            'each low slot may hold a different module

            For j As Short = 0 To 1
                ' Each low slot applies its own factor, so two 9% modules give 1.09 × 1.09 =
                ' 1.1881, not 1.18.
                Select Case Upgrade(j)
                    Case 0
                        'pass - no bonus
                    Case 1 'M.L.U. I
                        BonusYield *= 1.05
                    Case 2  'Erin upgrade
                        BonusYield *= 1.06
                    Case 3  'Elara upgrade
                        BonusYield *= 1.07
                    Case 4  'Carpo upgrade
                        BonusYield *= 1.08
                    ' These case numbers are the cboLowSlot item indices. Indices 5 and 6 both
                    ' give 9%.
                    Case 5, 6  'Aoede upgrade, M.L.U. II
                        BonusYield *= 1.09
                End Select
            Next



            'crystal bonuses: only for the modulated strip miner II
            If Laser(i) = 2 Then
                ' For other laser types the crystal is ignored, even if Crystal(i) is nonzero.
                Select Case Crystal(i)

                    Case 0
                        'pass
                    Case 1 'Tech I
                        BonusYield *= 1.625
                    Case 2 'Tech II
                        BonusYield *= 1.75
                End Select

            End If

            'slot 7 & 10 implant bonus
            Select Case Slot7
                ' Cases follow the cboSlot7 and cboSlot10 items "none", "1%", "3%", "5%".
                Case 0 'no bonus
                Case 1 '1% implant
                    BonusYield *= 1.01
                Case 2 '3% implant
                    BonusYield *= 1.03
                Case 3 '5% implant
                    BonusYield *= 1.05
            End Select

            Select Case Slot10
                Case 0 'no bonus
                Case 1 '1% implant
                    BonusYield *= 1.01
                Case 2 '3% implant
                    BonusYield *= 1.03
                Case 3 '5% implant
                    BonusYield *= 1.05
            End Select

            ActualYield(i) = BonusYield
        Next

        lblYield1.Text = Format(ActualYield(0), "0.000")
        lblYield2.Text = Format(ActualYield(1), "0.000")
        lblYield3.Text = Format(ActualYield(2), "0.000")

        ' This total is stored into the config in FormClosing, so it reflects the last recalc.
        Yield = ActualYield(0) + ActualYield(1) + ActualYield(2)
        lblTotalYield.Text = "Total yield per 3-minute cycle is " & Format(Yield, "0.000") & " m3 of ore"

    End Sub

    ''' <summary>
    ''' Rows 0-2 of dtLaser, row 0 of dtConfig and rows 0-1 of dtUpgrade must already exist. The
    ''' relative file name is resolved against the current working directory.
    ''' </summary>
    Private Sub frmConfig_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'save config changes

        'write mining lasers to dtLaser table
        dtLaser.Rows(0).Item("Type") = Laser(0)
        dtLaser.Rows(1).Item("Type") = Laser(1)
        dtLaser.Rows(2).Item("Type") = Laser(2)
        dtLaser.Rows(0).Item("Crystal") = Crystal(0)
        dtLaser.Rows(1).Item("Crystal") = Crystal(1)
        dtLaser.Rows(2).Item("Crystal") = Crystal(2)

        'write config values to dtConfig table
        With dtConfig.Rows(0)
            .Item("Mining") = MiningLevel
            .Item("Astrogeology") = AstroLevel
            .Item("Barge") = BargeLevel
            .Item("Exhumer") = ExhumerLevel
            .Item("Foreman") = ForemanLevel
            .Item("Ship") = Ship
            .Item("Yield") = Yield
            .Item("Slot7Upgrade") = Slot7
            .Item("Slot10Upgrade") = Slot10
        End With

        'write upgrades to upgrades table
        dtUpgrade.Rows(0).Item("Type") = Upgrade(0)
        dtUpgrade.Rows(1).Item("Type") = Upgrade(1)

        'write config data tables to xml
        dsConfig.WriteXml("CyvaNorConfig.xml")
    End Sub

    ''' <summary>
    ''' All stored values are read into the fields before any combo is set. Each SelectedIndex
    ''' assignment fires its handler, which reads these fields and calls recalc. A stored index
    ''' outside a combo's item range makes the assignment throw.
    ''' </summary>
    Private Sub frmConfig_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'show current values on form

        'get laser types & crystals
        Laser(0) = dtLaser.Rows(0).Item("Type")
        Crystal(0) = dtLaser.Rows(0).Item("Crystal")
        Laser(1) = dtLaser.Rows(1).Item("Type")
        Crystal(1) = dtLaser.Rows(1).Item("Crystal")
        Laser(2) = dtLaser.Rows(2).Item("Type")
        Crystal(2) = dtLaser.Rows(2).Item("Crystal")

        'get upgrades
        Upgrade(0) = dtUpgrade.Rows(0).Item("Type")
        Upgrade(1) = dtUpgrade.Rows(1).Item("Type")

        'get config values
        With dtConfig.Rows(0)
            MiningLevel = .Item("Mining")
            AstroLevel = .Item("Astrogeology")
            BargeLevel = .Item("Barge")
            ExhumerLevel = .Item("Exhumer")
            ForemanLevel = .Item("Foreman")
            Ship = .Item("Ship")
            Slot7 = .Item("Slot7Upgrade")
            Slot10 = .Item("Slot10Upgrade")
        End With

        'set up forms
        cboLaser1.SelectedIndex = Laser(0)
        ' A laser below 2 resets that turret's crystal to 0 through the handler. The crystal
        ' combos are set afterwards, so a stored nonzero crystal then forces its laser to 2.
        cboLaser2.SelectedIndex = Laser(1)
        cboLaser3.SelectedIndex = Laser(2)
        cboCrystals1.SelectedIndex = Crystal(0)
        cboCrystals2.SelectedIndex = Crystal(1)
        cboCrystals3.SelectedIndex = Crystal(2)
        cboMining.SelectedIndex = MiningLevel
        cboAstro.SelectedIndex = AstroLevel
        cboBarge.SelectedIndex = BargeLevel
        cboExhumer.SelectedIndex = ExhumerLevel
        cboForeman.SelectedIndex = ForemanLevel
        ' Turrets is only recomputed here, so recalc calls made before this line use its earlier
        ' value.
        cboShip.SelectedIndex = Ship
        cboSlot7.SelectedIndex = Slot7
        cboSlot10.SelectedIndex = Slot10

        cboLowSlot1.SelectedIndex = Upgrade(0)
        cboLowSlot2.SelectedIndex = Upgrade(1)

        ' This replaces the Orange set in the designer.
        Me.BackColor = gBackColor
    End Sub

    Private Sub cboLaser1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboLaser1.SelectedIndexChanged
        Laser(0) = cboLaser1.SelectedIndex
        'if laser type cannot use crystals, crystal is set to blank
        If Laser(0) < 2 Then
            ' This fires the crystal handler, which also runs recalc. That handler changes the
            ' laser only for a crystal above 0, and a laser of 2 never resets the crystal, so the
            ' two handlers can't trigger each other endlessly.
            cboCrystals1.SelectedIndex = 0
        End If
        recalc()
    End Sub

    Private Sub cboLaser2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboLaser2.SelectedIndexChanged
        Laser(1) = cboLaser2.SelectedIndex
        'if laser type cannot use crystals, crystal is set to blank
        If Laser(1) < 2 Then
            cboCrystals2.SelectedIndex = 0
        End If
        recalc()
    End Sub

    Private Sub cboLaser3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboLaser3.SelectedIndexChanged
        Laser(2) = cboLaser3.SelectedIndex
        'if laser type cannot use crystals, crystal is set to blank
        If Laser(2) < 2 Then
            cboCrystals3.SelectedIndex = 0
        End If
        recalc()
    End Sub

    Private Sub cboCrystals1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboCrystals1.SelectedIndexChanged
        Crystal(0) = cboCrystals1.SelectedIndex
        'if crystal is not set to blank, laser is necessarily a modulated strip miner II
        If Crystal(0) > 0 Then
            ' Setting the laser to 2 fires the laser handler, which leaves the crystal alone
            ' because 2 is not below 2.
            cboLaser1.SelectedIndex = 2
        End If
        recalc()
    End Sub

    Private Sub cboCrystals2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboCrystals2.SelectedIndexChanged
        Crystal(1) = cboCrystals2.SelectedIndex
        'if crystal is not set to blank, laser is necessarily a modulated strip miner II
        If Crystal(1) > 0 Then
            cboLaser2.SelectedIndex = 2
        End If
        recalc()
    End Sub

    Private Sub cboCrystals3_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboCrystals3.SelectedIndexChanged
        Crystal(2) = cboCrystals3.SelectedIndex
        'if crystal is not set to blank, laser is necessarily a modulated strip miner II
        If Crystal(2) > 0 Then
            cboLaser3.SelectedIndex = 2
        End If
        recalc()
    End Sub

    Private Sub cboMining_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboMining.SelectedIndexChanged
        MiningLevel = cboMining.SelectedIndex
        recalc()
    End Sub

    Private Sub cboAstro_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboAstro.SelectedIndexChanged
        AstroLevel = cboAstro.SelectedIndex
        recalc()
    End Sub

    Private Sub cboBarge_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboBarge.SelectedIndexChanged
        BargeLevel = cboBarge.SelectedIndex
        recalc()
    End Sub

    Private Sub cboExhumer_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboExhumer.SelectedIndexChanged
        ExhumerLevel = cboExhumer.SelectedIndex
        recalc()
    End Sub

    Private Sub cboForeman_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboForeman.SelectedIndexChanged
        ForemanLevel = cboForeman.SelectedIndex
        recalc()
    End Sub

    Private Sub cboLowSlot1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboLowSlot1.SelectedIndexChanged
        Upgrade(0) = cboLowSlot1.SelectedIndex
        recalc()
    End Sub

    Private Sub cboLowSlot2_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboLowSlot2.SelectedIndexChanged
        Upgrade(1) = cboLowSlot2.SelectedIndex
        recalc()
    End Sub

    Private Sub cboSlot7_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboSlot7.SelectedIndexChanged
        Slot7 = cboSlot7.SelectedIndex
        recalc()
    End Sub

    Private Sub cboSlot10_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboSlot10.SelectedIndexChanged
        Slot10 = cboSlot10.SelectedIndex
        recalc()
    End Sub
End Class
