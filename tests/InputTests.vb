''' <summary>Presets, balancing, days, defaults, lists, language and currency (jobs 5 to 11).</summary>
Public Class InputTests

    ''' <summary>
    ''' Checking a preset fills the base's PG, VG and AD shares and disables those boxes. Checking
    ''' Other enables them again and keeps the preset's numbers. StartForm deletes the settings file
    ''' first, so every value here starts from the form's defaults.
    ''' </summary>
    <Fact>
    Sub Presets_Algorithm1_FillAndLockTheBase_OtherUnlocks()
        Using f = StartForm()
            f.ctlALG1_RB_IceBlade.Checked = True
            Assert.Equal({"95", "0", "5"}, Shown(f.ctlALG1_PGinBASE, f.ctlALG1_VGinBASE, f.ctlALG1_ADinBASE))
            Assert.False(f.ctlALG1_PGinBASE.Enabled Or f.ctlALG1_VGinBASE.Enabled Or f.ctlALG1_ADinBASE.Enabled)
            ' With a 10 ml target at 18 mg/ml, the base takes 5 ml (10 × 18 / 36). That gives 4,75
            ' ml PG and 0,25 ml AD. PG tops up 1,75 ml to reach 6,5 ml, which is 65%. VG adds 2,75
            ' ml so base, PG, VG and 0,5 ml aroma make 10 ml. That leaves VG at 27,5% and AD at
            ' 2,5%.
            Assert.Equal({"1,75", "2,75", "65,00", "27,50", "2,50"}, Shown(f.ctlALG1_PGtoOUTml, f.ctlALG1_VGtoOUTml, f.ctlPGinOUT, f.ctlVGinOUT, f.ctlADinOUT))
            f.ctlALG1_RB_Other.Checked = True
            Assert.Equal({"95", "0", "5"}, Shown(f.ctlALG1_PGinBASE, f.ctlALG1_VGinBASE, f.ctlALG1_ADinBASE))
            Assert.True(f.ctlALG1_PGinBASE.Enabled And f.ctlALG1_VGinBASE.Enabled And f.ctlALG1_ADinBASE.Enabled)
            f.ctlALG1_RB_Velvet.Checked = True
            Assert.Equal({"0", "80", "20"}, Shown(f.ctlALG1_PGinBASE, f.ctlALG1_VGinBASE, f.ctlALG1_ADinBASE))
        End Using
    End Sub

    ''' <summary>
    ''' Selecting the second page switches to the two-base algorithm, which has a separate preset
    ''' group for each base.
    ''' </summary>
    <Fact>
    Sub Presets_Algorithm2_FillAndLockEachBase()
        Using f = StartForm()
            f.ctlPagesAlgoritm.SelectedIndex = 1
            f.ctlALG2_RB_Velvet2.Checked = True
            Assert.Equal({"0", "80", "20"}, Shown(f.ctlALG2_PGinBASE2, f.ctlALG2_VGinBASE2, f.ctlALG2_ADinBASE2))
            Assert.False(f.ctlALG2_PGinBASE2.Enabled)
            ' The three output shares here add up to 95,00, not 100.
            Assert.Equal({"27,50", "53,50", "14,00"}, Shown(f.ctlPGinOUT, f.ctlVGinOUT, f.ctlADinOUT))
            f.ctlALG2_RB_IceBlade1.Checked = True
            Assert.Equal({"95", "0", "5"}, Shown(f.ctlALG2_PGinBASE1, f.ctlALG2_VGinBASE1, f.ctlALG2_ADinBASE1))
            ' Choosing a preset for base 1 leaves base 2's values as they are.
            Assert.Equal({"0", "80", "20"}, Shown(f.ctlALG2_PGinBASE2, f.ctlALG2_VGinBASE2, f.ctlALG2_ADinBASE2))
            f.ctlALG2_RB_Other2.Checked = True
            Assert.True(f.ctlALG2_PGinBASE2.Enabled And f.ctlALG2_VGinBASE2.Enabled And f.ctlALG2_ADinBASE2.Enabled)
            ' Other2 unlocks only base 2, and base 1 stays locked by its own preset.
            Assert.False(f.ctlALG2_PGinBASE1.Enabled)
        End Using
    End Sub

    ''' <summary>
    ''' Typing one share makes the form rebalance the other two, so the base always totals 100.
    ''' </summary>
    <Fact>
    Sub Balancing_Algorithm1Base_MovesTheOtherSharesTo100()
        Using f = StartForm()
            f.ctlALG1_RB_Other.Checked = True
            f.ctlALG1_PGinBASE.Text = "70"
            Assert.Equal({"70", "20", "10"}, Shown(f.ctlALG1_PGinBASE, f.ctlALG1_VGinBASE, f.ctlALG1_ADinBASE))
            ' An excess typed into VG comes off PG first.
            f.ctlALG1_VGinBASE.Text = "35"
            ' The excess is 35 − 20 = 15, and PG drops from 70 to 55, giving 55 + 35 + 10 = 100.
            Assert.Equal({"55", "35", "10"}, Shown(f.ctlALG1_PGinBASE, f.ctlALG1_VGinBASE, f.ctlALG1_ADinBASE))
            ' A shortfall typed into AD goes to VG.
            f.ctlALG1_ADinBASE.Text = "5"
            ' The shortfall is 10 − 5 = 5, and VG rises from 35 to 40, giving 55 + 40 + 5 = 100.
            Assert.Equal({"55", "40", "5"}, Shown(f.ctlALG1_PGinBASE, f.ctlALG1_VGinBASE, f.ctlALG1_ADinBASE))
        End Using
    End Sub

    <Fact>
    Sub Balancing_TargetMixAndAlgorithm2Bases_MoveVGFirst()
        Using f = StartForm()
            f.ctlALG1_PGinNEED.Text = "70"
            ' Raising PG from 65 to 70 takes the 5 from VG, so VG goes from 30 to 25 while aroma
            ' stays at 5.
            Assert.Equal({"70", "25", "0", "5"}, Shown(f.ctlALG1_PGinNEED, f.ctlALG1_VGinNEED, f.ctlALG1_ADinNEED, f.ctlALG1_ARinNEED))
            f.ctlALG1_ARinNEED.Text = "10"
            ' Raising aroma from 5 to 10 also takes from VG, so VG goes from 25 to 20.
            Assert.Equal({"70", "20", "0", "10"}, Shown(f.ctlALG1_PGinNEED, f.ctlALG1_VGinNEED, f.ctlALG1_ADinNEED, f.ctlALG1_ARinNEED))
            ' Aroma at 10% of the 10 ml target is 1,00 ml.
            Assert.Equal("1,00", f.ctlALG1_ARtoOUTml.Text.Trim())
            f.ctlPagesAlgoritm.SelectedIndex = 1
            f.ctlALG2_RB_Other1.Checked = True
            f.ctlALG2_PGinBASE1.Text = "70"
            ' Base 1 in the two-base algorithm follows the same VG-first rule as the target mix.
            Assert.Equal({"70", "20", "10"}, Shown(f.ctlALG2_PGinBASE1, f.ctlALG2_VGinBASE1, f.ctlALG2_ADinBASE1))
            Assert.Equal("59,75", f.ctlPGinOUT.Text.Trim())
        End Using
    End Sub

    <Fact>
    Sub Days_VolumeAndDailyUse_StayLinked()
        Using f = StartForm()
            ' The defaults give 5 days at 2 ml per day, which is 10 ml.
            Assert.Equal({"5", "2", "10"}, Shown(f.ctlALG1_DAYS, f.ctlALG1_MLinDAY, f.ctlALG1_VOLinNEED))
            f.ctlALG1_DAYS.Text = "7"
            ' Seven days at 2 ml is 14 ml. The base needed is 14 × 18 / 36 = 7,00 ml.
            Assert.Equal({"14", "7,00"}, Shown(f.ctlALG1_VOLinNEED, f.ctlALG1_BASEtoOUTml))
            f.ctlALG1_VOLinNEED.Text = "20"
            ' Editing the volume works back to days: 20 / 2 = 10.
            Assert.Equal("10", f.ctlALG1_DAYS.Text)
            ' No daily use can be zero: it becomes 1.
            f.ctlALG1_MLinDAY.Text = "0"
            ' With daily use forced to 1, the 20 ml volume is kept and days become 20 / 1 = 20.
            Assert.Equal({"1", "20", "20"}, Shown(f.ctlALG1_MLinDAY, f.ctlALG1_DAYS, f.ctlALG1_VOLinNEED))
        End Using
    End Sub

    ''' <summary>
    ''' An empty box, letters or a lone minus sign all count as no number and are replaced by the
    ''' field's default.
    ''' </summary>
    <Fact>
    Sub Defaults_LeavingAFieldWithNoNumber_RestoresIt_AndADotBecomesAComma()
        Using f = StartForm()
            f.ctlALG1_NICinBASE.Text = ""
            LeaveField(f.ctlALG1_NICinBASE)
            f.ctlALG1_BASE_PRICE.Text = "abc"
            LeaveField(f.ctlALG1_BASE_PRICE)
            f.ctlALG1_BASE_VOL.Text = "-"
            LeaveField(f.ctlALG1_BASE_VOL)
            Assert.Equal({"36", "0", "1", "0,00"}, Shown(f.ctlALG1_NICinBASE, f.ctlALG1_BASE_PRICE, f.ctlALG1_BASE_VOL, f.ctlALG1_BASE_RUB))
            f.ctlALG1_PGinNEED.Text = ""
            LeaveField(f.ctlALG1_VGinNEED)
            ' The emptied PG box is restored when focus leaves the VG box, not its own.
            Assert.Equal("65", f.ctlALG1_PGinNEED.Text)
            f.ctlALG1_BASE_VOL.Text = "100"
            f.ctlALG1_BASE_PRICE.Text = "166.2"
            ' The price keeps a comma in place of the typed dot. The cost is 166,2 / 100 ml × 5 ml
            ' of base = 8,31.
            Assert.Equal({"166,2", "8,31"}, Shown(f.ctlALG1_BASE_PRICE, f.ctlALG1_BASE_RUB))
        End Using
    End Sub

    <Fact>
    Sub Defaults_EmptiedPriceAndVolumeBoxes_ComeBackOnLeave_AndRecalculate()
        Using f = StartForm()
            f.ctlALG1_BASE_PRICE.Text = ""
            LeaveField(f.ctlALG1_BASE_PRICE)
            Assert.Equal({"0", "0,00"}, Shown(f.ctlALG1_BASE_PRICE, f.ctlALG1_BASE_RUB))
            f.ctlPagesAlgoritm.SelectedIndex = 1
            f.ctlALG2_BASE1_VOL.Text = ""
            LeaveField(f.ctlALG2_BASE1_VOL)
            ' With the pack volume back at 1 ml, the cost is recomputed at once. The thousands are
            ' separated by a space, as the "# ##0.00" format gives.
            Assert.Equal({"1", "4 150,00"}, Shown(f.ctlALG2_BASE1_VOL, f.ctlALG2_BASE1_RUB))
        End Using
    End Sub

    <Fact>
    Sub Lists_PlusAddsOnceInOrder_MinusRemoves()
        Using f = StartForm()
            Dim list = f.ctlALG1_NICinBASE
            list.Text = "3"
            f.ctlALG1_NICinBASE_add.PerformClick()
            f.ctlALG1_NICinBASE_add.PerformClick()
            ' The second click on the same value adds nothing. Items stay in numeric order, so "3"
            ' sits between "2" and "4" and "12" follows "9".
            Assert.Equal({"0", "1", "2", "3", "4", "6", "9", "12", "18", "24", "36"}, list.Items.Cast(Of String)())
            f.ctlALG1_NICinBASE_del.PerformClick()
            Assert.Equal({"0", "1", "2", "4", "6", "9", "12", "18", "24", "36"}, list.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Sub Lists_RemovingUntilAOneCharacterValueIsLast_KeepsIt()
        Using f = StartForm()
            For Each value In {"36", "24", "18", "12"}
                f.ctlALG1_NICinNEED.Text = value
                f.ctlALG1_NICinNEED_del.PerformClick()
            Next
            ' After these deletions the last item is the one-character "9", and it is still
            ' present.
            Assert.Equal({"0", "1", "2", "4", "6", "9"}, f.ctlALG1_NICinNEED.Items.Cast(Of String)())
            f.ctlALG1_NICinNEED.Text = "5"
            f.ctlALG1_NICinNEED_add.PerformClick()
            ' A new value is inserted in numeric order, not appended at the end.
            Assert.Equal({"0", "1", "2", "4", "5", "6", "9"}, f.ctlALG1_NICinNEED.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Sub Lists_TheOnlyItemStays_AndIsSavedOnClose()
        Using f = StartForm()
            For Each value In {"6", "10", "20", "30", "60", "100"}
                f.ctlALG1_VOLinNEED.Text = value
                f.ctlALG1_VOLinNEED_del.PerformClick()
            Next
            ' Deleting the only item left does nothing, so "100" remains.
            Assert.Equal({"100"}, f.ctlALG1_VOLinNEED.Items.Cast(Of String)())
            f.Close()
        End Using
        ' Last is used because the file can hold more than one line for the same key.
        Assert.Equal("ctlALG1_VOLinNEED=100", IO.File.ReadAllLines(SettingsFile()).Last(Function(l) l.StartsWith("ctlALG1_VOLinNEED=")))
    End Sub

    <Fact>
    Sub Language_EnglishOrRussianCaptions()
        Using f = StartForm()
            f.ctlLanguage.Text = "English"
            ' Switching the language rewrites label, tab and radio-button captions together.
            Assert.Equal({"Language:", "Two base liquids", "Other", "TOTAL:"}, Shown(f.lblLanguage, f.ctlPageAlgoritm2, f.ctlALG1_RB_Other, f.lblALG1_TOTAL_ML))
            f.ctlLanguage.Text = "Русский"
            Assert.Equal({"Язык интерфейса:", "Две базовые жидкости", "Другой", "ИТОГО:"}, Shown(f.lblLanguage, f.ctlPageAlgoritm2, f.ctlALG1_RB_Other, f.lblALG1_TOTAL_ML))
        End Using
    End Sub

    <Fact>
    Sub Currency_SetsTheSymbolOnAllPriceAndCostLabels()
        Using f = StartForm()
            Dim labels = {f.lblALG1_BASE_PRICE, f.lblALG1_PG_PRICE, f.lblALG1_VG_PRICE, f.lblALG1_AD_PRICE, f.lblALG1_AR_PRICE,
                          f.lblALG2_BASE1_PRICE, f.lblALG2_BASE2_PRICE, f.lblALG2_AR_PRICE,
                          f.lblALG1_BASE_RUB, f.lblALG1_PG_RUB, f.lblALG1_VG_RUB, f.lblALG1_AD_RUB, f.lblALG1_AR_RUB, f.lblALG1_TOTAL_RUB,
                          f.lblALG2_BASE1_RUB, f.lblALG2_BASE2_RUB, f.lblALG2_AR_RUB, f.lblALG2_TOTAL_RUB}
            f.ctlCurrency.Text = "USD"
            ' All eighteen price and cost labels across both algorithms take the same symbol.
            Assert.All(Shown(labels), Sub(text) Assert.Equal("$", text))
            f.ctlCurrency.Text = "EURO"
            Assert.All(Shown(labels), Sub(text) Assert.Equal("€", text))
            f.ctlCurrency.Text = "Руб."
            Assert.All(Shown(labels), Sub(text) Assert.Equal("руб.", text))
        End Using
    End Sub
End Class
