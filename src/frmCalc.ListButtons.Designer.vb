Partial Class frmCalc
    Inherits System.Windows.Forms.Form


    Friend WithEvents ctlALG1_VOLinNEED_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG1_ARinNEED_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG1_ARinNEED_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG1_ADinNEED_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG1_ADinNEED_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG1_VGinNEED_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG1_VGinNEED_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG1_PGinNEED_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG1_PGinNEED_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG1_NICinNEED_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG1_NICinNEED_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG1_ADinBASE_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG1_ADinBASE_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG1_VGinBASE_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG1_VGinBASE_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG1_PGinBASE_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG1_PGinBASE_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_VOLinNEED_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_VOLinNEED_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_ARinNEED_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_ARinNEED_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_NICinNEED_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_NICinNEED_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_NICinBASE2_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_NICinBASE2_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_ADinBASE2_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_ADinBASE2_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_VGinBASE2_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_VGinBASE2_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_PGinBASE2_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_PGinBASE2_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_NICinBASE1_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_NICinBASE1_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_ADinBASE1_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_ADinBASE1_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_VGinBASE1_del As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_VGinBASE1_add As System.Windows.Forms.Button
    Friend WithEvents ctlALG2_PGinBASE1_del As System.Windows.Forms.Button
End Class
