' Reacts to edits in the calculator's input boxes, keeps them as usable numbers, and then hands
' off to CalcMe, which does the actual recalculation. Every TextChanged handler returns at once
' while blLoadINI is True. Otherwise most of them turn dots into commas, stop if a needed box is
' not numeric, and call CalcMe. Each Leave handler writes a fixed default into a box left
' non-numeric; where that box has a TextChanged handler here, the write re-enters it, so the
' default is recalculated too. The percentage handlers push sibling boxes back to a total of 100,
' and the days and per-day handlers derive each other through VOLinNEED.
Partial Public Class frmCalc
   Inherits System.Windows.Forms.Form

#Region "   ГОТОВЫЕ МИКСЫ"
   Private Sub ctlALG1_ARinNEED_TextChanged(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) _
                                           Handles ctlALG1_ARinNEED.TextChanged

      ' Nothing is rebalanced or recalculated while blLoadINI is True. The same guard opens every
      ' TextChanged handler below.
      If blLoadINI Then Exit Sub

      ' Writing the text back only changes it when a dot was present. That change raises this
      ' event again, and the second pass continues with the comma form, which is what IsNumeric
      ' and CDbl receive below.
      ctlALG1_ARinNEED.Text = Replace(ctlALG1_ARinNEED.Text, ".", ",")

      ' All four shares must parse before the sum is taken. If any box is empty or not a number,
      ' the handler stops without rebalancing or calling CalcMe.
      If Not IsNumeric(ctlALG1_PGinNEED.Text) Then Exit Sub
      If Not IsNumeric(ctlALG1_VGinNEED.Text) Then Exit Sub
      If Not IsNumeric(ctlALG1_ADinNEED.Text) Then Exit Sub
      If Not IsNumeric(ctlALG1_ARinNEED.Text) Then Exit Sub

      Dim dblIn As Double
      ' This is the total of the four percentage shares, which the branches below push back to
      ' 100.
      dblIn = CDbl(ctlALG1_PGinNEED.Text) + _
              CDbl(ctlALG1_VGinNEED.Text) + _
              CDbl(ctlALG1_ADinNEED.Text) + _
              CDbl(ctlALG1_ARinNEED.Text)

      ' Over 100, the whole excess (dblIn - 100) is taken from the first box that can absorb it:
      ' VG, then PG, then AD. AR, the box just edited, is never reduced. For example, PG 50, VG
      ' 30, AD 10 and AR 15 give 105, so VG drops by 5 to 25. If none of the three holds at least
      ' the excess, no box changes and the total stays above 100.
      If dblIn > 100 Then
         If CDbl(ctlALG1_VGinNEED.Text) >= dblIn - 100 Then
            ctlALG1_VGinNEED.Text = CDbl(ctlALG1_VGinNEED.Text) - (dblIn - 100)
         Else
            If CDbl(ctlALG1_PGinNEED.Text) >= dblIn - 100 Then
               ctlALG1_PGinNEED.Text = CDbl(ctlALG1_PGinNEED.Text) - (dblIn - 100)
            Else
               If CDbl(ctlALG1_ADinNEED.Text) >= dblIn - 100 Then
                  ctlALG1_ADinNEED.Text = CDbl(ctlALG1_ADinNEED.Text) - (dblIn - 100)
               End If
            End If
         End If
      Else
         ' Under 100, the whole shortfall goes to VG, so a total of 96 adds 4 to VG. A total of
         ' exactly 100 leaves every box alone.
         If dblIn < 100 Then
            ctlALG1_VGinNEED.Text = CDbl(ctlALG1_VGinNEED.Text) + (100 - dblIn)
         End If
      End If
      ' This runs after any adjustment, so CalcMe sees shares totalling 100 whenever a rebalance
      ' succeeded.
      CalcMe()
   End Sub

   ''' <summary>
   ''' A price box left non-numeric is reset to 0. The same rule is repeated for every price box
   ''' below.
   ''' </summary>
   Private Sub ctlALG1_BASE_PRICE_Leave(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) _
                                   Handles ctlALG1_BASE_PRICE.Leave
      If Not IsNumeric(ctlALG1_BASE_PRICE.Text) Then
         ctlALG1_BASE_PRICE.Text = 0
      End If
   End Sub

   ''' <summary>
   ''' Recalculates on each edit of the base price once the text parses. Partial input, such as an
   ''' empty box, simply waits without a recalculation.
   ''' </summary>
   Private Sub ctlALG1_BASE_PRICE_TextChanged(ByVal sender As Object, _
                                              ByVal e As System.EventArgs) _
                                             Handles ctlALG1_BASE_PRICE.TextChanged
      If blLoadINI Then Exit Sub
      ' The dot becomes a comma, as in the other decimal inputs, and the changed text re-raises
      ' this event.
      ctlALG1_BASE_PRICE.Text = ctlALG1_BASE_PRICE.Text.Replace(".", ",")
      If Not IsNumeric(ctlALG1_BASE_PRICE.Text) Then Exit Sub
      CalcMe()
   End Sub

   ''' <summary>
   ''' Volume boxes fall back to 1 rather than 0 when left non-numeric.
   ''' </summary>
   Private Sub ctlALG1_BASE_VOL_Leave(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) _
                                   Handles ctlALG1_BASE_VOL.Leave

      If Not IsNumeric(ctlALG1_BASE_VOL.Text) Then
         ctlALG1_BASE_VOL.Text = 1
      End If
   End Sub

   ''' <summary>
   ''' Follows the same normalize, test and recalculate sequence as the base price handler.
   ''' </summary>
   Private Sub ctlALG1_BASE_VOL_TextChanged(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) _
                                            Handles ctlALG1_BASE_VOL.TextChanged

      If blLoadINI Then Exit Sub
     
      ctlALG1_BASE_VOL.Text = ctlALG1_BASE_VOL.Text.Replace(".", ",")
      If Not IsNumeric(ctlALG1_BASE_VOL.Text) Then Exit Sub
      CalcMe()
   End Sub

#End Region
#Region "   СВОЯ БАЗА"
   ''' <summary>
   ''' Leaving the days box repairs both factors of the VOLinNEED product. Days default to 5 and
   ''' per-day to 2, which together give 10, the same value the per-day Leave handler restores for
   ''' VOLinNEED.
   ''' </summary>
   Private Sub ctlALG1_DAYS_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG1_DAYS.Leave

      If Not IsNumeric(ctlALG1_DAYS.Text) Then
         ctlALG1_DAYS.Text = 5
      End If

      If Not IsNumeric(ctlALG1_MLinDAY.Text) Then
         ctlALG1_MLinDAY.Text = 2
      End If
   End Sub

   ''' <summary>
   ''' Days drive the needed volume: VOLinNEED is set to DAYS × MLinDAY, so 5 days at 2 gives 10.
   ''' The per-day handler runs this relation the other way, holding VOLinNEED fixed.
   ''' </summary>
   Private Sub ctlALG1_DAYS_TextChanged(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) _
                                       Handles ctlALG1_DAYS.TextChanged

      If blLoadINI Then Exit Sub
      ctlALG1_DAYS.Text = Replace(ctlALG1_DAYS.Text, ".", ",")
      If Not IsNumeric(ctlALG1_DAYS.Text) Then Exit Sub
      If Not IsNumeric(ctlALG1_MLinDAY.Text) Then Exit Sub

      ' Assigning a Double to Text converts it with the current culture, so a fractional result is
      ' written with that culture's decimal separator.
      ctlALG1_VOLinNEED.Text = CDbl(ctlALG1_DAYS.Text) * CDbl(ctlALG1_MLinDAY.Text)

      CalcMe()
   End Sub


   ''' <summary>
   ''' A non-numeric drop count is reset to 33, the same default used for the ALG2 drop box.
   ''' </summary>
   Private Sub ctlALG1_DROPSinML_Leave(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) _
                                    Handles ctlALG1_DROPSinML.Leave

      If Not IsNumeric(ctlALG1_DROPSinML.Text) Then
         ctlALG1_DROPSinML.Text = 33
      End If
   End Sub

   Private Sub ctlALG1_DROPSinML_TextChanged(ByVal sender As Object, _
                                             ByVal e As System.EventArgs) _
                                            Handles ctlALG1_DROPSinML.TextChanged

      If blLoadINI Then Exit Sub
      ' There is no dot-to-comma rewrite here, so the text is tested exactly as typed before
      ' CalcMe runs.
      If Not IsNumeric(ctlALG1_DROPSinML.Text) Then Exit Sub

      CalcMe()
   End Sub
   ''' <summary>
   ''' Leaving the per-day box restores per-day to 2 and, if VOLinNEED is not numeric, restores
   ''' VOLinNEED to 10. These are the two values the TextChanged handler below divides.
   ''' </summary>
   Private Sub ctlALG1_MLinDAY_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG1_MLinDAY.Leave

      If Not IsNumeric(ctlALG1_MLinDAY.Text) Then
         ctlALG1_MLinDAY.Text = 2
      End If

      If Not IsNumeric(ctlALG1_VOLinNEED.Text) Then
         ctlALG1_VOLinNEED.Text = 10
      End If
   End Sub
   ''' <summary>
   ''' Per-day drives days: DAYS = VOLinNEED / MLinDAY. This is the inverse of the days handler, so
   ''' the needed volume stays as entered.
   ''' </summary>
   Private Sub ctlALG1_MLinDAY_TextChanged(ByVal sender As Object, _
                                           ByVal e As System.EventArgs) _
                                          Handles ctlALG1_MLinDAY.TextChanged

      If blLoadINI Then Exit Sub
      ctlALG1_MLinDAY.Text = Replace(ctlALG1_MLinDAY.Text, ".", ",")
      If Not IsNumeric(ctlALG1_MLinDAY.Text) Then Exit Sub
      If Not IsNumeric(ctlALG1_VOLinNEED.Text) Then Exit Sub
      ' A zero or negative per-day value would make the division below give infinite or negative
      ' days, so it is replaced by 1. That write re-raises this event, which computes DAYS =
      ' VOLinNEED / 1, and the rest of this pass then divides by 1 as well.
      If CDbl(ctlALG1_MLinDAY.Text) <= 0 Then
         ctlALG1_MLinDAY.Text = 1
      End If

      ' Setting DAYS raises the days handler, which recomputes VOLinNEED as DAYS × MLinDAY and
      ' calls CalcMe, so CalcMe runs twice per edit. For example, VOLinNEED 10 and MLinDAY 4 give
      ' 2.5 days, and 2.5 × 4 gives back 10.
      ctlALG1_DAYS.Text = CDbl(ctlALG1_VOLinNEED.Text) / CDbl(ctlALG1_MLinDAY.Text)

      CalcMe()
   End Sub

   ''' <summary>
   ''' NICinBASE defaults to 36 when left non-numeric.
   ''' </summary>
   Private Sub ctlALG1_NICinBASE_Leave(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) _
                                 Handles ctlALG1_NICinBASE.Leave

      If Not IsNumeric(ctlALG1_NICinBASE.Text) Then
         ctlALG1_NICinBASE.Text = 36
      End If
   End Sub

   Private Sub ctlALG1_NICinBASE_TextChanged(ByVal sender As Object, _
                                             ByVal e As System.EventArgs) _
                                            Handles ctlALG1_NICinBASE.TextChanged

      If blLoadINI Then Exit Sub
      ' Like the drop box, this value is not converted from dot to comma before the numeric test.
      If Not IsNumeric(ctlALG1_NICinBASE.Text) Then Exit Sub

      CalcMe()
   End Sub

   ''' <summary>
   ''' NICinNEED defaults to 18 when left non-numeric.
   ''' </summary>
   Private Sub ctlALG1_NICinNEED_Leave(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) _
                                 Handles ctlALG1_NICinNEED.Leave

      If Not IsNumeric(ctlALG1_NICinNEED.Text) Then
         ctlALG1_NICinNEED.Text = 18
      End If
   End Sub

   ''' <summary>
   ''' Recalculates whenever NICinNEED parses. No other box is adjusted from it.
   ''' </summary>
   Private Sub ctlALG1_NICinNEED_TextChanged(ByVal sender As Object, _
                                             ByVal e As System.EventArgs) _
                                            Handles ctlALG1_NICinNEED.TextChanged
      If blLoadINI Then Exit Sub
      If Not IsNumeric(ctlALG1_NICinNEED.Text) Then Exit Sub

      CalcMe()

   End Sub

   Private Sub ctlALG1_PG_PRICE_Leave(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) _
                                     Handles ctlALG1_PG_PRICE.Leave
      If Not IsNumeric(ctlALG1_PG_PRICE.Text) Then
         ctlALG1_PG_PRICE.Text = 0
      End If
   End Sub

   ''' <summary>
   ''' Same sequence as the other price boxes: comma rewrite, numeric test, then CalcMe.
   ''' </summary>
   Private Sub ctlALG1_PG_PRICE_TextChanged(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) _
                                           Handles ctlALG1_PG_PRICE.TextChanged

      If blLoadINI Then Exit Sub
      ctlALG1_PG_PRICE.Text = ctlALG1_PG_PRICE.Text.Replace(".", ",")
      If Not IsNumeric(ctlALG1_PG_PRICE.Text) Then Exit Sub
      CalcMe()

   End Sub

   ''' <summary>
   ''' PG_VOL resets to 1, like every volume box in this file.
   ''' </summary>
   Private Sub ctlALG1_PG_VOL_Leave(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) _
                                 Handles ctlALG1_PG_VOL.Leave

      If Not IsNumeric(ctlALG1_PG_VOL.Text) Then
         ctlALG1_PG_VOL.Text = 1
      End If
   End Sub
   Private Sub ctlALG1_PG_VOL_TextChanged(ByVal sender As Object, _
                                          ByVal e As System.EventArgs) _
                                         Handles ctlALG1_PG_VOL.TextChanged

      If blLoadINI Then Exit Sub
      ctlALG1_PG_VOL.Text = ctlALG1_PG_VOL.Text.Replace(".", ",")
      If Not IsNumeric(ctlALG1_PG_VOL.Text) Then Exit Sub

      CalcMe()
   End Sub

   Private Sub ctlALG1_VG_PRICE_Leave(ByVal sender As Object, _
                              ByVal e As System.EventArgs) _
                             Handles ctlALG1_VG_PRICE.Leave
      If Not IsNumeric(ctlALG1_VG_PRICE.Text) Then
         ctlALG1_VG_PRICE.Text = 0
      End If
   End Sub

   ''' <summary>
   ''' VG_PRICE follows the same pattern; an unparsable value skips CalcMe until the text is numeric
   ''' again.
   ''' </summary>
   Private Sub ctlALG1_VG_PRICE_TextChanged(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) _
                                           Handles ctlALG1_VG_PRICE.TextChanged

      If blLoadINI Then Exit Sub
      ctlALG1_VG_PRICE.Text = ctlALG1_VG_PRICE.Text.Replace(".", ",")
      If Not IsNumeric(ctlALG1_VG_PRICE.Text) Then Exit Sub

      CalcMe()
   End Sub

   Private Sub ctlALG1_VG_VOL_Leave(ByVal sender As Object, _
                                ByVal e As System.EventArgs) _
                               Handles ctlALG1_VG_VOL.Leave
      If Not IsNumeric(ctlALG1_VG_VOL.Text) Then
         ctlALG1_VG_VOL.Text = 1
      End If
   End Sub
   ''' <summary>
   ''' VG_VOL recalculates only once its text parses, so a half-typed value keeps the last result.
   ''' </summary>
   Private Sub ctlALG1_VG_VOL_TextChanged(ByVal sender As Object, _
                                          ByVal e As System.EventArgs) _
                                         Handles ctlALG1_VG_VOL.TextChanged

      If blLoadINI Then Exit Sub
      ctlALG1_VG_VOL.Text = ctlALG1_VG_VOL.Text.Replace(".", ",")
      If Not IsNumeric(ctlALG1_VG_VOL.Text) Then Exit Sub

      CalcMe()

   End Sub

#End Region
#Region "   СВОЯ БАЗА 1"
   ''' <summary>
   ''' Leaving the AD box of the first base fills each of its non-numeric shares with 55, 35 or 10.
   ''' These add up to 100, so the rebalancing handler starts from a consistent total.
   ''' </summary>
   Private Sub ctlALG2_ADinBASE1_Leave(ByVal sender As Object, _
                                    ByVal e As System.EventArgs) _
                                   Handles ctlALG2_ADinBASE1.Leave

      If Not IsNumeric(ctlALG2_PGinBASE1.Text) Then
         ctlALG2_PGinBASE1.Text = 55
      End If
      If Not IsNumeric(ctlALG2_VGinBASE1.Text) Then
         ctlALG2_VGinBASE1.Text = 35
      End If
      If Not IsNumeric(ctlALG2_ADinBASE1.Text) Then
         ctlALG2_ADinBASE1.Text = 10
      End If

   End Sub

   ''' <summary>
   ''' This is the same rebalance as the ALG1 AR handler, but over the three shares of the first
   ''' base and gated by blTypeChangeManual.
   ''' </summary>
   Private Sub ctlALG2_ADinBASE1_TextChanged(ByVal sender As Object, _
                                         ByVal e As System.EventArgs) _
                                        Handles ctlALG2_ADinBASE1.TextChanged

      If blLoadINI Then Exit Sub


      ' When blTypeChangeManual is False, the handler leaves the box untouched: no comma rewrite,
      ' no rebalance and no CalcMe.
      If blTypeChangeManual = False Then Exit Sub

      ctlALG2_ADinBASE1.Text = Replace(ctlALG2_ADinBASE1.Text, ".", ",")

      If Not IsNumeric(ctlALG2_PGinBASE1.Text) Then Exit Sub
      If Not IsNumeric(ctlALG2_VGinBASE1.Text) Then Exit Sub
      If Not IsNumeric(ctlALG2_ADinBASE1.Text) Then Exit Sub

      Dim dblIn As Double
      dblIn = CDbl(ctlALG2_PGinBASE1.Text) + _
              CDbl(ctlALG2_VGinBASE1.Text) + _
              CDbl(ctlALG2_ADinBASE1.Text)

      ' The excess over 100 comes off VG, then PG, then AD itself, whichever is first to absorb it
      ' whole. For example, PG 55, VG 35 and AD 20 give 110, and VG falls to 25. With PG 60, VG 3
      ' and AD 42 (total 105), VG is too small, so PG drops to 55.
      If dblIn > 100 Then
         If CDbl(ctlALG2_VGinBASE1.Text) >= dblIn - 100 Then
            ctlALG2_VGinBASE1.Text = CDbl(ctlALG2_VGinBASE1.Text) - (dblIn - 100)
         Else
            If CDbl(ctlALG2_PGinBASE1.Text) >= dblIn - 100 Then
               ctlALG2_PGinBASE1.Text = CDbl(ctlALG2_PGinBASE1.Text) - (dblIn - 100)
            Else
               ' Reducing AD changes this box's own text, which re-raises this handler with a
               ' total of exactly 100, so that pass only calls CalcMe.
               If CDbl(ctlALG2_ADinBASE1.Text) >= dblIn - 100 Then
                  ctlALG2_ADinBASE1.Text = CDbl(ctlALG2_ADinBASE1.Text) - (dblIn - 100)
               End If
            End If
         End If
      Else
         ' A shortfall is added to VG, so a total of 95 raises VG by 5.
         If dblIn < 100 Then
            ctlALG2_VGinBASE1.Text = CDbl(ctlALG2_VGinBASE1.Text) + (100 - dblIn)
         End If
      End If
      CalcMe()
   End Sub

   ''' <summary>
   ''' The second base gets the same defaults as the first: 55, 35 and 10.
   ''' </summary>
   Private Sub ctlALG2_ADinBASE2_Leave(ByVal sender As Object, _
                                 ByVal e As System.EventArgs) _
                                Handles ctlALG2_ADinBASE2.Leave

      If Not IsNumeric(ctlALG2_PGinBASE2.Text) Then
         ctlALG2_PGinBASE2.Text = 55
      End If

      If Not IsNumeric(ctlALG2_VGinBASE2.Text) Then
         ctlALG2_VGinBASE2.Text = 35
      End If

      If Not IsNumeric(ctlALG2_ADinBASE2.Text) Then
         ctlALG2_ADinBASE2.Text = 10
      End If

   End Sub

   ''' <summary>
   ''' Mirrors the first-base handler for the second base's shares, with the same blTypeChangeManual
   ''' gate and the same VG, PG, AD order.
   ''' </summary>
   Private Sub ctlALG2_ADinBASE2_TextChanged(ByVal sender As Object, _
                                      ByVal e As System.EventArgs) _
                                     Handles ctlALG2_ADinBASE2.TextChanged

      If blLoadINI Then Exit Sub

      If blTypeChangeManual = False Then Exit Sub

      ctlALG2_ADinBASE2.Text = Replace(ctlALG2_ADinBASE2.Text, ".", ",")

      If Not IsNumeric(ctlALG2_PGinBASE2.Text) Then Exit Sub
      If Not IsNumeric(ctlALG2_VGinBASE2.Text) Then Exit Sub
      If Not IsNumeric(ctlALG2_ADinBASE2.Text) Then Exit Sub

      Dim dblIn As Double
      dblIn = CDbl(ctlALG2_PGinBASE2.Text) + _
              CDbl(ctlALG2_VGinBASE2.Text) + _
              CDbl(ctlALG2_ADinBASE2.Text)

      ' The two bases are balanced independently; editing one never touches the other's shares.
      If dblIn > 100 Then
         If CDbl(ctlALG2_VGinBASE2.Text) >= dblIn - 100 Then
            ctlALG2_VGinBASE2.Text = CDbl(ctlALG2_VGinBASE2.Text) - (dblIn - 100)
         Else
            If CDbl(ctlALG2_PGinBASE2.Text) >= dblIn - 100 Then
               ctlALG2_PGinBASE2.Text = CDbl(ctlALG2_PGinBASE2.Text) - (dblIn - 100)
            Else
               If CDbl(ctlALG2_ADinBASE2.Text) >= dblIn - 100 Then
                  ctlALG2_ADinBASE2.Text = CDbl(ctlALG2_ADinBASE2.Text) - (dblIn - 100)
               End If
            End If
         End If
      Else
         If dblIn < 100 Then
            ctlALG2_VGinBASE2.Text = CDbl(ctlALG2_VGinBASE2.Text) + (100 - dblIn)
         End If
      End If
      CalcMe()
   End Sub

   ''' <summary>
   ''' AR_PRICE resets to 0 when left non-numeric.
   ''' </summary>
   Private Sub ctlALG2_AR_PRICE_Leave(ByVal sender As Object, _
                               ByVal e As System.EventArgs) _
                              Handles ctlALG2_AR_PRICE.Leave
      If Not IsNumeric(ctlALG2_AR_PRICE.Text) Then
         ctlALG2_AR_PRICE.Text = 0
      End If
   End Sub

   Private Sub ctlALG2_AR_PRICE_TextChanged(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) _
                                           Handles ctlALG2_AR_PRICE.TextChanged

      If blLoadINI Then Exit Sub
      ctlALG2_AR_PRICE.Text = ctlALG2_AR_PRICE.Text.Replace(".", ",")
      If Not IsNumeric(ctlALG2_AR_PRICE.Text) Then Exit Sub

      CalcMe()
   End Sub

   ''' <summary>
   ''' AR_VOL resets to 1 when left non-numeric.
   ''' </summary>
   Private Sub ctlALG2_AR_VOL_Leave(ByVal sender As Object, _
                              ByVal e As System.EventArgs) _
                             Handles ctlALG2_AR_VOL.Leave
      If Not IsNumeric(ctlALG2_AR_VOL.Text) Then
         ctlALG2_AR_VOL.Text = 1
      End If
   End Sub

   Private Sub ctlALG2_AR_VOL_TextChanged(ByVal sender As Object, _
                                          ByVal e As System.EventArgs) _
                                         Handles ctlALG2_AR_VOL.TextChanged

      If blLoadINI Then Exit Sub
      ctlALG2_AR_VOL.Text = ctlALG2_AR_VOL.Text.Replace(".", ",")
      If Not IsNumeric(ctlALG2_AR_VOL.Text) Then Exit Sub

      CalcMe()
   End Sub
  

   ''' <summary>
   ''' ARinNEED defaults to 5 here.
   ''' </summary>
   Private Sub ctlALG2_ARinNEED_Leave(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) _
                                  Handles ctlALG2_ARinNEED.Leave
      If Not IsNumeric(ctlALG2_ARinNEED.Text) Then
         ctlALG2_ARinNEED.Text = 5
      End If
   End Sub

   ''' <summary>
   ''' Unlike the ALG1 AR box, this AR box is not part of a percentage sum. It is only normalized
   ''' and passed to CalcMe.
   ''' </summary>
   Private Sub ctlALG2_ARinNEED_TextChanged(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) _
                                           Handles ctlALG2_ARinNEED.TextChanged

      If blLoadINI Then Exit Sub
      ctlALG2_ARinNEED.Text = Replace(ctlALG2_ARinNEED.Text, ".", ",")
      If Not IsNumeric(ctlALG2_ARinNEED.Text) Then Exit Sub

      CalcMe()
   End Sub

   ''' <summary>
   ''' The first base's price resets to 0, and its volume (below) resets to 1.
   ''' </summary>
   Private Sub ctlALG2_BASE1_PRICE_Leave(ByVal sender As Object, _
                      ByVal e As System.EventArgs) _
                     Handles ctlALG2_BASE1_PRICE.Leave
      If Not IsNumeric(ctlALG2_BASE1_PRICE.Text) Then
         ctlALG2_BASE1_PRICE.Text = 0
      End If
   End Sub

   Private Sub ctlALG2_BASE1_PRICE_TextChanged(ByVal sender As Object, _
                                               ByVal e As System.EventArgs) _
                                              Handles ctlALG2_BASE1_PRICE.TextChanged

      If blLoadINI Then Exit Sub
      ctlALG2_BASE1_PRICE.Text = ctlALG2_BASE1_PRICE.Text.Replace(".", ",")
      If Not IsNumeric(ctlALG2_BASE1_PRICE.Text) Then Exit Sub

      CalcMe()
   End Sub

   Private Sub ctlALG2_BASE1_VOL_Leave(ByVal sender As Object, _
                          ByVal e As System.EventArgs) _
                         Handles ctlALG2_BASE1_VOL.Leave

      If Not IsNumeric(ctlALG2_BASE1_VOL.Text) Then
         ctlALG2_BASE1_VOL.Text = 1
      End If
   End Sub

   Private Sub ctlALG2_BASE1_VOL_TextChanged(ByVal sender As Object, _
                                             ByVal e As System.EventArgs) _
                                            Handles ctlALG2_BASE1_VOL.TextChanged

      If blLoadINI Then Exit Sub
      ctlALG2_BASE1_VOL.Text = ctlALG2_BASE1_VOL.Text.Replace(".", ",")
      If Not IsNumeric(ctlALG2_BASE1_VOL.Text) Then Exit Sub

      CalcMe()
   End Sub

   ''' <summary>
   ''' The second base's price and volume use the same 0 and 1 defaults as the first base.
   ''' </summary>
   Private Sub ctlALG2_BASE2_PRICE_Leave(ByVal sender As Object, _
                     ByVal e As System.EventArgs) _
                    Handles ctlALG2_BASE2_PRICE.Leave
      If Not IsNumeric(ctlALG2_BASE2_PRICE.Text) Then
         ctlALG2_BASE2_PRICE.Text = 0
      End If
   End Sub

   Private Sub ctlALG2_BASE2_PRICE_TextChanged(ByVal sender As Object, _
                                               ByVal e As System.EventArgs) _
                                              Handles ctlALG2_BASE2_PRICE.TextChanged

      If blLoadINI Then Exit Sub
      ctlALG2_BASE2_PRICE.Text = ctlALG2_BASE2_PRICE.Text.Replace(".", ",")
      If Not IsNumeric(ctlALG2_BASE2_PRICE.Text) Then Exit Sub

      CalcMe()
   End Sub

   Private Sub ctlALG2_BASE2_VOL_Leave(ByVal sender As Object, _
                         ByVal e As System.EventArgs) _
                        Handles ctlALG2_BASE2_VOL.Leave

      If Not IsNumeric(ctlALG2_BASE2_VOL.Text) Then
         ctlALG2_BASE2_VOL.Text = 1
      End If
   End Sub

   Private Sub ctlALG2_BASE2_VOL_TextChanged(ByVal sender As Object, _
                                             ByVal e As System.EventArgs) _
                                            Handles ctlALG2_BASE2_VOL.TextChanged

      If blLoadINI Then Exit Sub
      ctlALG2_BASE2_VOL.Text = ctlALG2_BASE2_VOL.Text.Replace(".", ",")
      If Not IsNumeric(ctlALG2_BASE2_VOL.Text) Then Exit Sub

      CalcMe()
   End Sub
     ''' <summary>
     ''' Same 33 default as the ALG1 drop box.
     ''' </summary>
     Private Sub ctlALG2_DROPSinML_Leave(ByVal sender As Object, _
                                   ByVal e As System.EventArgs) _
                                  Handles ctlALG2_DROPSinML.Leave
      If Not IsNumeric(ctlALG2_DROPSinML.Text) Then
         ctlALG2_DROPSinML.Text = 33
      End If
   End Sub

   Private Sub ctlALG2_DROPSinML_TextChanged(ByVal sender As Object, _
                                             ByVal e As System.EventArgs) _
                                            Handles ctlALG2_DROPSinML.TextChanged

      If blLoadINI Then Exit Sub
      If Not IsNumeric(ctlALG2_DROPSinML.Text) Then Exit Sub

      CalcMe()
   End Sub
   ''' <summary>
   ''' NICinBASE1 defaults to 36, as in ALG1, while NICinBASE2 below defaults to 0.
   ''' </summary>
   Private Sub ctlALG2_NICinBASE1_Leave(ByVal sender As Object, _
                      ByVal e As System.EventArgs) _
                     Handles ctlALG2_NICinBASE1.Leave

      If Not IsNumeric(ctlALG2_NICinBASE1.Text) Then
         ctlALG2_NICinBASE1.Text = 36
      End If
   End Sub

   Private Sub ctlALG2_NICinBASE1_TextChanged(ByVal sender As Object, _
                                              ByVal e As System.EventArgs) _
                                             Handles ctlALG2_NICinBASE1.TextChanged
      If blLoadINI Then Exit Sub
      If Not IsNumeric(ctlALG2_NICinBASE1.Text) Then Exit Sub

      CalcMe()
   End Sub

   ''' <summary>
   ''' A non-numeric NICinBASE2 becomes 0, not 36.
   ''' </summary>
   Private Sub ctlALG2_NICinBASE2_Leave(ByVal sender As Object, _
                     ByVal e As System.EventArgs) _
                    Handles ctlALG2_NICinBASE2.Leave

      If Not IsNumeric(ctlALG2_NICinBASE2.Text) Then
         ctlALG2_NICinBASE2.Text = 0
      End If
   End Sub

   ''' <summary>
   ''' As with NICinBASE1, there is no dot-to-comma rewrite before the numeric test.
   ''' </summary>
   Private Sub ctlALG2_NICinBASE2_TextChanged(ByVal sender As Object, _
                                              ByVal e As System.EventArgs) _
                                             Handles ctlALG2_NICinBASE2.TextChanged
      If blLoadINI Then Exit Sub
      If Not IsNumeric(ctlALG2_NICinBASE2.Text) Then Exit Sub

      CalcMe()
   End Sub

   ''' <summary>
   ''' NICinNEED defaults to 18, as in the ALG1 block.
   ''' </summary>
   Private Sub ctlALG2_NICinNEED_Leave(ByVal sender As Object, _
                                  ByVal e As System.EventArgs) _
                                 Handles ctlALG2_NICinNEED.Leave

      If Not IsNumeric(ctlALG2_NICinNEED.Text) Then
         ctlALG2_NICinNEED.Text = 18
      End If
   End Sub

#End Region

End Class
