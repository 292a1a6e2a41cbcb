' Sets the form's captions and currency symbols, keeps the numeric dropdown lists sorted, and
' moves settings between the .ini file beside the executable and user-chosen template files. The
' language and currency combos choose a caption or symbol routine, and any text they do not
' recognise falls back to Russian and rubles. Each add or delete button passes its combo to
' AddToList or DelFromList, which rebuild the items through SortList as a ";"-separated string.
' Saving calls INI_SaveToFile and then copies that .ini to the chosen template, while loading
' copies a template over the .ini before INI_LoadFromFile and CalcMe run.
Partial Public Class frmCalc
    Inherits System.Windows.Forms.Form

#Region "Languages"
    ''' <summary>
    ''' Applies English text to both algorithm pages, their price and "wish to receive" groups, the
    ''' "necessary to add" pages, the shared result group and the language and currency labels. The
    ''' "_suff" labels hold units such as "mg./ml." or "ml. =", and the preset radio captions show
    ''' the ratio in PG/VG/AD order, as in "Traditional (55/35/10)". Currency symbols are not set
    ''' here; the Currency_ routines set them.
    ''' </summary>
    Private Sub Language_ENG()
        ctlPageAlgoritm1.Text = "Base liquid + PG/VG/AD"
        ctlPageAlgoritm2.Text = "Two base liquids"

        ctlALG1_GrpBase.Text = "Structure of base liquid (PG/VG/AD)"
        ctlALG1_RB_Traditional.Text = "Traditional (55/35/10)"
        ctlALG1_RB_IceBlade.Text = "Ice Blade (95/0/5)"
        ctlALG1_RB_Velvet.Text = "Velvet Cloud (0/80/20)"
        ctlALG1_RB_Other.Text = "Other"
        lblALG1_PGinBASE.Text = "PG"
        lblALG1_PGinBASE_suff.Text = "%"
        lblALG1_VGinBASE.Text = "VG"
        lblALG1_VGinBASE_suff.Text = "%"
        lblALG1_ADinBASE.Text = "AD"
        lblALG1_ADinBASE_suff.Text = "%"
        lblALG1_NICinBASE.Text = "Nicotine in base liquid:"
        lblALG1_NICinBASE_suff.Text = "mg./ml."
        ctlALG1_Price.Text = "Price"
        lblALG1_BASE_VOL.Text = "Price of base liquid for"
        lblALG1_BASE_VOL_suff.Text = "ml. ="
        lblALG1_PG_VOL.Text = "Price of propylene glicol (PG) for"
        lblALG1_PG_VOL_suff.Text = "ml. ="
        lblALG1_VG_VOL.Text = "Price of glycerine (VG) for"
        lblALG1_VG_VOL_suff.Text = "ml. ="
        lblALG1_AD_VOL.Text = "Price of distill water (AD) for"
        lblALG1_AD_VOL_suff.Text = "ml. ="
        lblALG1_AR_VOL.Text = "Price of aroma for"
        lblALG1_AR_VOL_suff.Text = "ml. ="
        lblALG1_DROPSinML.Text = "Drops in one ml.:"

        ctlALG1_NEED.Text = "Wish to receive:"
        lblALG1_NICinNEED.Text = "Desirable maintenance of nicotine on an out:"
        lblALG1_NICinNEED_suff.Text = "mg./ml."
        lblALG1_PGinNEED.Text = "Percent of propylene glicol (PG):"
        lblALG1_PGinNEED_suff.Text = "%"
        lblALG1_VGinNEED.Text = "Percent of glycerine (VG):"
        lblALG1_VGinNEED_suff.Text = "%"
        lblALG1_ADinNEED.Text = "Percent of distill water (AD):"
        lblALG1_ADinNEED_suff.Text = "%"
        lblALG1_ARinNEED.Text = "Percent of aroma:"
        lblALG1_ARinNEED_suff.Text = "%"
        lblALG1_VOLinNEED.Text = "Demanded volume of a liquid on an out:"
        lblALG1_VOLinNEED_suff.Text = "ml."
        lblALG1_MLinDAY.Text = "Average expense of liquid in day:"
        lblALG1_MLinDAY_suff.Text = "ml./ day"
        lblALG1_DAYS.Text = "Mix a liquid stock for:"
        lblALG1_DAYS_suff.Text = "day"

        ctlALG2_GrpBase1.Text = "Structure of base liquid #1 (PG/VG/AD)"
        ctlALG2_RB_Traditional1.Text = "Traditional (55/35/10)"
        ctlALG2_RB_IceBlade1.Text = "Ice Blade (95/0/5)"
        ctlALG2_RB_Velvet1.Text = "Velvet Cloud (0/80/20)"
        ctlALG2_RB_Other1.Text = "Other"
        lblALG2_PGinBASE1.Text = "PG"
        lblALG2_PGinBASE1_suff.Text = "%"
        lblALG2_VGinBASE1.Text = "VG"
        lblALG2_VGinBASE1_suff.Text = "%"
        lblALG2_ADinBASE1.Text = "AD"
        lblALG2_ADinBASE1_suff.Text = "%"
        lblALG2_NICinBASE1.Text = "Nicotine in base liquid:"
        lblALG2_NICinBASE1_suff.Text = "mg./ml."

        ctlALG2_GrpBase2.Text = "Structure of base liquid #2 (PG/VG/AD)"
        ctlALG2_RB_Traditional2.Text = "Traditional (55/35/10)"
        ctlALG2_RB_IceBlade2.Text = "Ice Blade (95/0/5)"
        ctlALG2_RB_Velvet2.Text = "Velvet Cloud (0/80/20)"
        ctlALG2_RB_Other2.Text = "Other"
        lblALG2_PGinBASE2.Text = "PG"
        lblALG2_PGinBASE2_suff.Text = "%"
        lblALG2_VGinBASE2.Text = "VG"
        lblALG2_VGinBASE2_suff.Text = "%"
        lblALG2_ADinBASE2.Text = "AD"
        lblALG2_ADinBASE2_suff.Text = "%"
        lblALG2_NICinBASE2.Text = "Nicotine in base liquid:"
        lblALG2_NICinBASE2_suff.Text = "mg./ml."

        ctlALG2_Price.Text = "Price"
        lblALG2_BASE1_VOL.Text = "Price of base liquid #1 for"
        lblALG2_BASE1_VOL_suff.Text = "ml. ="
        lblALG2_BASE2_VOL.Text = "Price of base liquid #2 for"
        lblALG2_BASE2_VOL_suff.Text = "ml. ="
        lblALG2_AR_VOL.Text = "Price of aroma for"
        lblALG2_AR_VOL_suff.Text = "ml. ="
        lblALG2_DROPSinML.Text = "Drops in one ml.:"

        ctlALG2_NEED.Text = "Wish to receive:"
        lblALG2_NICinNEED.Text = "Desirable maintenance of nicotine on an out:"
        lblALG2_NICinNEED_suff.Text = "mg./ml."
        lblALG2_ARinNEED.Text = "Percent of aroma:"
        lblALG2_ARinNEED_suff.Text = "%"
        lblALG2_VOLinNEED.Text = "Demanded volume of a liquid on an out:"
        lblALG2_VOLinNEED_suff.Text = "ml."

        ctlPageAdd1.Text = "Necessary to add:"
        lblALG1_BASEtoOUTml.Text = "Base liquid:"
        lblALG1_BASEtoOUTml_suff.Text = "ml. ="
        lblALG1_BASEtoOUTdr.Text = "dr. ="
        lblALG1_PGtoOUTml.Text = "Propylene glicol (PG):"
        lblALG1_PGtoOUTml_suff.Text = "ml. ="
        lblALG1_PGtoOUTdr.Text = "dr. ="
        lblALG1_VGtoOUTml.Text = "Glycerine (VG):"
        lblALG1_VGtoOUTml_suff.Text = "ml. ="
        lblALG1_VGtoOUTdr.Text = "dr. ="
        lblALG1_ADtoOUTml.Text = "Distill water (AD):"
        lblALG1_ADtoOUTml_suff.Text = "ml. ="
        lblALG1_ADtoOUTdr.Text = "dr. ="
        lblALG1_ARtoOUTml.Text = "Aroma:"
        lblALG1_ARtoOUTml_suff.Text = "ml. ="
        lblALG1_ARtoOUTdr.Text = "dr. ="
        lblALG1_TOTAL_ML.Text = "TOTAL:"
        lblALG1_TOTAL_ML_suff.Text = "ml. ="
        lblALG1_TOTAL_DR.Text = "dr. ="

        ctlPageAdd2.Text = "Necessary to add:"
        lblALG2_BASE1toOUTml.Text = "Base liquid #1:"
        lblALG2_BASE1toOUTml_suff.Text = "ml. ="
        lblALG2_BASE1toOUTdr.Text = "dr. ="
        lblALG2_BASE2toOUTml.Text = "Base liquid #2:"
        lblALG2_BASE2toOUTml_suff.Text = "ml. ="
        lblALG2_BASE2toOUTdr.Text = "dr. ="
        lblALG2_ARtoOUTml.Text = "Aroma:"
        lblALG2_ARtoOUTml_suff.Text = "ml. ="
        lblALG2_ARtoOUTdr.Text = "dr. ="
        lblALG2_TOTAL_ML.Text = "TOTAL:"
        lblALG2_TOTAL_ML_suff.Text = "ml. ="
        lblALG2_TOTAL_DR.Text = "dr. ="

        ctlResult.Text = "In result:"
        lblVOLinOUT.Text = "Volume of liquid in out:"
        lblVOLinOUT_suff.Text = "ml."
        lblNICinOUT.Text = "Nicotine in out:"
        lblNICinOUT_suff.Text = "mg./ml."
        lblPGinOUT.Text = "Percent of propylene glicol (PG):"
        lblPGinOUT_suff.Text = "%"
        lblVGinOUT.Text = "Percent of glycerine (VG):"
        lblVGinOUT_suff.Text = "%"
        lblADinOUT.Text = "Percent of distill water (AD):"
        lblADinOUT_suff.Text = "%"
        lblARinOUT.Text = "Percent of aroma:"
        lblARinOUT_suff.Text = "%"

        lblLanguage.Text = "Language:"
        lblCurrency.Text = "Currency:"

    End Sub

    ''' <summary>
    ''' Writes one symbol to two label groups: the _PRICE labels next to the price inputs and the
    ''' _RUB labels next to the computed costs and totals. Despite their name, the _RUB labels take
    ''' whatever symbol the chosen currency routine writes, as Currency_USD and Currency_EUR show.
    ''' </summary>
    Private Sub Currency_RUB()
        lblALG1_BASE_PRICE.Text = "руб."
        lblALG1_PG_PRICE.Text = "руб."
        lblALG1_VG_PRICE.Text = "руб."
        lblALG1_AD_PRICE.Text = "руб."
        lblALG1_AR_PRICE.Text = "руб."
        lblALG2_BASE1_PRICE.Text = "руб."
        lblALG2_BASE2_PRICE.Text = "руб."
        lblALG2_AR_PRICE.Text = "руб."

        lblALG1_BASE_RUB.Text = "руб."
        lblALG1_PG_RUB.Text = "руб."
        lblALG1_VG_RUB.Text = "руб."
        lblALG1_AD_RUB.Text = "руб."
        lblALG1_AR_RUB.Text = "руб."
        lblALG1_TOTAL_RUB.Text = "руб."
        lblALG2_BASE1_RUB.Text = "руб."
        lblALG2_BASE2_RUB.Text = "руб."
        lblALG2_AR_RUB.Text = "руб."
        lblALG2_TOTAL_RUB.Text = "руб."
    End Sub

    ''' <summary>
    ''' Sets the same twenty labels as Currency_RUB, so switching currency leaves none of them
    ''' showing the old symbol.
    ''' </summary>
    Private Sub Currency_USD()
        lblALG1_BASE_PRICE.Text = "$"
        lblALG1_PG_PRICE.Text = "$"
        lblALG1_VG_PRICE.Text = "$"
        lblALG1_AD_PRICE.Text = "$"
        lblALG1_AR_PRICE.Text = "$"
        lblALG2_BASE1_PRICE.Text = "$"
        lblALG2_BASE2_PRICE.Text = "$"
        lblALG2_AR_PRICE.Text = "$"

        lblALG1_BASE_RUB.Text = "$"
        lblALG1_PG_RUB.Text = "$"
        lblALG1_VG_RUB.Text = "$"
        lblALG1_AD_RUB.Text = "$"
        lblALG1_AR_RUB.Text = "$"
        lblALG1_TOTAL_RUB.Text = "$"
        lblALG2_BASE1_RUB.Text = "$"
        lblALG2_BASE2_RUB.Text = "$"
        lblALG2_AR_RUB.Text = "$"
        lblALG2_TOTAL_RUB.Text = "$"
    End Sub

    ''' <summary>
    ''' Sets the same labels as Currency_RUB and Currency_USD, but with the euro sign.
    ''' </summary>
    Private Sub Currency_EUR()
        lblALG1_BASE_PRICE.Text = "€"
        lblALG1_PG_PRICE.Text = "€"
        lblALG1_VG_PRICE.Text = "€"
        lblALG1_AD_PRICE.Text = "€"
        lblALG1_AR_PRICE.Text = "€"
        lblALG2_BASE1_PRICE.Text = "€"
        lblALG2_BASE2_PRICE.Text = "€"
        lblALG2_AR_PRICE.Text = "€"

        lblALG1_BASE_RUB.Text = "€"
        lblALG1_PG_RUB.Text = "€"
        lblALG1_VG_RUB.Text = "€"
        lblALG1_AD_RUB.Text = "€"
        lblALG1_AR_RUB.Text = "€"
        lblALG1_TOTAL_RUB.Text = "€"
        lblALG2_BASE1_RUB.Text = "€"
        lblALG2_BASE2_RUB.Text = "€"
        lblALG2_AR_RUB.Text = "€"
        lblALG2_TOTAL_RUB.Text = "€"
    End Sub

    ''' <summary>
    ''' Only the exact text "English" selects English. Any other text, including an empty one, is
    ''' replaced with "Русский" before Language_RUS runs, so the combo's text agrees with the
    ''' captions that are shown.
    ''' </summary>
    Private Sub ctlLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlLanguage.SelectedIndexChanged
        If ctlLanguage.Text = "English" Then
            Language_ENG()
        Else
            ctlLanguage.Text = "Русский"
            Language_RUS()
        End If
    End Sub

    ''' <summary>
    ''' Matches the exact texts "USD" and "EURO". Anything else is rewritten to "Руб." and gets
    ''' ruble symbols, so an unknown or blank choice falls back to rubles.
    ''' </summary>
    Private Sub ctlCurrency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlCurrency.SelectedIndexChanged
        If ctlCurrency.Text = "USD" Then
            Currency_USD()
        ElseIf ctlCurrency.Text = "EURO" Then
            Currency_EUR()
        Else
            ctlCurrency.Text = "Руб."
            Currency_RUB()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Sorts a delimited list of numbers in ascending numeric order and returns it joined by the
    ''' same delimiter, with no trailing delimiter. Duplicates are kept. Each item must convert with
    ''' CDbl, so a non-numeric item makes the conversion throw before any sorting happens.
    ''' </summary>
    Public Function SortList(ByVal strList As String, ByVal strDec As String) As String
        ' Adds a trailing delimiter when the last character is not one, so "3;1;2" is counted and
        ' split as "3;1;2;". AddToList and DelFromList also put the trailing ";" back before they
        ' count, and they depend on this same form.
        If Mid(strList, Len(strList), Len(strDec)) <> strDec Then strList = strList & strDec
        Dim intCount As Integer = StrUtils_GetCountSubStrings(strList, strDec, 1)

        ' Items are stored at indexes 1 to intCount, to match the 1-based word index of
        ' StrUtils_GetWordDec. Index 0 and the extra top slot stay unused.
        Dim arrList(intCount + 1) As Double
        Dim strTemp As String

        For I As Integer = 1 To intCount
            strTemp = StrUtils_GetWordDec(strList, I, strDec)
            arrList(I) = CDbl(strTemp)
        Next

        'Сортировка
        Dim Flag As Boolean = True
        Dim d As Double
        ' Bubble sort: each pass swaps neighbours that are out of order and sets Flag, and passes
        ' repeat until one makes no swap. For 3,1,2 the first pass gives 1,3,2 and then 1,2,3; the
        ' second pass makes no swap and ends the loop. Because values are compared as numbers, 10
        ' sorts after 9, not before 2 as text would.
        Do While (Flag)
            Flag = False
            For I As Integer = 1 To intCount - 1
                If arrList(I) > arrList(I + 1) Then
                    d = arrList(I + 1)
                    arrList(I + 1) = arrList(I)
                    arrList(I) = d
                    Flag = True
                End If
            Next
        Loop

        strTemp = ""
        For I As Integer = 1 To intCount
            ' Each Double is turned back into text with the current culture's formatting, so an
            ' item entered as "05" comes back as "5". A decimal value uses the culture's decimal
            ' separator.
            strTemp = strTemp & arrList(I) & strDec
        Next
        ' Removes the final delimiter. When intCount is zero the result stays empty.
        If strTemp <> "" Then strTemp = Mid(strTemp, 1, Len(strTemp) - Len(strDec))

        SortList = strTemp
    End Function

#Region "In and del lists"
    ''' <summary>
    ''' Adds the combo's current text as a new item when no existing item matches it, then reloads
    ''' every item in numeric order. ctl is an untyped ByRef parameter, so its Items and Text
    ''' members are bound at run time and any control that has them can be passed.
    ''' </summary>
    Private Sub AddToList(ByRef ctl)
        Dim index
        Dim Found As Boolean = False
        Dim strList As String = ""

        For index = 0 To ctl.Items.Count - 1
            ' Collects every existing item with a ";" after each one. This gives the list that
            ' SortList needs once the new text is appended.
            strList = strList & ctl.Items(index).ToString & ";"
            ' The match is an exact string comparison. An empty Text counts as not found, and it
            ' is appended as an empty entry.
            If ctl.Items(index).ToString = ctl.Text Then Found = True
        Next

        If Found = False Then
            strList = strList & ctl.Text
            strList = SortList(strList, ";")
            ' SortList returns the list without a trailing ";", so one is added back for the count
            ' and word calls below, in the same form SortList builds for its own counting.
            If Mid(strList, Len(strList), 1) <> ";" Then strList = strList & ";"
            ' The items are cleared and rebuilt from the sorted string, not inserted in place.
            ' Their order therefore always follows SortList, and every item takes SortList's
            ' number formatting.
            ctl.Items.Clear()
            Dim intLength As Integer = StrUtils_GetCountSubStrings(strList, ";", 1)
            For i As Integer = 1 To intLength
                ctl.Items.Add(StrUtils_GetWordDec(strList, i, ";"))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Removes every item whose text equals the box's current text, then re-sorts the rest. Nothing
    ''' changes when no item matches, or when it is the only item: every list keeps at least one,
    ''' as INI_SaveToFile and INI_LoadFromFile need.
    ''' </summary>
    Private Sub DelFromList(ByRef ctl)
        Dim index
        Dim Found As Boolean = False
        Dim strList As String = ""

        For index = 0 To ctl.Items.Count - 1
            If ctl.Items(index).ToString = ctl.Text Then
                Found = True
            Else
                strList = strList & ctl.Items(index).ToString & ";"
            End If
        Next

        ' An empty strList after a match means the matched text was the only item, so nothing is
        ' removed. strList ends with ";" here, so the length test on the next line always passes.
        If Found = True And strList <> "" Then
            ' Drops the trailing ";" from the kept items. SortList adds it back before it counts
            ' them.
            If Len(strList) <> 0 Then strList = Mid(strList, 1, Len(strList) - 1)
            strList = SortList(strList, ";")
            ' Puts back the trailing ";" that SortList stripped, so StrUtils_GetCountSubStrings
            ' and StrUtils_GetWordDec see the same form as in AddToList.
            If Mid(strList, Len(strList), 1) <> ";" Then strList = strList & ";"
            ctl.Items.Clear()
            Dim intLength As Integer = StrUtils_GetCountSubStrings(strList, ";", 1)
            For i As Integer = 1 To intLength
                ctl.Items.Add(StrUtils_GetWordDec(strList, i, ";"))
            Next
        End If
    End Sub
#End Region

#Region "Save-Load"
    ''' <summary>
    ''' Saves the current settings as a template. The settings are written to the .ini beside the
    ''' executable, and that file is then copied to the path the user chooses; cancelling the dialog
    ''' writes and copies nothing.
    ''' </summary>
    Private Sub ctlSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlSave.Click
        Dim Filename As String = Application.ExecutablePath
        Dim strFileFolder As String = GetFromString_FileFolder(Filename)
        ' The settings file name is the executable name with its extension swapped for ".ini". For
        ' "garviRio.exe", length 12 minus extension length 3 minus 1 leaves 8 characters, "garviRio", plus
        ' ".ini". The extra 1 removes the character before the extension.
        Dim strFileName As String = Mid(GetFromString_FileName(Filename), 1, Len(GetFromString_FileName(Filename)) - Len(GetFromString_FileExt(Filename)) - 1) & ".ini"
        Dim strFilePath As String = strFileFolder & "\" & strFileName

        Dim FileSaveDialog As New SaveFileDialog()
        Dim strSaveName As String
        With FileSaveDialog
            .Filter = "garviRio templates (*.garviRio)|*.garviRio"
            .FilterIndex = 1
            ' RestoreDirectory makes the dialog put the process's current directory back after it
            ' closes. Browsing to another folder therefore does not move the current directory.
            .RestoreDirectory = True
            If .ShowDialog() = DialogResult.OK Then
                strSaveName = .FileName
                ' INI_SaveToFile has to run before the copy, because FileCopy copies whatever is
                ' at strFilePath at that moment.
                INI_SaveToFile()
                FileCopy(strFilePath, strSaveName)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Loads a template by copying it over the program's own .ini and reading that file back, so
    ''' the chosen template also becomes the stored settings.
    ''' </summary>
    Private Sub ctlLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlLoad.Click
        Dim Filename As String = Application.ExecutablePath
        Dim strFileFolder As String = GetFromString_FileFolder(Filename)
        ' Builds the .ini path exactly as ctlSave_Click does. Both handlers must name the same
        ' file, because a template is a copy of it.
        Dim strFileName As String = Mid(GetFromString_FileName(Filename), 1, Len(GetFromString_FileName(Filename)) - Len(GetFromString_FileExt(Filename)) - 1) & ".ini"
        Dim strFilePath As String = strFileFolder & "\" & strFileName

        Dim FileLoadDialog As New OpenFileDialog()
        Dim strLoadName As String
        With FileLoadDialog
            .Filter = "garviRio templates (*.garviRio)|*.garviRio"
            .FilterIndex = 1
            .RestoreDirectory = True
            If .ShowDialog() = DialogResult.OK Then
                strLoadName = .FileName
                ' The chosen template replaces the settings file strFilePath before INI_LoadFromFile
                ' runs. CalcMe follows so the results match the loaded inputs.
                FileCopy(strLoadName, strFilePath)
                INI_LoadFromFile()
                CalcMe()
            End If
        End With
    End Sub
#End Region

#Region "In and del lists objects"
    ''' <summary>
    ''' Each add and delete handler below passes one particular combo to AddToList or DelFromList,
    ''' so every list gets the same sorted handling and the same rule that keeps at least one item.
    ''' </summary>
    Private Sub ctlALG1_NICinBASE_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_NICinBASE_add.Click
        AddToList(ctlALG1_NICinBASE)
    End Sub

    Private Sub ctlALG1_NICinBASE_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_NICinBASE_del.Click
        DelFromList(ctlALG1_NICinBASE)
    End Sub

    Private Sub ctlALG1_ADinBASE_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_ADinBASE_add.Click
        AddToList(ctlALG1_ADinBASE)
    End Sub

    Private Sub ctlALG1_ADinBASE_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_ADinBASE_del.Click
        DelFromList(ctlALG1_ADinBASE)
    End Sub

    Private Sub ctlALG1_ADinNEED_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_ADinNEED_add.Click
        AddToList(ctlALG1_ADinNEED)
    End Sub

    Private Sub ctlALG1_ADinNEED_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_ADinNEED_del.Click
        DelFromList(ctlALG1_ADinNEED)
    End Sub

    Private Sub ctlALG1_ARinNEED_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_ARinNEED_add.Click
        AddToList(ctlALG1_ARinNEED)
    End Sub

    Private Sub ctlALG1_ARinNEED_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_ARinNEED_del.Click
        DelFromList(ctlALG1_ARinNEED)
    End Sub

    Private Sub ctlALG1_DAYS_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_DAYS_add.Click
        AddToList(ctlALG1_DAYS)
    End Sub

    Private Sub ctlALG1_DAYS_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_DAYS_del.Click
        DelFromList(ctlALG1_DAYS)
    End Sub

    Private Sub ctlALG1_DROPSinML_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_DROPSinML_add.Click
        AddToList(ctlALG1_DROPSinML)
    End Sub

    Private Sub ctlALG1_DROPSinML_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_DROPSinML_del.Click
        DelFromList(ctlALG1_DROPSinML)
    End Sub

    Private Sub ctlALG1_MLinDAY_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_MLinDAY_add.Click
        AddToList(ctlALG1_MLinDAY)
    End Sub

    Private Sub ctlALG1_MLinDAY_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_MLinDAY_del.Click
        DelFromList(ctlALG1_MLinDAY)
    End Sub

    Private Sub ctlALG1_NICinNEED_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_NICinNEED_add.Click
        AddToList(ctlALG1_NICinNEED)
    End Sub

    Private Sub ctlALG1_NICinNEED_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_NICinNEED_del.Click
        DelFromList(ctlALG1_NICinNEED)
    End Sub

    Private Sub ctlALG1_PGinBASE_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_PGinBASE_add.Click
        AddToList(ctlALG1_PGinBASE)
    End Sub

    Private Sub ctlALG1_PGinBASE_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_PGinBASE_del.Click
        DelFromList(ctlALG1_PGinBASE)
    End Sub

    Private Sub ctlALG1_PGinNEED_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_PGinNEED_add.Click
        AddToList(ctlALG1_PGinNEED)
    End Sub

    Private Sub ctlALG1_PGinNEED_del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_PGinNEED_del.Click
        DelFromList(ctlALG1_PGinNEED)
    End Sub

    ''' <summary>
    ''' Adds the typed VG percentage of the first page's base liquid to that combo's list, in
    ''' numeric order, unless the exact text is already an item.
    ''' </summary>
    Private Sub ctlALG1_VGinBASE_add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ctlALG1_VGinBASE_add.Click
        AddToList(ctlALG1_VGinBASE)
    End Sub

#End Region

End Class
