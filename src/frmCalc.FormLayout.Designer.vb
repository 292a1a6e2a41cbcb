Partial Public Class frmCalc
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
      Private Sub InitializeFormLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalc))
        '
        'lblLanguage
        '
        Me.lblLanguage.Size = New System.Drawing.Size(101, 13)
        Me.lblLanguage.TabIndex = 146
        Me.lblLanguage.Text = "Язык интерфейса:"
        '
        'ctlCurrency
        '
        Me.ctlCurrency.BackColor = System.Drawing.Color.White
        Me.ctlCurrency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctlCurrency.FormattingEnabled = True
        Me.ctlCurrency.Items.AddRange(New Object() {"Руб.", "USD", "EURO"})
        Me.ctlCurrency.Location = New System.Drawing.Point(950, 163)
        Me.ctlCurrency.Name = "ctlCurrency"
        Me.ctlCurrency.Size = New System.Drawing.Size(63, 21)
        Me.ctlCurrency.TabIndex = 147
        '
        'lblCurrency
        '
        Me.lblCurrency.AutoSize = True
        Me.lblCurrency.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCurrency.Location = New System.Drawing.Point(877, 166)
        Me.lblCurrency.Name = "lblCurrency"
        Me.lblCurrency.Size = New System.Drawing.Size(50, 13)
        Me.lblCurrency.TabIndex = 148
        Me.lblCurrency.Text = "Валюта:"
        '
        'ctlSave
        '
        Me.ctlSave.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ctlSave.Location = New System.Drawing.Point(561, 188)
        Me.ctlSave.Name = "ctlSave"
        Me.ctlSave.Size = New System.Drawing.Size(92, 23)
        Me.ctlSave.TabIndex = 149
        Me.ctlSave.Text = "Save template"
        Me.ctlSave.UseVisualStyleBackColor = True
        '
        'ctlLoad
        '
        Me.ctlLoad.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ctlLoad.Location = New System.Drawing.Point(658, 188)
        Me.ctlLoad.Name = "ctlLoad"
        Me.ctlLoad.Size = New System.Drawing.Size(92, 23)
        Me.ctlLoad.TabIndex = 150
        Me.ctlLoad.Text = "Load template"
        Me.ctlLoad.UseVisualStyleBackColor = True
        '
        'ctlOpenFileDialog
        '
        Me.ctlOpenFileDialog.FileName = "OpenFileDialog1"
        '
        'ctlDonate
        '
        Me.ctlDonate.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ctlDonate.Image = CType(resources.GetObject("ctlDonate.Image"), System.Drawing.Image)
        Me.ctlDonate.ImageLocation = ""
        Me.ctlDonate.Location = New System.Drawing.Point(922, 191)
        Me.ctlDonate.Name = "ctlDonate"
        Me.ctlDonate.Size = New System.Drawing.Size(96, 26)
        Me.ctlDonate.TabIndex = 151
        Me.ctlDonate.TabStop = False
        '
        'frmCalc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1017, 549)
        Me.Controls.Add(Me.ctlDonate)
        Me.Controls.Add(Me.ctlLoad)
        Me.Controls.Add(Me.ctlSave)
        Me.Controls.Add(Me.ctlCurrency)
        Me.Controls.Add(Me.lblCurrency)
        Me.Controls.Add(Me.ctlLanguage)
        Me.Controls.Add(Me.lblLanguage)
        Me.Controls.Add(Me.Label240)
        Me.Controls.Add(Me.ctlLink_Zensazo)
        Me.Controls.Add(Me.Label239)
        Me.Controls.Add(Me.ctlLink_eCig)
        Me.Controls.Add(Me.Label238)
        Me.Controls.Add(Me.ctlLink_ToThread)
        Me.Controls.Add(Me.ctlLOGO)
        Me.Controls.Add(Me.ctlResult)
        Me.Controls.Add(Me.ctlPageAdd2)
        Me.Controls.Add(Me.ctlPageAdd1)
        Me.Controls.Add(Me.Label236)
        Me.Controls.Add(Me.Label235)
        Me.Controls.Add(Me.Label234)
        Me.Controls.Add(Me.Label233)
        Me.Controls.Add(Me.Label232)
        Me.Controls.Add(Me.Label231)
        Me.Controls.Add(Me.Label230)
        Me.Controls.Add(Me.Label229)
        Me.Controls.Add(Me.Label228)
        Me.Controls.Add(Me.Label127)
        Me.Controls.Add(Me.Label178)
        Me.Controls.Add(Me.Label179)
        Me.Controls.Add(Me.Label180)
        Me.Controls.Add(Me.Label181)
        Me.Controls.Add(Me.Label182)
        Me.Controls.Add(Me.Label183)
        Me.Controls.Add(Me.Label184)
        Me.Controls.Add(Me.Label185)
        Me.Controls.Add(Me.Label186)
        Me.Controls.Add(Me.Label187)
        Me.Controls.Add(Me.Label188)
        Me.Controls.Add(Me.Label189)
        Me.Controls.Add(Me.Label190)
        Me.Controls.Add(Me.Label191)
        Me.Controls.Add(Me.Label192)
        Me.Controls.Add(Me.Label193)
        Me.Controls.Add(Me.Label194)
        Me.Controls.Add(Me.Label195)
        Me.Controls.Add(Me.Label196)
        Me.Controls.Add(Me.Label197)
        Me.Controls.Add(Me.Label198)
        Me.Controls.Add(Me.Label199)
        Me.Controls.Add(Me.Label200)
        Me.Controls.Add(Me.Label201)
        Me.Controls.Add(Me.Label202)
        Me.Controls.Add(Me.Label203)
        Me.Controls.Add(Me.Label204)
        Me.Controls.Add(Me.Label205)
        Me.Controls.Add(Me.Label206)
        Me.Controls.Add(Me.Label207)
        Me.Controls.Add(Me.Label208)
        Me.Controls.Add(Me.Label209)
        Me.Controls.Add(Me.Label210)
        Me.Controls.Add(Me.Label211)
        Me.Controls.Add(Me.Label212)
        Me.Controls.Add(Me.Label213)
        Me.Controls.Add(Me.Label214)
        Me.Controls.Add(Me.Label215)
        Me.Controls.Add(Me.Label216)
        Me.Controls.Add(Me.Label217)
        Me.Controls.Add(Me.Label218)
        Me.Controls.Add(Me.Label219)
        Me.Controls.Add(Me.Label220)
        Me.Controls.Add(Me.Label221)
        Me.Controls.Add(Me.Label222)
        Me.Controls.Add(Me.Label223)
        Me.Controls.Add(Me.Label224)
        Me.Controls.Add(Me.Label225)
        Me.Controls.Add(Me.Label226)
        Me.Controls.Add(Me.Label227)
        Me.Controls.Add(Me.Label168)
        Me.Controls.Add(Me.Label169)
        Me.Controls.Add(Me.Label170)
        Me.Controls.Add(Me.Label171)
        Me.Controls.Add(Me.Label172)
        Me.Controls.Add(Me.Label173)
        Me.Controls.Add(Me.Label174)
        Me.Controls.Add(Me.Label175)
        Me.Controls.Add(Me.Label176)
        Me.Controls.Add(Me.Label177)
        Me.Controls.Add(Me.Label148)
        Me.Controls.Add(Me.Label149)
        Me.Controls.Add(Me.Label150)
        Me.Controls.Add(Me.Label151)
        Me.Controls.Add(Me.Label152)
        Me.Controls.Add(Me.Label153)
        Me.Controls.Add(Me.Label154)
        Me.Controls.Add(Me.Label155)
        Me.Controls.Add(Me.Label156)
        Me.Controls.Add(Me.Label157)
        Me.Controls.Add(Me.Label158)
        Me.Controls.Add(Me.Label159)
        Me.Controls.Add(Me.Label160)
        Me.Controls.Add(Me.Label161)
        Me.Controls.Add(Me.Label162)
        Me.Controls.Add(Me.Label163)
        Me.Controls.Add(Me.Label164)
        Me.Controls.Add(Me.Label165)
        Me.Controls.Add(Me.Label166)
        Me.Controls.Add(Me.Label167)
        Me.Controls.Add(Me.Label138)
        Me.Controls.Add(Me.Label139)
        Me.Controls.Add(Me.Label140)
        Me.Controls.Add(Me.Label141)
        Me.Controls.Add(Me.Label142)
        Me.Controls.Add(Me.Label143)
        Me.Controls.Add(Me.Label144)
        Me.Controls.Add(Me.Label145)
        Me.Controls.Add(Me.Label146)
        Me.Controls.Add(Me.Label147)
        Me.Controls.Add(Me.Label128)
        Me.Controls.Add(Me.Label134)
        Me.Controls.Add(Me.Label135)
        Me.Controls.Add(Me.Label136)
        Me.Controls.Add(Me.Label137)
        Me.Controls.Add(Me.Label133)
        Me.Controls.Add(Me.Label132)
        Me.Controls.Add(Me.Label131)
        Me.Controls.Add(Me.Label130)
        Me.Controls.Add(Me.Label129)
        Me.Controls.Add(Me.ctlPagesAlgoritm)
        Me.Controls.Add(Me.ctlRECT_BASE1)
        Me.Controls.Add(Me.ctlRECT_PG)
        Me.Controls.Add(Me.ctlRECT_VG)
        Me.Controls.Add(Me.ctlRECT_AD)
        Me.Controls.Add(Me.ctlRECT_AR)
        Me.Controls.Add(Me.ctlRECT_BASE2)
        Me.Controls.Add(Me.ctlGLASS)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCalc"
        Me.Text = "eJuice Mixture Calculator v.3.05 (21-Jan-2012)"
        Me.ctlPagesAlgoritm.ResumeLayout(False)
        Me.ctlPageAlgoritm1.ResumeLayout(False)
        Me.ctlPageAlgoritm1.PerformLayout()
        Me.ctlALG1_NEED.ResumeLayout(False)
        Me.ctlALG1_NEED.PerformLayout()
        Me.ctlALG1_Price.ResumeLayout(False)
        Me.ctlALG1_Price.PerformLayout()
        Me.ctlALG1_GrpBase.ResumeLayout(False)
        Me.ctlALG1_GrpBase.PerformLayout()
        Me.ctlPageAlgoritm2.ResumeLayout(False)
        Me.ctlPageAlgoritm2.PerformLayout()
        Me.ctlALG2_NEED.ResumeLayout(False)
        Me.ctlALG2_NEED.PerformLayout()
        Me.ctlALG2_Price.ResumeLayout(False)
        Me.ctlALG2_Price.PerformLayout()
        Me.ctlALG2_GrpBase2.ResumeLayout(False)
        Me.ctlALG2_GrpBase2.PerformLayout()
        Me.ctlALG2_GrpBase1.ResumeLayout(False)
        Me.ctlALG2_GrpBase1.PerformLayout()
        Me.ctlPageAdd1.ResumeLayout(False)
        Me.ctlPageAdd1.PerformLayout()
        Me.ctlPageAdd2.ResumeLayout(False)
        Me.ctlPageAdd2.PerformLayout()
        Me.ctlResult.ResumeLayout(False)
        Me.ctlResult.PerformLayout()
        CType(Me.ctlLOGO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctlDonate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
