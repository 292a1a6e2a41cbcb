' Restores the calculator form's inputs from an INI file that sits beside the executable and
' shares its base name. INI_LoadFromFile first copies single values from the Main, Language and
' Currency sections into each control's Text. It then rebuilds the item lists of the ALG1 and ALG2
' controls from semicolon-separated entries in the List section. Each list is split by the two
' string helpers at the bottom: StrUtils_GetCountSubStrings gives the number of items and
' StrUtils_GetWordDec returns one item by its 1-based index. The form-level flag blLoadINI is set
' True before the first control is written and False again at the end.
Partial Public Class frmCalc
    Inherits Form

    ''' <summary>
    ''' Returns at once when the INI file is absent, so every control keeps whatever it held before
    ''' the call. Otherwise all Text values are written first, and only then are the item lists
    ''' rebuilt.
    ''' </summary>
    Public Sub INI_LoadFromFile()
        Dim FileName As String = Application.ExecutablePath
        Dim INIfolder As String = GetFromString_FileFolder(FileName)
        ' Keeps the first Len(name) - Len(ext) - 1 characters of the executable's file name and
        ' appends .ini. If the extension helper returns the extension without its dot, "calc.exe"
        ' gives 8 - 3 - 1 = 4 characters, "calc", so the file read is calc.ini in the executable's
        ' folder.
        Dim INIfile As String = Mid(GetFromString_FileName(FileName), 1, (Len(GetFromString_FileName(FileName)) - Len(GetFromString_FileExt(FileName)) - 1)) & ".ini"
        Dim INIpath As String = INIfolder & "\" & INIfile
        If Not FileUtils_IsFilePresent(INIpath) Then
            Exit Sub
        Else
            ' Both locals are shared by every list block below; strListValue is overwritten by
            ' each INI_GetValue call before it is used.
            Dim lngCounter As Long
            Dim strListValue As String
            ' blLoadINI is a form-level field, not a local, and it is True while the Text values
            ' below are assigned.
            blLoadINI = True
            ' In Main, each key is the name of the control it fills, and every read passes an
            ' empty string as its default.
            ctlALG1_PGinBASE.Text = INI_GetValue("Main", "ctlALG1_PGinBASE", INIpath, "")
            ctlALG1_VGinBASE.Text = INI_GetValue("Main", "ctlALG1_VGinBASE", INIpath, "")
            ctlALG1_ADinBASE.Text = INI_GetValue("Main", "ctlALG1_ADinBASE", INIpath, "")
            ctlALG1_NICinBASE.Text = INI_GetValue("Main", "ctlALG1_NICinBASE", INIpath, "")
            ctlALG1_BASE_VOL.Text = INI_GetValue("Main", "ctlALG1_BASE_VOL", INIpath, "")
            ctlALG1_BASE_PRICE.Text = INI_GetValue("Main", "ctlALG1_BASE_PRICE", INIpath, "")
            ctlALG1_PG_VOL.Text = INI_GetValue("Main", "ctlALG1_PG_VOL", INIpath, "")
            ctlALG1_PG_PRICE.Text = INI_GetValue("Main", "ctlALG1_PG_PRICE", INIpath, "")
            ctlALG1_VG_VOL.Text = INI_GetValue("Main", "ctlALG1_VG_VOL", INIpath, "")
            ctlALG1_VG_PRICE.Text = INI_GetValue("Main", "ctlALG1_VG_PRICE", INIpath, "")
            ctlALG1_AD_VOL.Text = INI_GetValue("Main", "ctlALG1_AD_VOL", INIpath, "")
            ctlALG1_AD_PRICE.Text = INI_GetValue("Main", "ctlALG1_AD_PRICE", INIpath, "")
            ctlALG1_AR_VOL.Text = INI_GetValue("Main", "ctlALG1_AR_VOL", INIpath, "")
            ctlALG1_AR_PRICE.Text = INI_GetValue("Main", "ctlALG1_AR_PRICE", INIpath, "")
            ctlALG1_DROPSinML.Text = INI_GetValue("Main", "ctlALG1_DROPSinML", INIpath, "")
            ctlALG1_NICinNEED.Text = INI_GetValue("Main", "ctlALG1_NICinNEED", INIpath, "")
            ctlALG1_PGinNEED.Text = INI_GetValue("Main", "ctlALG1_PGinNEED", INIpath, "")
            ctlALG1_VGinNEED.Text = INI_GetValue("Main", "ctlALG1_VGinNEED", INIpath, "")
            ctlALG1_ADinNEED.Text = INI_GetValue("Main", "ctlALG1_ADinNEED", INIpath, "")
            ctlALG1_ARinNEED.Text = INI_GetValue("Main", "ctlALG1_ARinNEED", INIpath, "")
            ctlALG1_VOLinNEED.Text = INI_GetValue("Main", "ctlALG1_VOLinNEED", INIpath, "")
            ctlALG1_MLinDAY.Text = INI_GetValue("Main", "ctlALG1_MLinDAY", INIpath, "")
            ctlALG1_DAYS.Text = INI_GetValue("Main", "ctlALG1_DAYS", INIpath, "")
            ctlALG2_PGinBASE1.Text = INI_GetValue("Main", "ctlALG2_PGinBASE1", INIpath, "")
            ctlALG2_VGinBASE1.Text = INI_GetValue("Main", "ctlALG2_VGinBASE1", INIpath, "")
            ctlALG2_ADinBASE1.Text = INI_GetValue("Main", "ctlALG2_ADinBASE1", INIpath, "")
            ctlALG2_NICinBASE1.Text = INI_GetValue("Main", "ctlALG2_NICinBASE1", INIpath, "")
            ctlALG2_PGinBASE2.Text = INI_GetValue("Main", "ctlALG2_PGinBASE2", INIpath, "")
            ctlALG2_VGinBASE2.Text = INI_GetValue("Main", "ctlALG2_VGinBASE2", INIpath, "")
            ctlALG2_ADinBASE2.Text = INI_GetValue("Main", "ctlALG2_ADinBASE2", INIpath, "")
            ctlALG2_NICinBASE2.Text = INI_GetValue("Main", "ctlALG2_NICinBASE2", INIpath, "")
            ctlALG2_BASE1_VOL.Text = INI_GetValue("Main", "ctlALG2_BASE1_VOL", INIpath, "")
            ctlALG2_BASE1_PRICE.Text = INI_GetValue("Main", "ctlALG2_BASE1_PRICE", INIpath, "")
            ctlALG2_BASE2_VOL.Text = INI_GetValue("Main", "ctlALG2_BASE2_VOL", INIpath, "")
            ctlALG2_BASE2_PRICE.Text = INI_GetValue("Main", "ctlALG2_BASE2_PRICE", INIpath, "")
            ctlALG2_AR_VOL.Text = INI_GetValue("Main", "ctlALG2_AR_VOL", INIpath, "")
            ctlALG2_AR_PRICE.Text = INI_GetValue("Main", "ctlALG2_AR_PRICE", INIpath, "")
            ctlALG2_DROPSinML.Text = INI_GetValue("Main", "ctlALG2_DROPSinML", INIpath, "")
            ctlALG2_NICinNEED.Text = INI_GetValue("Main", "ctlALG2_NICinNEED", INIpath, "")
            ctlALG2_ARinNEED.Text = INI_GetValue("Main", "ctlALG2_ARinNEED", INIpath, "")
            ctlALG2_VOLinNEED.Text = INI_GetValue("Main", "ctlALG2_VOLinNEED", INIpath, "")
            ' Language and currency live in sections of their own, each under one key named after
            ' its control, rather than in Main.
            ctlLanguage.Text = INI_GetValue("Language", "ctlLanguage", INIpath, "")
            ctlCurrency.Text = INI_GetValue("Currency", "ctlCurrency", INIpath, "")
            ' Each List key holds a control's items joined by ';'. The same block repeats for
            ' every list control: read the value, ensure a trailing ';', clear Items, then add one
            ' item per separator.
            strListValue = INI_GetValue("List", "ctlALG1_PGinBASE", INIpath, "")
            ' A value of exactly 1000 characters is skipped and leaves that control's current
            ' items in place, because the Clear call sits inside this check.
            If Not Len(strListValue) = 1000 Then
                ' The trailing ';' makes the count match the number of items. For "3;6",
                ' GetCountSubStrings finds one ';' and the loop would add only "3"; "3;6;" counts
                ' two and adds "3" and "6". A value that already ends in ';' is left as it is, so
                ' no empty item is added.
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG1_PGinBASE.Items.Clear()
                ' The upper bound is evaluated once, before the first pass. With "3;6;" it is 2,
                ' and item n is the text between separator n-1 (or the start) and separator n.
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ' Pieces are added in index order, so the items keep the order in which they
                    ' appear in the value.
                    ctlALG1_PGinBASE.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG1_VGinBASE", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG1_VGinBASE.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG1_VGinBASE.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG1_ADinBASE", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG1_ADinBASE.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG1_ADinBASE.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG1_NICinBASE", INIpath, "")
            ' Only this list goes through SortList, with ';' as the separator, before the
            ' trailing-';' check; every other list keeps the order written in the INI value.
            strListValue = SortList(strListValue, ";")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG1_NICinBASE.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG1_NICinBASE.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG1_DROPSinML", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG1_DROPSinML.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG1_DROPSinML.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG1_NICinNEED", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG1_NICinNEED.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG1_NICinNEED.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG1_PGinNEED", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG1_PGinNEED.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG1_PGinNEED.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG1_VGinNEED", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG1_VGinNEED.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG1_VGinNEED.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG1_ADinNEED", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG1_ADinNEED.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG1_ADinNEED.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG1_ARinNEED", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG1_ARinNEED.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG1_ARinNEED.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG1_VOLinNEED", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG1_VOLinNEED.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG1_VOLinNEED.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG1_MLinDAY", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG1_MLinDAY.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG1_MLinDAY.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG1_DAYS", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG1_DAYS.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG1_DAYS.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            ' The ALG2 keys cover two bases, suffixed 1 and 2, each with its own PG, VG, AD and
            ' NIC list, and each is loaded with the same pattern as the ALG1 lists.
            strListValue = INI_GetValue("List", "ctlALG2_PGinBASE1", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG2_PGinBASE1.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG2_PGinBASE1.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG2_VGinBASE1", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG2_VGinBASE1.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG2_VGinBASE1.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG2_ADinBASE1", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG2_ADinBASE1.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG2_ADinBASE1.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG2_NICinBASE1", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG2_NICinBASE1.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG2_NICinBASE1.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG2_PGinBASE2", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG2_PGinBASE2.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG2_PGinBASE2.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG2_VGinBASE2", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG2_VGinBASE2.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG2_VGinBASE2.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG2_ADinBASE2", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG2_ADinBASE2.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG2_ADinBASE2.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            strListValue = INI_GetValue("List", "ctlALG2_NICinBASE2", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG2_NICinBASE2.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG2_NICinBASE2.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            ' From here on blLoadINI is False, so the ALG2 DROPSinML, NICinNEED, ARinNEED and
            ' VOLinNEED lists are rebuilt with the flag cleared; the later assignments of False
            ' leave it unchanged.
            blLoadINI = False
            strListValue = INI_GetValue("List", "ctlALG2_DROPSinML", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG2_DROPSinML.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG2_DROPSinML.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            blLoadINI = False
            strListValue = INI_GetValue("List", "ctlALG2_NICinNEED", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG2_NICinNEED.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG2_NICinNEED.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            blLoadINI = False
            strListValue = INI_GetValue("List", "ctlALG2_ARinNEED", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG2_ARinNEED.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG2_ARinNEED.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            blLoadINI = False
            strListValue = INI_GetValue("List", "ctlALG2_VOLinNEED", INIpath, "")
            If Not Len(strListValue) = 1000 Then
                If Not Mid(strListValue, Len(strListValue), 1) = ";" Then
                    strListValue = strListValue & ";"
                End If
                ctlALG2_VOLinNEED.Items.Clear()
                For lngCounter = 1 To StrUtils_GetCountSubStrings(strListValue, ";", 1)
                    ctlALG2_VOLinNEED.Items.Add(StrUtils_GetWordDec(strListValue, lngCounter, ";"))
                Next
            End If
            blLoadINI = False
        End If
    End Sub

    ''' <summary>
    ''' Counts non-overlapping occurrences of strText2 in strText1 from lngStartPosition onward,
    ''' with a binary, case-sensitive comparison. Each search resumes Len(strText2) characters after
    ''' the previous hit, so "aaaa" with "aa" counts 2, not 3.
    ''' </summary>
    Public Function StrUtils_GetCountSubStrings(ByVal strText1 As String, ByVal strText2 As String, Optional ByVal lngStartPosition As Long = 1) As Integer
        Dim intStart As Integer
        Dim intCount As Long
        ' Starting one separator length before lngStartPosition means the first InStr, which adds
        ' Len(strText2) back, begins exactly at lngStartPosition.
        intStart = lngStartPosition - Len(strText2)
        ' Starts at -1 because the loop also counts the final search that returns 0. For "3;6;"
        ' the hits at 2 and 4 and the closing miss give -1 + 3 = 2.
        intCount = -1
        Do
            ' Once the search start passes the end of strText1, InStr returns 0 rather than
            ' raising an error, so a hit on the last character still ends the loop cleanly on the
            ' next pass.
            intStart = InStr(intStart + Len(strText2), strText1, strText2, CompareMethod.Binary)
            intCount = intCount + 1
        Loop While Not intStart = 0
        Return intCount
    End Function

    ''' <summary>
    ''' Returns the lngNumber-th (1-based) piece of strText split on strDec, including empty pieces
    ''' between adjacent separators: "a;;b" yields "a", "", "b" for 1 to 3. When that piece does not
    ''' exist, strReturn is never assigned and Nothing is returned; "a;;b" with 4 finds an opening
    ''' separator but no closing one.
    ''' </summary>
    Public Function StrUtils_GetWordDec(ByVal strText As String, ByVal lngNumber As Long, ByVal strDec As String) As String
        Dim intStart As Integer
        Dim lngOK1Position As Long
        Dim lngOK2Position As Long
        Dim lngCorrectCount As Long
        Dim strReturn As String
        ' Wrapping the text in separators puts every piece, the first and last included, between
        ' two separators. "a;b" becomes " ;a;b; ", with separators at 2, 4 and 6, and piece n lies
        ' between the n-th and (n+1)-th of them. The leading space puts the first separator at
        ' position 2.
        strText = " " & strDec & strText & strDec & " "
        lngCorrectCount = 0
        ' Chosen so the first InStr, which adds Len(strDec) back, starts at position 2, exactly on
        ' the first added separator.
        intStart = 2 - Len(strDec)
        Do
            intStart = InStr(intStart + Len(strDec), strText, strDec, CompareMethod.Binary)
            If Not intStart = 0 Then
                lngCorrectCount = lngCorrectCount + 1
                ' Separators are counted in order, so the n-th one opens the wanted piece and the
                ' (n+1)-th closes it. With " ;a;b; " and n = 2, these are at 4 and 6.
                If lngNumber = lngCorrectCount Then
                    lngOK1Position = intStart
                End If
                ' Leaving the loop at the closing separator stops the scan once the piece is
                ' bounded. For n = 0 the first separator already matches here, so the opening
                ' position stays 0 and Nothing is returned.
                If lngNumber + 1 = lngCorrectCount Then
                    lngOK2Position = intStart
                    Exit Do
                End If
            End If
        Loop While Not intStart = 0
        ' Both positions must be set. The piece starts one character after the opening separator
        ' and runs up to the closing one, so n = 2 gives Mid(" ;a;b; ", 5, 6 - 4 - 1) = "b".
        If Not lngOK1Position = 0 And Not lngOK2Position = 0 Then
            strReturn = Mid(strText, lngOK1Position + 1, lngOK2Position - lngOK1Position - 1)
        End If
        Return strReturn
    End Function
End Class
