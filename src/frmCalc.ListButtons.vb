' Routes clicks on the form's add and del buttons to two shared helpers, AddToList and
' DelFromList, with each handler passing the list control whose name its button carries. The
' handlers keep no state of their own, so whatever changes lives in the control passed in and
' comes only from those two calls. Each button is bound through its Handles clause once its
' WithEvents field is assigned, so no AddHandler wiring is needed, and a new list needs one such
' pair of handlers here. The last handler launches a fixed web address outside the application
' instead of touching any list.
Partial Public Class frmCalc
    Inherits System.Windows.Forms.Form

#Region "  Form private vars/consts "


#End Region

#Region " Form EVENTS "


#End Region

#Region " Private SUBS & FUNCTIONs List"


#End Region

#Region " EVENTS "
    ''' <summary>
    ''' The control object itself is passed, not a copy of its contents, so DelFromList acts on the
    ''' same instance that is shown on the form.
    ''' </summary>
    Private Sub ctlALG1_VGinBASE_del_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG1_VGinBASE_del.Click
        DelFromList(ctlALG1_VGinBASE)
    End Sub

    ''' <summary>
    ''' Each add/del pair must name the same control in both handlers, otherwise the two buttons
    ''' beside one list would edit different lists.
    ''' </summary>
    Private Sub ctlALG1_VGinNEED_add_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG1_VGinNEED_add.Click
        AddToList(ctlALG1_VGinNEED)
    End Sub

    Private Sub ctlALG1_VGinNEED_del_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG1_VGinNEED_del.Click
        DelFromList(ctlALG1_VGinNEED)
    End Sub

    Private Sub ctlALG1_VOLinNEED_add_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG1_VOLinNEED_add.Click
        AddToList(ctlALG1_VOLinNEED)
    End Sub

    Private Sub ctlALG1_VOLinNEED_del_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG1_VOLinNEED_del.Click
        DelFromList(ctlALG1_VOLinNEED)
    End Sub

    ''' <summary>
    ''' ALG2 keeps separate BASE1 and BASE2 controls for a quantity, and the handler suffix picks
    ''' one, so BASE1 buttons never change the BASE2 list.
    ''' </summary>
    Private Sub ctlALG2_ADinBASE1_add_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_ADinBASE1_add.Click
        AddToList(ctlALG2_ADinBASE1)
    End Sub

    Private Sub ctlALG2_ADinBASE1_del_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_ADinBASE1_del.Click
        DelFromList(ctlALG2_ADinBASE1)
    End Sub

    Private Sub ctlALG2_ADinBASE2_add_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_ADinBASE2_add.Click
        AddToList(ctlALG2_ADinBASE2)
    End Sub

    Private Sub ctlALG2_ADinBASE2_del_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_ADinBASE2_del.Click
        DelFromList(ctlALG2_ADinBASE2)
    End Sub

    ''' <summary>
    ''' The NEED controls carry no numbered suffix, unlike the BASE ones, so a single pair of
    ''' buttons serves this list.
    ''' </summary>
    Private Sub ctlALG2_ARinNEED_add_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_ARinNEED_add.Click
        AddToList(ctlALG2_ARinNEED)
    End Sub

    Private Sub ctlALG2_ARinNEED_del_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_ARinNEED_del.Click
        DelFromList(ctlALG2_ARinNEED)
    End Sub

    Private Sub ctlALG2_NICinBASE1_add_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_NICinBASE1_add.Click
        AddToList(ctlALG2_NICinBASE1)
    End Sub

    Private Sub ctlALG2_NICinBASE1_del_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_NICinBASE1_del.Click
        DelFromList(ctlALG2_NICinBASE1)
    End Sub

    Private Sub ctlALG2_NICinBASE2_add_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_NICinBASE2_add.Click
        AddToList(ctlALG2_NICinBASE2)
    End Sub

    Private Sub ctlALG2_NICinBASE2_del_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_NICinBASE2_del.Click
        DelFromList(ctlALG2_NICinBASE2)
    End Sub

    Private Sub ctlALG2_NICinNEED_add_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_NICinNEED_add.Click
        AddToList(ctlALG2_NICinNEED)
    End Sub

    Private Sub ctlALG2_NICinNEED_del_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_NICinNEED_del.Click
        DelFromList(ctlALG2_NICinNEED)
    End Sub

    ''' <summary>
    ''' The add handlers differ only in the control they pass, so AddToList has to work for any of
    ''' these list controls without knowing which one it received.
    ''' </summary>
    Private Sub ctlALG2_PGinBASE1_add_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_PGinBASE1_add.Click
        AddToList(ctlALG2_PGinBASE1)
    End Sub

    Private Sub ctlALG2_PGinBASE1_del_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_PGinBASE1_del.Click
        DelFromList(ctlALG2_PGinBASE1)
    End Sub

    Private Sub ctlALG2_PGinBASE2_add_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_PGinBASE2_add.Click
        AddToList(ctlALG2_PGinBASE2)
    End Sub

    Private Sub ctlALG2_PGinBASE2_del_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_PGinBASE2_del.Click
        DelFromList(ctlALG2_PGinBASE2)
    End Sub

    ''' <summary>
    ''' A VGinBASE1 click reaches only ctlALG2_VGinBASE1 and never the ALG1 VGinBASE control, even
    ''' though the two names share a stem.
    ''' </summary>
    Private Sub ctlALG2_VGinBASE1_add_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_VGinBASE1_add.Click
        AddToList(ctlALG2_VGinBASE1)
    End Sub

    Private Sub ctlALG2_VGinBASE1_del_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_VGinBASE1_del.Click
        DelFromList(ctlALG2_VGinBASE1)
    End Sub

    Private Sub ctlALG2_VGinBASE2_add_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_VGinBASE2_add.Click
        AddToList(ctlALG2_VGinBASE2)
    End Sub

    Private Sub ctlALG2_VGinBASE2_del_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_VGinBASE2_del.Click
        DelFromList(ctlALG2_VGinBASE2)
    End Sub

    ''' <summary>
    ''' ctlALG2_VOLinNEED is a separate control from ctlALG1_VOLinNEED, so the two groups' lists
    ''' stay independent despite the matching suffix.
    ''' </summary>
    Private Sub ctlALG2_VOLinNEED_add_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_VOLinNEED_add.Click
        AddToList(ctlALG2_VOLinNEED)
    End Sub

    Private Sub ctlALG2_VOLinNEED_del_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlALG2_VOLinNEED_del.Click
        DelFromList(ctlALG2_VOLinNEED)
    End Sub

    ''' <summary>
    ''' Opens a donation page and does not read or change any list or other form state.
    ''' </summary>
    Private Sub ctlDonate_Click(ByVal sender As System.Object, _
            ByVal e As System.EventArgs) Handles ctlDonate.Click
        ' Process.Start receives the fixed address as the program to start, and nothing from the
        ' form is added to it. No Try block surrounds the call, so if the launch fails, the
        ' exception leaves this Click handler.
        System.Diagnostics.Process.Start("https://www.paypal.com/cgi-bin/webscr?cmd=_s-xclick&hosted_button_id=YOUR_BUTTON_ID")
    End Sub
#End Region

End Class
