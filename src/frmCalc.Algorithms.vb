' Works out an e-liquid mixing recipe from the form's text boxes. It writes back the amounts, real
' percentages, drop counts and costs, and sizes a stacked-layer picture to match. CalcMe picks one
' of two methods by the selected algorithm page: page 0 dilutes one nicotine base with separately
' added PG, VG, AD and flavour, and page 1 blends two bases of different strength plus flavour.
' Each method checks its inputs, calls InitValues, derives the component volumes, then fills its
' own output boxes and the shared ctlVOLinOUT, ctlNICinOUT and other …inOUT boxes, and resizes the
' ctlRECT_ rectangles inside ctlGLASS. Input that fails a check sends control to that page's Clear
' label, which writes "---" into the outputs instead.
Partial Public Class frmCalc
	Inherits System.Windows.Forms.Form

#Region "ALGORITMS"

    ''' <summary>
    ''' Only page indexes 0 and 1 are handled; any other selected page leaves every output as it
    ''' was. Text box values become Doubles by implicit conversion, which is why each case first
    ''' runs IsNumeric over the fields it lists.
    ''' </summary>
    Private Sub CalcMe()
        ' These totals are declared above the Select so both cases share them, and as fresh locals
        ' they start at 0 on each call. The …need variables hold the total millilitres of a
        ' component in the mix, including what comes from a base, while the …need2 variables hold
        ' only the extra amount poured on its own. ARneed staying 0 when no flavour is asked for
        ' is relied on by every volume sum below.
        Dim PGneed As Double
        Dim PGneed2 As Double
        Dim VGneed As Double
        Dim VGneed2 As Double
        Dim ADneed As Double
        Dim ADneed2 As Double
        Dim ARneed As Double
        Dim ARinNEEDreal As Double

        Select Case ctlPagesAlgoritm.SelectedIndex
            Case 0  'Обычный разбеленный набор (Algoritm 1)
                If Not IsNumeric(ctlALG1_NICinBASE.Text) Or _
                Not IsNumeric(ctlALG1_PGinBASE.Text) Or _
                Not IsNumeric(ctlALG1_VGinBASE.Text) Or _
                Not IsNumeric(ctlALG1_ADinBASE.Text) Or _
                Not IsNumeric(ctlALG1_NICinNEED.Text) Or _
                Not IsNumeric(ctlALG1_PGinNEED.Text) Or _
                Not IsNumeric(ctlALG1_VGinNEED.Text) Or _
                Not IsNumeric(ctlALG1_ADinNEED.Text) Or _
                Not IsNumeric(ctlALG1_ARinNEED.Text) Or _
                Not IsNumeric(ctlALG1_VOLinNEED.Text) _
                Then GoTo ClearAlg1
                InitValues()

                Dim auxEXC As Double


                '---------------------------------------------------
                '---------------------------------------------------
                Dim NICinBASE As Double = ctlALG1_NICinBASE.Text '% никотина в базовых смесях 
                Dim PrinBASE As Double = ctlALG1_PGinBASE.Text 'в пропиленгликоле
                Dim VGinBASE As Double = ctlALG1_VGinBASE.Text 'в ВГ
                Dim ADinBASE As Double = ctlALG1_ADinBASE.Text 'в ароматах

                ' A drop rate of zero or less is rejected further down, after the volumes are
                ' worked out but before anything is shown.
                Dim DropsinML As Double = ctlALG1_DROPSinML.Text

                Dim NICinNEED As Double = ctlALG1_NICinNEED.Text '% никотина в необходимой смеси 
                Dim PrinNEED As Double = ctlALG1_PGinNEED.Text 'в пропиленгликоле
                Dim VGinNEED As Double = ctlALG1_VGinNEED.Text 'в ВГ
                Dim ADinNEED As Double = ctlALG1_ADinNEED.Text 'в ароматах
                Dim ARinNEED As Double = ctlALG1_ARinNEED.Text 'в ароматах
                Dim VOLinNEED As Double = ctlALG1_VOLinNEED.Text 'ОБЪЕМ В МЛ


                ' Pack volumes and pack prices, used together to get a cost per millilitre for
                ' each component.
                Dim BaseVOL As Double = ctlALG1_BASE_VOL.Text 'Объем База ЭЖ
                Dim PrVOL As Double = ctlALG1_PG_VOL.Text 'пропиленгликоль
                Dim VgVOL As Double = ctlALG1_VG_VOL.Text 'ВГ
                Dim ADVOL As Double = ctlALG1_AD_VOL.Text
                Dim ARVOL As Double = ctlALG1_AR_VOL.Text

                Dim BasePrice As Double = ctlALG1_BASE_PRICE.Text 'Цена за 1 грамм
                Dim PrPrice As Double = ctlALG1_PG_PRICE.Text 'пропиленгликоль
                Dim VgPrice As Double = ctlALG1_VG_PRICE.Text 'ВГ
                Dim ADPrice As Double = ctlALG1_AD_PRICE.Text
                Dim ARPrice As Double = ctlALG1_AR_PRICE.Text

                ' The base must be at least as strong as the target, since everything else added
                ' can only dilute it. A target volume of zero or less is rejected too.
                If (NICinBASE < NICinNEED) Or (VOLinNEED <= 0) Then GoTo ClearAlg1

                Dim VOLofBASE As Double

                ' A target strength of zero or less uses no base at all, which also keeps a zero
                ' base strength out of the division below.
                If NICinNEED <= 0 Then
                    VOLofBASE = 0
                    PGneed = 0
                    VGneed = 0
                    ADneed = 0
                Else
                    ' Example: base at 18, target 6, volume 30 ml gives 6 / 18 * 30 = 10 ml of
                    ' base; a base with 50% PG and 50% VG then already supplies 5 ml of each.
                    VOLofBASE = NICinNEED / NICinBASE * VOLinNEED
                    PGneed = VOLofBASE * PrinBASE / 100
                    VGneed = VOLofBASE * VGinBASE / 100
                    ADneed = VOLofBASE * ADinBASE / 100
                End If

                ' Each requested share becomes a target volume, the base's contribution is
                ' subtracted, and the rest is poured separately. Continuing the example with PG at
                ' 30%: 30 * 30 / 100 - 5 = 4 ml added, and PGneed becomes 9. If the base already
                ' holds more than asked, nothing is added and PGneed keeps the base's larger
                ' amount.
                If PrinNEED > 0 Then
                    PGneed2 = VOLinNEED * PrinNEED / 100 - PGneed
                    If PGneed2 < 0 Then
                        PGneed2 = 0
                    Else
                        PGneed += PGneed2
                    End If
                End If


                ' Same rule for VG: at 70% the target of 21 ml less the base's 5 ml gives VGneed2
                ' = 16 and VGneed = 21.
                If VGinNEED > 0 Then
                    VGneed2 = VOLinNEED * VGinNEED / 100 - VGneed
                    If VGneed2 < 0 Then
                        VGneed2 = 0
                    Else
                        VGneed += VGneed2
                    End If
                End If

                ' AD follows the same rule; at 0% requested, any AD inside the base stays and none
                ' is added.
                If ADinNEED > 0 Then
                    ADneed2 = VOLinNEED * ADinNEED / 100 - ADneed
                    If ADneed2 < 0 Then
                        ADneed2 = 0
                    Else
                        ADneed += ADneed2
                    End If
                End If

                ' Flavour does not come from the base, so all of it is added: 10% of 30 ml is 3
                ' ml.
                If ARinNEED > 0 Then
                    ARneed = VOLinNEED * ARinNEED / 100
                End If

                'ПОПРАВЛЯЕМ ОБЬЕМЫ
                auxEXC = PGneed + VGneed + ADneed + ARneed - VOLinNEED
                'если ИЗБЫТОК
                If auxEXC > 0 Then
                    'если используется ВГ
                    If (VGneed2 > auxEXC) Then
                        ' An excess is taken from the added VG first, and from the added PG only
                        ' when VG cannot absorb all of it. If neither added amount is larger than
                        ' the excess, nothing changes and the mix ends up above the target volume.
                        ' In the example, 9 + 21 + 0 + 3 = 33 ml is 3 too much, so VGneed2 drops
                        ' to 13 and VGneed to 18, for 30 ml.
                        VGneed2 = VGneed2 - auxEXC
                        VGneed = VGneed - auxEXC
                        'ИНАЧЕ если используется ПГ
                    ElseIf (PGneed2 > auxEXC) Then
                        PGneed2 = PGneed2 - auxEXC
                        PGneed = PGneed - auxEXC
                    End If
                ElseIf auxEXC < 0 Then
                    'если используется ВГ
                    If VGinNEED > 0 Then
                        ' A shortfall makes auxEXC negative, so subtracting it adds the missing
                        ' volume to VG when VG was requested, otherwise to PG. With neither
                        ' requested, the mix stays short.
                        VGneed2 -= auxEXC
                        VGneed -= auxEXC
                    ElseIf PrinNEED > 0 Then
                        PGneed2 -= auxEXC
                        PGneed -= auxEXC
                    End If
                End If

                Dim VOLofNEED As Double

                ' The real volume counts the base only through its PG, VG and AD percentages. It
                ' therefore matches totVOL_ML only when those base percentages add up to 100.
                VOLofNEED = PGneed + VGneed + ADneed + ARneed
                Dim NICinNEEDreal As Double '% никотина в необходимой смеси реальное 
                Dim PrinNEEDreal As Double 'в пропиленгликоле
                Dim VGinNEEDreal As Double 'в ВГ
                Dim ADinNEEDreal As Double 'в ароматах
                ' Real shares are measured against that actual volume, so they differ from the
                ' requested ones whenever the base over-supplied a component or an excess could
                ' not be absorbed; in the example the strength is 18 * 10 / 30 = 6.
                NICinNEEDreal = (NICinBASE * VOLofBASE) / VOLofNEED
                PrinNEEDreal = PGneed / VOLofNEED * 100
                VGinNEEDreal = VGneed / VOLofNEED * 100
                ADinNEEDreal = ADneed / VOLofNEED * 100
                ARinNEEDreal = ARneed / VOLofNEED * 100

                ' Coming after the shares but before any output, this check makes a bad drop rate
                ' clear every result rather than show a partial one.
                If DropsinML <= 0 Then GoTo ClearAlg1

                Dim auxDR_Base As Double
                Dim auxDR_Pr As Double
                Dim auxDR_Vg As Double
                Dim auxDR_AD As Double
                Dim auxDR_AR As Double

                ' Int drops the fraction of each drop count, e.g. 20 drops/ml * 0.37 ml = 7.4
                ' gives 7. The total below adds these cut-down counts, so it can fall short of the
                ' rate times the total volume.
                auxDR_Base = Int(DropsinML * VOLofBASE)
                auxDR_Pr = Int(DropsinML * PGneed2)
                auxDR_Vg = Int(DropsinML * VGneed2)
                auxDR_AD = Int(DropsinML * ADneed2)
                auxDR_AR = Int(DropsinML * ARneed)

                Dim ClearPRICE_BASE As Double
                Dim ClearPRICE_PG As Double
                Dim ClearPRICE_VG As Double
                Dim ClearPRICE_AD As Double
                Dim ClearPRICE_AR As Double

                ' Cost is pack price divided by pack volume, times the millilitres used; a pack
                ' volume of 0 gives a cost of 0 for that component. Example: a 50 ml pack at 100
                ' with 4 ml used costs 8.
                ClearPRICE_BASE = VOLofBASE * (IIf(BaseVOL = 0, 0, (BasePrice / BaseVOL)))
                ClearPRICE_PG = PGneed2 * (IIf(PrVOL = 0, 0, PrPrice / PrVOL))
                ClearPRICE_VG = VGneed2 * (IIf(VgVOL = 0, 0, VgPrice / VgVOL))
                ClearPRICE_AD = ADneed2 * (IIf(ADVOL = 0, 0, ADPrice / ADVOL))
                ClearPRICE_AR = ARneed * (IIf(ARVOL = 0, 0, ARPrice / ARVOL))

                Dim totVOL_ML As Double
                Dim totVOL_DR As Double
                Dim totVOL_RUB As Double

                ' The totals cover only what is poured: the base once, plus the separately added
                ' amounts, never the base's own PG, VG or AD again.
                totVOL_ML = VOLofBASE + PGneed2 + VGneed2 + ADneed2 + ARneed
                totVOL_DR = auxDR_Base + auxDR_Pr + auxDR_Vg + auxDR_AD + auxDR_AR
                totVOL_RUB = ClearPRICE_BASE + ClearPRICE_PG + ClearPRICE_VG + ClearPRICE_AD + ClearPRICE_AR

                ' Volumes, shares and costs are shown with two decimals, while the drop counts go
                ' to Text by implicit conversion of the Double.
                ctlALG1_BASEtoOUTml.Text = Format(VOLofBASE, "# ##0.00")
                ctlALG1_PGtoOUTml.Text = Format(PGneed2, "# ##0.00")
                ctlALG1_VGtoOUTml.Text = Format(VGneed2, "# ##0.00")
                ctlALG1_ADtoOUTml.Text = Format(ADneed2, "# ##0.00")
                ctlALG1_ARtoOUTml.Text = Format(ARneed, "# ##0.00")

                ctlALG1_BASEtoOUTdr.Text = auxDR_Base
                ctlALG1_PGtoOUTdr.Text = auxDR_Pr
                ctlALG1_VGtoOUTdr.Text = auxDR_Vg
                ctlALG1_ADtoOUTdr.Text = auxDR_AD
                ctlALG1_ARtoOUTdr.Text = auxDR_AR

                ctlVOLinOUT.Text = Format(VOLofNEED, "# ##0.00")
                ctlNICinOUT.Text = Format(NICinNEEDreal, "# ##0.00")
                ctlPGinOUT.Text = Format(PrinNEEDreal, "# ##0.00")
                ctlVGinOUT.Text = Format(VGinNEEDreal, "# ##0.00")
                ctlADinOUT.Text = Format(ADinNEEDreal, "# ##0.00")
                ctlARinOUT.Text = Format(ARinNEEDreal, "# ##0.00")

                ctlALG1_BASE_RUB.Text = Format(ClearPRICE_BASE, "# ##0.00")
                ctlALG1_PG_RUB.Text = Format(ClearPRICE_PG, "# ##0.00")
                ctlALG1_VG_RUB.Text = Format(ClearPRICE_VG, "# ##0.00")
                ctlALG1_AD_RUB.Text = Format(ClearPRICE_AD, "# ##0.00")
                ctlALG1_AR_RUB.Text = Format(ClearPRICE_AR, "# ##0.00")

                ctlALG1_TOTAL_ML.Text = Format(totVOL_ML, "# ##0.00")
                ctlALG1_TOTAL_DR.Text = totVOL_DR
                ctlALG1_TOTAL_RUB.Text = Format(totVOL_RUB, "# ##0.00")

                '-----------------------------------------------------
                '-----------------------------------------------------

                Dim BorderMARGIN As Double = 1

                ' Layers stack upward from the bottom of the glass: base, PG, VG, AD,
                ' flavour. Each Top is the previous Top minus its own height. Doubles assigned to
                ' the integer size properties are rounded, so the layers may not fill the glass
                ' exactly.
                ctlRECT_BASE1.Width = ctlGLASS.Width - 2 * BorderMARGIN
                ctlRECT_BASE1.Left = ctlGLASS.Left + BorderMARGIN
                If VOLofBASE = 0 Then
                    ctlRECT_BASE1.Height = 0
                Else
                    ' The base layer is its share of the glass less the margin, which keeps it off
                    ' the bottom edge. Example: a glass 200 high with 10 of 30 ml gives 66.67 - 1
                    ' = 65.67, stored as 66.
                    ctlRECT_BASE1.Height = ctlGLASS.Height * (VOLofBASE / VOLofNEED) - BorderMARGIN
                End If
                ctlRECT_BASE1.Top = ctlGLASS.Top + ctlGLASS.Height - ctlRECT_BASE1.Height - BorderMARGIN

                ctlRECT_BASE2.Width = ctlGLASS.Width - 2 * BorderMARGIN
                ctlRECT_BASE2.Left = ctlGLASS.Left + BorderMARGIN
                ' This method uses a single base, so the second base rectangle is collapsed to
                ' zero height at the bottom.
                ctlRECT_BASE2.Height = 0
                ctlRECT_BASE2.Top = ctlGLASS.Top + ctlGLASS.Height - ctlRECT_BASE2.Height - BorderMARGIN

                ctlRECT_PG.Width = ctlGLASS.Width - 2 * BorderMARGIN
                ctlRECT_PG.Left = ctlGLASS.Left + BorderMARGIN
                ' Only the separately added amounts are drawn as PG, VG and AD layers; the base's
                ' own PG, VG and AD are part of the base layer.
                ctlRECT_PG.Height = ctlGLASS.Height * (PGneed2 / VOLofNEED)
                ctlRECT_PG.Top = ctlRECT_BASE1.Top - ctlRECT_PG.Height

                ctlRECT_VG.Width = ctlGLASS.Width - 2 * BorderMARGIN
                ctlRECT_VG.Left = ctlGLASS.Left + BorderMARGIN
                ctlRECT_VG.Height = ctlGLASS.Height * (VGneed2 / VOLofNEED)
                ctlRECT_VG.Top = ctlRECT_PG.Top - ctlRECT_VG.Height

                ctlRECT_AD.Width = ctlGLASS.Width - 2 * BorderMARGIN
                ctlRECT_AD.Left = ctlGLASS.Left + BorderMARGIN
                ctlRECT_AD.Height = ctlGLASS.Height * (ADneed2 / VOLofNEED)
                ctlRECT_AD.Top = ctlRECT_VG.Top - ctlRECT_AD.Height

                ctlRECT_AR.Width = ctlGLASS.Width - 2 * BorderMARGIN
                ctlRECT_AR.Left = ctlGLASS.Left + BorderMARGIN
                ctlRECT_AR.Height = ctlGLASS.Height * (ARneed / VOLofNEED)
                ctlRECT_AR.Top = ctlRECT_AD.Top - ctlRECT_AR.Height

                '-----------------------------------------------------
                Exit Select

' Reached only by GoTo from the checks above, because the normal path leaves with Exit Select. The
' glass rectangles are not touched here, so they keep their last layout.
ClearAlg1:
                ctlALG1_BASEtoOUTml.Text = "---"
                ctlALG1_PGtoOUTml.Text = "---"
                ctlALG1_VGtoOUTml.Text = "---"
                ctlALG1_ADtoOUTml.Text = "---"
                ctlALG1_ARtoOUTml.Text = "---"

                ctlALG1_BASEtoOUTdr.Text = "---"
                ctlALG1_PGtoOUTdr.Text = "---"
                ctlALG1_VGtoOUTdr.Text = "---"
                ctlALG1_ADtoOUTdr.Text = "---"
                ctlALG1_ARtoOUTdr.Text = "---"

                ctlVOLinOUT.Text = "---"
                ctlNICinOUT.Text = "---"
                ctlPGinOUT.Text = "---"
                ctlVGinOUT.Text = "---"
                ctlADinOUT.Text = "---"
                ctlARinOUT.Text = "---"

                ctlALG1_BASE_RUB.Text = "---"
                ctlALG1_PG_RUB.Text = "---"
                ctlALG1_VG_RUB.Text = "---"
                ctlALG1_AD_RUB.Text = "---"
                ctlALG1_AR_RUB.Text = "---"

                ctlALG1_TOTAL_ML.Text = "---"
                ctlALG1_TOTAL_DR.Text = "---"
                ctlALG1_TOTAL_RUB.Text = "---"

            Case 1  '2 набора в 1 (Algoritm 2)

                ' Only the two bases, strength, flavour share and volume are required here; the
                ' PG, VG and AD shares of the result follow from the bases.
                If Not IsNumeric(ctlALG2_NICinBASE1.Text) Or _
                Not IsNumeric(ctlALG2_PGinBASE1.Text) Or _
                Not IsNumeric(ctlALG2_VGinBASE1.Text) Or _
                Not IsNumeric(ctlALG2_ADinBASE1.Text) Or _
                Not IsNumeric(ctlALG2_NICinBASE2.Text) Or _
                Not IsNumeric(ctlALG2_PGinBASE2.Text) Or _
                Not IsNumeric(ctlALG2_VGinBASE2.Text) Or _
                Not IsNumeric(ctlALG2_ADinBASE2.Text) Or _
                Not IsNumeric(ctlALG2_NICinNEED.Text) Or _
                Not IsNumeric(ctlALG2_ARinNEED.Text) Or _
                Not IsNumeric(ctlALG2_VOLinNEED.Text) _
                Then GoTo ClearAlg2
                InitValues()

                '---------------------------------------------------
                '2 ЭЖ В 1 наборе 
                '---------------------------------------------------
                Dim NICinBASE1 As Double = ctlALG2_NICinBASE1.Text '% никотина в базовых смесях 
                Dim PrinBASE1 As Double = ctlALG2_PGinBASE1.Text 'в пропиленгликоле
                Dim VGinBASE1 As Double = ctlALG2_VGinBASE1.Text 'в ВГ
                Dim ADinBASE1 As Double = ctlALG2_ADinBASE1.Text 'в ароматах

                Dim NICinBASE2 As Double = ctlALG2_NICinBASE2.Text '% никотина в базовых смесях 
                Dim PrinBASE2 As Double = ctlALG2_PGinBASE2.Text 'в пропиленгликоле
                Dim VGinBASE2 As Double = ctlALG2_VGinBASE2.Text 'в ВГ
                Dim ADinBASE2 As Double = ctlALG2_ADinBASE2.Text 'в ароматах 

                Dim DropsinML As Double = ctlALG2_DROPSinML.Text

                Dim NICinNEED As Double = ctlALG2_NICinNEED.Text '% никотина в необходимой смеси 
                Dim ARinNEED As Double = ctlALG2_ARinNEED.Text 'в ароматах
                Dim VOLinNEED As Double = ctlALG2_VOLinNEED.Text 'ОБЪЕМ В МЛ

                Dim Base1VOL As Double = ctlALG2_BASE1_VOL.Text 'Объем База 1
                Dim Base2VOL As Double = ctlALG2_BASE2_VOL.Text 'Объем База 2
                Dim ARVOL As Double = ctlALG2_AR_VOL.Text

                Dim Base1Price As Double = ctlALG2_BASE1_PRICE.Text 'Цена База 1
                Dim Base2Price As Double = ctlALG2_BASE2_PRICE.Text 'Цена База 2
                Dim ARPrice As Double = ctlALG2_AR_PRICE.Text

                ' The base strengths must differ, and the target must lie strictly between them,
                ' not equal to either. An equal pair or an equal target would divide by zero in
                ' the ratio below or call for none of one base.
                If (VOLinNEED <= 0) Or (NICinBASE1 = NICinBASE2) Or _
                    ((NICinBASE1 > NICinBASE2) And ((NICinNEED > NICinBASE1) Or (NICinNEED < NICinBASE2))) Or _
                    ((NICinBASE2 > NICinBASE1) And ((NICinNEED > NICinBASE2) Or (NICinNEED < NICinBASE1))) Or _
                    (NICinNEED = NICinBASE1) Or (NICinNEED = NICinBASE2) _
                    Then GoTo ClearAlg2

                ' Flavour is a share of the final volume, e.g. 10% of 30 ml = 3 ml, leaving 27 ml
                ' for the two bases.
                If ARinNEED > 0 Then
                    ARneed = VOLinNEED * ARinNEED / 100
                End If
                'из объема конечного продукта вычитаем объем добавки, для дальнейших расчетов
                NICinNEED = NICinNEED * VOLinNEED / (VOLinNEED - ARneed)
                ' Raised this way, the target may reach the stronger base, and the mix cannot be made.
                If (NICinNEED >= NICinBASE1) And (NICinNEED >= NICinBASE2) Then GoTo ClearAlg2


                ' The bases are split as one part of base 1 to (N1 - N) / (N - N2) parts of base
                ' 2. Example: base 1 at 18 and base 2 at 0, with a target of 6 in 30 ml and 3 ml
                ' of flavour. The target is first raised to 6 * 30 / 27 ≈ 6.667, so Base2 = 11.333
                ' / 6.667 = 1.7 parts.
                Dim Base1 As Double = 1
                Dim Base2 As Double = (NICinBASE1 - NICinNEED) / (NICinNEED - NICinBASE2)

                Dim VOLofBASE1 As Double = 0
                Dim VOLofBASE2 As Double = 0

                ' The volume left after flavour is split by those parts: 27 / 2.7 gives 10 ml of
                ' base 1 and 17 ml of base 2, and 18 * 10 / 30 = 6 confirms the target.
                VOLofBASE1 = Base1 * (VOLinNEED - ARneed) / (Base1 + Base2)
                VOLofBASE2 = Base2 * (VOLinNEED - ARneed) / (Base1 + Base2)

                ' In this mode nothing is added separately. PG, VG and AD come
                ' only from the two bases, weighted by their volumes.
                PGneed = VOLofBASE1 * PrinBASE1 / 100 + VOLofBASE2 * PrinBASE2 / 100
                VGneed = VOLofBASE1 * VGinBASE1 / 100 + VOLofBASE2 * VGinBASE2 / 100
                ADneed = VOLofBASE1 * ADinBASE1 / 100 + VOLofBASE2 * ADinBASE2 / 100

                Dim VOLofNEED As Double

                ' As in the first method, this equals the poured total only when each base's PG,
                ' VG and AD add up to 100.
                VOLofNEED = PGneed + VGneed + ADneed + ARneed
                Dim NICinNEEDreal As Double '% никотина в необходимой смеси реальное 
                Dim PrinNEEDreal As Double 'в пропиленгликоле
                Dim VGinNEEDreal As Double 'в ВГ
                Dim ADinNEEDreal As Double 'в ароматах
                ' Strength is the volume-weighted mean of the two bases over the real volume.
                NICinNEEDreal = (NICinBASE1 * VOLofBASE1 + NICinBASE2 * VOLofBASE2) / VOLofNEED
                PrinNEEDreal = PGneed / VOLofNEED * 100
                VGinNEEDreal = VGneed / VOLofNEED * 100
                ADinNEEDreal = ADneed / VOLofNEED * 100
                ARinNEEDreal = ARneed / VOLofNEED * 100
                '---------------------------------------------------

                If DropsinML <= 0 Then GoTo ClearAlg2

                Dim auxDR_Base1 As Double
                Dim auxDR_Base2 As Double
                Dim auxDR_AR As Double


                ' Drop counts lose their fractions here just as in the first method, so their
                ' total can be below the rate times the poured volume.
                auxDR_Base1 = Int(DropsinML * VOLofBASE1)
                auxDR_Base2 = Int(DropsinML * VOLofBASE2)
                auxDR_AR = Int(DropsinML * ARneed)

                Dim ClearPRICE_BASE1 As Double
                Dim ClearPRICE_BASE2 As Double
                Dim ClearPRICE_AR As Double

                ' Each cost uses that pack's price per millilitre, and 0 when its pack volume is
                ' 0.
                ClearPRICE_BASE1 = VOLofBASE1 * (IIf(Base1VOL = 0, 0, (Base1Price / Base1VOL)))
                ClearPRICE_BASE2 = VOLofBASE2 * (IIf(Base2VOL = 0, 0, (Base2Price / Base2VOL)))
                ClearPRICE_AR = ARneed * (IIf(ARVOL = 0, 0, ARPrice / ARVOL))

                Dim totVOL_ML As Double
                Dim totVOL_DR As Double
                Dim totVOL_RUB As Double

                ' The total has no separate PG, VG or AD volume, because those are already
                ' inside the two bases.
                totVOL_ML = VOLofBASE1 + VOLofBASE2 + ARneed
                ' Unlike the first method, the totals here have no separate PG, VG or AD drop
                ' count or cost to add.
                totVOL_DR = auxDR_Base1 + auxDR_Base2 + auxDR_AR
                totVOL_RUB = ClearPRICE_BASE1 + ClearPRICE_BASE2 + ClearPRICE_AR

                ctlALG2_BASE1toOUTml.Text = Format(VOLofBASE1, "# ##0.00")
                ctlALG2_BASE2toOUTml.Text = Format(VOLofBASE2, "# ##0.00")
                ctlALG2_ARtoOUTml.Text = Format(ARneed, "# ##0.00")

                ' Drop counts reach Text by implicit conversion of the Double.
                ctlALG2_BASE1toOUTdr.Text = auxDR_Base1
                ctlALG2_BASE2toOUTdr.Text = auxDR_Base2
                ctlALG2_ARtoOUTdr.Text = auxDR_AR

                ctlVOLinOUT.Text = Format(VOLofNEED, "# ##0.00")
                ctlNICinOUT.Text = Format(NICinNEEDreal, "# ##0.00")
                ctlPGinOUT.Text = Format(PrinNEEDreal, "# ##0.00")
                ctlVGinOUT.Text = Format(VGinNEEDreal, "# ##0.00")
                ctlADinOUT.Text = Format(ADinNEEDreal, "# ##0.00")
                ctlARinOUT.Text = Format(ARinNEEDreal, "# ##0.00")

                ctlALG2_BASE1_RUB.Text = Format(ClearPRICE_BASE1, "# ##0.00")
                ctlALG2_BASE2_RUB.Text = Format(ClearPRICE_BASE2, "# ##0.00")
                ctlALG2_AR_RUB.Text = Format(ClearPRICE_AR, "# ##0.00")

                ctlALG2_TOTAL_ML.Text = Format(totVOL_ML, "# ##0.00")
                ctlALG2_TOTAL_DR.Text = totVOL_DR
                ctlALG2_TOTAL_RUB.Text = Format(totVOL_RUB, "# ##0.00")

                '-----------------------------------------------------
                '-----------------------------------------------------

                Dim BorderMARGIN As Double = 1

                ctlRECT_BASE1.Width = ctlGLASS.Width - 2 * BorderMARGIN
                ctlRECT_BASE1.Left = ctlGLASS.Left + BorderMARGIN
                If VOLofBASE1 = 0 Then
                    ctlRECT_BASE1.Height = 0
                Else
                    ' Base 1 keeps the bottom margin like the single base in the first method,
                    ' while base 2 is stacked above it without subtracting the margin again.
                    ctlRECT_BASE1.Height = ctlGLASS.Height * (VOLofBASE1 / VOLofNEED) - BorderMARGIN
                End If
                ctlRECT_BASE1.Top = ctlGLASS.Top + ctlGLASS.Height - ctlRECT_BASE1.Height - BorderMARGIN

                ctlRECT_BASE2.Width = ctlGLASS.Width - 2 * BorderMARGIN
                ctlRECT_BASE2.Left = ctlGLASS.Left + BorderMARGIN
                ' Base 2 sits directly on base 1. The PG, VG and AD layers are flattened,
                ' and flavour goes on top.
                If VOLofBASE2 = 0 Then
                    ctlRECT_BASE2.Height = 0
                Else
                    ctlRECT_BASE2.Height = ctlGLASS.Height * (VOLofBASE2 / VOLofNEED)
                End If
                ctlRECT_BASE2.Top = ctlRECT_BASE1.Top - ctlRECT_BASE2.Height

                ctlRECT_PG.Width = ctlGLASS.Width - 2 * BorderMARGIN
                ctlRECT_PG.Left = ctlGLASS.Left + BorderMARGIN
                ' Zero-height PG, VG and AD layers all share base 2's top, so the flavour layer
                ' lands directly on base 2.
                ctlRECT_PG.Height = 0
                ctlRECT_PG.Top = ctlRECT_BASE2.Top - ctlRECT_PG.Height

                ctlRECT_VG.Width = ctlGLASS.Width - 2 * BorderMARGIN
                ctlRECT_VG.Left = ctlGLASS.Left + BorderMARGIN
                ctlRECT_VG.Height = 0
                ctlRECT_VG.Top = ctlRECT_PG.Top - ctlRECT_VG.Height

                ctlRECT_AD.Width = ctlGLASS.Width - 2 * BorderMARGIN
                ctlRECT_AD.Left = ctlGLASS.Left + BorderMARGIN
                ctlRECT_AD.Height = 0
                ctlRECT_AD.Top = ctlRECT_VG.Top - ctlRECT_AD.Height

                ctlRECT_AR.Width = ctlGLASS.Width - 2 * BorderMARGIN
                ctlRECT_AR.Left = ctlGLASS.Left + BorderMARGIN
                ' Flavour is the only layer drawn above the two bases, at its share of the real
                ' volume.
                ctlRECT_AR.Height = ctlGLASS.Height * (ARneed / VOLofNEED)
                ctlRECT_AR.Top = ctlRECT_AD.Top - ctlRECT_AR.Height

                '-----------------------------------------------------
                Exit Select

' Same reset as ClearAlg1, for this page's boxes plus the shared result boxes; the rectangles keep
' their last sizes.
ClearAlg2:
                ctlALG2_BASE1toOUTml.Text = "---"
                ctlALG2_BASE2toOUTml.Text = "---"
                ctlALG2_ARtoOUTml.Text = "---"

                ctlALG2_BASE1toOUTdr.Text = "---"
                ctlALG2_BASE2toOUTdr.Text = "---"
                ctlALG2_ARtoOUTdr.Text = "---"

                ctlVOLinOUT.Text = "---"
                ctlNICinOUT.Text = "---"
                ctlPGinOUT.Text = "---"
                ctlVGinOUT.Text = "---"
                ctlADinOUT.Text = "---"
                ctlARinOUT.Text = "---"

                ctlALG2_BASE1_RUB.Text = "---"
                ctlALG2_BASE2_RUB.Text = "---"
                ctlALG2_AR_RUB.Text = "---"

                ctlALG2_TOTAL_ML.Text = "---"
                ctlALG2_TOTAL_DR.Text = "---"
                ctlALG2_TOTAL_RUB.Text = "---"

        End Select
    End Sub

#End Region

End Class
