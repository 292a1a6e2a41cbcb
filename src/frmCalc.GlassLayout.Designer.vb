Partial Class frmCalc
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeGlassLayout()
        Me.Label149.Size = New System.Drawing.Size(10, 2)
        Me.Label149.TabIndex = 44
        '
        'Label150
        '
        Me.Label150.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label150.Location = New System.Drawing.Point(539, 394)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(10, 2)
        Me.Label150.TabIndex = 43
        '
        'Label151
        '
        Me.Label151.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label151.Location = New System.Drawing.Point(539, 390)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(10, 2)
        Me.Label151.TabIndex = 42
        '
        'Label152
        '
        Me.Label152.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label152.Location = New System.Drawing.Point(529, 386)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(20, 2)
        Me.Label152.TabIndex = 41
        '
        'Label153
        '
        Me.Label153.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label153.Location = New System.Drawing.Point(539, 422)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(10, 2)
        Me.Label153.TabIndex = 40
        '
        'Label154
        '
        Me.Label154.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label154.Location = New System.Drawing.Point(539, 418)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(10, 2)
        Me.Label154.TabIndex = 39
        '
        'Label155
        '
        Me.Label155.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label155.Location = New System.Drawing.Point(539, 414)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(10, 2)
        Me.Label155.TabIndex = 38
        '
        'Label156
        '
        Me.Label156.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label156.Location = New System.Drawing.Point(539, 410)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(10, 2)
        Me.Label156.TabIndex = 37
        '
        'Label157
        '
        Me.Label157.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label157.Location = New System.Drawing.Point(534, 406)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(15, 2)
        Me.Label157.TabIndex = 36
        '
        'Label158
        '
        Me.Label158.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label158.Location = New System.Drawing.Point(539, 442)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(10, 2)
        Me.Label158.TabIndex = 35
        '
        'Label159
        '
        Me.Label159.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label159.Location = New System.Drawing.Point(539, 438)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(10, 2)
        Me.Label159.TabIndex = 34
        '
        'Label160
        '
        Me.Label160.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label160.Location = New System.Drawing.Point(539, 434)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(10, 2)
        Me.Label160.TabIndex = 33
        '
        'Label161
        '
        Me.Label161.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label161.Location = New System.Drawing.Point(539, 430)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(10, 2)
        Me.Label161.TabIndex = 32
        '
        'Label162
        '
        Me.Label162.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label162.Location = New System.Drawing.Point(529, 426)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(20, 2)
        Me.Label162.TabIndex = 31
        '
        'Label163
        '
        Me.Label163.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label163.Location = New System.Drawing.Point(539, 462)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(10, 2)
        Me.Label163.TabIndex = 30
        '
        'Label164
        '
        Me.Label164.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label164.Location = New System.Drawing.Point(539, 458)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(10, 2)
        Me.Label164.TabIndex = 29
        '
        'Label165
        '
        Me.Label165.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label165.Location = New System.Drawing.Point(539, 454)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(10, 2)
        Me.Label165.TabIndex = 28
        '
        'Label166
        '
        Me.Label166.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label166.Location = New System.Drawing.Point(539, 450)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(10, 2)
        Me.Label166.TabIndex = 27
        '
        'Label167
        '
        Me.Label167.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label167.Location = New System.Drawing.Point(534, 446)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(15, 2)
        Me.Label167.TabIndex = 26
        '
        'Label168
        '
        Me.Label168.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label168.Location = New System.Drawing.Point(539, 362)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(10, 2)
        Me.Label168.TabIndex = 55
        '
        'Label169
        '
        Me.Label169.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label169.Location = New System.Drawing.Point(539, 358)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(10, 2)
        Me.Label169.TabIndex = 54
        '
        'Label170
        '
        Me.Label170.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label170.Location = New System.Drawing.Point(539, 354)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(10, 2)
        Me.Label170.TabIndex = 53
        '
        'Label171
        '
        Me.Label171.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label171.Location = New System.Drawing.Point(539, 350)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(10, 2)
        Me.Label171.TabIndex = 52
        '
        'Label172
        '
        Me.Label172.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label172.Location = New System.Drawing.Point(529, 346)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(20, 2)
        Me.Label172.TabIndex = 51
        '
        'Label173
        '
        Me.Label173.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label173.Location = New System.Drawing.Point(539, 382)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(10, 2)
        Me.Label173.TabIndex = 50
        '
        'Label174
        '
        Me.Label174.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label174.Location = New System.Drawing.Point(539, 378)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(10, 2)
        Me.Label174.TabIndex = 49
        '
        'Label175
        '
        Me.Label175.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label175.Location = New System.Drawing.Point(539, 374)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(10, 2)
        Me.Label175.TabIndex = 48
        '
        'Label176
        '
        Me.Label176.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label176.Location = New System.Drawing.Point(539, 370)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(10, 2)
        Me.Label176.TabIndex = 47
        '
        'Label177
        '
        Me.Label177.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label177.Location = New System.Drawing.Point(534, 366)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(15, 2)
        Me.Label177.TabIndex = 46
        '
        'Label178
        '
        Me.Label178.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label178.Location = New System.Drawing.Point(539, 161)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(10, 2)
        Me.Label178.TabIndex = 105
        '
        'Label179
        '
        Me.Label179.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label179.Location = New System.Drawing.Point(539, 157)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(10, 2)
        Me.Label179.TabIndex = 104
        '
        'Label180
        '
        Me.Label180.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label180.Location = New System.Drawing.Point(539, 153)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(10, 2)
        Me.Label180.TabIndex = 103
        '
        'Label181
        '
        Me.Label181.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label181.Location = New System.Drawing.Point(539, 149)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(10, 2)
        Me.Label181.TabIndex = 102
        '
        'Label182
        '
        Me.Label182.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label182.Location = New System.Drawing.Point(529, 145)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(20, 2)
        Me.Label182.TabIndex = 101
        '
        'Label183
        '
        Me.Label183.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label183.Location = New System.Drawing.Point(539, 181)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(10, 2)
        Me.Label183.TabIndex = 100
        '
        'Label184
        '
        Me.Label184.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label184.Location = New System.Drawing.Point(539, 177)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(10, 2)
        Me.Label184.TabIndex = 99
        '
        'Label185
        '
        Me.Label185.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label185.Location = New System.Drawing.Point(539, 173)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(10, 2)
        Me.Label185.TabIndex = 98
        '
        'Label186
        '
        Me.Label186.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label186.Location = New System.Drawing.Point(539, 169)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(10, 2)
        Me.Label186.TabIndex = 97
        '
        'Label187
        '
        Me.Label187.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label187.Location = New System.Drawing.Point(534, 165)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(15, 2)
        Me.Label187.TabIndex = 96
        '
        'Label188
        '
        Me.Label188.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label188.Location = New System.Drawing.Point(539, 201)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(10, 2)
        Me.Label188.TabIndex = 95
        '
        'Label189
        '
        Me.Label189.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label189.Location = New System.Drawing.Point(539, 197)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(10, 2)
        Me.Label189.TabIndex = 94
        '
        'Label190
        '
        Me.Label190.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label190.Location = New System.Drawing.Point(539, 193)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(10, 2)
        Me.Label190.TabIndex = 93
        '
        'Label191
        '
        Me.Label191.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label191.Location = New System.Drawing.Point(539, 189)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(10, 2)
        Me.Label191.TabIndex = 92
        '
        'Label192
        '
        Me.Label192.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label192.Location = New System.Drawing.Point(529, 185)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(20, 2)
        Me.Label192.TabIndex = 91
        '
        'Label193
        '
        Me.Label193.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label193.Location = New System.Drawing.Point(539, 221)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(10, 2)
        Me.Label193.TabIndex = 90
        '
        'Label194
        '
        Me.Label194.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label194.Location = New System.Drawing.Point(539, 217)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(10, 2)
        Me.Label194.TabIndex = 89
        '
        'Label195
        '
        Me.Label195.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label195.Location = New System.Drawing.Point(539, 213)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(10, 2)
        Me.Label195.TabIndex = 88
        '
        'Label196
        '
        Me.Label196.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label196.Location = New System.Drawing.Point(539, 209)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(10, 2)
        Me.Label196.TabIndex = 87
        '
        'Label197
        '
        Me.Label197.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label197.Location = New System.Drawing.Point(534, 205)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(15, 2)
        Me.Label197.TabIndex = 86
        '
        'Label198
        '
        Me.Label198.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label198.Location = New System.Drawing.Point(539, 241)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(10, 2)
        Me.Label198.TabIndex = 85
        '
        'Label199
        '
        Me.Label199.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label199.Location = New System.Drawing.Point(539, 237)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(10, 2)
        Me.Label199.TabIndex = 84
        '
        'Label200
        '
        Me.Label200.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label200.Location = New System.Drawing.Point(539, 233)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(10, 2)
        Me.Label200.TabIndex = 83
        '
        'Label201
        '
        Me.Label201.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label201.Location = New System.Drawing.Point(539, 229)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(10, 2)
        Me.Label201.TabIndex = 82
        '
        'Label202
        '
        Me.Label202.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label202.Location = New System.Drawing.Point(529, 225)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(20, 2)
        Me.Label202.TabIndex = 81
        '
        'Label203
        '
        Me.Label203.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label203.Location = New System.Drawing.Point(539, 261)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(10, 2)
        Me.Label203.TabIndex = 80
        '
        'Label204
        '
        Me.Label204.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label204.Location = New System.Drawing.Point(539, 257)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(10, 2)
        Me.Label204.TabIndex = 79
        '
        'Label205
        '
        Me.Label205.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label205.Location = New System.Drawing.Point(539, 253)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(10, 2)
        Me.Label205.TabIndex = 78
        '
        'Label206
        '
        Me.Label206.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label206.Location = New System.Drawing.Point(539, 249)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(10, 2)
        Me.Label206.TabIndex = 77
        '
        'Label207
        '
        Me.Label207.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label207.Location = New System.Drawing.Point(534, 245)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(15, 2)
        Me.Label207.TabIndex = 76
        '
        'Label208
        '
        Me.Label208.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label208.Location = New System.Drawing.Point(539, 281)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(10, 2)
        Me.Label208.TabIndex = 75
        '
        'Label209
        '
        Me.Label209.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label209.Location = New System.Drawing.Point(539, 277)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(10, 2)
        Me.Label209.TabIndex = 74
        '
        'Label210
        '
        Me.Label210.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label210.Location = New System.Drawing.Point(539, 273)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(10, 2)
        Me.Label210.TabIndex = 73
        '
        'Label211
        '
        Me.Label211.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label211.Location = New System.Drawing.Point(539, 269)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(10, 2)
        Me.Label211.TabIndex = 72
        '
        'Label212
        '
        Me.Label212.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label212.Location = New System.Drawing.Point(529, 265)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(20, 2)
        Me.Label212.TabIndex = 71
        '
        'Label213
        '
        Me.Label213.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label213.Location = New System.Drawing.Point(539, 301)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(10, 2)
        Me.Label213.TabIndex = 70
        '
        'Label214
        '
        Me.Label214.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label214.Location = New System.Drawing.Point(539, 297)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(10, 2)
        Me.Label214.TabIndex = 69
        '
        'Label215
        '
        Me.Label215.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label215.Location = New System.Drawing.Point(539, 293)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(10, 2)
        Me.Label215.TabIndex = 68
        '
        'Label216
        '
        Me.Label216.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label216.Location = New System.Drawing.Point(539, 289)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(10, 2)
        Me.Label216.TabIndex = 67
        '
        'Label217
        '
        Me.Label217.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label217.Location = New System.Drawing.Point(534, 285)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(15, 2)
        Me.Label217.TabIndex = 66
        '
        'Label218
        '
        Me.Label218.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label218.Location = New System.Drawing.Point(539, 321)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(10, 2)
        Me.Label218.TabIndex = 65
        '
        'Label219
        '
        Me.Label219.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label219.Location = New System.Drawing.Point(539, 317)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(10, 2)
        Me.Label219.TabIndex = 64
        '
        'Label220
        '
        Me.Label220.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label220.Location = New System.Drawing.Point(539, 313)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(10, 2)
        Me.Label220.TabIndex = 63
        '
        'Label221
        '
        Me.Label221.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label221.Location = New System.Drawing.Point(539, 309)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(10, 2)
        Me.Label221.TabIndex = 62
        '
        'Label222
        '
        Me.Label222.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label222.Location = New System.Drawing.Point(529, 305)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(20, 2)
        Me.Label222.TabIndex = 61
        '
        'Label223
        '
        Me.Label223.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label223.Location = New System.Drawing.Point(539, 341)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(10, 2)
        Me.Label223.TabIndex = 60
        '
        'Label224
        '
        Me.Label224.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label224.Location = New System.Drawing.Point(539, 337)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(10, 2)
        Me.Label224.TabIndex = 59
        '
        'Label225
        '
        Me.Label225.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label225.Location = New System.Drawing.Point(539, 333)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(10, 2)
        Me.Label225.TabIndex = 58
        '
        'Label226
        '
        Me.Label226.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label226.Location = New System.Drawing.Point(539, 329)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(10, 2)
        Me.Label226.TabIndex = 57
        '
        'Label227
        '
        Me.Label227.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label227.Location = New System.Drawing.Point(534, 325)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(15, 2)
        Me.Label227.TabIndex = 56
        '
        'Label127
        '
        Me.Label127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label127.Location = New System.Drawing.Point(529, 546)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(20, 2)
        Me.Label127.TabIndex = 106
        '
        'ctlRECT_BASE2
        '
        Me.ctlRECT_BASE2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlRECT_BASE2.Location = New System.Drawing.Point(437, 166)
        Me.ctlRECT_BASE2.Name = "ctlRECT_BASE2"
        Me.ctlRECT_BASE2.Size = New System.Drawing.Size(53, 31)
        Me.ctlRECT_BASE2.TabIndex = 107
        '
        'ctlRECT_AR
        '
        Me.ctlRECT_AR.BackColor = System.Drawing.Color.Cyan
        Me.ctlRECT_AR.Location = New System.Drawing.Point(437, 211)
        Me.ctlRECT_AR.Name = "ctlRECT_AR"
        Me.ctlRECT_AR.Size = New System.Drawing.Size(53, 31)
        Me.ctlRECT_AR.TabIndex = 108
        '
        'ctlRECT_AD
        '
        Me.ctlRECT_AD.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlRECT_AD.Location = New System.Drawing.Point(437, 256)
        Me.ctlRECT_AD.Name = "ctlRECT_AD"
        Me.ctlRECT_AD.Size = New System.Drawing.Size(53, 31)
        Me.ctlRECT_AD.TabIndex = 109
        '
        'ctlRECT_VG
        '
        Me.ctlRECT_VG.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ctlRECT_VG.Location = New System.Drawing.Point(437, 299)
        Me.ctlRECT_VG.Name = "ctlRECT_VG"
        Me.ctlRECT_VG.Size = New System.Drawing.Size(53, 31)
        Me.ctlRECT_VG.TabIndex = 110
        '
        'ctlRECT_PG
        '
        Me.ctlRECT_PG.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ctlRECT_PG.Location = New System.Drawing.Point(437, 344)
        Me.ctlRECT_PG.Name = "ctlRECT_PG"
        Me.ctlRECT_PG.Size = New System.Drawing.Size(53, 31)
        Me.ctlRECT_PG.TabIndex = 111
        '
        'ctlRECT_BASE1
        '
        Me.ctlRECT_BASE1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlRECT_BASE1.Location = New System.Drawing.Point(437, 389)
        Me.ctlRECT_BASE1.Name = "ctlRECT_BASE1"
        Me.ctlRECT_BASE1.Size = New System.Drawing.Size(53, 31)
        Me.ctlRECT_BASE1.TabIndex = 112
        '
        'Label228
        '
        Me.Label228.AutoSize = True
        Me.Label228.BackColor = System.Drawing.Color.White
        Me.Label228.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label228.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label228.Location = New System.Drawing.Point(500, 502)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(35, 15)
        Me.Label228.TabIndex = 113
        Me.Label228.Text = "10 %"
        '
        'Label229
        '
        Me.Label229.AutoSize = True
        Me.Label229.BackColor = System.Drawing.Color.White
        Me.Label229.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label229.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label229.Location = New System.Drawing.Point(500, 462)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(35, 15)
        Me.Label229.TabIndex = 114
        Me.Label229.Text = "20 %"
        '
        'Label230
        '
        Me.Label230.AutoSize = True
        Me.Label230.BackColor = System.Drawing.Color.White
        Me.Label230.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label230.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label230.Location = New System.Drawing.Point(500, 422)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(35, 15)
        Me.Label230.TabIndex = 115
        Me.Label230.Text = "30 %"
        '
        'Label231
        '
        Me.Label231.AutoSize = True
        Me.Label231.BackColor = System.Drawing.Color.White
        Me.Label231.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label231.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label231.Location = New System.Drawing.Point(500, 382)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(35, 15)
        Me.Label231.TabIndex = 116
        Me.Label231.Text = "40 %"
        '
        'Label232
        '
        Me.Label232.AutoSize = True
        Me.Label232.BackColor = System.Drawing.Color.White
        Me.Label232.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label232.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label232.Location = New System.Drawing.Point(500, 341)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(35, 15)
        Me.Label232.TabIndex = 117
        Me.Label232.Text = "50 %"
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.BackColor = System.Drawing.Color.White
        Me.Label233.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label233.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label233.Location = New System.Drawing.Point(500, 299)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(35, 15)
        Me.Label233.TabIndex = 118
        Me.Label233.Text = "60 %"
        '
        'Label234
        '
        Me.Label234.AutoSize = True
        Me.Label234.BackColor = System.Drawing.Color.White
        Me.Label234.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label234.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label234.Location = New System.Drawing.Point(500, 261)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(35, 15)
        Me.Label234.TabIndex = 119
        Me.Label234.Text = "70 %"
        '
        'Label235
        '
        Me.Label235.AutoSize = True
        Me.Label235.BackColor = System.Drawing.Color.White
        Me.Label235.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label235.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label235.Location = New System.Drawing.Point(500, 219)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(35, 15)
        Me.Label235.TabIndex = 120
        Me.Label235.Text = "80 %"
        '
        'Label236
        '
        Me.Label236.AutoSize = True
        Me.Label236.BackColor = System.Drawing.Color.White
        Me.Label236.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label236.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label236.Location = New System.Drawing.Point(500, 178)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(35, 15)
        Me.Label236.TabIndex = 121
        Me.Label236.Text = "90 %"
        '
        'ctlPageAdd1
        '
        Me.ctlPageAdd1.Controls.Add(Me.Label97)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_TOTAL_ML_suff)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_TOTAL_ML)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_TOTAL_RUB)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_TOTAL_DR)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_TOTAL_RUB)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_TOTAL_DR)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_TOTAL_ML)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_ARtoOUTml_suff)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_ARtoOUTml)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_AR_RUB)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_ARtoOUTdr)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_AR_RUB)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_ARtoOUTdr)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_ARtoOUTml)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_ADtoOUTml_suff)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_ADtoOUTml)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_AD_RUB)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_ADtoOUTdr)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_AD_RUB)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_ADtoOUTdr)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_ADtoOUTml)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_VGtoOUTml_suff)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_VGtoOUTml)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_VG_RUB)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_VGtoOUTdr)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_VG_RUB)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_VGtoOUTdr)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_VGtoOUTml)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_PGtoOUTml_suff)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_PGtoOUTml)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_PG_RUB)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_PGtoOUTdr)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_PG_RUB)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_PGtoOUTdr)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_PGtoOUTml)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_BASEtoOUTml_suff)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_BASEtoOUTml)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_BASE_RUB)
        Me.ctlPageAdd1.Controls.Add(Me.ctlALG1_BASEtoOUTdr)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_BASE_RUB)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_BASEtoOUTdr)
        Me.ctlPageAdd1.Controls.Add(Me.lblALG1_BASEtoOUTml)
        Me.ctlPageAdd1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.ctlPageAdd1.Location = New System.Drawing.Point(555, 217)
        Me.ctlPageAdd1.Name = "ctlPageAdd1"
        Me.ctlPageAdd1.Size = New System.Drawing.Size(458, 171)
        Me.ctlPageAdd1.TabIndex = 8
        Me.ctlPageAdd1.TabStop = False
        Me.ctlPageAdd1.Text = "Необходимо добавить:"
        '
        'Label97
        '
        Me.Label97.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label97.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.Label97.Location = New System.Drawing.Point(17, 134)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(409, 1)
        Me.Label97.TabIndex = 119
        '
        'lblALG1_TOTAL_ML_suff
        '
        Me.lblALG1_TOTAL_ML_suff.AutoSize = True
        Me.lblALG1_TOTAL_ML_suff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_TOTAL_ML_suff.Location = New System.Drawing.Point(189, 144)
        Me.lblALG1_TOTAL_ML_suff.Name = "lblALG1_TOTAL_ML_suff"
        Me.lblALG1_TOTAL_ML_suff.Size = New System.Drawing.Size(34, 13)
        Me.lblALG1_TOTAL_ML_suff.TabIndex = 118
        Me.lblALG1_TOTAL_ML_suff.Text = "мл. ="
        '
        'ctlALG1_TOTAL_ML
        '
        Me.ctlALG1_TOTAL_ML.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ctlALG1_TOTAL_ML.Location = New System.Drawing.Point(139, 141)
        Me.ctlALG1_TOTAL_ML.Name = "ctlALG1_TOTAL_ML"
        Me.ctlALG1_TOTAL_ML.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG1_TOTAL_ML.TabIndex = 16
        Me.ctlALG1_TOTAL_ML.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG1_TOTAL_RUB
        '
        Me.ctlALG1_TOTAL_RUB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ctlALG1_TOTAL_RUB.Location = New System.Drawing.Point(325, 141)
        Me.ctlALG1_TOTAL_RUB.Name = "ctlALG1_TOTAL_RUB"
        Me.ctlALG1_TOTAL_RUB.Size = New System.Drawing.Size(78, 21)
        Me.ctlALG1_TOTAL_RUB.TabIndex = 18
        Me.ctlALG1_TOTAL_RUB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG1_TOTAL_DR
        '
        Me.ctlALG1_TOTAL_DR.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ctlALG1_TOTAL_DR.Location = New System.Drawing.Point(229, 141)
        Me.ctlALG1_TOTAL_DR.Name = "ctlALG1_TOTAL_DR"
        Me.ctlALG1_TOTAL_DR.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG1_TOTAL_DR.TabIndex = 17
        Me.ctlALG1_TOTAL_DR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblALG1_TOTAL_RUB
        '
        Me.lblALG1_TOTAL_RUB.AutoSize = True
        Me.lblALG1_TOTAL_RUB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_TOTAL_RUB.Location = New System.Drawing.Point(408, 144)
        Me.lblALG1_TOTAL_RUB.Name = "lblALG1_TOTAL_RUB"
        Me.lblALG1_TOTAL_RUB.Size = New System.Drawing.Size(29, 13)
        Me.lblALG1_TOTAL_RUB.TabIndex = 114
        Me.lblALG1_TOTAL_RUB.Text = "руб."
        '
        'lblALG1_TOTAL_DR
        '
        Me.lblALG1_TOTAL_DR.AutoSize = True
        Me.lblALG1_TOTAL_DR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_TOTAL_DR.Location = New System.Drawing.Point(279, 144)
        Me.lblALG1_TOTAL_DR.Name = "lblALG1_TOTAL_DR"
        Me.lblALG1_TOTAL_DR.Size = New System.Drawing.Size(40, 13)
        Me.lblALG1_TOTAL_DR.TabIndex = 113
        Me.lblALG1_TOTAL_DR.Text = "кап. ="
        '
        'lblALG1_TOTAL_ML
        '
        Me.lblALG1_TOTAL_ML.AutoSize = True
        Me.lblALG1_TOTAL_ML.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_TOTAL_ML.Location = New System.Drawing.Point(14, 144)
        Me.lblALG1_TOTAL_ML.Name = "lblALG1_TOTAL_ML"
        Me.lblALG1_TOTAL_ML.Size = New System.Drawing.Size(46, 13)
        Me.lblALG1_TOTAL_ML.TabIndex = 112
        Me.lblALG1_TOTAL_ML.Text = "ИТОГО:"
        '
        'lblALG1_ARtoOUTml_suff
        '
        Me.lblALG1_ARtoOUTml_suff.AutoSize = True
        Me.lblALG1_ARtoOUTml_suff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_ARtoOUTml_suff.Location = New System.Drawing.Point(189, 112)
        Me.lblALG1_ARtoOUTml_suff.Name = "lblALG1_ARtoOUTml_suff"
        Me.lblALG1_ARtoOUTml_suff.Size = New System.Drawing.Size(34, 13)
        Me.lblALG1_ARtoOUTml_suff.TabIndex = 111
        Me.lblALG1_ARtoOUTml_suff.Text = "мл. ="
        '
        'ctlALG1_ARtoOUTml
        '
        Me.ctlALG1_ARtoOUTml.BackColor = System.Drawing.Color.Cyan
        Me.ctlALG1_ARtoOUTml.Location = New System.Drawing.Point(139, 109)
        Me.ctlALG1_ARtoOUTml.Name = "ctlALG1_ARtoOUTml"
        Me.ctlALG1_ARtoOUTml.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG1_ARtoOUTml.TabIndex = 13
        Me.ctlALG1_ARtoOUTml.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG1_AR_RUB
        '
        Me.ctlALG1_AR_RUB.BackColor = System.Drawing.Color.Cyan
        Me.ctlALG1_AR_RUB.Location = New System.Drawing.Point(325, 109)
        Me.ctlALG1_AR_RUB.Name = "ctlALG1_AR_RUB"
        Me.ctlALG1_AR_RUB.Size = New System.Drawing.Size(78, 21)
        Me.ctlALG1_AR_RUB.TabIndex = 15
        Me.ctlALG1_AR_RUB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG1_ARtoOUTdr
        '
        Me.ctlALG1_ARtoOUTdr.BackColor = System.Drawing.Color.Cyan
        Me.ctlALG1_ARtoOUTdr.Location = New System.Drawing.Point(229, 109)
        Me.ctlALG1_ARtoOUTdr.Name = "ctlALG1_ARtoOUTdr"
        Me.ctlALG1_ARtoOUTdr.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG1_ARtoOUTdr.TabIndex = 14
        Me.ctlALG1_ARtoOUTdr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblALG1_AR_RUB
        '
        Me.lblALG1_AR_RUB.AutoSize = True
        Me.lblALG1_AR_RUB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_AR_RUB.Location = New System.Drawing.Point(408, 112)
        Me.lblALG1_AR_RUB.Name = "lblALG1_AR_RUB"
        Me.lblALG1_AR_RUB.Size = New System.Drawing.Size(29, 13)
        Me.lblALG1_AR_RUB.TabIndex = 107
        Me.lblALG1_AR_RUB.Text = "руб."
        '
        'lblALG1_ARtoOUTdr
        '
        Me.lblALG1_ARtoOUTdr.AutoSize = True
        Me.lblALG1_ARtoOUTdr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_ARtoOUTdr.Location = New System.Drawing.Point(279, 112)
        Me.lblALG1_ARtoOUTdr.Name = "lblALG1_ARtoOUTdr"
        Me.lblALG1_ARtoOUTdr.Size = New System.Drawing.Size(40, 13)
        Me.lblALG1_ARtoOUTdr.TabIndex = 106
        Me.lblALG1_ARtoOUTdr.Text = "кап. ="
        '
        'lblALG1_ARtoOUTml
        '
        Me.lblALG1_ARtoOUTml.AutoSize = True
        Me.lblALG1_ARtoOUTml.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_ARtoOUTml.Location = New System.Drawing.Point(14, 112)
        Me.lblALG1_ARtoOUTml.Name = "lblALG1_ARtoOUTml"
        Me.lblALG1_ARtoOUTml.Size = New System.Drawing.Size(95, 13)
        Me.lblALG1_ARtoOUTml.TabIndex = 105
        Me.lblALG1_ARtoOUTml.Text = "Ароматизаторов:"
        '
        'lblALG1_ADtoOUTml_suff
        '
        Me.lblALG1_ADtoOUTml_suff.AutoSize = True
        Me.lblALG1_ADtoOUTml_suff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_ADtoOUTml_suff.Location = New System.Drawing.Point(189, 91)
        Me.lblALG1_ADtoOUTml_suff.Name = "lblALG1_ADtoOUTml_suff"
        Me.lblALG1_ADtoOUTml_suff.Size = New System.Drawing.Size(34, 13)
        Me.lblALG1_ADtoOUTml_suff.TabIndex = 104
        Me.lblALG1_ADtoOUTml_suff.Text = "мл. ="
        '
        'ctlALG1_ADtoOUTml
        '
        Me.ctlALG1_ADtoOUTml.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlALG1_ADtoOUTml.Location = New System.Drawing.Point(139, 88)
        Me.ctlALG1_ADtoOUTml.Name = "ctlALG1_ADtoOUTml"
        Me.ctlALG1_ADtoOUTml.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG1_ADtoOUTml.TabIndex = 10
        Me.ctlALG1_ADtoOUTml.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG1_AD_RUB
        '
        Me.ctlALG1_AD_RUB.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlALG1_AD_RUB.Location = New System.Drawing.Point(325, 88)
        Me.ctlALG1_AD_RUB.Name = "ctlALG1_AD_RUB"
        Me.ctlALG1_AD_RUB.Size = New System.Drawing.Size(78, 21)
        Me.ctlALG1_AD_RUB.TabIndex = 12
        Me.ctlALG1_AD_RUB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ctlALG1_ADtoOUTdr
        '
        Me.ctlALG1_ADtoOUTdr.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ctlALG1_ADtoOUTdr.Location = New System.Drawing.Point(229, 88)
        Me.ctlALG1_ADtoOUTdr.Name = "ctlALG1_ADtoOUTdr"
        Me.ctlALG1_ADtoOUTdr.Size = New System.Drawing.Size(44, 21)
        Me.ctlALG1_ADtoOUTdr.TabIndex = 11
        Me.ctlALG1_ADtoOUTdr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblALG1_AD_RUB
        '
        Me.lblALG1_AD_RUB.AutoSize = True
        Me.lblALG1_AD_RUB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_AD_RUB.Location = New System.Drawing.Point(408, 91)
        Me.lblALG1_AD_RUB.Name = "lblALG1_AD_RUB"
        Me.lblALG1_AD_RUB.Size = New System.Drawing.Size(29, 13)
        Me.lblALG1_AD_RUB.TabIndex = 100
        Me.lblALG1_AD_RUB.Text = "руб."
        '
        'lblALG1_ADtoOUTdr
        '
        Me.lblALG1_ADtoOUTdr.AutoSize = True
        Me.lblALG1_ADtoOUTdr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_ADtoOUTdr.Location = New System.Drawing.Point(279, 91)
        Me.lblALG1_ADtoOUTdr.Name = "lblALG1_ADtoOUTdr"
        Me.lblALG1_ADtoOUTdr.Size = New System.Drawing.Size(40, 13)
        Me.lblALG1_ADtoOUTdr.TabIndex = 99
        Me.lblALG1_ADtoOUTdr.Text = "кап. ="
        '
        'lblALG1_ADtoOUTml
        '
        Me.lblALG1_ADtoOUTml.AutoSize = True
        Me.lblALG1_ADtoOUTml.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblALG1_ADtoOUTml.Location = New System.Drawing.Point(14, 91)
        Me.lblALG1_ADtoOUTml.Name = "lblALG1_ADtoOUTml"
    End Sub

End Class
