' Keeps the calculator form's input boxes holding numbers and recomputes results through CalcMe
' when they change. InitValues shows the page chosen in ctlPagesAlgoritm and puts a default into
' every non-numeric box. When blTypeChangeManual is set, it also checks the preset radio button
' whose base triple matches and locks those boxes. TextChanged handlers turn a typed point into a
' comma and skip work while blLoadINI is set or the text is not numeric; otherwise they call
' CalcMe, and the AD in BASE and AD in NEED handlers first rebalance their group to a total of
' 100. Leave handlers put a fallback number back into a box left non-numeric.
Partial Public Class frmCalc
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills both algorithm pages with usable values, so later CDbl calls on these boxes get
    ''' numeric text.
    ''' </summary>
    Private Sub InitValues()
        ' Only indexes 0 and 1 are handled; any other index leaves both pages' visibility as it
        ' was.
        Select Case ctlPagesAlgoritm.SelectedIndex
            Case 0
                ctlPageAdd1.Visible = True
                ctlPageAdd2.Visible = False
            Case 1
                ctlPageAdd2.Visible = True
                ctlPageAdd1.Visible = False
        End Select
        ' Each default is an Integer turned into text by implicit conversion. Assigning Text
        ' raises that box's TextChanged handler, which returns at once while blLoadINI is True;
        ' otherwise handlers such as the AD_PRICE one call CalcMe during this fill.
        If Not IsNumeric(ctlALG1_NICinBASE.Text) Then ctlALG1_NICinBASE.Text = 36
        If Not IsNumeric(ctlALG1_PGinBASE.Text) Then ctlALG1_PGinBASE.Text = 55
        If Not IsNumeric(ctlALG1_VGinBASE.Text) Then ctlALG1_VGinBASE.Text = 35
        If Not IsNumeric(ctlALG1_ADinBASE.Text) Then ctlALG1_ADinBASE.Text = 10
        If Not IsNumeric(ctlALG1_DROPSinML.Text) Then ctlALG1_DROPSinML.Text = 33
        If Not IsNumeric(ctlALG1_NICinNEED.Text) Then ctlALG1_NICinNEED.Text = 18
        If Not IsNumeric(ctlALG1_PGinNEED.Text) Then ctlALG1_PGinNEED.Text = 65
        If Not IsNumeric(ctlALG1_VGinNEED.Text) Then ctlALG1_VGinNEED.Text = 30
        If Not IsNumeric(ctlALG1_ADinNEED.Text) Then ctlALG1_ADinNEED.Text = 0
        If Not IsNumeric(ctlALG1_ARinNEED.Text) Then ctlALG1_ARinNEED.Text = 5

        If Not IsNumeric(ctlALG1_VOLinNEED.Text) Then ctlALG1_VOLinNEED.Text = 10
        If Not IsNumeric(ctlALG1_DAYS.Text) Then ctlALG1_DAYS.Text = 5
        If Not IsNumeric(ctlALG1_MLinDAY.Text) Then ctlALG1_MLinDAY.Text = 2

        If Not IsNumeric(ctlALG1_BASE_VOL.Text) Then ctlALG1_BASE_VOL.Text = 100
        If Not IsNumeric(ctlALG1_BASE_PRICE.Text) Then ctlALG1_BASE_PRICE.Text = 830

        If Not IsNumeric(ctlALG1_PG_VOL.Text) Then ctlALG1_PG_VOL.Text = 100
        If Not IsNumeric(ctlALG1_PG_PRICE.Text) Then ctlALG1_PG_PRICE.Text = 60

        If Not IsNumeric(ctlALG1_VG_VOL.Text) Then ctlALG1_VG_VOL.Text = 100
        If Not IsNumeric(ctlALG1_VG_PRICE.Text) Then ctlALG1_VG_PRICE.Text = 60

        If Not IsNumeric(ctlALG1_AD_VOL.Text) Then ctlALG1_AD_VOL.Text = 1000
        If Not IsNumeric(ctlALG1_AD_PRICE.Text) Then ctlALG1_AD_PRICE.Text = 25

        If Not IsNumeric(ctlALG1_AR_VOL.Text) Then ctlALG1_AR_VOL.Text = 4
        If Not IsNumeric(ctlALG1_AR_PRICE.Text) Then ctlALG1_AR_PRICE.Text = 50

        If Not IsNumeric(ctlALG2_NICinBASE1.Text) Then ctlALG2_NICinBASE1.Text = 36
        If Not IsNumeric(ctlALG2_PGinBASE1.Text) Then ctlALG2_PGinBASE1.Text = 55
        If Not IsNumeric(ctlALG2_VGinBASE1.Text) Then ctlALG2_VGinBASE1.Text = 35
        If Not IsNumeric(ctlALG2_ADinBASE1.Text) Then ctlALG2_ADinBASE1.Text = 10

        ' The second base of algorithm 2 gets its own defaults, with NICinBASE2 starting at 0
        ' rather than the 36 used for the first base.
        If Not IsNumeric(ctlALG2_NICinBASE2.Text) Then ctlALG2_NICinBASE2.Text = 0
        If Not IsNumeric(ctlALG2_PGinBASE2.Text) Then ctlALG2_PGinBASE2.Text = 55
        If Not IsNumeric(ctlALG2_VGinBASE2.Text) Then ctlALG2_VGinBASE2.Text = 35
        If Not IsNumeric(ctlALG2_ADinBASE2.Text) Then ctlALG2_ADinBASE2.Text = 10

        If Not IsNumeric(ctlALG2_DROPSinML.Text) Then ctlALG2_DROPSinML.Text = 33
        If Not IsNumeric(ctlALG2_NICinNEED.Text) Then ctlALG2_NICinNEED.Text = 18
        If Not IsNumeric(ctlALG2_ARinNEED.Text) Then ctlALG2_ARinNEED.Text = 5

        If Not IsNumeric(ctlALG2_VOLinNEED.Text) Then ctlALG2_VOLinNEED.Text = 10
        If Not IsNumeric(ctlALG2_BASE1_VOL.Text) Then ctlALG2_BASE1_VOL.Text = 100
        If Not IsNumeric(ctlALG2_BASE1_PRICE.Text) Then ctlALG2_BASE1_PRICE.Text = 830
        If Not IsNumeric(ctlALG2_BASE2_VOL.Text) Then ctlALG2_BASE2_VOL.Text = 100
        If Not IsNumeric(ctlALG2_BASE2_PRICE.Text) Then ctlALG2_BASE2_PRICE.Text = 60

        If Not IsNumeric(ctlALG2_AR_VOL.Text) Then ctlALG2_AR_VOL.Text = 4
        If Not IsNumeric(ctlALG2_AR_PRICE.Text) Then ctlALG2_AR_PRICE.Text = 50

        ' Maps the current PG/VG/AD base triple onto a preset radio button. A recognised preset
        ' locks the three boxes; an unrecognised one selects Other and unlocks them.
        If blTypeChangeManual Then
            ' Uses exact Double equality and a non-short-circuit And. The boxes were made numeric
            ' above, so CDbl gets numeric text. For example, 55/35/10 checks Traditional and
            ' disables the three boxes.
            If CDbl(ctlALG1_PGinBASE.Text) = 55 And CDbl(ctlALG1_VGinBASE.Text) = 35 And CDbl(ctlALG1_ADinBASE.Text) = 10 Then
                ctlALG1_RB_Traditional.Checked = True
                ctlALG1_PGinBASE.Enabled = False
                ctlALG1_VGinBASE.Enabled = False
                ctlALG1_ADinBASE.Enabled = False
            ElseIf CDbl(ctlALG1_PGinBASE.Text) = 95 And CDbl(ctlALG1_VGinBASE.Text) = 0 And CDbl(ctlALG1_ADinBASE.Text) = 5 Then
                ctlALG1_RB_IceBlade.Checked = True
                ctlALG1_PGinBASE.Enabled = False
                ctlALG1_VGinBASE.Enabled = False
                ctlALG1_ADinBASE.Enabled = False
            ElseIf CDbl(ctlALG1_PGinBASE.Text) = 0 And CDbl(ctlALG1_VGinBASE.Text) = 80 And CDbl(ctlALG1_ADinBASE.Text) = 20 Then
                ctlALG1_RB_Velvet.Checked = True
                ctlALG1_PGinBASE.Enabled = False
                ctlALG1_VGinBASE.Enabled = False
                ctlALG1_ADinBASE.Enabled = False
            Else
                ' No preset matched, so the boxes stay editable and the user can enter their own
                ' split.
                ctlALG1_RB_Other.Checked = True
                ctlALG1_PGinBASE.Enabled = True
                ctlALG1_VGinBASE.Enabled = True
                ctlALG1_ADinBASE.Enabled = True
            End If

            ' Same preset test as algorithm 1, applied to the first base of algorithm 2.
            If CDbl(ctlALG2_PGinBASE1.Text) = 55 And CDbl(ctlALG2_VGinBASE1.Text) = 35 And CDbl(ctlALG2_ADinBASE1.Text) = 10 Then
                ctlALG2_RB_Traditional1.Checked = True
                ctlALG2_PGinBASE1.Enabled = False
                ctlALG2_VGinBASE1.Enabled = False
                ctlALG2_ADinBASE1.Enabled = False
            ElseIf CDbl(ctlALG2_PGinBASE1.Text) = 95 And CDbl(ctlALG2_VGinBASE1.Text) = 0 And CDbl(ctlALG2_ADinBASE1.Text) = 5 Then
                ctlALG2_RB_IceBlade1.Checked = True
                ctlALG2_PGinBASE1.Enabled = False
                ctlALG2_VGinBASE1.Enabled = False
                ctlALG2_ADinBASE1.Enabled = False
            ElseIf CDbl(ctlALG2_PGinBASE1.Text) = 0 And CDbl(ctlALG2_VGinBASE1.Text) = 80 And CDbl(ctlALG2_ADinBASE1.Text) = 20 Then
                ctlALG2_RB_Velvet1.Checked = True
                ctlALG2_PGinBASE1.Enabled = False
                ctlALG2_VGinBASE1.Enabled = False
                ctlALG2_ADinBASE1.Enabled = False
            Else
                ctlALG2_RB_Other1.Checked = True
                ctlALG2_PGinBASE1.Enabled = True
                ctlALG2_VGinBASE1.Enabled = True
                ctlALG2_ADinBASE1.Enabled = True
            End If

            ' Same preset test again, for the second base of algorithm 2.
            If CDbl(ctlALG2_PGinBASE2.Text) = 55 And CDbl(ctlALG2_VGinBASE2.Text) = 35 And CDbl(ctlALG2_ADinBASE2.Text) = 10 Then
                ctlALG2_RB_Traditional2.Checked = True
                ctlALG2_PGinBASE2.Enabled = False
                ctlALG2_VGinBASE2.Enabled = False
                ctlALG2_ADinBASE2.Enabled = False
            ElseIf CDbl(ctlALG2_PGinBASE2.Text) = 95 And CDbl(ctlALG2_VGinBASE2.Text) = 0 And CDbl(ctlALG2_ADinBASE2.Text) = 5 Then
                ctlALG2_RB_IceBlade2.Checked = True
                ctlALG2_PGinBASE2.Enabled = False
                ctlALG2_VGinBASE2.Enabled = False
                ctlALG2_ADinBASE2.Enabled = False
            ElseIf CDbl(ctlALG2_PGinBASE2.Text) = 0 And CDbl(ctlALG2_VGinBASE2.Text) = 80 And CDbl(ctlALG2_ADinBASE2.Text) = 20 Then
                ctlALG2_RB_Velvet2.Checked = True
                ctlALG2_PGinBASE2.Enabled = False
                ctlALG2_VGinBASE2.Enabled = False
                ctlALG2_ADinBASE2.Enabled = False
            Else
                ctlALG2_RB_Other2.Checked = True
                ctlALG2_PGinBASE2.Enabled = True
                ctlALG2_VGinBASE2.Enabled = True
                ctlALG2_ADinBASE2.Enabled = True
            End If
        End If
    End Sub

#Region "Algorithm 1"

#Region "ADd-On"

    ''' <summary>
    ''' On leaving, a non-numeric price falls back to 0, not the 25 that InitValues uses.
    ''' </summary>
    Private Sub ctlALG1_AD_PRICE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG1_AD_PRICE.Leave
        If Not IsNumeric(ctlALG1_AD_PRICE.Text) Then ctlALG1_AD_PRICE.Text = 0
    End Sub

    ''' <summary>
    ''' All simple value boxes follow this pattern: skip while blLoadINI is set, normalise the
    ''' separator, then recalculate only when the text parses.
    ''' </summary>
    Private Sub ctlALG1_AD_PRICE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_AD_PRICE.TextChanged
        If blLoadINI Then Exit Sub
        ' Turns a typed point into a comma, so both keys give the same separator. Assigning a
        ' changed Text here raises TextChanged once more; an unchanged one raises nothing.
        ctlALG1_AD_PRICE.Text = ctlALG1_AD_PRICE.Text.Replace(".", ",")
        ' Partial input such as an empty box or a lone minus sign leaves the last results in
        ' place; the Leave handler repairs the box when focus moves on.
        If Not IsNumeric(ctlALG1_AD_PRICE.Text) Then Exit Sub
        CalcMe()
    End Sub

    ''' <summary>
    ''' On leaving, a non-numeric volume falls back to 1, not the 1000 that InitValues uses.
    ''' </summary>
    Private Sub ctlALG1_AD_VOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG1_AD_VOL.Leave
        If Not IsNumeric(ctlALG1_AD_VOL.Text) Then ctlALG1_AD_VOL.Text = 1
    End Sub

    Private Sub ctlALG1_AD_VOL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_AD_VOL.TextChanged
        If blLoadINI Then Exit Sub
        ctlALG1_AD_VOL.Text = ctlALG1_AD_VOL.Text.Replace(".", ",")
        If Not IsNumeric(ctlALG1_AD_VOL.Text) Then Exit Sub
        CalcMe()
    End Sub
#End Region

#Region "AD in BASE"

    ''' <summary>
    ''' Refills all three base boxes, not only AD, because the rebalancing below needs every one of
    ''' them numeric.
    ''' </summary>
    Private Sub ctlALG1_ADinBASE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG1_ADinBASE.Leave
        If Not IsNumeric(ctlALG1_PGinBASE.Text) Then ctlALG1_PGinBASE.Text = 55
        If Not IsNumeric(ctlALG1_VGinBASE.Text) Then ctlALG1_VGinBASE.Text = 35
        If Not IsNumeric(ctlALG1_ADinBASE.Text) Then ctlALG1_ADinBASE.Text = 10
    End Sub

    Private Sub ctlALG1_ADinBASE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_ADinBASE.TextChanged
        ' Rebalancing runs only in manual type-change mode; in other modes an edit here neither
        ' rebalances nor calls CalcMe.
        If Not blTypeChangeManual Then Exit Sub
        If blLoadINI Then Exit Sub
        ' Uses the Visual Basic Replace function where other handlers use String.Replace, with the
        ' same point-to-comma effect.
        ctlALG1_ADinBASE.Text = Replace(ctlALG1_ADinBASE.Text, ".", ",")
        If Not IsNumeric(ctlALG1_PGinBASE.Text) Then Exit Sub
        If Not IsNumeric(ctlALG1_VGinBASE.Text) Then Exit Sub
        If Not IsNumeric(ctlALG1_ADinBASE.Text) Then Exit Sub

        ' The three base shares are kept at a total of 100 by adjusting one box.
        Dim summ As Double
        summ = CDbl(ctlALG1_PGinBASE.Text) + CDbl(ctlALG1_VGinBASE.Text) + CDbl(ctlALG1_ADinBASE.Text)
        If summ > 100 Then
            ' The excess is taken from VG first, then PG, then AD, from the first box large enough
            ' to absorb it alone. Example: PG 55, VG 35, AD 15 gives 105, so VG becomes 30.
            ' Example: PG 55, VG 2, AD 50 gives 107; VG is too small, so PG becomes 48. If no
            ' single box covers the excess, the total stays above 100.
            If CDbl(ctlALG1_VGinBASE.Text) >= summ - 100 Then
                ctlALG1_VGinBASE.Text = CDbl(ctlALG1_VGinBASE.Text) - (summ - 100)
            ElseIf CDbl(ctlALG1_PGinBASE.Text) >= summ - 100 Then
                ctlALG1_PGinBASE.Text = CDbl(ctlALG1_PGinBASE.Text) - (summ - 100)
            ElseIf CDbl(ctlALG1_ADinBASE.Text) >= summ - 100 Then
                ' Writing AD here re-enters this handler. By then the sum is 100, so the inner
                ' call changes nothing but still runs CalcMe before the outer call does.
                ctlALG1_ADinBASE.Text = CDbl(ctlALG1_ADinBASE.Text) - (summ - 100)
            End If
        ElseIf summ < 100 Then
            ctlALG1_VGinBASE.Text = CDbl(ctlALG1_VGinBASE.Text) + (100 - summ)
        End If

        CalcMe()
    End Sub
#End Region

#Region "AD in NEED"

    ''' <summary>
    ''' Refills all four NEED boxes, because the sum below reads each of them.
    ''' </summary>
    Private Sub ctlALG1_ADinNEED_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG1_ADinNEED.Leave
        If Not IsNumeric(ctlALG1_PGinNEED.Text) Then ctlALG1_PGinNEED.Text = 65
        If Not IsNumeric(ctlALG1_VGinNEED.Text) Then ctlALG1_VGinNEED.Text = 30
        If Not IsNumeric(ctlALG1_ADinNEED.Text) Then ctlALG1_ADinNEED.Text = 0
        If Not IsNumeric(ctlALG1_ARinNEED.Text) Then ctlALG1_ARinNEED.Text = 5
    End Sub

    ''' <summary>
    ''' Unlike the BASE handler, this one rebalances regardless of blTypeChangeManual.
    ''' </summary>
    Private Sub ctlALG1_ADinNEED_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_ADinNEED.TextChanged
        If blLoadINI Then Exit Sub
        ctlALG1_ADinNEED.Text = Replace(ctlALG1_ADinNEED.Text, ".", ",")
        If Not IsNumeric(ctlALG1_PGinNEED.Text) Then Exit Sub
        If Not IsNumeric(ctlALG1_VGinNEED.Text) Then Exit Sub
        If Not IsNumeric(ctlALG1_ADinNEED.Text) Then Exit Sub
        If Not IsNumeric(ctlALG1_ARinNEED.Text) Then Exit Sub

        Dim summ As Double
        ' AR counts toward the total but is never adjusted. The defaults 65+30+0+5 already make
        ' 100. Typing AD 10 gives 110, and VG 30 covers the excess of 10, so VG becomes 20.
        summ = CDbl(ctlALG1_PGinNEED.Text) + CDbl(ctlALG1_VGinNEED.Text) + CDbl(ctlALG1_ADinNEED.Text) + CDbl(ctlALG1_ARinNEED.Text)
        If summ > 100 Then
            ' Same priority as in the BASE handler: VG, then PG, then AD. If none covers the
            ' excess alone, the total stays above 100.
            If CDbl(ctlALG1_VGinNEED.Text) >= summ - 100 Then
                ctlALG1_VGinNEED.Text = CDbl(ctlALG1_VGinNEED.Text) - (summ - 100)
            ElseIf CDbl(ctlALG1_PGinNEED.Text) >= summ - 100 Then
                ctlALG1_PGinNEED.Text = CDbl(ctlALG1_PGinNEED.Text) - (summ - 100)
            ElseIf CDbl(ctlALG1_ADinNEED.Text) >= summ - 100 Then
                ' Writing AD re-enters this handler, which then finds 100 and only recalculates.
                ctlALG1_ADinNEED.Text = CDbl(ctlALG1_ADinNEED.Text) - (summ - 100)
            End If
        ElseIf summ < 100 Then
            ctlALG1_VGinNEED.Text = CDbl(ctlALG1_VGinNEED.Text) + (100 - summ)
        End If

        CalcMe()
    End Sub
#End Region

#Region "AR"
    ''' <summary>
    ''' On leaving, a non-numeric AR price falls back to 0, not the 50 that InitValues uses.
    ''' </summary>
    Private Sub ctlALG1_AR_PRICE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG1_AR_PRICE.Leave
        If Not IsNumeric(ctlALG1_AR_PRICE.Text) Then ctlALG1_AR_PRICE.Text = 0
    End Sub

    Private Sub ctlALG1_AR_PRICE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_AR_PRICE.TextChanged
        If blLoadINI Then Exit Sub
        ctlALG1_AR_PRICE.Text = ctlALG1_AR_PRICE.Text.Replace(".", ",")
        If Not IsNumeric(ctlALG1_AR_PRICE.Text) Then Exit Sub
        CalcMe()
    End Sub

    ''' <summary>
    ''' On leaving, a non-numeric AR volume falls back to 1, not the 4 that InitValues uses.
    ''' </summary>
    Private Sub ctlALG1_AR_VOL_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG1_AR_VOL.Leave
        If Not IsNumeric(ctlALG1_AR_VOL.Text) Then ctlALG1_AR_VOL.Text = 1
    End Sub

    Private Sub ctlALG1_AR_VOL_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_AR_VOL.TextChanged
        If blLoadINI Then Exit Sub
        ctlALG1_AR_VOL.Text = ctlALG1_AR_VOL.Text.Replace(".", ",")
        If Not IsNumeric(ctlALG1_AR_VOL.Text) Then Exit Sub
        CalcMe()
    End Sub

    ''' <summary>
    ''' Leaving the AR share box repairs the whole NEED group with the same defaults as the AD in
    ''' NEED Leave handler.
    ''' </summary>
    Private Sub ctlALG1_ARinNEED_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG1_ARinNEED.Leave
        If Not IsNumeric(ctlALG1_PGinNEED.Text) Then ctlALG1_PGinNEED.Text = 65
        If Not IsNumeric(ctlALG1_VGinNEED.Text) Then ctlALG1_VGinNEED.Text = 30
        If Not IsNumeric(ctlALG1_ADinNEED.Text) Then ctlALG1_ADinNEED.Text = 0
        If Not IsNumeric(ctlALG1_ARinNEED.Text) Then ctlALG1_ARinNEED.Text = 5
    End Sub
#End Region

#End Region

End Class
