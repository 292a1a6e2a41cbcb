''' <summary>The settings file beside the program (job 12), through the kernel32 stand-in.</summary>
Public Class SettingsTests

    ''' <summary>
    ''' Closing the form writes the settings file. A second form started with keepSettings reads it
    ''' back during Load.
    ''' </summary>
    <Fact>
    Sub Settings_SavedOnClose_AreRestoredAtTheNextStart()
        Using f = StartForm()
            f.ctlALG1_NICinBASE.Text = "24"
            f.ctlALG1_NICinNEED.Text = "12"
            f.ctlALG1_VOLinNEED.Text = "25"
            f.ctlALG1_VOLinNEED_add.PerformClick()
            f.ctlALG2_NICinNEED.Text = "6"
            f.ctlLanguage.Text = "English"
            f.ctlCurrency.Text = "USD"
            f.Close()
        End Using
        Using f = StartForm(keepSettings:=True)
            Assert.Equal({"24", "12", "25", "6"}, Shown(f.ctlALG1_NICinBASE, f.ctlALG1_NICinNEED, f.ctlALG1_VOLinNEED, f.ctlALG2_NICinNEED))
            ' The added 25 is saved with the list and reloaded in numeric order.
            Assert.Equal({"6", "10", "20", "25", "30", "60", "100"}, f.ctlALG1_VOLinNEED.Items.Cast(Of String)())
            Assert.Equal({"English", "USD"}, Shown(f.ctlLanguage, f.ctlCurrency))
            ' The restored language and currency also set their captions at start-up, not only
            ' when changed.
            Assert.Equal({"Language:", "Base liquid:", "$", "$"}, Shown(f.lblLanguage, f.lblALG1_BASEtoOUTml, f.lblALG1_BASE_PRICE, f.lblALG2_TOTAL_RUB))
            ' 12 mg/ml from a 24 mg/ml base in 25 ml.
            Assert.Equal({"12,50", "25,00", "12,00"}, Shown(f.ctlALG1_BASEtoOUTml, f.ctlALG1_TOTAL_ML, f.ctlNICinOUT))
            ' A restored value, the last one too, is removed like any other.
            f.ctlALG1_VOLinNEED.Text = "100"
            ' A value that came back from the file can be deleted even when it was the last one
            ' selected.
            f.ctlALG1_VOLinNEED_del.PerformClick()
            Assert.Equal({"6", "10", "20", "25", "30", "60"}, f.ctlALG1_VOLinNEED.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Sub Settings_SecondSave_ReplacesTheValues()
        Using f = StartForm()
            f.Close()
        End Using
        Using f = StartForm(keepSettings:=True)
            f.ctlALG1_NICinBASE.Text = "24"
            f.Close()
        End Using
        Dim lines = IO.File.ReadAllLines(SettingsFile())
        ' After two saves the file holds two copies of each of its sections. Two copies of each
        ' key follow from that.
        Assert.Equal(4, lines.Count(Function(l) l.StartsWith("[")))
        Assert.Equal({"ctlALG1_NICinBASE=24"}, lines.Where(Function(l) l.StartsWith("ctlALG1_NICinBASE=")).Take(1))
        Assert.Equal(2, lines.Count(Function(l) l.StartsWith("ctlALG1_NICinBASE=")))
        Using f = StartForm(keepSettings:=True)
            Assert.Equal("24", f.ctlALG1_NICinBASE.Text)
        End Using
    End Sub

    <Fact>
    Sub Settings_MissingKey_LeavesTheDefault()
        Using f = StartForm()
            f.ctlALG1_NICinNEED.Text = "12"
            f.ctlALG1_VOLinNEED.Text = "30"
            f.Close()
        End Using
        Dim lines = IO.File.ReadAllLines(SettingsFile())
        ' Dropping one line from the file leaves that field at its default of 18 after restart,
        ' while the volume of 30 is still restored.
        IO.File.WriteAllLines(SettingsFile(), lines.Except({"ctlALG1_NICinNEED=12"}))
        Using f = StartForm(keepSettings:=True)
            Assert.Equal({"18", "30"}, Shown(f.ctlALG1_NICinNEED, f.ctlALG1_VOLinNEED))
            ' The base needed is 30 × 18 / 36 = 15,00 ml.
            Assert.Equal("15,00", f.ctlALG1_BASEtoOUTml.Text.Trim())
        End Using
    End Sub
End Class

''' <summary>Save template / Load template (job 13).</summary>
Public Class TemplateTests

    <Fact>
    Sub Template_SavedThenLoaded_BringsTheValuesBack()
        ' The template is deleted first so the following read can only see what this save wrote.
        Dim template = IO.Path.Combine(IO.Path.GetTempPath(), "tests.garviRio")
        IO.File.Delete(template)
        Using f = StartForm()
            f.ctlALG1_NICinBASE.Text = "24"
            ' The answer is queued before the click because the dialog blocks. A timer then types
            ' the name and presses the dialog's accept button.
            AnswerFileDialog(template)
            f.ctlSave.PerformClick()
            Assert.Contains("ctlALG1_NICinBASE=24", IO.File.ReadAllLines(template))
            f.ctlALG1_NICinBASE.Text = "12"
            AnswerFileDialog(template)
            f.ctlLoad.PerformClick()
            Assert.Equal("24", f.ctlALG1_NICinBASE.Text)
            ' Loading also recalculates: 10 × 18 / 24 = 7,50 ml of base.
            Assert.Equal("7,50", f.ctlALG1_BASEtoOUTml.Text.Trim())
        End Using
    End Sub
End Class
