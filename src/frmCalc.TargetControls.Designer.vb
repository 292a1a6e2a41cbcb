Partial Class frmCalc
    Inherits System.Windows.Forms.Form

    Friend WithEvents ctlALG1_DAYS As System.Windows.Forms.ComboBox
    Friend WithEvents lblALG1_DAYS As System.Windows.Forms.Label
    Friend WithEvents lblALG1_MLinDAY_suff As System.Windows.Forms.Label
    Friend WithEvents ctlALG1_MLinDAY As System.Windows.Forms.ComboBox
    Friend WithEvents lblALG1_MLinDAY As System.Windows.Forms.Label
    Friend WithEvents ctlALG1_NEED As System.Windows.Forms.GroupBox
    Friend WithEvents lblALG1_VOLinNEED_suff As System.Windows.Forms.Label
    Friend WithEvents ctlALG1_VOLinNEED As System.Windows.Forms.ComboBox
    Friend WithEvents lblALG1_VOLinNEED As System.Windows.Forms.Label
    Friend WithEvents lblALG1_ARinNEED_suff As System.Windows.Forms.Label
    Friend WithEvents ctlALG1_ARinNEED As System.Windows.Forms.ComboBox
    Friend WithEvents lblALG1_ARinNEED As System.Windows.Forms.Label
    Friend WithEvents lblALG1_ADinNEED_suff As System.Windows.Forms.Label
    Friend WithEvents ctlALG1_ADinNEED As System.Windows.Forms.ComboBox
    Friend WithEvents lblALG1_ADinNEED As System.Windows.Forms.Label
    Friend WithEvents lblALG1_VGinNEED_suff As System.Windows.Forms.Label
    Friend WithEvents ctlALG1_VGinNEED As System.Windows.Forms.ComboBox
    Friend WithEvents lblALG1_VGinNEED As System.Windows.Forms.Label
    Friend WithEvents lblALG1_PGinNEED_suff As System.Windows.Forms.Label
    Friend WithEvents ctlALG1_PGinNEED As System.Windows.Forms.ComboBox
    Friend WithEvents lblALG1_PGinNEED As System.Windows.Forms.Label
    Friend WithEvents lblALG1_NICinNEED_suff As System.Windows.Forms.Label
    Friend WithEvents ctlALG1_NICinNEED As System.Windows.Forms.ComboBox
    Friend WithEvents lblALG1_NICinNEED As System.Windows.Forms.Label
    Friend WithEvents ctlALG1_DROPSinML As System.Windows.Forms.ComboBox
    Friend WithEvents lblALG1_DROPSinML As System.Windows.Forms.Label
    Friend WithEvents ctlALG2_NEED As System.Windows.Forms.GroupBox
    Friend WithEvents lblALG2_VOLinNEED_suff As System.Windows.Forms.Label
    Friend WithEvents ctlALG2_VOLinNEED As System.Windows.Forms.ComboBox
    Friend WithEvents lblALG2_VOLinNEED As System.Windows.Forms.Label
    Friend WithEvents lblALG2_ARinNEED_suff As System.Windows.Forms.Label
    Friend WithEvents ctlALG2_ARinNEED As System.Windows.Forms.ComboBox
    Friend WithEvents lblALG2_ARinNEED As System.Windows.Forms.Label
    Friend WithEvents lblALG2_NICinNEED_suff As System.Windows.Forms.Label
    Friend WithEvents ctlALG2_NICinNEED As System.Windows.Forms.ComboBox
    Friend WithEvents lblALG2_NICinNEED As System.Windows.Forms.Label
    Friend WithEvents ctlALG2_DROPSinML As System.Windows.Forms.ComboBox
    Friend WithEvents lblALG2_DROPSinML As System.Windows.Forms.Label
    Friend WithEvents ctlALG2_Price As System.Windows.Forms.GroupBox
    Friend WithEvents ctlALG2_BASE1_PRICE As System.Windows.Forms.TextBox
    Friend WithEvents ctlALG2_BASE1_VOL As System.Windows.Forms.TextBox
    Friend WithEvents lblALG2_BASE1_PRICE As System.Windows.Forms.Label
    Friend WithEvents lblALG2_BASE1_VOL_suff As System.Windows.Forms.Label
    Friend WithEvents ctlALG2_BASE2_PRICE As System.Windows.Forms.TextBox
    Friend WithEvents ctlALG2_BASE2_VOL As System.Windows.Forms.TextBox
    Friend WithEvents lblALG2_BASE2_PRICE As System.Windows.Forms.Label
    Friend WithEvents lblALG2_BASE2_VOL_suff As System.Windows.Forms.Label

End Class
