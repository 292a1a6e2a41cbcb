' Keeps the calculator's algorithm input boxes consistent and calls CalcMe after each valid
' change. Each three-value group (PG, VG, AD for the two base sets of the second algorithm and the
' base of the first) and the four-value ALG1 need group is rebalanced so its numbers add up to
' 100, and Leave handlers refill non-numeric boxes with defaults. Radio buttons load fixed presets
' into the first or second set and lock or unlock its boxes. Two shared flags gate the handlers:
' while blLoadINI is set they return at once, and blTypeChangeManual is cleared while a preset
' writes its values so the rebalancing handlers skip those writes. Writing Text inside a
' TextChanged handler raises TextChanged on the changed box again, so one edit can run CalcMe
' several times.
Partial Public Class frmCalc
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Recalculates only when the text parses as a number, so partial input leaves the last result
	''' in place.
	''' </summary>
	Private Sub ctlALG2_NICinNEED_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
		Handles ctlALG2_NICinNEED.TextChanged
		If blLoadINI Then Return
		If Not IsNumeric(ctlALG2_NICinNEED.Text) Then Return
		CalcMe()
	End Sub

	' Проверяем, если есть что-то кроме чисел, то возращаются дефолтные
	Private Sub ctlALG2_PGinBASE1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_PGinBASE1.Leave
		If Not IsNumeric(ctlALG2_PGinBASE1.Text) Then ctlALG2_PGinBASE1.Text = 55
		If Not IsNumeric(ctlALG2_VGinBASE1.Text) Then ctlALG2_VGinBASE1.Text = 35
		If Not IsNumeric(ctlALG2_ADinBASE1.Text) Then ctlALG2_ADinBASE1.Text = 10
	End Sub

	' Проверяем значения на правильность
	Private Sub ctlALG2_PGinBASE1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_PGinBASE1.TextChanged
		If blLoadINI Then Return
		' The preset radio buttons clear this flag so their own writes are not rebalanced against
		' half-set values.
		If Not blTypeChangeManual Then Return

		' A typed dot is turned into a comma before the numeric checks; when this changes the
		' text, the handler runs again nested on the new text.
		ctlALG2_PGinBASE1.Text = Replace(ctlALG2_PGinBASE1.Text, ".", ",")
		If Not IsNumeric(ctlALG2_PGinBASE1.Text) Then Return
		If Not IsNumeric(ctlALG2_VGinBASE1.Text) Then Exit Sub
		If Not IsNumeric(ctlALG2_ADinBASE1.Text) Then Exit Sub

		' Each write below raises TextChanged on the box it changes; that nested call finds the
		' sum at 100, leaves the values alone and runs CalcMe.
		Dim NeededSumm As Double = CDbl(ctlALG2_PGinBASE1.Text) + CDbl(ctlALG2_VGinBASE1.Text) + CDbl(ctlALG2_ADinBASE1.Text)
		' If no single box can absorb the excess, nothing changes and CalcMe still runs; for
		' example PG 60, VG 60, AD 60 gives an excess of 80 that none of them covers.
		If NeededSumm > 100 Then
			If CDbl(ctlALG2_VGinBASE1.Text) >= NeededSumm - 100 Then
				ctlALG2_VGinBASE1.Text = CStr(CDbl(ctlALG2_VGinBASE1.Text) - (NeededSumm - 100))
			ElseIf CDbl(ctlALG2_ADinBASE1.Text) >= NeededSumm - 100 Then
				ctlALG2_ADinBASE1.Text = CStr(CDbl(ctlALG2_ADinBASE1.Text) - (NeededSumm - 100))
			ElseIf CDbl(ctlALG2_PGinBASE1.Text) >= NeededSumm - 100 Then
				ctlALG2_PGinBASE1.Text = CStr(CDbl(ctlALG2_PGinBASE1.Text) - (NeededSumm - 100))
			End If
		ElseIf NeededSumm < 100 Then
			' Example: PG 40 with VG 35 and AD 10 sums to 85, so VG rises to 50.
			ctlALG2_VGinBASE1.Text = CStr(CDbl(ctlALG2_VGinBASE1.Text) + (100 - NeededSumm))
		End If

		CalcMe()
	End Sub

	' Проверяем, если есть что-то кроме чисел, то возращаются дефолтные
	Private Sub ctlALG2_PGinBASE2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_PGinBASE2.Leave
		If Not IsNumeric(ctlALG2_PGinBASE2.Text) Then ctlALG2_PGinBASE2.Text = 55
		If Not IsNumeric(ctlALG2_VGinBASE2.Text) Then ctlALG2_VGinBASE2.Text = 35
		If Not IsNumeric(ctlALG2_ADinBASE2.Text) Then ctlALG2_ADinBASE2.Text = 10
	End Sub

	' Проверяем значения на правильность
	Private Sub ctlALG2_PGinBASE2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_PGinBASE2.TextChanged
		If blLoadINI Then Return
		If Not blTypeChangeManual Then Return

		ctlALG2_PGinBASE2.Text = Replace(ctlALG2_PGinBASE2.Text, ".", ",")
		If Not IsNumeric(ctlALG2_PGinBASE2.Text) Then Return
		If Not IsNumeric(ctlALG2_VGinBASE2.Text) Then Exit Sub
		If Not IsNumeric(ctlALG2_ADinBASE2.Text) Then Exit Sub

		Dim NeededSumm As Double = CDbl(ctlALG2_PGinBASE2.Text) + CDbl(ctlALG2_VGinBASE2.Text) + CDbl(ctlALG2_ADinBASE2.Text)
		If NeededSumm > 100 Then
			If CDbl(ctlALG2_VGinBASE2.Text) >= NeededSumm - 100 Then
				ctlALG2_VGinBASE2.Text = CStr(CDbl(ctlALG2_VGinBASE2.Text) - (NeededSumm - 100))
			ElseIf CDbl(ctlALG2_ADinBASE2.Text) >= NeededSumm - 100 Then
				ctlALG2_ADinBASE2.Text = CStr(CDbl(ctlALG2_ADinBASE2.Text) - (NeededSumm - 100))
			ElseIf CDbl(ctlALG2_PGinBASE2.Text) >= NeededSumm - 100 Then
				ctlALG2_PGinBASE2.Text = CStr(CDbl(ctlALG2_PGinBASE2.Text) - (NeededSumm - 100))
			End If
		ElseIf NeededSumm < 100 Then
			ctlALG2_VGinBASE2.Text = CStr(CDbl(ctlALG2_VGinBASE2.Text) + (100 - NeededSumm))
		End If

		CalcMe()
	End Sub

	''' <summary>
	''' Loads the 95/0/5 preset into the first set and locks its boxes. The flag is cleared first so
	''' the three writes do not rebalance each other midway: writing PG 95 while VG is still 35 and
	''' AD 10 would give 140 and cut VG before its own preset value arrived.
	''' </summary>
	Private Sub ctlALG2_RB_IceBlade1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_RB_IceBlade1.CheckedChanged	' 1-я линия
		blTypeChangeManual = False
		' CheckedChanged also fires when the button is unchecked; then only CalcMe runs and the
		' boxes keep their values.
		If ctlALG2_RB_IceBlade1.Checked Then
			ctlALG2_PGinBASE1.Text = 95
			ctlALG2_VGinBASE1.Text = 0
			ctlALG2_ADinBASE1.Text = 5
			ctlALG2_PGinBASE1.Enabled = False
			ctlALG2_VGinBASE1.Enabled = False
			ctlALG2_ADinBASE1.Enabled = False
		End If
		CalcMe()
		' Restored after CalcMe so that later typing is rebalanced again.
		blTypeChangeManual = True
	End Sub
	''' <summary>
	''' Second-set counterpart with the same 95/0/5 preset.
	''' </summary>
	Private Sub ctlALG2_RB_IceBlade2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_RB_IceBlade2.CheckedChanged	' 2-я линия
		blTypeChangeManual = False
		If ctlALG2_RB_IceBlade2.Checked Then
			ctlALG2_PGinBASE2.Text = 95
			ctlALG2_VGinBASE2.Text = 0
			ctlALG2_ADinBASE2.Text = 5
			ctlALG2_PGinBASE2.Enabled = False
			ctlALG2_VGinBASE2.Enabled = False
			ctlALG2_ADinBASE2.Enabled = False
		End If
		CalcMe()
		blTypeChangeManual = True
	End Sub
	''' <summary>
	''' Unlocks the first set's boxes for free entry and keeps whatever values the previous preset
	''' left in them.
	''' </summary>
	Private Sub ctlALG2_RB_Other1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_RB_Other1.CheckedChanged
		blTypeChangeManual = False
		If ctlALG2_RB_Other1.Checked Then
			ctlALG2_PGinBASE1.Enabled = True
			ctlALG2_VGinBASE1.Enabled = True
			ctlALG2_ADinBASE1.Enabled = True
		End If
		CalcMe()
		blTypeChangeManual = True
	End Sub
	''' <summary>
	''' Second-set counterpart of the unlock above.
	''' </summary>
	Private Sub ctlALG2_RB_Other2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_RB_Other2.CheckedChanged
		blTypeChangeManual = False
		If ctlALG2_RB_Other2.Checked Then
			ctlALG2_PGinBASE2.Enabled = True
			ctlALG2_VGinBASE2.Enabled = True
			ctlALG2_ADinBASE2.Enabled = True
		End If
		CalcMe()
		blTypeChangeManual = True
	End Sub
	''' <summary>
	''' Loads 55/35/10, the same values the Leave handlers use as defaults, into the first set and
	''' locks it.
	''' </summary>
	Private Sub ctlALG2_RB_Traditional1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_RB_Traditional1.CheckedChanged	' 1-я линия
		blTypeChangeManual = False
		If ctlALG2_RB_Traditional1.Checked Then
			ctlALG2_PGinBASE1.Text = 55
			ctlALG2_VGinBASE1.Text = 35
			ctlALG2_ADinBASE1.Text = 10
			ctlALG2_PGinBASE1.Enabled = False
			ctlALG2_VGinBASE1.Enabled = False
			ctlALG2_ADinBASE1.Enabled = False
		End If
		CalcMe()
		blTypeChangeManual = True
	End Sub
	''' <summary>
	''' Second-set counterpart of the 55/35/10 preset.
	''' </summary>
	Private Sub ctlALG2_RB_Traditional2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_RB_Traditional2.CheckedChanged	' 2-я линия
		blTypeChangeManual = False
		If ctlALG2_RB_Traditional2.Checked Then
			ctlALG2_PGinBASE2.Text = 55
			ctlALG2_VGinBASE2.Text = 35
			ctlALG2_ADinBASE2.Text = 10
			ctlALG2_PGinBASE2.Enabled = False
			ctlALG2_VGinBASE2.Enabled = False
			ctlALG2_ADinBASE2.Enabled = False
		End If
		CalcMe()
		blTypeChangeManual = True
	End Sub
	''' <summary>
	''' Loads 0/80/20 into the first set; every preset sums to 100, so nothing needs rebalancing
	''' once the flag is restored.
	''' </summary>
	Private Sub ctlALG2_RB_Velvet1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_RB_Velvet1.CheckedChanged		' 1-я линия
		blTypeChangeManual = False
		If ctlALG2_RB_Velvet1.Checked Then
			ctlALG2_PGinBASE1.Text = 0
			ctlALG2_VGinBASE1.Text = 80
			ctlALG2_ADinBASE1.Text = 20
			ctlALG2_PGinBASE1.Enabled = False
			ctlALG2_VGinBASE1.Enabled = False
			ctlALG2_ADinBASE1.Enabled = False
		End If
		CalcMe()
		blTypeChangeManual = True
	End Sub
	''' <summary>
	''' Second-set counterpart of the 0/80/20 preset.
	''' </summary>
	Private Sub ctlALG2_RB_Velvet2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_RB_Velvet2.CheckedChanged	' 2-я линия
		blTypeChangeManual = False
		If ctlALG2_RB_Velvet2.Checked Then
			ctlALG2_PGinBASE2.Text = 0
			ctlALG2_VGinBASE2.Text = 80
			ctlALG2_ADinBASE2.Text = 20
			ctlALG2_PGinBASE2.Enabled = False
			ctlALG2_VGinBASE2.Enabled = False
			ctlALG2_ADinBASE2.Enabled = False
		End If
		CalcMe()
		blTypeChangeManual = True
	End Sub

	' Проверяем, если есть что-то кроме чисел, то возращаются дефолтные
	Private Sub ctlALG2_VGinBASE1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_VGinBASE1.Leave
		If Not IsNumeric(ctlALG2_PGinBASE1.Text) Then ctlALG2_PGinBASE1.Text = 55
		If Not IsNumeric(ctlALG2_VGinBASE1.Text) Then ctlALG2_VGinBASE1.Text = 35
		If Not IsNumeric(ctlALG2_ADinBASE1.Text) Then ctlALG2_ADinBASE1.Text = 10
	End Sub

	' Проверяем значения на правильность
	Private Sub ctlALG2_VGinBASE1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_VGinBASE1.TextChanged
		If blLoadINI Then Return
		If Not blTypeChangeManual Then Return

		ctlALG2_VGinBASE1.Text = Replace(ctlALG2_VGinBASE1.Text, ".", ",")
		If Not IsNumeric(ctlALG2_PGinBASE1.Text) Then Return
		If Not IsNumeric(ctlALG2_VGinBASE1.Text) Then Exit Sub
		If Not IsNumeric(ctlALG2_ADinBASE1.Text) Then Exit Sub

		Dim NeededSumm As Double = CDbl(ctlALG2_PGinBASE1.Text) + CDbl(ctlALG2_VGinBASE1.Text) + CDbl(ctlALG2_ADinBASE1.Text)
		If NeededSumm > 100 Then
			If CDbl(ctlALG2_PGinBASE1.Text) >= NeededSumm - 100 Then
				ctlALG2_PGinBASE1.Text = CStr(CDbl(ctlALG2_PGinBASE1.Text) - (NeededSumm - 100))
			ElseIf CDbl(ctlALG2_ADinBASE1.Text) >= NeededSumm - 100 Then
				ctlALG2_ADinBASE1.Text = CStr(CDbl(ctlALG2_ADinBASE1.Text) - (NeededSumm - 100))
			ElseIf CDbl(ctlALG2_VGinBASE1.Text) >= NeededSumm - 100 Then
				ctlALG2_VGinBASE1.Text = CStr(CDbl(ctlALG2_VGinBASE1.Text) - (NeededSumm - 100))
			End If
		ElseIf NeededSumm < 100 Then
			' Example: VG 20 with PG 55 and AD 10 sums to 85, so PG rises to 70.
			ctlALG2_PGinBASE1.Text = CStr(CDbl(ctlALG2_PGinBASE1.Text) + (100 - NeededSumm))
		End If

		CalcMe()
	End Sub

	' Проверяем, если есть что-то кроме чисел, то возращаются дефолтные
	Private Sub ctlALG2_VGinBASE2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_VGinBASE2.Leave
		If Not IsNumeric(ctlALG2_PGinBASE2.Text) Then ctlALG2_PGinBASE2.Text = 55
		If Not IsNumeric(ctlALG2_VGinBASE2.Text) Then ctlALG2_VGinBASE2.Text = 35
		If Not IsNumeric(ctlALG2_ADinBASE2.Text) Then ctlALG2_ADinBASE2.Text = 10
	End Sub

	' Проверяем значения на правильность
	Private Sub ctlALG2_VGinBASE2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_VGinBASE2.TextChanged
		If blLoadINI Then Return
		If Not blTypeChangeManual Then Return

		ctlALG2_VGinBASE2.Text = Replace(ctlALG2_VGinBASE2.Text, ".", ",")
		If Not IsNumeric(ctlALG2_PGinBASE2.Text) Then Return
		If Not IsNumeric(ctlALG2_VGinBASE2.Text) Then Exit Sub
		If Not IsNumeric(ctlALG2_ADinBASE2.Text) Then Exit Sub

		Dim NeededSumm As Double = CDbl(ctlALG2_PGinBASE2.Text) + CDbl(ctlALG2_VGinBASE2.Text) + CDbl(ctlALG2_ADinBASE2.Text)
		If NeededSumm > 100 Then
			If CDbl(ctlALG2_PGinBASE2.Text) >= NeededSumm - 100 Then
				ctlALG2_PGinBASE2.Text = CStr(CDbl(ctlALG2_PGinBASE2.Text) - (NeededSumm - 100))
			ElseIf CDbl(ctlALG2_ADinBASE2.Text) >= NeededSumm - 100 Then
				ctlALG2_ADinBASE2.Text = CStr(CDbl(ctlALG2_ADinBASE2.Text) - (NeededSumm - 100))
			ElseIf CDbl(ctlALG2_VGinBASE2.Text) >= NeededSumm - 100 Then
				ctlALG2_VGinBASE2.Text = CStr(CDbl(ctlALG2_VGinBASE2.Text) - (NeededSumm - 100))
			End If
		ElseIf NeededSumm < 100 Then
			ctlALG2_PGinBASE2.Text = CStr(CDbl(ctlALG2_PGinBASE2.Text) + (100 - NeededSumm))
		End If

		CalcMe()
	End Sub

	' Проверяем, если станет пустой, то пишем Дефолтное
	Private Sub ctlALG2_VOLinNEED_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_VOLinNEED.Leave
		If Not IsNumeric(ctlALG2_VOLinNEED.Text) Then ctlALG2_VOLinNEED.Text = 10
	End Sub

	' Проверяем значения на правильность
	Private Sub ctlALG2_VOLinNEED_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG2_VOLinNEED.TextChanged
		If blLoadINI Then Return
		If Not IsNumeric(ctlALG2_VOLinNEED.Text) Then Return
		CalcMe()
	End Sub

	' То же самое, но для листания страниц (тут синхонизировал её с выключателем снизу)
	Private Sub ctlPagesAlgoritm_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlPagesAlgoritm.SelectedIndexChanged
		If blLoadINI Then Return
		Select Case ctlPagesAlgoritm.SelectedIndex
			Case 0
				ctlPageAdd1.Visible = True : ctlPageAdd2.Visible = False
			Case 1
				ctlPageAdd2.Visible = True : ctlPageAdd1.Visible = False
		End Select
		CalcMe()
	End Sub

	' Проверяем, если есть что-то кроме чисел, то возращаются дефолтные
	Private Sub ctlALG1_PGinBASE_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG1_PGinBASE.Leave
		If Not IsNumeric(ctlALG1_PGinBASE.Text) Then ctlALG1_PGinBASE.Text = 55
		If Not IsNumeric(ctlALG1_VGinBASE.Text) Then ctlALG1_VGinBASE.Text = 35
		If Not IsNumeric(ctlALG1_ADinBASE.Text) Then ctlALG1_ADinBASE.Text = 10
	End Sub

	' Проверяем значения на правильность
	Private Sub ctlALG1_PGinBASE_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG1_PGinBASE.TextChanged
		If blLoadINI Then Return
		If Not blTypeChangeManual Then Return

		ctlALG1_PGinBASE.Text = Replace(ctlALG1_PGinBASE.Text, ".", ",")
		If Not IsNumeric(ctlALG1_PGinBASE.Text) Then Exit Sub
		If Not IsNumeric(ctlALG1_VGinBASE.Text) Then Exit Sub
		If Not IsNumeric(ctlALG1_ADinBASE.Text) Then Exit Sub

		Dim NeededSumm As Double = CDbl(ctlALG1_PGinBASE.Text) + CDbl(ctlALG1_VGinBASE.Text) + CDbl(ctlALG1_ADinBASE.Text)
		If NeededSumm > 100 Then
			If CDbl(ctlALG1_VGinBASE.Text) >= NeededSumm - 100 Then
				ctlALG1_VGinBASE.Text = CStr(CDbl(ctlALG1_VGinBASE.Text) - (NeededSumm - 100))
			ElseIf CDbl(ctlALG1_ADinBASE.Text) >= NeededSumm - 100 Then
				ctlALG1_ADinBASE.Text = CStr(CDbl(ctlALG1_ADinBASE.Text) - (NeededSumm - 100))
			ElseIf CDbl(ctlALG1_PGinBASE.Text) >= NeededSumm - 100 Then
				ctlALG1_PGinBASE.Text = CStr(CDbl(ctlALG1_PGinBASE.Text) - (NeededSumm - 100))
			End If
		ElseIf NeededSumm < 100 Then
			ctlALG1_VGinBASE.Text = CStr(CDbl(ctlALG1_VGinBASE.Text) + (100 - NeededSumm))
		End If

		CalcMe()
	End Sub

	' Проверяем, если есть что-то кроме чисел и граничных значений, то возращаются дефолтные
	Private Sub ctlALG1_PGinNEED_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG1_PGinNEED.Leave
		If Not IsNumeric(ctlALG1_PGinNEED.Text) Then ctlALG1_PGinNEED.Text = 65
		If Not IsNumeric(ctlALG1_VGinNEED.Text) Then ctlALG1_VGinNEED.Text = 30
		If Not IsNumeric(ctlALG1_ADinNEED.Text) Then ctlALG1_ADinNEED.Text = 0
		If Not IsNumeric(ctlALG1_ARinNEED.Text) Then ctlALG1_ARinNEED.Text = 5
	End Sub

	' Пересчитываем, при условии валидности введённых значений
	Private Sub ctlALG1_PGinNEED_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ctlALG1_PGinNEED.TextChanged
		If blLoadINI Then Return

		ctlALG1_PGinNEED.Text = Replace(ctlALG1_PGinNEED.Text, ".", ",")
		If Not IsNumeric(ctlALG1_PGinNEED.Text) Then Exit Sub
		If Not IsNumeric(ctlALG1_VGinNEED.Text) Then Exit Sub
		If Not IsNumeric(ctlALG1_ADinNEED.Text) Then Exit Sub
		If Not IsNumeric(ctlALG1_ARinNEED.Text) Then Exit Sub

		' PG is clamped to 0..100 before summing; a clamping write re-enters the handler with the
		' clamped text, e.g. 120 becomes 100.
		If CDbl(ctlALG1_PGinNEED.Text) < 0 Then ctlALG1_PGinNEED.Text = 0
		If CDbl(ctlALG1_PGinNEED.Text) > 100 Then ctlALG1_PGinNEED.Text = 100

		' AR counts toward the sum but is never adjusted. Example: PG 70, VG 30, AD 0, AR 5 sums
		' to 105, so VG becomes 25; PG 50 with the same others sums to 85, so VG rises to 45.
		Dim NeededSumm As Double = CDbl(ctlALG1_PGinNEED.Text) + CDbl(ctlALG1_VGinNEED.Text) + CDbl(ctlALG1_ADinNEED.Text) + CDbl(ctlALG1_ARinNEED.Text)
		If NeededSumm > 100 Then
			If CDbl(ctlALG1_VGinNEED.Text) >= NeededSumm - 100 Then
				ctlALG1_VGinNEED.Text = CStr(CDbl(ctlALG1_VGinNEED.Text) - (NeededSumm - 100))
			ElseIf CDbl(ctlALG1_ADinNEED.Text) >= NeededSumm - 100 Then
				ctlALG1_ADinNEED.Text = CStr(CDbl(ctlALG1_ADinNEED.Text) - (NeededSumm - 100))
			ElseIf CDbl(ctlALG1_PGinNEED.Text) >= NeededSumm - 100 Then
				ctlALG1_PGinNEED.Text = CStr(CDbl(ctlALG1_PGinNEED.Text) - (NeededSumm - 100))
			End If
		ElseIf NeededSumm < 100 Then
			ctlALG1_VGinNEED.Text = CStr(CDbl(ctlALG1_VGinNEED.Text) + (100 - NeededSumm))
		End If

		CalcMe()
	End Sub
End Class
