' Drives the first algorithm page of the calculator form. Preset buttons fill and lock the three
' base-ratio boxes. Text handlers switch the decimal separator and bring the base and target
' percentage sets back to a total of 100, and a volume handler works out how many days a batch
' lasts. Each path ends in CalcMe, which the form also runs on load after INI_LoadFromFile and
' InitValues; INI_SaveToFile runs on close. blTypeChangeManual is cleared while a preset writes
' its values, and blLoadINI makes the text handlers ignore changes while it is set.
Partial Public Class frmCalc
    Inherits System.Windows.Forms.Form

    Private Sub ctlALG1_RB_IceBlade_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_RB_IceBlade.CheckedChanged
        'Состав базы 1: Флайер Ice Blade
        blTypeChangeManual = False
        ' CheckedChanged fires for the button being cleared as well as for the one being checked.
        ' Values are written only when this button becomes checked, but CalcMe runs on both
        ' events.
        If ctlALG1_RB_IceBlade.Checked = True Then
            ctlALG1_PGinBASE.Text = 95
            ctlALG1_VGinBASE.Text = 0
            ctlALG1_ADinBASE.Text = 5
            ' Locking the boxes means a preset ratio can only be edited after choosing the custom
            ' option.
            ctlALG1_PGinBASE.Enabled = False
            ctlALG1_VGinBASE.Enabled = False
            ctlALG1_ADinBASE.Enabled = False
        End If
        CalcMe()
        blTypeChangeManual = True
    End Sub
    Private Sub ctlALG1_RB_Other_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_RB_Other.CheckedChanged
        'Состав базы 1: Пользовательский
        blTypeChangeManual = False
        ' Only unlocks the boxes: the values of the last preset stay as the starting point for
        ' editing.
        If ctlALG1_RB_Other.Checked = True Then
            ctlALG1_PGinBASE.Enabled = True
            ctlALG1_VGinBASE.Enabled = True
            ctlALG1_ADinBASE.Enabled = True
        End If
        CalcMe()
        blTypeChangeManual = True
    End Sub
    Private Sub ctlALG1_RB_Traditional_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_RB_Traditional.CheckedChanged
        'Состав базы 1: Традиционная
        blTypeChangeManual = False
        If ctlALG1_RB_Traditional.Checked = True Then
            ' These values match the 55/35/10 shown in this button's caption in Language_RUS and
            ' the defaults restored by ctlALG1_VGinBASE_Leave.
            ctlALG1_PGinBASE.Text = 55
            ctlALG1_VGinBASE.Text = 35
            ctlALG1_ADinBASE.Text = 10
            ctlALG1_PGinBASE.Enabled = False
            ctlALG1_VGinBASE.Enabled = False
            ctlALG1_ADinBASE.Enabled = False
        End If
        CalcMe()
        blTypeChangeManual = True
    End Sub
    Private Sub ctlALG1_RB_Velvet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_RB_Velvet.CheckedChanged
        'Состав базы 1: Флайер Velvet Cloud
        blTypeChangeManual = False
        If ctlALG1_RB_Velvet.Checked = True Then
            ctlALG1_PGinBASE.Text = 0
            ctlALG1_VGinBASE.Text = 80
            ctlALG1_ADinBASE.Text = 20
            ctlALG1_PGinBASE.Enabled = False
            ctlALG1_VGinBASE.Enabled = False
            ctlALG1_ADinBASE.Enabled = False
        End If
        CalcMe()
        blTypeChangeManual = True
    End Sub
    Private Sub ctlALG1_VGinBASE_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_VGinBASE.Leave
        ' Runs only when focus leaves the VG box, but it repairs all three base boxes. A box that
        ' is not numeric gets back the same 55/35/10 split that the traditional preset uses.
        If Not (IsNumeric(ctlALG1_PGinBASE.Text)) Then ctlALG1_PGinBASE.Text = 55
        If Not (IsNumeric(ctlALG1_VGinBASE.Text)) Then ctlALG1_VGinBASE.Text = 35
        If Not (IsNumeric(ctlALG1_ADinBASE.Text)) Then ctlALG1_ADinBASE.Text = 10
    End Sub
    Private Sub ctlALG1_VGinBASE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_VGinBASE.TextChanged
        Dim dAllInBase As Double

        ' Changes made while blLoadINI is set are ignored, so loaded values are not rebalanced or
        ' recalculated here.
        If blLoadINI = True Then Exit Sub

        ' False while a preset handler writes its values, so a preset is taken as it is and not
        ' rebalanced.
        If blTypeChangeManual = False Then Exit Sub
        ' Points become commas, so a comma is the decimal separator that IsNumeric and CDbl are
        ' expected to accept here. Assigning Text inside its own TextChanged handler can raise
        ' this handler again before the lines below run.
        ctlALG1_VGinBASE.Text = Replace(ctlALG1_VGinBASE.Text, ".", ",")
        If Not (IsNumeric(ctlALG1_PGinBASE.Text)) Then Exit Sub
        If Not (IsNumeric(ctlALG1_VGinBASE.Text)) Then Exit Sub
        If Not (IsNumeric(ctlALG1_ADinBASE.Text)) Then Exit Sub

        ' Only this VG box's TextChanged triggers the balancing, so writing the PG or AD box below
        ' does not re-enter this handler.
        dAllInBase = CDbl(ctlALG1_PGinBASE.Text) + CDbl(ctlALG1_VGinBASE.Text) + CDbl(ctlALG1_ADinBASE.Text)
        ' Excess above 100 is taken from one box, tried in the order PG, AD, then VG (the box just
        ' edited), and only from a box that can absorb it whole. Example: PG 55, VG 50, AD 10 sums
        ' to 115; PG 55 covers the excess of 15, so PG becomes 40. If no single box covers the
        ' excess, nothing changes and only CalcMe runs.
        If dAllInBase > 100 Then
            If CDbl(ctlALG1_PGinBASE.Text) >= (dAllInBase - 100) Then ctlALG1_PGinBASE.Text = CDbl(ctlALG1_PGinBASE.Text) - (dAllInBase - 100) : GoTo Recalculate
            If CDbl(ctlALG1_ADinBASE.Text) >= (dAllInBase - 100) Then ctlALG1_ADinBASE.Text = CDbl(ctlALG1_ADinBASE.Text) - (dAllInBase - 100) : GoTo Recalculate
            If CDbl(ctlALG1_VGinBASE.Text) >= (dAllInBase - 100) Then ctlALG1_VGinBASE.Text = CDbl(ctlALG1_VGinBASE.Text) - (dAllInBase - 100) : GoTo Recalculate
        End If
        ' A shortfall always goes to PG. Example: PG 55, VG 30, AD 10 sums to 95, so PG becomes
        ' 60.
        If dAllInBase < 100 Then
            ctlALG1_PGinBASE.Text = CDbl(ctlALG1_PGinBASE.Text) + (100 - dAllInBase)
        End If

Recalculate: CalcMe()
    End Sub

    Private Sub ctlALG1_VGinNEED_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_VGinNEED.Leave
        ' Defaults for target boxes that are not numeric: PG 65, VG 30, AD 0 and AR 5, which
        ' together sum to 100.
        If Not (IsNumeric(ctlALG1_PGinNEED.Text)) Then ctlALG1_PGinNEED.Text = 65
        If Not (IsNumeric(ctlALG1_VGinNEED.Text)) Then ctlALG1_VGinNEED.Text = 30
        If Not (IsNumeric(ctlALG1_ADinNEED.Text)) Then ctlALG1_ADinNEED.Text = 0
        If Not (IsNumeric(ctlALG1_ARinNEED.Text)) Then ctlALG1_ARinNEED.Text = 5
    End Sub
    Private Sub ctlALG1_VGinNEED_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_VGinNEED.TextChanged
        Dim dAllInNeed As Double

        ' Unlike the base handler, this one does not test blTypeChangeManual, so the target split
        ' is rebalanced whenever VG changes outside INI loading.
        If blLoadINI = True Then Exit Sub

        ctlALG1_VGinNEED.Text = Replace(ctlALG1_VGinNEED.Text, ".", ",")
        If Not (IsNumeric(ctlALG1_PGinNEED.Text)) Then Exit Sub
        If Not (IsNumeric(ctlALG1_VGinNEED.Text)) Then Exit Sub
        If Not (IsNumeric(ctlALG1_ADinNEED.Text)) Then Exit Sub
        If Not (IsNumeric(ctlALG1_ARinNEED.Text)) Then Exit Sub

        ' The same rule applies as for the base, with AR counted in the total but never adjusted.
        ' Example: PG 65, VG 40, AD 0, AR 5 sums to 110, so PG drops by 10 to 55. A shortfall is
        ' added to PG.
        dAllInNeed = CDbl(ctlALG1_PGinNEED.Text) + CDbl(ctlALG1_VGinNEED.Text) + CDbl(ctlALG1_ADinNEED.Text) + CDbl(ctlALG1_ARinNEED.Text)
        If dAllInNeed > 100 Then
            If CDbl(ctlALG1_PGinNEED.Text) >= (dAllInNeed - 100) Then ctlALG1_PGinNEED.Text = CDbl(ctlALG1_PGinNEED.Text) - (dAllInNeed - 100) : GoTo Recalculate
            If CDbl(ctlALG1_ADinNEED.Text) >= (dAllInNeed - 100) Then ctlALG1_ADinNEED.Text = CDbl(ctlALG1_ADinNEED.Text) - (dAllInNeed - 100) : GoTo Recalculate
            If CDbl(ctlALG1_VGinNEED.Text) >= (dAllInNeed - 100) Then ctlALG1_VGinNEED.Text = CDbl(ctlALG1_VGinNEED.Text) - (dAllInNeed - 100) : GoTo Recalculate
        End If
        If dAllInNeed < 100 Then
            ctlALG1_PGinNEED.Text = CDbl(ctlALG1_PGinNEED.Text) + (100 - dAllInNeed)
        End If
Recalculate: CalcMe()
    End Sub

    Private Sub ctlALG1_VOLinNEED_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_VOLinNEED.Leave
        ' Defaults are a target volume of 10 and a daily amount of 2, which give 5 days through
        ' the handler below.
        If Not (IsNumeric(ctlALG1_VOLinNEED.Text)) Then ctlALG1_VOLinNEED.Text = 10
        If Not (IsNumeric(ctlALG1_MLinDAY.Text)) Then ctlALG1_MLinDAY.Text = 2
    End Sub
    Private Sub ctlALG1_VOLinNEED_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_VOLinNEED.TextChanged

        If blLoadINI = True Then Exit Sub

        ' The comma replacement is the same as in the ratio handlers; only a change to the volume
        ' box recomputes the day count here.
        ctlALG1_VOLinNEED.Text = Replace(ctlALG1_VOLinNEED.Text, ".", ",")
        If Not (IsNumeric(ctlALG1_VOLinNEED.Text)) Then Exit Sub
        If Not (IsNumeric(ctlALG1_MLinDAY.Text)) Then Exit Sub
        ' A zero or negative daily amount is replaced by 1 before the division, so the division
        ' below cannot divide by zero or give a negative count.
        If CDbl(ctlALG1_MLinDAY.Text) <= 0 Then ctlALG1_MLinDAY.Text = 1
        ' Days = target volume / daily amount. Example: 10 ml at 2 ml per day gives 5. The Double
        ' result is written back as text.
        ctlALG1_DAYS.Text = CDbl(ctlALG1_VOLinNEED.Text) / CDbl(ctlALG1_MLinDAY.Text)
        CalcMe()


    End Sub

    Private Sub frmCalc_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Settings are written on every close, whether or not anything changed.
        INI_SaveToFile()
    End Sub
    Private Sub frmCalc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Set before the INI values are read so that rebalancing is enabled from the start. CalcMe
        ' runs last so the results match the loaded and initialised values.
        blTypeChangeManual = True
        INI_LoadFromFile()
        InitValues()
        CalcMe()
    End Sub
    Private Sub ctlLink_ToThread_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ctlLink_ToThread.LinkClicked
        ' Process.Start with an address opens it in the system's default handler for web links.
        Process.Start("http://forum.mixcalc.example/showthread.php?t=74")
    End Sub
    Private Sub ctlLOGO_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlLOGO.DoubleClick
        Process.Start("http://www.vapeforum.example")
    End Sub
    Private Sub ctlLink_eCig_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ctlLink_eCig.LinkClicked
        Process.Start("http://mixcalc.example")
    End Sub
    Private Sub ctlLink_Zensazo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ctlLink_Zensazo.LinkClicked
        Process.Start("http://forum.mixcalc.example/member.php?u=1")
    End Sub

    ''' <summary>
    ''' Only sets captions for both algorithm pages and the result group. The ratios in the preset
    ''' captions must be kept in step with the values the preset handlers write.
    ''' </summary>
    Private Sub Language_RUS()
        ctlPageAlgoritm1.Text = "Базовая жидкость + PG/VG/AD"
        ctlPageAlgoritm2.Text = "Две базовые жидкости"

        ctlALG1_GrpBase.Text = "Состав базовой жидкости (PG/VG/AD)"
        ctlALG1_RB_Traditional.Text = "Traditional (55/35/10)"
        ctlALG1_RB_IceBlade.Text = "Ice Blade (95/0/5)"
        ctlALG1_RB_Velvet.Text = "Velvet Cloud (0/80/20)"
        ctlALG1_RB_Other.Text = "Другой"
        lblALG1_PGinBASE.Text = "PG"
        lblALG1_PGinBASE_suff.Text = "%"
        lblALG1_VGinBASE.Text = "VG"
        lblALG1_VGinBASE_suff.Text = "%"
        lblALG1_ADinBASE.Text = "AD"
        lblALG1_ADinBASE_suff.Text = "%"
        lblALG1_NICinBASE.Text = "Содержание никотина в базовой жидкости:"
        lblALG1_NICinBASE_suff.Text = "мг./мл."

        ctlALG1_Price.Text = "Цена ингредиентов"
        lblALG1_BASE_VOL.Text = "Цена базовой жидкости за"
        lblALG1_BASE_VOL_suff.Text = "мл. ="
        lblALG1_PG_VOL.Text = "Цена пропиленгликоля (PG) за"
        lblALG1_PG_VOL_suff.Text = "мл. ="
        lblALG1_VG_VOL.Text = "Цена пищ. глицерина (VG) за"
        lblALG1_VG_VOL_suff.Text = "мл. ="
        lblALG1_AD_VOL.Text = "Цена дистилл-ой воды (AD) за"
        lblALG1_AD_VOL_suff.Text = "мл. ="
        lblALG1_AR_VOL.Text = "Цена ароматизатора за"
        lblALG1_AR_VOL_suff.Text = "мл. ="
        lblALG1_DROPSinML.Text = "Количество капель в одном мл.:"

        ctlALG1_NEED.Text = "Хотим получить:"
        lblALG1_NICinNEED.Text = "Желаемое содержание никотина на выходе:"
        lblALG1_NICinNEED_suff.Text = "мг./мл."
        lblALG1_PGinNEED.Text = "Процент пропиленгликоля (PG):"
        lblALG1_PGinNEED_suff.Text = "%"
        lblALG1_VGinNEED.Text = "Процент пищевого глицерина (VG):"
        lblALG1_VGinNEED_suff.Text = "%"
        lblALG1_ADinNEED.Text = "Процент дистиллированной воды (AD):"
        lblALG1_ADinNEED_suff.Text = "%"
        lblALG1_ARinNEED.Text = "Процент ароматизаторов:"
        lblALG1_ARinNEED_suff.Text = "%"
        lblALG1_VOLinNEED.Text = "Требуемый объем жидкости на выходе:"
        lblALG1_VOLinNEED_suff.Text = "мл."
        lblALG1_MLinDAY.Text = "Средний расход жидкости в сутки:"
        lblALG1_MLinDAY_suff.Text = "мл./ сут."
        lblALG1_DAYS.Text = "Смешать запас жидкости на:"
        lblALG1_DAYS_suff.Text = "сут."

        ' The second algorithm has two base groups, each with the same four preset captions as the
        ' first page.
        ctlALG2_GrpBase1.Text = "Состав базовой жидкости №1 (PG/VG/AD)"
        ctlALG2_RB_Traditional1.Text = "Traditional (55/35/10)"
        ctlALG2_RB_IceBlade1.Text = "Ice Blade (95/0/5)"
        ctlALG2_RB_Velvet1.Text = "Velvet Cloud (0/80/20)"
        ctlALG2_RB_Other1.Text = "Другой"
        lblALG2_PGinBASE1.Text = "PG"
        lblALG2_PGinBASE1_suff.Text = "%"
        lblALG2_VGinBASE1.Text = "VG"
        lblALG2_VGinBASE1_suff.Text = "%"
        lblALG2_ADinBASE1.Text = "AD"
        lblALG2_ADinBASE1_suff.Text = "%"
        lblALG2_NICinBASE1.Text = "Содержание никотина в базовой жидкости:"
        lblALG2_NICinBASE1_suff.Text = "мг./мл."

        ctlALG2_GrpBase2.Text = "Состав базовой жидкости №2 (PG/VG/AD)"
        ctlALG2_RB_Traditional2.Text = "Traditional (55/35/10)"
        ctlALG2_RB_IceBlade2.Text = "Ice Blade (95/0/5)"
        ctlALG2_RB_Velvet2.Text = "Velvet Cloud (0/80/20)"
        ctlALG2_RB_Other2.Text = "Другой"
        lblALG2_PGinBASE2.Text = "PG"
        lblALG2_PGinBASE2_suff.Text = "%"
        lblALG2_VGinBASE2.Text = "VG"
        lblALG2_VGinBASE2_suff.Text = "%"
        lblALG2_ADinBASE2.Text = "AD"
        lblALG2_ADinBASE2_suff.Text = "%"
        lblALG2_NICinBASE2.Text = "Содержание никотина в базовой жидкости:"
        lblALG2_NICinBASE2_suff.Text = "мг./мл."

        ctlALG2_Price.Text = "Цена ингредиентов"
        lblALG2_BASE1_VOL.Text = "Цена базовой жидкости №1 за"
        lblALG2_BASE1_VOL_suff.Text = "мл. ="
        lblALG2_BASE2_VOL.Text = "Цена базовой жидкости №2 за"
        lblALG2_BASE2_VOL_suff.Text = "мл. ="
        lblALG2_AR_VOL.Text = "Цена ароматизатора за"
        lblALG2_AR_VOL_suff.Text = "мл. ="
        lblALG2_DROPSinML.Text = "Количество капель в одном мл.:"

        ctlALG2_NEED.Text = "Хотим получить:"
        lblALG2_NICinNEED.Text = "Желаемое содержание никотина на выходе:"
        lblALG2_NICinNEED_suff.Text = "мг./мл."
        lblALG2_ARinNEED.Text = "Процент ароматизаторов:"
        lblALG2_ARinNEED_suff.Text = "%"
        lblALG2_VOLinNEED.Text = "Требуемый объем жидкости на выходе:"
        lblALG2_VOLinNEED_suff.Text = "мл."

        ' Captions for the "must add" pages of both algorithms follow. Each row has a millilitre
        ' label and a separate drops label.
        ctlPageAdd1.Text = "Необходимо добавить:"
        lblALG1_BASEtoOUTml.Text = "Базовой жидкости:"
        lblALG1_BASEtoOUTml_suff.Text = "мл. ="
        lblALG1_BASEtoOUTdr.Text = "кап. ="
        lblALG1_PGtoOUTml.Text = "Пропиленгликоля (PG):"
        lblALG1_PGtoOUTml_suff.Text = "мл. ="
        lblALG1_PGtoOUTdr.Text = "кап. ="
        lblALG1_VGtoOUTml.Text = "Пищ. глицерина (VG):"
        lblALG1_VGtoOUTml_suff.Text = "мл. ="
        lblALG1_VGtoOUTdr.Text = "кап. ="
        lblALG1_ADtoOUTml.Text = "Дистилл-ой воды (AD):"
        lblALG1_ADtoOUTml_suff.Text = "мл. ="
        lblALG1_ADtoOUTdr.Text = "кап. ="
        lblALG1_ARtoOUTml.Text = "Ароматизаторов:"
        lblALG1_ARtoOUTml_suff.Text = "мл. ="
        lblALG1_ARtoOUTdr.Text = "кап. ="
        lblALG1_TOTAL_ML.Text = "ИТОГО:"
        lblALG1_TOTAL_ML_suff.Text = "мл. ="
        lblALG1_TOTAL_DR.Text = "кап. ="

        ctlPageAdd2.Text = "Необходимо добавить:"
        lblALG2_BASE1toOUTml.Text = "Базовой жидкости №1:"
        lblALG2_BASE1toOUTml_suff.Text = "мл. ="
        lblALG2_BASE1toOUTdr.Text = "кап. ="
        lblALG2_BASE2toOUTml.Text = "Базовой жидкости №2:"
        lblALG2_BASE2toOUTml_suff.Text = "мл. ="
        lblALG2_BASE2toOUTdr.Text = "кап. ="
        lblALG2_ARtoOUTml.Text = "Ароматизаторов:"
        lblALG2_ARtoOUTml_suff.Text = "мл. ="
        lblALG2_ARtoOUTdr.Text = "кап. ="
        lblALG2_TOTAL_ML.Text = "ИТОГО:"
        lblALG2_TOTAL_ML_suff.Text = "мл. ="
        lblALG2_TOTAL_DR.Text = "кап. ="

        ' The result group is shared by both algorithms, so its captions carry no algorithm
        ' prefix.
        ctlResult.Text = "В результате:"
        lblVOLinOUT.Text = "Объем жидкости на выходе:"
        lblVOLinOUT_suff.Text = "мл."
        lblNICinOUT.Text = "Содержание никотина на выходе:"
        lblNICinOUT_suff.Text = "мг./мл."
        lblPGinOUT.Text = "Процент пропиленгликоля (PG):"
        lblPGinOUT_suff.Text = "%"
        lblVGinOUT.Text = "Процент пищевого глицерина (VG):"
        lblVGinOUT_suff.Text = "%"
        lblADinOUT.Text = "Процент дистиллированной воды (AD):"
        lblADinOUT_suff.Text = "%"
        lblARinOUT.Text = "Процент ароматизаторов:"
        lblARinOUT_suff.Text = "%"

        lblLanguage.Text = "Язык интерфейса:"
        lblCurrency.Text = "Валюта:"
    End Sub
End Class
