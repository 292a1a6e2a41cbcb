' Saves the calculator form's current state to an INI file beside the running executable, named
' after it, using the Win32 private-profile API through INI_SetValue and INI_GetValue.
' INI_SaveToFile builds that path by passing the executable path through the three GetFromString_
' helpers. It then writes each control's Text under section "Main", plus "Language" and
' "Currency". It also writes each dropdown's item list, joined with ";", under section "List" with
' the same key. Keys are the control names, so renaming a control changes the key written to the
' file, and FileUtils_IsFilePresent shares no state with the rest.
Partial Public Class frmCalc
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Thin wrapper over WritePrivateProfileString, which creates the file and section as needed
    ''' and replaces any existing value for the key; the function result is never assigned, so it
    ''' returns Nothing and is used as a statement.
    ''' </summary>
    Private Function INI_SetValue(ByVal Section As String, ByVal Key As String, ByVal strValue As String, ByVal fFileName As String) As String
        WritePrivateProfileString(Section, Key, strValue, fFileName)
    End Function

    ''' <summary>
    ''' Reads one key through GetPrivateProfileString into a pre-filled buffer; DefaultValue is
    ''' returned whenever the API copies zero characters, which covers a missing file, section or
    ''' key and also a key stored with an empty value.
    ''' </summary>
    Private Function INI_GetValue(ByVal Section As String, ByVal Key As String, ByVal fFileName As String, Optional ByVal DefaultValue As String = "") As String
        Dim strTemp As String
        Dim strStr As String
        Dim i As Long
        strTemp = ""
        ' Builds a 1000-space buffer for the API to write into; a longer stored value is cut to
        ' fit the buffer less its terminating null.
        For i = 1 To 1000
            strTemp = strTemp & " "
        Next
        strStr = ""
        ' An empty string is passed as the API's own default, so a missing key yields a count of 0
        ' and reaches the Else branch instead of returning text.
        If GetPrivateProfileString(Section, Key, strStr, strTemp, Len(strTemp), fFileName) > 0 Then
            ' The call ends the value with a null character, and the padding after it goes with it.
            ' Trim$ also removes any leading or trailing spaces that were stored in the value itself.
            INI_GetValue = Trim$(Split(strTemp, vbNullChar)(0))
        Else
            INI_GetValue = DefaultValue
        End If
    End Function

    ''' <summary>
    ''' Returns the text after the last "\" or "/". For example, "C:\tools\calc.exe" gives "calc.exe".
    ''' Input with neither is returned whole, and input ending in one gives "".
    ''' </summary>
    Public Function GetFromString_FileName(ByVal strFileNameAndFolder As String) As String
        Dim i As Long
        Dim s1 As String
        s1 = ""
        ' An empty input skips the loop and returns "".
        For i = 1 To Len(strFileNameAndFolder)
            ' Walks from the last character backwards: i = 1 looks at the final character and i =
            ' Len at the first, and each non-separator is prepended to s1 until a separator ends
            ' the walk.
            If InStr("\/", Mid$(strFileNameAndFolder, Len(strFileNameAndFolder) - i + 1, 1)) = 0 Then
                s1 = Mid$(strFileNameAndFolder, Len(strFileNameAndFolder) - i + 1, 1) & s1
            Else
                Exit For
            End If
        Next i
        GetFromString_FileName = s1
    End Function

    ''' <summary>
    ''' Returns the text before the last "\" or "/", without the separator. For example,
    ''' "C:\tools\calc.exe" gives "C:\tools", and "C:\calc.exe" gives "C:". Input with neither
    ''' gives "".
    ''' </summary>
    Public Function GetFromString_FileFolder(ByVal strFileNameAndFolder As String) As String
        Dim i As Long
        Dim s1 As String, s2 As String
        s1 = "" : s2 = ""
        ' Same backward walk as GetFromString_FileName, but nothing is collected until a separator
        ' is found.
        For i = 1 To Len(strFileNameAndFolder)
            If InStr("\/", Mid$(strFileNameAndFolder, Len(strFileNameAndFolder) - i + 1, 1)) > 0 Then
                ' Keeps everything left of the first separator found from the end; for
                ' "C:\tools\calc.exe" (17 characters) the last "\" sits at position 9, found at i
                ' = 9, and Len - i = 8 gives "C:\tools".
                s2 = Mid$(strFileNameAndFolder, 1, Len(strFileNameAndFolder) - i)
                Exit For
            End If
        Next i
        GetFromString_FileFolder = s2
    End Function

    ''' <summary>
    ''' Returns the text after the last ".", built backwards like GetFromString_FileName;
    ''' "C:\tools\calc.exe" gives "exe", input with no "." comes back whole, and the walk does not
    ''' stop at a folder separator, so "C:\my.dir\calc" gives "dir\calc".
    ''' </summary>
    Public Function GetFromString_FileExt(ByVal strFileNameAndFolder As String) As String
        Dim i As Long
        Dim s1 As String
        s1 = ""
        For i = 1 To Len(strFileNameAndFolder)
            If Mid$(strFileNameAndFolder, Len(strFileNameAndFolder) - i + 1, 1) <> "." Then
                s1 = Mid$(strFileNameAndFolder, Len(strFileNameAndFolder) - i + 1, 1) & s1
            Else
                Exit For
            End If
        Next i
        GetFromString_FileExt = s1
    End Function

    Public Sub INI_SaveToFile()
        Dim path As String, file As String
        Dim INIpath As String
        Dim i As Long
        Dim exePath As String
        ' Full path of the running executable, file name included; every part of the INI path is
        ' derived from it.
        exePath = System.Windows.Forms.Application.ExecutablePath
        path = GetFromString_FileFolder(exePath)
        ' Strips the extension and its dot from the file name and appends ".ini": "calc.exe" is 8
        ' characters and "exe" is 3, so Mid$ keeps 8 - 3 - 1 = 4 characters, "calc", giving
        ' "calc.ini".
        file = Mid$(GetFromString_FileName(exePath), 1, Len(GetFromString_FileName(exePath)) - Len(GetFromString_FileExt(exePath)) - 1) + ".ini"
        ' The folder comes back without its trailing separator, so one is added here, giving
        ' "C:\tools\calc.ini" for the example above.
        INIpath = path + "\" + file

        ' Each entry stores the control's current Text, not a selected index; keys repeat the
        ' control names, so a renamed control needs its key string changed here as well to keep
        ' writing the same key.
        INI_SetValue("Main", "ctlALG1_PGinBASE", ctlALG1_PGinBASE.Text, INIpath)
        INI_SetValue("Main", "ctlALG1_VGinBASE", ctlALG1_VGinBASE.Text, INIpath)
        INI_SetValue("Main", "ctlALG1_ADinBASE", ctlALG1_ADinBASE.Text, INIpath)
        INI_SetValue("Main", "ctlALG1_NICinBASE", ctlALG1_NICinBASE.Text, INIpath)

        INI_SetValue("Main", "ctlALG1_BASE_VOL", ctlALG1_BASE_VOL.Text, INIpath)
        INI_SetValue("Main", "ctlALG1_BASE_PRICE", ctlALG1_BASE_PRICE.Text, INIpath)

        INI_SetValue("Main", "ctlALG1_PG_VOL", ctlALG1_PG_VOL.Text, INIpath)
        INI_SetValue("Main", "ctlALG1_PG_PRICE", ctlALG1_PG_PRICE.Text, INIpath)

        INI_SetValue("Main", "ctlALG1_VG_VOL", ctlALG1_VG_VOL.Text, INIpath)
        INI_SetValue("Main", "ctlALG1_VG_PRICE", ctlALG1_VG_PRICE.Text, INIpath)

        INI_SetValue("Main", "ctlALG1_AD_VOL", ctlALG1_AD_VOL.Text, INIpath)
        INI_SetValue("Main", "ctlALG1_AD_PRICE", ctlALG1_AD_PRICE.Text, INIpath)

        INI_SetValue("Main", "ctlALG1_AR_VOL", ctlALG1_AR_VOL.Text, INIpath)
        INI_SetValue("Main", "ctlALG1_AR_PRICE", ctlALG1_AR_PRICE.Text, INIpath)

        INI_SetValue("Main", "ctlALG1_DROPSinML", ctlALG1_DROPSinML.Text, INIpath)
        INI_SetValue("Main", "ctlALG1_NICinNEED", ctlALG1_NICinNEED.Text, INIpath)
        INI_SetValue("Main", "ctlALG1_PGinNEED", ctlALG1_PGinNEED.Text, INIpath)
        INI_SetValue("Main", "ctlALG1_VGinNEED", ctlALG1_VGinNEED.Text, INIpath)
        INI_SetValue("Main", "ctlALG1_ADinNEED", ctlALG1_ADinNEED.Text, INIpath)
        INI_SetValue("Main", "ctlALG1_ARinNEED", ctlALG1_ARinNEED.Text, INIpath)
        INI_SetValue("Main", "ctlALG1_VOLinNEED", ctlALG1_VOLinNEED.Text, INIpath)

        INI_SetValue("Main", "ctlALG1_MLinDAY", ctlALG1_MLinDAY.Text, INIpath)
        INI_SetValue("Main", "ctlALG1_DAYS", ctlALG1_DAYS.Text, INIpath)

        INI_SetValue("Main", "ctlALG2_PGinBASE1", ctlALG2_PGinBASE1.Text, INIpath)
        INI_SetValue("Main", "ctlALG2_VGinBASE1", ctlALG2_VGinBASE1.Text, INIpath)
        INI_SetValue("Main", "ctlALG2_ADinBASE1", ctlALG2_ADinBASE1.Text, INIpath)
        INI_SetValue("Main", "ctlALG2_NICinBASE1", ctlALG2_NICinBASE1.Text, INIpath)

        INI_SetValue("Main", "ctlALG2_PGinBASE2", ctlALG2_PGinBASE2.Text, INIpath)
        INI_SetValue("Main", "ctlALG2_VGinBASE2", ctlALG2_VGinBASE2.Text, INIpath)
        INI_SetValue("Main", "ctlALG2_ADinBASE2", ctlALG2_ADinBASE2.Text, INIpath)
        INI_SetValue("Main", "ctlALG2_NICinBASE2", ctlALG2_NICinBASE2.Text, INIpath)

        INI_SetValue("Main", "ctlALG2_BASE1_VOL", ctlALG2_BASE1_VOL.Text, INIpath)
        INI_SetValue("Main", "ctlALG2_BASE1_PRICE", ctlALG2_BASE1_PRICE.Text, INIpath)

        INI_SetValue("Main", "ctlALG2_BASE2_VOL", ctlALG2_BASE2_VOL.Text, INIpath)
        INI_SetValue("Main", "ctlALG2_BASE2_PRICE", ctlALG2_BASE2_PRICE.Text, INIpath)

        INI_SetValue("Main", "ctlALG2_AR_VOL", ctlALG2_AR_VOL.Text, INIpath)
        INI_SetValue("Main", "ctlALG2_AR_PRICE", ctlALG2_AR_PRICE.Text, INIpath)

        INI_SetValue("Main", "ctlALG2_DROPSinML", ctlALG2_DROPSinML.Text, INIpath)
        INI_SetValue("Main", "ctlALG2_NICinNEED", ctlALG2_NICinNEED.Text, INIpath)
        INI_SetValue("Main", "ctlALG2_ARinNEED", ctlALG2_ARinNEED.Text, INIpath)
        INI_SetValue("Main", "ctlALG2_VOLinNEED", ctlALG2_VOLinNEED.Text, INIpath)

        ' Language and currency each get their own section rather than "Main".
        INI_SetValue("Language", "ctlLanguage", ctlLanguage.Text, INIpath)
        INI_SetValue("Currency", "ctlCurrency", ctlCurrency.Text, INIpath)

        ' This second pass stores each dropdown's whole item list, not just its current text,
        ' under section "List" with the same key used in "Main".
        Dim out As String
        out = ""
        ' Items is indexed by Integer while i is Long, hence CInt; ToString gives each item's
        ' text, and a ";" follows every item, so items "10" and "20" build "10;20;".
        For i = 0 To ctlALG1_PGinBASE.Items.Count - 1
            out = out & ctlALG1_PGinBASE.Items(CInt(i)).ToString & ";"
        Next
        ' Drops the final ";" so "10;20;" becomes "10;20".
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG1_PGinBASE", out, INIpath)

        out = ""
        For i = 0 To ctlALG1_VGinBASE.Items.Count - 1
            out = out & ctlALG1_VGinBASE.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG1_VGinBASE", out, INIpath)

        out = ""
        For i = 0 To ctlALG1_ADinBASE.Items.Count - 1
            out = out & ctlALG1_ADinBASE.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG1_ADinBASE", out, INIpath)

        out = ""
        For i = 0 To ctlALG1_NICinBASE.Items.Count - 1
            out = out & ctlALG1_NICinBASE.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG1_NICinBASE", out, INIpath)

        out = ""
        For i = 0 To ctlALG1_DROPSinML.Items.Count - 1
            out = out & ctlALG1_DROPSinML.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG1_DROPSinML", out, INIpath)

        out = ""
        For i = 0 To ctlALG1_NICinNEED.Items.Count - 1
            out = out & ctlALG1_NICinNEED.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG1_NICinNEED", out, INIpath)

        out = ""
        For i = 0 To ctlALG1_PGinNEED.Items.Count - 1
            out = out & ctlALG1_PGinNEED.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG1_PGinNEED", out, INIpath)

        out = ""
        For i = 0 To ctlALG1_VGinNEED.Items.Count - 1
            out = out & ctlALG1_VGinNEED.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG1_VGinNEED", out, INIpath)

        out = ""
        For i = 0 To ctlALG1_ADinNEED.Items.Count - 1
            out = out & ctlALG1_ADinNEED.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG1_ADinNEED", out, INIpath)

        out = ""
        For i = 0 To ctlALG1_ARinNEED.Items.Count - 1
            out = out & ctlALG1_ARinNEED.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG1_ARinNEED", out, INIpath)

        out = ""
        For i = 0 To ctlALG1_VOLinNEED.Items.Count - 1
            out = out & ctlALG1_VOLinNEED.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG1_VOLinNEED", out, INIpath)

        out = ""
        For i = 0 To ctlALG1_MLinDAY.Items.Count - 1
            out = out & ctlALG1_MLinDAY.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG1_MLinDAY", out, INIpath)

        out = ""
        For i = 0 To ctlALG1_DAYS.Items.Count - 1
            out = out & ctlALG1_DAYS.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG1_DAYS", out, INIpath)

        ' The ctlALG2_ lists follow the same pattern, with separate keys for the BASE1 and BASE2
        ' controls.
        out = ""
        For i = 0 To ctlALG2_PGinBASE1.Items.Count - 1
            out = out & ctlALG2_PGinBASE1.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG2_PGinBASE1", out, INIpath)

        out = ""
        For i = 0 To ctlALG2_VGinBASE1.Items.Count - 1
            out = out & ctlALG2_VGinBASE1.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG2_VGinBASE1", out, INIpath)

        out = ""
        For i = 0 To ctlALG2_ADinBASE1.Items.Count - 1
            out = out & ctlALG2_ADinBASE1.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG2_ADinBASE1", out, INIpath)

        out = ""
        For i = 0 To ctlALG2_NICinBASE1.Items.Count - 1
            out = out & ctlALG2_NICinBASE1.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG2_NICinBASE1", out, INIpath)

        out = ""
        For i = 0 To ctlALG2_PGinBASE2.Items.Count - 1
            out = out & ctlALG2_PGinBASE2.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG2_PGinBASE2", out, INIpath)

        out = ""
        For i = 0 To ctlALG2_VGinBASE2.Items.Count - 1
            out = out & ctlALG2_VGinBASE2.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG2_VGinBASE2", out, INIpath)

        out = ""
        For i = 0 To ctlALG2_ADinBASE2.Items.Count - 1
            out = out & ctlALG2_ADinBASE2.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG2_ADinBASE2", out, INIpath)

        out = ""
        For i = 0 To ctlALG2_NICinBASE2.Items.Count - 1
            out = out & ctlALG2_NICinBASE2.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG2_NICinBASE2", out, INIpath)

        out = ""
        For i = 0 To ctlALG2_DROPSinML.Items.Count - 1
            out = out & ctlALG2_DROPSinML.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG2_DROPSinML", out, INIpath)

        out = ""
        For i = 0 To ctlALG2_NICinNEED.Items.Count - 1
            out = out & ctlALG2_NICinNEED.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG2_NICinNEED", out, INIpath)

        out = ""
        For i = 0 To ctlALG2_ARinNEED.Items.Count - 1
            out = out & ctlALG2_ARinNEED.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG2_ARinNEED", out, INIpath)

        out = ""
        For i = 0 To ctlALG2_VOLinNEED.Items.Count - 1
            out = out & ctlALG2_VOLinNEED.Items(CInt(i)).ToString & ";"
        Next
        out = Mid$(out, 1, Len(out) - 1)
        INI_SetValue("List", "ctlALG2_VOLinNEED", out, INIpath)

    End Sub

    ''' <summary>
    ''' Reports whether Dir finds a match for the given path; Dir also accepts wildcards, so a
    ''' pattern such as "*.ini" returns True when any file matches.
    ''' </summary>
    Public Function FileUtils_IsFilePresent(ByVal strFileName As String) As Boolean
        FileUtils_IsFilePresent = False
        ' With On Error Resume Next, an error from Dir, such as one raised for a malformed path,
        ' does not throw; the next line checks Err instead.
        On Error Resume Next
        Dim FFile As String
        FFile = Dir(strFileName)
        ' Leaves with the False set above when Dir raised an error.
        If (Err.Number) Then Exit Function
        ' Dir returns "" when nothing matches, which keeps the False result; by default it matches
        ' files but not folders, so a folder path also gives False.
        If (FFile <> "") Then FileUtils_IsFilePresent = True
    End Function

End Class
