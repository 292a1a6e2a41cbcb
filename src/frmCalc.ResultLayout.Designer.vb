Partial Class frmCalc
    Inherits System.Windows.Forms.Form

    'Примечание: следующая процедура является обязательной для конструктора формы Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeResultLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalc))
        Me.lblALG1_ADtoOUTml.Size = New System.Drawing.Size(125, 13)
        Me.lblALG1_ADtoOUTml.TabIndex = 98
        Me.lblALG1_ADtoOUTml.Text = "Дистилл-ой воды (AD):"
        '
        'lblALG1_VGtoOUTml_suff
        '
        Me.lblALG1_VGtoOUTml_suff.AutoSize = True
        Me.lblALG1_VGtoOUTml_suff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_VGtoOUTml_suff.Location = New System.Drawing.Point(189, 70)
        Me.lblALG1_VGtoOUTml_suff.Name = "lblALG1_VGtoOUTml_suff"
        Me.lblALG1_VGtoOUTml_suff.Size = New System.Drawing.Size(34, 13)
        Me.lblALG1_VGtoOUTml_suff.TabIndex = 97
        Me.lblALG1_VGtoOUTml_suff.Text = "мл. ="
        '
        'ctlALG1_VGtoOUTml
        '
        Me.ctlALG1_VGtoOUTml.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ctlALG1_VGtoOUTml.Location = New System.Drawing.Point(139, 67)
        Me.ctlALG1_VGtoOUTml.Name = "ctlALG1_VGtoOUTml"
        Me.ctlALG1_VGtoOUTml.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG1_VGtoOUTml.TabIndex = 7
        Me.ctlALG1_VGtoOUTml.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG1_VG_RUB
        '
        Me.ctlALG1_VG_RUB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ctlALG1_VG_RUB.Location = New System.Drawing.Point(325, 67)
        Me.ctlALG1_VG_RUB.Name = "ctlALG1_VG_RUB"
        Me.ctlALG1_VG_RUB.Size = New System.Drawing.Size(78, 21)
        Me.ctlALG1_VG_RUB.TabIndex = 9
        Me.ctlALG1_VG_RUB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG1_VGtoOUTdr
        '
        Me.ctlALG1_VGtoOUTdr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ctlALG1_VGtoOUTdr.Location = New System.Drawing.Point(229, 67)
        Me.ctlALG1_VGtoOUTdr.Name = "ctlALG1_VGtoOUTdr"
        Me.ctlALG1_VGtoOUTdr.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG1_VGtoOUTdr.TabIndex = 8
        Me.ctlALG1_VGtoOUTdr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblALG1_VG_RUB
        '
        Me.lblALG1_VG_RUB.AutoSize = True
        Me.lblALG1_VG_RUB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_VG_RUB.Location = New System.Drawing.Point(408, 70)
        Me.lblALG1_VG_RUB.Name = "lblALG1_VG_RUB"
        Me.lblALG1_VG_RUB.Size = New System.Drawing.Size(29, 13)
        Me.lblALG1_VG_RUB.TabIndex = 93
        Me.lblALG1_VG_RUB.Text = "руб."
        '
        'lblALG1_VGtoOUTdr
        '
        Me.lblALG1_VGtoOUTdr.AutoSize = True
        Me.lblALG1_VGtoOUTdr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_VGtoOUTdr.Location = New System.Drawing.Point(279, 70)
        Me.lblALG1_VGtoOUTdr.Name = "lblALG1_VGtoOUTdr"
        Me.lblALG1_VGtoOUTdr.Size = New System.Drawing.Size(40, 13)
        Me.lblALG1_VGtoOUTdr.TabIndex = 92
        Me.lblALG1_VGtoOUTdr.Text = "кап. ="
        '
        'lblALG1_VGtoOUTml
        '
        Me.lblALG1_VGtoOUTml.AutoSize = True
        Me.lblALG1_VGtoOUTml.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_VGtoOUTml.Location = New System.Drawing.Point(14, 70)
        Me.lblALG1_VGtoOUTml.Name = "lblALG1_VGtoOUTml"
        Me.lblALG1_VGtoOUTml.Size = New System.Drawing.Size(117, 13)
        Me.lblALG1_VGtoOUTml.TabIndex = 91
        Me.lblALG1_VGtoOUTml.Text = "Пищ. глицерина (VG):"
        '
        'lblALG1_PGtoOUTml_suff
        '
        Me.lblALG1_PGtoOUTml_suff.AutoSize = True
        Me.lblALG1_PGtoOUTml_suff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_PGtoOUTml_suff.Location = New System.Drawing.Point(189, 49)
        Me.lblALG1_PGtoOUTml_suff.Name = "lblALG1_PGtoOUTml_suff"
        Me.lblALG1_PGtoOUTml_suff.Size = New System.Drawing.Size(34, 13)
        Me.lblALG1_PGtoOUTml_suff.TabIndex = 90
        Me.lblALG1_PGtoOUTml_suff.Text = "мл. ="
        '
        'ctlALG1_PGtoOUTml
        '
        Me.ctlALG1_PGtoOUTml.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ctlALG1_PGtoOUTml.Location = New System.Drawing.Point(139, 46)
        Me.ctlALG1_PGtoOUTml.Name = "ctlALG1_PGtoOUTml"
        Me.ctlALG1_PGtoOUTml.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG1_PGtoOUTml.TabIndex = 4
        Me.ctlALG1_PGtoOUTml.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG1_PG_RUB
        '
        Me.ctlALG1_PG_RUB.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ctlALG1_PG_RUB.Location = New System.Drawing.Point(325, 46)
        Me.ctlALG1_PG_RUB.Name = "ctlALG1_PG_RUB"
        Me.ctlALG1_PG_RUB.Size = New System.Drawing.Size(78, 21)
        Me.ctlALG1_PG_RUB.TabIndex = 6
        Me.ctlALG1_PG_RUB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG1_PGtoOUTdr
        '
        Me.ctlALG1_PGtoOUTdr.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ctlALG1_PGtoOUTdr.Location = New System.Drawing.Point(229, 46)
        Me.ctlALG1_PGtoOUTdr.Name = "ctlALG1_PGtoOUTdr"
        Me.ctlALG1_PGtoOUTdr.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG1_PGtoOUTdr.TabIndex = 5
        Me.ctlALG1_PGtoOUTdr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblALG1_PG_RUB
        '
        Me.lblALG1_PG_RUB.AutoSize = True
        Me.lblALG1_PG_RUB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_PG_RUB.Location = New System.Drawing.Point(408, 49)
        Me.lblALG1_PG_RUB.Name = "lblALG1_PG_RUB"
        Me.lblALG1_PG_RUB.Size = New System.Drawing.Size(29, 13)
        Me.lblALG1_PG_RUB.TabIndex = 86
        Me.lblALG1_PG_RUB.Text = "руб."
        '
        'lblALG1_PGtoOUTdr
        '
        Me.lblALG1_PGtoOUTdr.AutoSize = True
        Me.lblALG1_PGtoOUTdr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_PGtoOUTdr.Location = New System.Drawing.Point(279, 49)
        Me.lblALG1_PGtoOUTdr.Name = "lblALG1_PGtoOUTdr"
        Me.lblALG1_PGtoOUTdr.Size = New System.Drawing.Size(40, 13)
        Me.lblALG1_PGtoOUTdr.TabIndex = 85
        Me.lblALG1_PGtoOUTdr.Text = "кап. ="
        '
        'lblALG1_PGtoOUTml
        '
        Me.lblALG1_PGtoOUTml.AutoSize = True
        Me.lblALG1_PGtoOUTml.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_PGtoOUTml.Location = New System.Drawing.Point(14, 49)
        Me.lblALG1_PGtoOUTml.Name = "lblALG1_PGtoOUTml"
        Me.lblALG1_PGtoOUTml.Size = New System.Drawing.Size(125, 13)
        Me.lblALG1_PGtoOUTml.TabIndex = 84
        Me.lblALG1_PGtoOUTml.Text = "Пропиленгликоля (PG):"
        '
        'lblALG1_BASEtoOUTml_suff
        '
        Me.lblALG1_BASEtoOUTml_suff.AutoSize = True
        Me.lblALG1_BASEtoOUTml_suff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_BASEtoOUTml_suff.Location = New System.Drawing.Point(189, 28)
        Me.lblALG1_BASEtoOUTml_suff.Name = "lblALG1_BASEtoOUTml_suff"
        Me.lblALG1_BASEtoOUTml_suff.Size = New System.Drawing.Size(34, 13)
        Me.lblALG1_BASEtoOUTml_suff.TabIndex = 83
        Me.lblALG1_BASEtoOUTml_suff.Text = "мл. ="
        '
        'ctlALG1_BASEtoOUTml
        '
        Me.ctlALG1_BASEtoOUTml.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlALG1_BASEtoOUTml.Location = New System.Drawing.Point(139, 25)
        Me.ctlALG1_BASEtoOUTml.Name = "ctlALG1_BASEtoOUTml"
        Me.ctlALG1_BASEtoOUTml.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG1_BASEtoOUTml.TabIndex = 1
        Me.ctlALG1_BASEtoOUTml.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG1_BASE_RUB
        '
        Me.ctlALG1_BASE_RUB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlALG1_BASE_RUB.Location = New System.Drawing.Point(325, 25)
        Me.ctlALG1_BASE_RUB.Name = "ctlALG1_BASE_RUB"
        Me.ctlALG1_BASE_RUB.Size = New System.Drawing.Size(78, 21)
        Me.ctlALG1_BASE_RUB.TabIndex = 3
        Me.ctlALG1_BASE_RUB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG1_BASEtoOUTdr
        '
        Me.ctlALG1_BASEtoOUTdr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlALG1_BASEtoOUTdr.Location = New System.Drawing.Point(229, 25)
        Me.ctlALG1_BASEtoOUTdr.Name = "ctlALG1_BASEtoOUTdr"
        Me.ctlALG1_BASEtoOUTdr.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG1_BASEtoOUTdr.TabIndex = 2
        Me.ctlALG1_BASEtoOUTdr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblALG1_BASE_RUB
        '
        Me.lblALG1_BASE_RUB.AutoSize = True
        Me.lblALG1_BASE_RUB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_BASE_RUB.Location = New System.Drawing.Point(408, 28)
        Me.lblALG1_BASE_RUB.Name = "lblALG1_BASE_RUB"
        Me.lblALG1_BASE_RUB.Size = New System.Drawing.Size(29, 13)
        Me.lblALG1_BASE_RUB.TabIndex = 79
        Me.lblALG1_BASE_RUB.Text = "руб."
        '
        'lblALG1_BASEtoOUTdr
        '
        Me.lblALG1_BASEtoOUTdr.AutoSize = True
        Me.lblALG1_BASEtoOUTdr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_BASEtoOUTdr.Location = New System.Drawing.Point(279, 28)
        Me.lblALG1_BASEtoOUTdr.Name = "lblALG1_BASEtoOUTdr"
        Me.lblALG1_BASEtoOUTdr.Size = New System.Drawing.Size(40, 13)
        Me.lblALG1_BASEtoOUTdr.TabIndex = 78
        Me.lblALG1_BASEtoOUTdr.Text = "кап. ="
        '
        'lblALG1_BASEtoOUTml
        '
        Me.lblALG1_BASEtoOUTml.AutoSize = True
        Me.lblALG1_BASEtoOUTml.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_BASEtoOUTml.Location = New System.Drawing.Point(14, 28)
        Me.lblALG1_BASEtoOUTml.Name = "lblALG1_BASEtoOUTml"
        Me.lblALG1_BASEtoOUTml.Size = New System.Drawing.Size(105, 13)
        Me.lblALG1_BASEtoOUTml.TabIndex = 77
        Me.lblALG1_BASEtoOUTml.Text = "Базовой жидкости:"
        '
        'ctlPageAdd2
        '
        Me.ctlPageAdd2.Controls.Add(Me.Label98)
        Me.ctlPageAdd2.Controls.Add(Me.lblALG2_TOTAL_ML_suff)
        Me.ctlPageAdd2.Controls.Add(Me.ctlALG2_TOTAL_ML)
        Me.ctlPageAdd2.Controls.Add(Me.ctlALG2_TOTAL_RUB)
        Me.ctlPageAdd2.Controls.Add(Me.ctlALG2_TOTAL_DR)
        Me.ctlPageAdd2.Controls.Add(Me.lblALG2_TOTAL_RUB)
        Me.ctlPageAdd2.Controls.Add(Me.lblALG2_TOTAL_DR)
        Me.ctlPageAdd2.Controls.Add(Me.lblALG2_TOTAL_ML)
        Me.ctlPageAdd2.Controls.Add(Me.lblALG2_ARtoOUTml_suff)
        Me.ctlPageAdd2.Controls.Add(Me.ctlALG2_ARtoOUTml)
        Me.ctlPageAdd2.Controls.Add(Me.ctlALG2_AR_RUB)
        Me.ctlPageAdd2.Controls.Add(Me.ctlALG2_ARtoOUTdr)
        Me.ctlPageAdd2.Controls.Add(Me.lblALG2_AR_RUB)
        Me.ctlPageAdd2.Controls.Add(Me.lblALG2_ARtoOUTdr)
        Me.ctlPageAdd2.Controls.Add(Me.lblALG2_ARtoOUTml)
        Me.ctlPageAdd2.Controls.Add(Me.lblALG2_BASE2toOUTml_suff)
        Me.ctlPageAdd2.Controls.Add(Me.ctlALG2_BASE2toOUTml)
        Me.ctlPageAdd2.Controls.Add(Me.ctlALG2_BASE2_RUB)
        Me.ctlPageAdd2.Controls.Add(Me.ctlALG2_BASE2toOUTdr)
        Me.ctlPageAdd2.Controls.Add(Me.lblALG2_BASE2_RUB)
        Me.ctlPageAdd2.Controls.Add(Me.lblALG2_BASE2toOUTdr)
        Me.ctlPageAdd2.Controls.Add(Me.lblALG2_BASE2toOUTml)
        Me.ctlPageAdd2.Controls.Add(Me.lblALG2_BASE1toOUTml_suff)
        Me.ctlPageAdd2.Controls.Add(Me.ctlALG2_BASE1toOUTml)
        Me.ctlPageAdd2.Controls.Add(Me.ctlALG2_BASE1_RUB)
        Me.ctlPageAdd2.Controls.Add(Me.ctlALG2_BASE1toOUTdr)
        Me.ctlPageAdd2.Controls.Add(Me.lblALG2_BASE1_RUB)
        Me.ctlPageAdd2.Controls.Add(Me.lblALG2_BASE1toOUTdr)
        Me.ctlPageAdd2.Controls.Add(Me.lblALG2_BASE1toOUTml)
        Me.ctlPageAdd2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ctlPageAdd2.Location = New System.Drawing.Point(555, 217)
        Me.ctlPageAdd2.Name = "ctlPageAdd2"
        Me.ctlPageAdd2.Size = New System.Drawing.Size(458, 171)
        Me.ctlPageAdd2.TabIndex = 8
        Me.ctlPageAdd2.TabStop = False
        Me.ctlPageAdd2.Text = "Необходимо добавить:"
        '
        'Label98
        '
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label98.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label98.Location = New System.Drawing.Point(15, 113)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(409, 1)
        Me.Label98.TabIndex = 134
        '
        'lblALG2_TOTAL_ML_suff
        '
        Me.lblALG2_TOTAL_ML_suff.AutoSize = True
        Me.lblALG2_TOTAL_ML_suff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG2_TOTAL_ML_suff.Location = New System.Drawing.Point(187, 123)
        Me.lblALG2_TOTAL_ML_suff.Name = "lblALG2_TOTAL_ML_suff"
        Me.lblALG2_TOTAL_ML_suff.Size = New System.Drawing.Size(34, 13)
        Me.lblALG2_TOTAL_ML_suff.TabIndex = 133
        Me.lblALG2_TOTAL_ML_suff.Text = "мл. ="
        '
        'ctlALG2_TOTAL_ML
        '
        Me.ctlALG2_TOTAL_ML.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ctlALG2_TOTAL_ML.Location = New System.Drawing.Point(137, 120)
        Me.ctlALG2_TOTAL_ML.Name = "ctlALG2_TOTAL_ML"
        Me.ctlALG2_TOTAL_ML.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG2_TOTAL_ML.TabIndex = 10
        Me.ctlALG2_TOTAL_ML.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG2_TOTAL_RUB
        '
        Me.ctlALG2_TOTAL_RUB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ctlALG2_TOTAL_RUB.Location = New System.Drawing.Point(323, 120)
        Me.ctlALG2_TOTAL_RUB.Name = "ctlALG2_TOTAL_RUB"
        Me.ctlALG2_TOTAL_RUB.Size = New System.Drawing.Size(78, 21)
        Me.ctlALG2_TOTAL_RUB.TabIndex = 12
        Me.ctlALG2_TOTAL_RUB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG2_TOTAL_DR
        '
        Me.ctlALG2_TOTAL_DR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ctlALG2_TOTAL_DR.Location = New System.Drawing.Point(227, 120)
        Me.ctlALG2_TOTAL_DR.Name = "ctlALG2_TOTAL_DR"
        Me.ctlALG2_TOTAL_DR.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG2_TOTAL_DR.TabIndex = 11
        Me.ctlALG2_TOTAL_DR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblALG2_TOTAL_RUB
        '
        Me.lblALG2_TOTAL_RUB.AutoSize = True
        Me.lblALG2_TOTAL_RUB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG2_TOTAL_RUB.Location = New System.Drawing.Point(406, 123)
        Me.lblALG2_TOTAL_RUB.Name = "lblALG2_TOTAL_RUB"
        Me.lblALG2_TOTAL_RUB.Size = New System.Drawing.Size(29, 13)
        Me.lblALG2_TOTAL_RUB.TabIndex = 129
        Me.lblALG2_TOTAL_RUB.Text = "руб."
        '
        'lblALG2_TOTAL_DR
        '
        Me.lblALG2_TOTAL_DR.AutoSize = True
        Me.lblALG2_TOTAL_DR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG2_TOTAL_DR.Location = New System.Drawing.Point(277, 123)
        Me.lblALG2_TOTAL_DR.Name = "lblALG2_TOTAL_DR"
        Me.lblALG2_TOTAL_DR.Size = New System.Drawing.Size(40, 13)
        Me.lblALG2_TOTAL_DR.TabIndex = 128
        Me.lblALG2_TOTAL_DR.Text = "кап. ="
        '
        'lblALG2_TOTAL_ML
        '
        Me.lblALG2_TOTAL_ML.AutoSize = True
        Me.lblALG2_TOTAL_ML.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG2_TOTAL_ML.Location = New System.Drawing.Point(12, 123)
        Me.lblALG2_TOTAL_ML.Name = "lblALG2_TOTAL_ML"
        Me.lblALG2_TOTAL_ML.Size = New System.Drawing.Size(46, 13)
        Me.lblALG2_TOTAL_ML.TabIndex = 127
        Me.lblALG2_TOTAL_ML.Text = "ИТОГО:"
        '
        'lblALG2_ARtoOUTml_suff
        '
        Me.lblALG2_ARtoOUTml_suff.AutoSize = True
        Me.lblALG2_ARtoOUTml_suff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG2_ARtoOUTml_suff.Location = New System.Drawing.Point(187, 91)
        Me.lblALG2_ARtoOUTml_suff.Name = "lblALG2_ARtoOUTml_suff"
        Me.lblALG2_ARtoOUTml_suff.Size = New System.Drawing.Size(34, 13)
        Me.lblALG2_ARtoOUTml_suff.TabIndex = 126
        Me.lblALG2_ARtoOUTml_suff.Text = "мл. ="
        '
        'ctlALG2_ARtoOUTml
        '
        Me.ctlALG2_ARtoOUTml.BackColor = System.Drawing.Color.Cyan
        Me.ctlALG2_ARtoOUTml.Location = New System.Drawing.Point(137, 88)
        Me.ctlALG2_ARtoOUTml.Name = "ctlALG2_ARtoOUTml"
        Me.ctlALG2_ARtoOUTml.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG2_ARtoOUTml.TabIndex = 7
        Me.ctlALG2_ARtoOUTml.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG2_AR_RUB
        '
        Me.ctlALG2_AR_RUB.BackColor = System.Drawing.Color.Cyan
        Me.ctlALG2_AR_RUB.Location = New System.Drawing.Point(323, 88)
        Me.ctlALG2_AR_RUB.Name = "ctlALG2_AR_RUB"
        Me.ctlALG2_AR_RUB.Size = New System.Drawing.Size(78, 21)
        Me.ctlALG2_AR_RUB.TabIndex = 9
        Me.ctlALG2_AR_RUB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG2_ARtoOUTdr
        '
        Me.ctlALG2_ARtoOUTdr.BackColor = System.Drawing.Color.Cyan
        Me.ctlALG2_ARtoOUTdr.Location = New System.Drawing.Point(227, 88)
        Me.ctlALG2_ARtoOUTdr.Name = "ctlALG2_ARtoOUTdr"
        Me.ctlALG2_ARtoOUTdr.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG2_ARtoOUTdr.TabIndex = 8
        Me.ctlALG2_ARtoOUTdr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblALG2_AR_RUB
        '
        Me.lblALG2_AR_RUB.AutoSize = True
        Me.lblALG2_AR_RUB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG2_AR_RUB.Location = New System.Drawing.Point(406, 91)
        Me.lblALG2_AR_RUB.Name = "lblALG2_AR_RUB"
        Me.lblALG2_AR_RUB.Size = New System.Drawing.Size(29, 13)
        Me.lblALG2_AR_RUB.TabIndex = 122
        Me.lblALG2_AR_RUB.Text = "руб."
        '
        'lblALG2_ARtoOUTdr
        '
        Me.lblALG2_ARtoOUTdr.AutoSize = True
        Me.lblALG2_ARtoOUTdr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG2_ARtoOUTdr.Location = New System.Drawing.Point(277, 91)
        Me.lblALG2_ARtoOUTdr.Name = "lblALG2_ARtoOUTdr"
        Me.lblALG2_ARtoOUTdr.Size = New System.Drawing.Size(40, 13)
        Me.lblALG2_ARtoOUTdr.TabIndex = 121
        Me.lblALG2_ARtoOUTdr.Text = "кап. ="
        '
        'lblALG2_ARtoOUTml
        '
        Me.lblALG2_ARtoOUTml.AutoSize = True
        Me.lblALG2_ARtoOUTml.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG2_ARtoOUTml.Location = New System.Drawing.Point(12, 91)
        Me.lblALG2_ARtoOUTml.Name = "lblALG2_ARtoOUTml"
        Me.lblALG2_ARtoOUTml.Size = New System.Drawing.Size(95, 13)
        Me.lblALG2_ARtoOUTml.TabIndex = 120
        Me.lblALG2_ARtoOUTml.Text = "Ароматизаторов:"
        '
        'lblALG2_BASE2toOUTml_suff
        '
        Me.lblALG2_BASE2toOUTml_suff.AutoSize = True
        Me.lblALG2_BASE2toOUTml_suff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG2_BASE2toOUTml_suff.Location = New System.Drawing.Point(187, 70)
        Me.lblALG2_BASE2toOUTml_suff.Name = "lblALG2_BASE2toOUTml_suff"
        Me.lblALG2_BASE2toOUTml_suff.Size = New System.Drawing.Size(34, 13)
        Me.lblALG2_BASE2toOUTml_suff.TabIndex = 119
        Me.lblALG2_BASE2toOUTml_suff.Text = "мл. ="
        '
        'ctlALG2_BASE2toOUTml
        '
        Me.ctlALG2_BASE2toOUTml.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlALG2_BASE2toOUTml.Location = New System.Drawing.Point(137, 67)
        Me.ctlALG2_BASE2toOUTml.Name = "ctlALG2_BASE2toOUTml"
        Me.ctlALG2_BASE2toOUTml.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG2_BASE2toOUTml.TabIndex = 4
        Me.ctlALG2_BASE2toOUTml.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG2_BASE2_RUB
        '
        Me.ctlALG2_BASE2_RUB.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlALG2_BASE2_RUB.Location = New System.Drawing.Point(323, 67)
        Me.ctlALG2_BASE2_RUB.Name = "ctlALG2_BASE2_RUB"
        Me.ctlALG2_BASE2_RUB.Size = New System.Drawing.Size(78, 21)
        Me.ctlALG2_BASE2_RUB.TabIndex = 6
        Me.ctlALG2_BASE2_RUB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG2_BASE2toOUTdr
        '
        Me.ctlALG2_BASE2toOUTdr.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlALG2_BASE2toOUTdr.Location = New System.Drawing.Point(227, 67)
        Me.ctlALG2_BASE2toOUTdr.Name = "ctlALG2_BASE2toOUTdr"
        Me.ctlALG2_BASE2toOUTdr.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG2_BASE2toOUTdr.TabIndex = 5
        Me.ctlALG2_BASE2toOUTdr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblALG2_BASE2_RUB
        '
        Me.lblALG2_BASE2_RUB.AutoSize = True
        Me.lblALG2_BASE2_RUB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG2_BASE2_RUB.Location = New System.Drawing.Point(406, 70)
        Me.lblALG2_BASE2_RUB.Name = "lblALG2_BASE2_RUB"
        Me.lblALG2_BASE2_RUB.Size = New System.Drawing.Size(29, 13)
        Me.lblALG2_BASE2_RUB.TabIndex = 115
        Me.lblALG2_BASE2_RUB.Text = "руб."
        '
        'lblALG2_BASE2toOUTdr
        '
        Me.lblALG2_BASE2toOUTdr.AutoSize = True
        Me.lblALG2_BASE2toOUTdr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG2_BASE2toOUTdr.Location = New System.Drawing.Point(277, 70)
        Me.lblALG2_BASE2toOUTdr.Name = "lblALG2_BASE2toOUTdr"
        Me.lblALG2_BASE2toOUTdr.Size = New System.Drawing.Size(40, 13)
        Me.lblALG2_BASE2toOUTdr.TabIndex = 114
        Me.lblALG2_BASE2toOUTdr.Text = "кап. ="
        '
        'lblALG2_BASE2toOUTml
        '
        Me.lblALG2_BASE2toOUTml.AutoSize = True
        Me.lblALG2_BASE2toOUTml.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG2_BASE2toOUTml.Location = New System.Drawing.Point(12, 70)
        Me.lblALG2_BASE2toOUTml.Name = "lblALG2_BASE2toOUTml"
        Me.lblALG2_BASE2toOUTml.Size = New System.Drawing.Size(127, 13)
        Me.lblALG2_BASE2toOUTml.TabIndex = 113
        Me.lblALG2_BASE2toOUTml.Text = "Базовой жидкости №2:"
        '
        'lblALG2_BASE1toOUTml_suff
        '
        Me.lblALG2_BASE1toOUTml_suff.AutoSize = True
        Me.lblALG2_BASE1toOUTml_suff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG2_BASE1toOUTml_suff.Location = New System.Drawing.Point(187, 49)
        Me.lblALG2_BASE1toOUTml_suff.Name = "lblALG2_BASE1toOUTml_suff"
        Me.lblALG2_BASE1toOUTml_suff.Size = New System.Drawing.Size(34, 13)
        Me.lblALG2_BASE1toOUTml_suff.TabIndex = 112
        Me.lblALG2_BASE1toOUTml_suff.Text = "мл. ="
        '
        'ctlALG2_BASE1toOUTml
        '
        Me.ctlALG2_BASE1toOUTml.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlALG2_BASE1toOUTml.Location = New System.Drawing.Point(137, 46)
        Me.ctlALG2_BASE1toOUTml.Name = "ctlALG2_BASE1toOUTml"
        Me.ctlALG2_BASE1toOUTml.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG2_BASE1toOUTml.TabIndex = 1
        Me.ctlALG2_BASE1toOUTml.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG2_BASE1_RUB
        '
        Me.ctlALG2_BASE1_RUB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlALG2_BASE1_RUB.Location = New System.Drawing.Point(323, 46)
        Me.ctlALG2_BASE1_RUB.Name = "ctlALG2_BASE1_RUB"
        Me.ctlALG2_BASE1_RUB.Size = New System.Drawing.Size(78, 21)
        Me.ctlALG2_BASE1_RUB.TabIndex = 3
        Me.ctlALG2_BASE1_RUB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG2_BASE1toOUTdr
        '
        Me.ctlALG2_BASE1toOUTdr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlALG2_BASE1toOUTdr.Location = New System.Drawing.Point(227, 46)
        Me.ctlALG2_BASE1toOUTdr.Name = "ctlALG2_BASE1toOUTdr"
        Me.ctlALG2_BASE1toOUTdr.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG2_BASE1toOUTdr.TabIndex = 2
        Me.ctlALG2_BASE1toOUTdr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblALG2_BASE1_RUB
        '
        Me.lblALG2_BASE1_RUB.AutoSize = True
        Me.lblALG2_BASE1_RUB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG2_BASE1_RUB.Location = New System.Drawing.Point(406, 49)
        Me.lblALG2_BASE1_RUB.Name = "lblALG2_BASE1_RUB"
        Me.lblALG2_BASE1_RUB.Size = New System.Drawing.Size(29, 13)
        Me.lblALG2_BASE1_RUB.TabIndex = 108
        Me.lblALG2_BASE1_RUB.Text = "руб."
        '
        'lblALG2_BASE1toOUTdr
        '
        Me.lblALG2_BASE1toOUTdr.AutoSize = True
        Me.lblALG2_BASE1toOUTdr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG2_BASE1toOUTdr.Location = New System.Drawing.Point(277, 49)
        Me.lblALG2_BASE1toOUTdr.Name = "lblALG2_BASE1toOUTdr"
        Me.lblALG2_BASE1toOUTdr.Size = New System.Drawing.Size(40, 13)
        Me.lblALG2_BASE1toOUTdr.TabIndex = 107
        Me.lblALG2_BASE1toOUTdr.Text = "кап. ="
        '
        'lblALG2_BASE1toOUTml
        '
        Me.lblALG2_BASE1toOUTml.AutoSize = True
        Me.lblALG2_BASE1toOUTml.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG2_BASE1toOUTml.Location = New System.Drawing.Point(12, 49)
        Me.lblALG2_BASE1toOUTml.Name = "lblALG2_BASE1toOUTml"
        Me.lblALG2_BASE1toOUTml.Size = New System.Drawing.Size(127, 13)
        Me.lblALG2_BASE1toOUTml.TabIndex = 106
        Me.lblALG2_BASE1toOUTml.Text = "Базовой жидкости №1:"
        '
        'ctlResult
        '
        Me.ctlResult.Controls.Add(Me.ctlARinOUT)
        Me.ctlResult.Controls.Add(Me.lblARinOUT_suff)
        Me.ctlResult.Controls.Add(Me.lblARinOUT)
        Me.ctlResult.Controls.Add(Me.ctlADinOUT)
        Me.ctlResult.Controls.Add(Me.lblADinOUT_suff)
        Me.ctlResult.Controls.Add(Me.lblADinOUT)
        Me.ctlResult.Controls.Add(Me.ctlVGinOUT)
        Me.ctlResult.Controls.Add(Me.lblVGinOUT_suff)
        Me.ctlResult.Controls.Add(Me.lblVGinOUT)
        Me.ctlResult.Controls.Add(Me.ctlPGinOUT)
        Me.ctlResult.Controls.Add(Me.lblPGinOUT_suff)
        Me.ctlResult.Controls.Add(Me.lblPGinOUT)
        Me.ctlResult.Controls.Add(Me.ctlNICinOUT)
        Me.ctlResult.Controls.Add(Me.lblNICinOUT_suff)
        Me.ctlResult.Controls.Add(Me.lblNICinOUT)
        Me.ctlResult.Controls.Add(Me.ctlVOLinOUT)
        Me.ctlResult.Controls.Add(Me.lblVOLinOUT_suff)
        Me.ctlResult.Controls.Add(Me.lblVOLinOUT)
        Me.ctlResult.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ctlResult.Location = New System.Drawing.Point(555, 394)
        Me.ctlResult.Name = "ctlResult"
        Me.ctlResult.Size = New System.Drawing.Size(458, 154)
        Me.ctlResult.TabIndex = 9
        Me.ctlResult.TabStop = False
        Me.ctlResult.Text = "В результате:"
        '
        'ctlARinOUT
        '
        Me.ctlARinOUT.BackColor = System.Drawing.Color.Cyan
        Me.ctlARinOUT.Location = New System.Drawing.Point(325, 127)
        Me.ctlARinOUT.Name = "ctlARinOUT"
        Me.ctlARinOUT.Size = New System.Drawing.Size(78, 21)
        Me.ctlARinOUT.TabIndex = 44
        Me.ctlARinOUT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblARinOUT_suff
        '
        Me.lblARinOUT_suff.AutoSize = True
        Me.lblARinOUT_suff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblARinOUT_suff.Location = New System.Drawing.Point(408, 130)
        Me.lblARinOUT_suff.Name = "lblARinOUT_suff"
        Me.lblARinOUT_suff.Size = New System.Drawing.Size(18, 13)
        Me.lblARinOUT_suff.TabIndex = 116
        Me.lblARinOUT_suff.Text = "%"
        '
        'lblARinOUT
        '
        Me.lblARinOUT.AutoSize = True
        Me.lblARinOUT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblARinOUT.Location = New System.Drawing.Point(14, 130)
        Me.lblARinOUT.Name = "lblARinOUT"
        Me.lblARinOUT.Size = New System.Drawing.Size(140, 13)
        Me.lblARinOUT.TabIndex = 115
        Me.lblARinOUT.Text = "Процент ароматизаторов:"
        '
        'ctlADinOUT
        '
        Me.ctlADinOUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlADinOUT.Location = New System.Drawing.Point(325, 106)
        Me.ctlADinOUT.Name = "ctlADinOUT"
        Me.ctlADinOUT.Size = New System.Drawing.Size(78, 21)
        Me.ctlADinOUT.TabIndex = 43
        Me.ctlADinOUT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblADinOUT_suff
        '
        Me.lblADinOUT_suff.AutoSize = True
        Me.lblADinOUT_suff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblADinOUT_suff.Location = New System.Drawing.Point(409, 109)
        Me.lblADinOUT_suff.Name = "lblADinOUT_suff"
        Me.lblADinOUT_suff.Size = New System.Drawing.Size(18, 13)
        Me.lblADinOUT_suff.TabIndex = 113
        Me.lblADinOUT_suff.Text = "%"
        '
        'lblADinOUT
        '
        Me.lblADinOUT.AutoSize = True
        Me.lblADinOUT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblADinOUT.Location = New System.Drawing.Point(14, 109)
        Me.lblADinOUT.Name = "lblADinOUT"
        Me.lblADinOUT.Size = New System.Drawing.Size(208, 13)
        Me.lblADinOUT.TabIndex = 112
        Me.lblADinOUT.Text = "Процент дистиллированной воды (AD):"
        '
        'ctlVGinOUT
        '
        Me.ctlVGinOUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ctlVGinOUT.Location = New System.Drawing.Point(325, 85)
        Me.ctlVGinOUT.Name = "ctlVGinOUT"
        Me.ctlVGinOUT.Size = New System.Drawing.Size(78, 21)
        Me.ctlVGinOUT.TabIndex = 42
        Me.ctlVGinOUT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVGinOUT_suff
        '
        Me.lblVGinOUT_suff.AutoSize = True
        Me.lblVGinOUT_suff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblVGinOUT_suff.Location = New System.Drawing.Point(408, 88)
        Me.lblVGinOUT_suff.Name = "lblVGinOUT_suff"
        Me.lblVGinOUT_suff.Size = New System.Drawing.Size(18, 13)
        Me.lblVGinOUT_suff.TabIndex = 110
        Me.lblVGinOUT_suff.Text = "%"
        '
        'lblVGinOUT
        '
        Me.lblVGinOUT.AutoSize = True
        Me.lblVGinOUT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblVGinOUT.Location = New System.Drawing.Point(14, 88)
        Me.lblVGinOUT.Name = "lblVGinOUT"
        Me.lblVGinOUT.Size = New System.Drawing.Size(187, 13)
        Me.lblVGinOUT.TabIndex = 109
        Me.lblVGinOUT.Text = "Процент пищевого глицерина (VG):"
        '
        'ctlPGinOUT
        '
        Me.ctlPGinOUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ctlPGinOUT.Location = New System.Drawing.Point(325, 64)
        Me.ctlPGinOUT.Name = "ctlPGinOUT"
        Me.ctlPGinOUT.Size = New System.Drawing.Size(78, 21)
        Me.ctlPGinOUT.TabIndex = 41
        Me.ctlPGinOUT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblPGinOUT_suff
        '
        Me.lblPGinOUT_suff.AutoSize = True
        Me.lblPGinOUT_suff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblPGinOUT_suff.Location = New System.Drawing.Point(408, 67)
        Me.lblPGinOUT_suff.Name = "lblPGinOUT_suff"
        Me.lblPGinOUT_suff.Size = New System.Drawing.Size(18, 13)
        Me.lblPGinOUT_suff.TabIndex = 107
        Me.lblPGinOUT_suff.Text = "%"
        '
        'lblPGinOUT
        '
        Me.lblPGinOUT.AutoSize = True
        Me.lblPGinOUT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblPGinOUT.Location = New System.Drawing.Point(14, 67)
        Me.lblPGinOUT.Name = "lblPGinOUT"
        Me.lblPGinOUT.Size = New System.Drawing.Size(170, 13)
        Me.lblPGinOUT.TabIndex = 106
        Me.lblPGinOUT.Text = "Процент пропиленгликоля (PG):"
        '
        'ctlNICinOUT
        '
        Me.ctlNICinOUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlNICinOUT.Location = New System.Drawing.Point(325, 43)
        Me.ctlNICinOUT.Name = "ctlNICinOUT"
        Me.ctlNICinOUT.Size = New System.Drawing.Size(78, 21)
        Me.ctlNICinOUT.TabIndex = 40
        Me.ctlNICinOUT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblNICinOUT_suff
        '
        Me.lblNICinOUT_suff.AutoSize = True
        Me.lblNICinOUT_suff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNICinOUT_suff.Location = New System.Drawing.Point(408, 46)
        Me.lblNICinOUT_suff.Name = "lblNICinOUT_suff"
        Me.lblNICinOUT_suff.Size = New System.Drawing.Size(42, 13)
        Me.lblNICinOUT_suff.TabIndex = 104
        Me.lblNICinOUT_suff.Text = "мг./мл."
        '
        'lblNICinOUT
        '
        Me.lblNICinOUT.AutoSize = True
        Me.lblNICinOUT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblNICinOUT.Location = New System.Drawing.Point(14, 46)
        Me.lblNICinOUT.Name = "lblNICinOUT"
        Me.lblNICinOUT.Size = New System.Drawing.Size(183, 13)
        Me.lblNICinOUT.TabIndex = 103
        Me.lblNICinOUT.Text = "Содержание никотина на выходе:"
        '
        'ctlVOLinOUT
        '
        Me.ctlVOLinOUT.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ctlVOLinOUT.Location = New System.Drawing.Point(325, 22)
        Me.ctlVOLinOUT.Name = "ctlVOLinOUT"
        Me.ctlVOLinOUT.Size = New System.Drawing.Size(78, 21)
        Me.ctlVOLinOUT.TabIndex = 39
        Me.ctlVOLinOUT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVOLinOUT_suff
        '
        Me.lblVOLinOUT_suff.AutoSize = True
        Me.lblVOLinOUT_suff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblVOLinOUT_suff.Location = New System.Drawing.Point(408, 25)
        Me.lblVOLinOUT_suff.Name = "lblVOLinOUT_suff"
        Me.lblVOLinOUT_suff.Size = New System.Drawing.Size(23, 13)
        Me.lblVOLinOUT_suff.TabIndex = 101
        Me.lblVOLinOUT_suff.Text = "мл."
        '
        'lblVOLinOUT
        '
        Me.lblVOLinOUT.AutoSize = True
        Me.lblVOLinOUT.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblVOLinOUT.Location = New System.Drawing.Point(14, 25)
        Me.lblVOLinOUT.Name = "lblVOLinOUT"
        Me.lblVOLinOUT.Size = New System.Drawing.Size(154, 13)
        Me.lblVOLinOUT.TabIndex = 100
        Me.lblVOLinOUT.Text = "Объем жидкости на выходе:"
        '
        'ctlLOGO
        '
        Me.ctlLOGO.Image = CType(resources.GetObject("ctlLOGO.Image"), System.Drawing.Image)
        Me.ctlLOGO.ImageLocation = ""
        Me.ctlLOGO.Location = New System.Drawing.Point(422, 12)
        Me.ctlLOGO.Name = "ctlLOGO"
        Me.ctlLOGO.Size = New System.Drawing.Size(591, 130)
        Me.ctlLOGO.TabIndex = 136
        Me.ctlLOGO.TabStop = False
        '
        'ctlLink_ToThread
        '
        Me.ctlLink_ToThread.AutoSize = True
        Me.ctlLink_ToThread.Location = New System.Drawing.Point(559, 146)
        Me.ctlLink_ToThread.Name = "ctlLink_ToThread"
        Me.ctlLink_ToThread.Size = New System.Drawing.Size(144, 13)
        Me.ctlLink_ToThread.TabIndex = 138
        Me.ctlLink_ToThread.TabStop = True
        Me.ctlLink_ToThread.Text = "garviRio на forum.zensazo.ru"
        '
        'Label238
        '
        Me.Label238.AutoSize = True
        Me.Label238.Location = New System.Drawing.Point(729, 146)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(57, 13)
        Me.Label238.TabIndex = 140
        Me.Label238.Text = "Special for"
        '
        'ctlLink_eCig
        '
        Me.ctlLink_eCig.AutoSize = True
        Me.ctlLink_eCig.Location = New System.Drawing.Point(786, 146)
        Me.ctlLink_eCig.Name = "ctlLink_eCig"
        Me.ctlLink_eCig.Size = New System.Drawing.Size(70, 13)
        Me.ctlLink_eCig.TabIndex = 141
        Me.ctlLink_eCig.TabStop = True
        Me.ctlLink_eCig.Text = "zensazo.ru"
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Location = New System.Drawing.Point(871, 146)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(16, 13)
        Me.Label239.TabIndex = 142
        Me.Label239.Text = "©"
        '
        'ctlLink_Zensazo
        '
        Me.ctlLink_Zensazo.AutoSize = True
        Me.ctlLink_Zensazo.Location = New System.Drawing.Point(887, 146)
        Me.ctlLink_Zensazo.Name = "ctlLink_Zensazo"
        Me.ctlLink_Zensazo.Size = New System.Drawing.Size(58, 13)
        Me.ctlLink_Zensazo.TabIndex = 143
        Me.ctlLink_Zensazo.TabStop = True
        Me.ctlLink_Zensazo.Text = "zensazo"
        '
        'Label240
        '
        Me.Label240.AutoSize = True
        Me.Label240.Location = New System.Drawing.Point(945, 146)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(58, 13)
        Me.Label240.TabIndex = 144
        Me.Label240.Text = "2010-2012"
        '
        'ctlLanguage
        '
        Me.ctlLanguage.BackColor = System.Drawing.Color.White
        Me.ctlLanguage.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ctlLanguage.FormattingEnabled = True
        Me.ctlLanguage.Items.AddRange(New Object() {"Русский", "English"})
        Me.ctlLanguage.Location = New System.Drawing.Point(658, 163)
        Me.ctlLanguage.Name = "ctlLanguage"
        Me.ctlLanguage.Size = New System.Drawing.Size(141, 21)
        Me.ctlLanguage.TabIndex = 145
        '
        'lblLanguage
        '
        Me.lblLanguage.AutoSize = True
        Me.lblLanguage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblLanguage.Location = New System.Drawing.Point(552, 166)
        Me.lblLanguage.Name = "lblLanguage"
    End Sub

End Class
