''' <summary>Start, the two algorithms and the tab switch (jobs 1 to 4).</summary>
Public Class CalculatorTests

    <Fact>
    Sub Start_WithNoSettingsFile_FillsDefaultsAndShowsResults()
        Using f = StartForm()
            ' With no settings file the inputs start at a base of 36 strength with 55 PG, 35 VG
            ' and 10 AD, and a target of 18 strength, 65 PG, 30 VG, 0 AD, 5 flavour and 10 ml.
            Assert.Equal({"36", "55", "35", "10"}, Shown(f.ctlALG1_NICinBASE, f.ctlALG1_PGinBASE, f.ctlALG1_VGinBASE, f.ctlALG1_ADinBASE))
            Assert.Equal({"18", "65", "30", "0", "5", "10"}, Shown(f.ctlALG1_NICinNEED, f.ctlALG1_PGinNEED, f.ctlALG1_VGinNEED, f.ctlALG1_ADinNEED, f.ctlALG1_ARinNEED, f.ctlALG1_VOLinNEED))
            Assert.True(f.ctlALG1_RB_Traditional.Checked)
            Assert.True(IsNumeric(f.ctlNICinOUT.Text))
            Assert.True(IsNumeric(f.ctlALG1_TOTAL_RUB.Text))
        End Using
    End Sub

    <Fact>
    Sub Algorithm1_Defaults_GiveTheWorkedFigures()
        Using f = StartForm()
            ' Half the batch is base because 10 ml × 18 / 36 = 5,00 ml, and 165 drops for 5 ml
            ' means 33 drops per ml at these defaults.
            Assert.Equal({"5,00", "165", "41,50"}, Shown(f.ctlALG1_BASEtoOUTml, f.ctlALG1_BASEtoOUTdr, f.ctlALG1_BASE_RUB))
            ' PG is the target 6,50 ml (65 % of 10) less the 2,75 ml already in 5 ml of 55 % base,
            ' giving 3,75, and 3,75 × 33 = 123,75 is shown as 123 drops.
            Assert.Equal({"3,75", "123", "2,25"}, Shown(f.ctlALG1_PGtoOUTml, f.ctlALG1_PGtoOUTdr, f.ctlALG1_PG_RUB))
            Assert.Equal({"0,75", "24", "0,45"}, Shown(f.ctlALG1_VGtoOUTml, f.ctlALG1_VGtoOUTdr, f.ctlALG1_VG_RUB))
            Assert.Equal({"0,00", "0", "0,00"}, Shown(f.ctlALG1_ADtoOUTml, f.ctlALG1_ADtoOUTdr, f.ctlALG1_AD_RUB))
            Assert.Equal({"0,50", "16", "6,25"}, Shown(f.ctlALG1_ARtoOUTml, f.ctlALG1_ARtoOUTdr, f.ctlALG1_AR_RUB))
            ' Each total is the sum of its column: 5 + 3,75 + 0,75 + 0 + 0,5 = 10 ml, 165 + 123 +
            ' 24 + 0 + 16 = 328 drops after each part is cut to whole drops, and 41,50 + 2,25 +
            ' 0,45 + 0 + 6,25 = 50,45 in price.
            Assert.Equal({"10,00", "328", "50,45"}, Shown(f.ctlALG1_TOTAL_ML, f.ctlALG1_TOTAL_DR, f.ctlALG1_TOTAL_RUB))
            ' VG ends at 25 rather than the target 30, while the base's 10 % AD supplies 5, so the
            ' shares still sum to 100.
            Assert.Equal({"10,00", "18,00", "65,00", "25,00", "5,00", "5,00"}, Shown(f.ctlVOLinOUT, f.ctlNICinOUT, f.ctlPGinOUT, f.ctlVGinOUT, f.ctlADinOUT, f.ctlARinOUT))
        End Using
    End Sub

    <Fact>
    Sub Algorithm1_GlassLayers_StackFromTheBottomByShare()
        Using f = StartForm()
            Dim glass = f.ctlGLASS
            ' Base is half the batch, PG 3,75 ml of 10, VG 0,75, AD none, flavour 0,5.
            Assert.Equal(CInt(glass.Height * 0.5 - 1), f.ctlRECT_BASE1.Height)
            ' Base 1 sits one pixel above the glass bottom, and each later layer's Top is the Top
            ' of the layer below it minus its own height.
            Assert.Equal(glass.Top + glass.Height - f.ctlRECT_BASE1.Height - 1, f.ctlRECT_BASE1.Top)
            Assert.Equal(0, f.ctlRECT_BASE2.Height)
            Assert.Equal(CInt(glass.Height * 0.375), f.ctlRECT_PG.Height)
            Assert.Equal(f.ctlRECT_BASE1.Top - f.ctlRECT_PG.Height, f.ctlRECT_PG.Top)
            Assert.Equal(CInt(glass.Height * 0.075), f.ctlRECT_VG.Height)
            Assert.Equal(f.ctlRECT_PG.Top - f.ctlRECT_VG.Height, f.ctlRECT_VG.Top)
            Assert.Equal(0, f.ctlRECT_AD.Height)
            Assert.Equal(CInt(glass.Height * 0.05), f.ctlRECT_AR.Height)
            ' AD has zero height, so its Top equals the VG Top and flavour stacks directly on VG.
            Assert.Equal(f.ctlRECT_AD.Top - f.ctlRECT_AR.Height, f.ctlRECT_AR.Top)
        End Using
    End Sub

    <Fact>
    Sub Algorithm1_TargetStrongerThanBase_WritesDashes()
        Using f = StartForm()
            f.ctlALG1_NICinNEED.Text = "40"
            ' A target of 40 cannot be made from a 36 base, so the amounts, the totals and the
            ' result share all show "---".
            Assert.Equal({"---", "---", "---", "---"}, Shown(f.ctlALG1_BASEtoOUTml, f.ctlALG1_TOTAL_DR, f.ctlNICinOUT, f.ctlALG1_TOTAL_RUB))
            f.ctlALG1_NICinNEED.Text = "9"
            ' After a dash result, a reachable target brings the numbers back: 10 × 9 / 36 = 2,50
            ' ml.
            Assert.Equal("2,50", f.ctlALG1_BASEtoOUTml.Text.Trim())
        End Using
    End Sub

    <Fact>
    Sub Algorithm1_NicotineFreeTarget_AddsNoBase()
        Using f = StartForm()
            f.ctlALG1_NICinNEED.Text = "0"
            Assert.Equal({"0,00", "0", "0,00"}, Shown(f.ctlALG1_BASEtoOUTml, f.ctlALG1_BASEtoOUTdr, f.ctlNICinOUT))
            ' With no base, PG and VG come straight from the target shares, 65 % and 30 % of 10
            ' ml, plus 0,50 ml flavour.
            Assert.Equal({"6,50", "3,00", "0,50", "10,00"}, Shown(f.ctlALG1_PGtoOUTml, f.ctlALG1_VGtoOUTml, f.ctlALG1_ARtoOUTml, f.ctlALG1_TOTAL_ML))
            Assert.Equal(0, f.ctlRECT_BASE1.Height)
        End Using
    End Sub

    <Fact>
    Sub Algorithm1_NoDropsPerMl_WritesDashes()
        Using f = StartForm()
            f.ctlALG1_DROPSinML.Text = "0"
            ' Zero drops per ml yields dashes in place of a drop count and in the result volume.
            Assert.Equal({"---", "---"}, Shown(f.ctlALG1_BASEtoOUTdr, f.ctlVOLinOUT))
        End Using
    End Sub

    <Fact>
    Sub Algorithm1_SharesBelow100_AreMadeUpWithVG()
        Using f = StartForm()
            f.Close()
        End Using
        ' Target PG 30, VG 30 and flavour 5, as a settings file or template may hold them.
        Dim lines = IO.File.ReadAllLines(SettingsFile())
        ' The edit relies on the file holding the exact line "ctlALG1_PGinNEED=65", the key=value
        ' form WritePrivateProfileString writes; if no line matches, the file is written back
        ' unchanged.
        IO.File.WriteAllLines(SettingsFile(), lines.Select(Function(l) If(l = "ctlALG1_PGinNEED=65", "ctlALG1_PGinNEED=30", l)))
        Using f = StartForm(keepSettings:=True)
            ' PG 0,25 is the 3 ml target less the 2,75 ml already in the base.
            Assert.Equal({"0,25", "4,25", "10,00"}, Shown(f.ctlALG1_PGtoOUTml, f.ctlALG1_VGtoOUTml, f.ctlALG1_TOTAL_ML))
            ' 30 + 30 + 5 is only 65, so VG fills the rest: 10 − 5 − 0,25 − 0,5 = 4,25 ml added,
            ' plus 1,75 from the base, is 6 ml or 60 %.
            Assert.Equal({"10,00", "18,00", "60,00"}, Shown(f.ctlVOLinOUT, f.ctlNICinOUT, f.ctlVGinOUT))
        End Using
    End Sub

    <Fact>
    Sub Algorithm2_Defaults_GiveTheWorkedFigures()
        Using f = StartForm()
            f.ctlPagesAlgoritm.SelectedIndex = 1
            Assert.Equal({"5,00", "165", "41,50"}, Shown(f.ctlALG2_BASE1toOUTml, f.ctlALG2_BASE1toOUTdr, f.ctlALG2_BASE1_RUB))
            Assert.Equal({"4,50", "148", "2,70"}, Shown(f.ctlALG2_BASE2toOUTml, f.ctlALG2_BASE2toOUTdr, f.ctlALG2_BASE2_RUB))
            Assert.Equal({"0,50", "16", "6,25"}, Shown(f.ctlALG2_ARtoOUTml, f.ctlALG2_ARtoOUTdr, f.ctlALG2_AR_RUB))
            ' 4,50 × 33 = 148,5 is cut to 148, so the drop total is 165 + 148 + 16 = 329, one more
            ' than algorithm 1's 328 because fewer parts lose a fraction.
            Assert.Equal({"10,00", "329", "50,45"}, Shown(f.ctlALG2_TOTAL_ML, f.ctlALG2_TOTAL_DR, f.ctlALG2_TOTAL_RUB))
            Assert.Equal({"18,00", "52,25", "33,25", "9,50", "5,00"}, Shown(f.ctlNICinOUT, f.ctlPGinOUT, f.ctlVGinOUT, f.ctlADinOUT, f.ctlARinOUT))
            ' Base 2 stands on base 1; PG, VG and AD have no layer of their own.
            Assert.Equal(f.ctlRECT_BASE1.Top - f.ctlRECT_BASE2.Height, f.ctlRECT_BASE2.Top)
            Assert.Equal({0, 0, 0}, {f.ctlRECT_PG.Height, f.ctlRECT_VG.Height, f.ctlRECT_AD.Height})
        End Using
    End Sub

    <Fact>
    Sub Algorithm2_TargetNotStrictlyBetweenTheBases_WritesDashes()
        Using f = StartForm()
            f.ctlPagesAlgoritm.SelectedIndex = 1
            f.ctlALG2_NICinNEED.Text = "36"
            Assert.Equal({"---", "---", "---"}, Shown(f.ctlALG2_BASE1toOUTml, f.ctlALG2_TOTAL_DR, f.ctlNICinOUT))
            ' The bases may come in either order.
            f.ctlALG2_NICinBASE1.Text = "0"
            f.ctlALG2_NICinBASE2.Text = "36"
            f.ctlALG2_NICinNEED.Text = "18"
            ' The bases share the 9,5 ml left after 0,5 ml flavour and must reach 18 / 0,95 ≈
            ' 18,95; 9,5 × 18,95 / 36 = 5,00 ml of the 36 base and 4,50 ml of the 0 base.
            Assert.Equal({"4,50", "5,00"}, Shown(f.ctlALG2_BASE1toOUTml, f.ctlALG2_BASE2toOUTml))
            ' With 5 % flavour, 35 in the batch needs 36,84 from the bases, above both.
            f.ctlALG2_NICinNEED.Text = "35"
            Assert.Equal({"---", "---"}, Shown(f.ctlALG2_BASE1toOUTml, f.ctlALG2_BASE2toOUTml))
        End Using
    End Sub

    <Fact>
    Sub TabSwitch_ShowsTheMatchingPanelAndRecalculates()
        Using f = StartForm()
            Assert.True(f.ctlPageAdd1.Visible)
            Assert.False(f.ctlPageAdd2.Visible)
            f.ctlPagesAlgoritm.SelectedIndex = 1
            Assert.True(f.ctlPageAdd2.Visible)
            Assert.False(f.ctlPageAdd1.Visible)
            ' 329 is the algorithm 2 drop total, so the tab switch alone triggered a
            ' recalculation.
            Assert.Equal("329", f.ctlALG2_TOTAL_DR.Text.Trim())
            Assert.Equal("52,25", f.ctlPGinOUT.Text.Trim())
            f.ctlPagesAlgoritm.SelectedIndex = 0
            Assert.True(f.ctlPageAdd1.Visible)
            ' Returning to the first tab restores algorithm 1's PG share of 65,00.
            Assert.Equal("65,00", f.ctlPGinOUT.Text.Trim())
        End Using
    End Sub
End Class
