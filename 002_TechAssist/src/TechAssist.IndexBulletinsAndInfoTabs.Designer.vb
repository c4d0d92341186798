Partial Class TechAssist
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form. 
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()

        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle40 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        ComboPneuLargOEM.FormattingEnabled = True
        ComboPneuLargOEM.Items.AddRange(New Object() {"155", "175", "185", "195", "205", "215", "225", "235", "245", "255", "265", "275", "285", "295", "305"})
        ComboPneuLargOEM.Location = New System.Drawing.Point(21, 32)
        ComboPneuLargOEM.Name = "ComboPneuLargOEM"
        ComboPneuLargOEM.Size = New System.Drawing.Size(100, 22)
        ComboPneuLargOEM.TabIndex = 14
        ComboPneuLargOEM.Text = "Largeur"
        '
        'TabPneuCharge
        '
        TabPneuCharge.Controls.Add(IDC127)
        TabPneuCharge.Controls.Add(IDC126)
        TabPneuCharge.Controls.Add(IDC125)
        TabPneuCharge.Controls.Add(IDC124)
        TabPneuCharge.Controls.Add(IDC123)
        TabPneuCharge.Controls.Add(IDC122)
        TabPneuCharge.Controls.Add(IDC121)
        TabPneuCharge.Controls.Add(IDC79)
        TabPneuCharge.Controls.Add(IDC78)
        TabPneuCharge.Controls.Add(IDC77)
        TabPneuCharge.Controls.Add(IDC76)
        TabPneuCharge.Controls.Add(IDC75)
        TabPneuCharge.Controls.Add(IDC74)
        TabPneuCharge.Controls.Add(IDC73)
        TabPneuCharge.Controls.Add(IDC72)
        TabPneuCharge.Controls.Add(IDC71)
        TabPneuCharge.Controls.Add(IDC70)
        TabPneuCharge.Controls.Add(IDC69)
        TabPneuCharge.Controls.Add(IDC68)
        TabPneuCharge.Controls.Add(IDC67)
        TabPneuCharge.Controls.Add(IDC66)
        TabPneuCharge.Controls.Add(IDC65)
        TabPneuCharge.Controls.Add(IDC64)
        TabPneuCharge.Controls.Add(IDC120)
        TabPneuCharge.Controls.Add(IDC119)
        TabPneuCharge.Controls.Add(IDC118)
        TabPneuCharge.Controls.Add(IDC117)
        TabPneuCharge.Controls.Add(IDC116)
        TabPneuCharge.Controls.Add(IDC115)
        TabPneuCharge.Controls.Add(IDC114)
        TabPneuCharge.Controls.Add(IDC113)
        TabPneuCharge.Controls.Add(IDC98)
        TabPneuCharge.Controls.Add(IDC112)
        TabPneuCharge.Controls.Add(IDC111)
        TabPneuCharge.Controls.Add(IDC110)
        TabPneuCharge.Controls.Add(IDC109)
        TabPneuCharge.Controls.Add(IDC108)
        TabPneuCharge.Controls.Add(IDC107)
        TabPneuCharge.Controls.Add(IDC106)
        TabPneuCharge.Controls.Add(IDC105)
        TabPneuCharge.Controls.Add(IDC104)
        TabPneuCharge.Controls.Add(IDC103)
        TabPneuCharge.Controls.Add(IDC102)
        TabPneuCharge.Controls.Add(IDC101)
        TabPneuCharge.Controls.Add(IDC100)
        TabPneuCharge.Controls.Add(IDC99)
        TabPneuCharge.Controls.Add(IDC97)
        TabPneuCharge.Controls.Add(IDC96)
        TabPneuCharge.Controls.Add(IDC95)
        TabPneuCharge.Controls.Add(IDC94)
        TabPneuCharge.Controls.Add(IDC93)
        TabPneuCharge.Controls.Add(IDC92)
        TabPneuCharge.Controls.Add(IDC91)
        TabPneuCharge.Controls.Add(IDC90)
        TabPneuCharge.Controls.Add(IDC89)
        TabPneuCharge.Controls.Add(IDC88)
        TabPneuCharge.Controls.Add(IDC87)
        TabPneuCharge.Controls.Add(IDC86)
        TabPneuCharge.Controls.Add(IDC85)
        TabPneuCharge.Controls.Add(IDC84)
        TabPneuCharge.Controls.Add(IDC83)
        TabPneuCharge.Controls.Add(IDC82)
        TabPneuCharge.Controls.Add(IDC81)
        TabPneuCharge.Controls.Add(IDC80)
        TabPneuCharge.Controls.Add(Label7)
        TabPneuCharge.Location = New System.Drawing.Point(4, 25)
        TabPneuCharge.Name = "TabPneuCharge"
        TabPneuCharge.Size = New System.Drawing.Size(666, 480)
        TabPneuCharge.TabIndex = 3
        TabPneuCharge.Text = "Indice de charge"
        TabPneuCharge.UseVisualStyleBackColor = True
        '
        'IDC127
        '
        IDC127.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC127.Location = New System.Drawing.Point(450, 415)
        IDC127.Name = "IDC127"
        IDC127.Size = New System.Drawing.Size(100, 25)
        IDC127.TabIndex = 80
        IDC127.Text = "127 = 1750 Kg"
        IDC127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC126
        '
        IDC126.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC126.Location = New System.Drawing.Point(450, 390)
        IDC126.Name = "IDC126"
        IDC126.Size = New System.Drawing.Size(100, 25)
        IDC126.TabIndex = 79
        IDC126.Text = "126 = 1700 Kg"
        IDC126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC125
        '
        IDC125.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC125.Location = New System.Drawing.Point(450, 365)
        IDC125.Name = "IDC125"
        IDC125.Size = New System.Drawing.Size(100, 25)
        IDC125.TabIndex = 78
        IDC125.Text = "125 = 1650 Kg"
        IDC125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC124
        '
        IDC124.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC124.Location = New System.Drawing.Point(450, 340)
        IDC124.Name = "IDC124"
        IDC124.Size = New System.Drawing.Size(100, 25)
        IDC124.TabIndex = 77
        IDC124.Text = "124 = 1600 Kg"
        IDC124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC123
        '
        IDC123.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC123.Location = New System.Drawing.Point(450, 315)
        IDC123.Name = "IDC123"
        IDC123.Size = New System.Drawing.Size(100, 25)
        IDC123.TabIndex = 76
        IDC123.Text = "123 = 1550 Kg"
        IDC123.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC122
        '
        IDC122.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC122.Location = New System.Drawing.Point(450, 290)
        IDC122.Name = "IDC122"
        IDC122.Size = New System.Drawing.Size(100, 25)
        IDC122.TabIndex = 75
        IDC122.Text = "122 = 1500 Kg"
        IDC122.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC121
        '
        IDC121.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC121.Location = New System.Drawing.Point(450, 265)
        IDC121.Name = "IDC121"
        IDC121.Size = New System.Drawing.Size(100, 25)
        IDC121.TabIndex = 74
        IDC121.Text = "121= 1450 Kg"
        IDC121.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC79
        '
        IDC79.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC79.Location = New System.Drawing.Point(117, 415)
        IDC79.Name = "IDC79"
        IDC79.Size = New System.Drawing.Size(100, 25)
        IDC79.TabIndex = 57
        IDC79.Text = "79 = 437 Kg"
        IDC79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC78
        '
        IDC78.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC78.Location = New System.Drawing.Point(117, 390)
        IDC78.Name = "IDC78"
        IDC78.Size = New System.Drawing.Size(100, 25)
        IDC78.TabIndex = 56
        IDC78.Text = "78 = 425 Kg"
        IDC78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC77
        '
        IDC77.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC77.Location = New System.Drawing.Point(117, 365)
        IDC77.Name = "IDC77"
        IDC77.Size = New System.Drawing.Size(100, 25)
        IDC77.TabIndex = 55
        IDC77.Text = "77 = 412 Kg"
        IDC77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC76
        '
        IDC76.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC76.Location = New System.Drawing.Point(117, 340)
        IDC76.Name = "IDC76"
        IDC76.Size = New System.Drawing.Size(100, 25)
        IDC76.TabIndex = 54
        IDC76.Text = "76 = 400 Kg"
        IDC76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC75
        '
        IDC75.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC75.Location = New System.Drawing.Point(117, 315)
        IDC75.Name = "IDC75"
        IDC75.Size = New System.Drawing.Size(100, 25)
        IDC75.TabIndex = 53
        IDC75.Text = "75 = 387 Kg"
        IDC75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC74
        '
        IDC74.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC74.Location = New System.Drawing.Point(117, 290)
        IDC74.Name = "IDC74"
        IDC74.Size = New System.Drawing.Size(100, 25)
        IDC74.TabIndex = 52
        IDC74.Text = "74 = 375 Kg"
        IDC74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC73
        '
        IDC73.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC73.Location = New System.Drawing.Point(117, 265)
        IDC73.Name = "IDC73"
        IDC73.Size = New System.Drawing.Size(100, 25)
        IDC73.TabIndex = 51
        IDC73.Text = "73 = 365 Kg"
        IDC73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC72
        '
        IDC72.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC72.Location = New System.Drawing.Point(117, 240)
        IDC72.Name = "IDC72"
        IDC72.Size = New System.Drawing.Size(100, 25)
        IDC72.TabIndex = 50
        IDC72.Text = "72 = 355 Kg"
        IDC72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC71
        '
        IDC71.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC71.Location = New System.Drawing.Point(117, 215)
        IDC71.Name = "IDC71"
        IDC71.Size = New System.Drawing.Size(100, 25)
        IDC71.TabIndex = 49
        IDC71.Text = "71 = 345 Kg"
        IDC71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC70
        '
        IDC70.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC70.Location = New System.Drawing.Point(117, 190)
        IDC70.Name = "IDC70"
        IDC70.Size = New System.Drawing.Size(100, 25)
        IDC70.TabIndex = 48
        IDC70.Text = "70 = 335 Kg"
        IDC70.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC69
        '
        IDC69.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC69.Location = New System.Drawing.Point(117, 165)
        IDC69.Name = "IDC69"
        IDC69.Size = New System.Drawing.Size(100, 25)
        IDC69.TabIndex = 47
        IDC69.Text = "69 = 325 Kg"
        IDC69.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC68
        '
        IDC68.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC68.Location = New System.Drawing.Point(117, 140)
        IDC68.Name = "IDC68"
        IDC68.Size = New System.Drawing.Size(100, 25)
        IDC68.TabIndex = 46
        IDC68.Text = "68 = 315 Kg"
        IDC68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC67
        '
        IDC67.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC67.Location = New System.Drawing.Point(117, 115)
        IDC67.Name = "IDC67"
        IDC67.Size = New System.Drawing.Size(100, 25)
        IDC67.TabIndex = 45
        IDC67.Text = "67 = 307 Kg"
        IDC67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC66
        '
        IDC66.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC66.Location = New System.Drawing.Point(117, 90)
        IDC66.Name = "IDC66"
        IDC66.Size = New System.Drawing.Size(100, 25)
        IDC66.TabIndex = 44
        IDC66.Text = "66 = 300 Kg"
        IDC66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC65
        '
        IDC65.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC65.Location = New System.Drawing.Point(117, 65)
        IDC65.Name = "IDC65"
        IDC65.Size = New System.Drawing.Size(100, 25)
        IDC65.TabIndex = 43
        IDC65.Text = "65 = 290 Kg"
        IDC65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC64
        '
        IDC64.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC64.Location = New System.Drawing.Point(117, 40)
        IDC64.Name = "IDC64"
        IDC64.Size = New System.Drawing.Size(100, 25)
        IDC64.TabIndex = 42
        IDC64.Text = "64 = 280 Kg"
        IDC64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC120
        '
        IDC120.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC120.Location = New System.Drawing.Point(450, 240)
        IDC120.Name = "IDC120"
        IDC120.Size = New System.Drawing.Size(100, 25)
        IDC120.TabIndex = 41
        IDC120.Text = "120 = 1400 Kg"
        IDC120.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC119
        '
        IDC119.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC119.Location = New System.Drawing.Point(450, 215)
        IDC119.Name = "IDC119"
        IDC119.Size = New System.Drawing.Size(100, 25)
        IDC119.TabIndex = 40
        IDC119.Text = "119 = 1360 Kg"
        IDC119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC118
        '
        IDC118.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC118.Location = New System.Drawing.Point(450, 190)
        IDC118.Name = "IDC118"
        IDC118.Size = New System.Drawing.Size(100, 25)
        IDC118.TabIndex = 39
        IDC118.Text = "118 = 1320 Kg"
        IDC118.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC117
        '
        IDC117.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC117.Location = New System.Drawing.Point(450, 165)
        IDC117.Name = "IDC117"
        IDC117.Size = New System.Drawing.Size(100, 25)
        IDC117.TabIndex = 38
        IDC117.Text = "117 = 1285 Kg"
        IDC117.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC116
        '
        IDC116.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC116.Location = New System.Drawing.Point(450, 140)
        IDC116.Name = "IDC116"
        IDC116.Size = New System.Drawing.Size(100, 25)
        IDC116.TabIndex = 37
        IDC116.Text = "116 = 1250 Kg"
        IDC116.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC115
        '
        IDC115.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC115.Location = New System.Drawing.Point(450, 115)
        IDC115.Name = "IDC115"
        IDC115.Size = New System.Drawing.Size(100, 25)
        IDC115.TabIndex = 36
        IDC115.Text = "115 = 1215 Kg"
        IDC115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC114
        '
        IDC114.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC114.Location = New System.Drawing.Point(450, 90)
        IDC114.Name = "IDC114"
        IDC114.Size = New System.Drawing.Size(100, 25)
        IDC114.TabIndex = 35
        IDC114.Text = "114 = 1180 Kg"
        IDC114.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC113
        '
        IDC113.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC113.Location = New System.Drawing.Point(450, 65)
        IDC113.Name = "IDC113"
        IDC113.Size = New System.Drawing.Size(100, 25)
        IDC113.TabIndex = 34
        IDC113.Text = "113 = 1150 Kg"
        IDC113.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC98
        '
        IDC98.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC98.Location = New System.Drawing.Point(339, 91)
        IDC98.Name = "IDC98"
        IDC98.Size = New System.Drawing.Size(100, 25)
        IDC98.TabIndex = 33
        IDC98.Text = "98 = 750 Kg"
        IDC98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC112
        '
        IDC112.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC112.Location = New System.Drawing.Point(450, 41)
        IDC112.Name = "IDC112"
        IDC112.Size = New System.Drawing.Size(100, 25)
        IDC112.TabIndex = 32
        IDC112.Text = "112 = 1120 Kg"
        IDC112.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC111
        '
        IDC111.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC111.Location = New System.Drawing.Point(339, 415)
        IDC111.Name = "IDC111"
        IDC111.Size = New System.Drawing.Size(100, 25)
        IDC111.TabIndex = 31
        IDC111.Text = "111 = 1090 Kg"
        IDC111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC110
        '
        IDC110.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC110.Location = New System.Drawing.Point(339, 390)
        IDC110.Name = "IDC110"
        IDC110.Size = New System.Drawing.Size(100, 25)
        IDC110.TabIndex = 30
        IDC110.Text = "110 = 1060 Kg"
        IDC110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC109
        '
        IDC109.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC109.Location = New System.Drawing.Point(339, 365)
        IDC109.Name = "IDC109"
        IDC109.Size = New System.Drawing.Size(100, 25)
        IDC109.TabIndex = 29
        IDC109.Text = "109 = 1030 Kg"
        IDC109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC108
        '
        IDC108.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC108.Location = New System.Drawing.Point(339, 340)
        IDC108.Name = "IDC108"
        IDC108.Size = New System.Drawing.Size(100, 25)
        IDC108.TabIndex = 28
        IDC108.Text = "108 = 1000 Kg"
        IDC108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC107
        '
        IDC107.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC107.Location = New System.Drawing.Point(339, 315)
        IDC107.Name = "IDC107"
        IDC107.Size = New System.Drawing.Size(100, 25)
        IDC107.TabIndex = 27
        IDC107.Text = "107 = 975 Kg"
        IDC107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC106
        '
        IDC106.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC106.Location = New System.Drawing.Point(339, 290)
        IDC106.Name = "IDC106"
        IDC106.Size = New System.Drawing.Size(100, 25)
        IDC106.TabIndex = 26
        IDC106.Text = "106 = 950 Kg"
        IDC106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC105
        '
        IDC105.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC105.Location = New System.Drawing.Point(339, 265)
        IDC105.Name = "IDC105"
        IDC105.Size = New System.Drawing.Size(100, 25)
        IDC105.TabIndex = 25
        IDC105.Text = "105 = 925 Kg"
        IDC105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC104
        '
        IDC104.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC104.Location = New System.Drawing.Point(339, 240)
        IDC104.Name = "IDC104"
        IDC104.Size = New System.Drawing.Size(100, 25)
        IDC104.TabIndex = 24
        IDC104.Text = "104 = 900 Kg"
        IDC104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC103
        '
        IDC103.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC103.Location = New System.Drawing.Point(339, 215)
        IDC103.Name = "IDC103"
        IDC103.Size = New System.Drawing.Size(100, 25)
        IDC103.TabIndex = 23
        IDC103.Text = "103 = 875 Kg"
        IDC103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC102
        '
        IDC102.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC102.Location = New System.Drawing.Point(339, 190)
        IDC102.Name = "IDC102"
        IDC102.Size = New System.Drawing.Size(100, 25)
        IDC102.TabIndex = 22
        IDC102.Text = "102 = 850 Kg"
        IDC102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC101
        '
        IDC101.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC101.Location = New System.Drawing.Point(339, 165)
        IDC101.Name = "IDC101"
        IDC101.Size = New System.Drawing.Size(100, 25)
        IDC101.TabIndex = 21
        IDC101.Text = "101 = 825 Kg"
        IDC101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC100
        '
        IDC100.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC100.Location = New System.Drawing.Point(339, 140)
        IDC100.Name = "IDC100"
        IDC100.Size = New System.Drawing.Size(100, 25)
        IDC100.TabIndex = 20
        IDC100.Text = "100 = 800 Kg"
        IDC100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC99
        '
        IDC99.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC99.Location = New System.Drawing.Point(339, 115)
        IDC99.Name = "IDC99"
        IDC99.Size = New System.Drawing.Size(100, 25)
        IDC99.TabIndex = 19
        IDC99.Text = "99 = 775 Kg"
        IDC99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC97
        '
        IDC97.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC97.Location = New System.Drawing.Point(339, 66)
        IDC97.Name = "IDC97"
        IDC97.Size = New System.Drawing.Size(100, 25)
        IDC97.TabIndex = 18
        IDC97.Text = "97 = 730 Kg"
        IDC97.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC96
        '
        IDC96.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC96.Location = New System.Drawing.Point(339, 41)
        IDC96.Name = "IDC96"
        IDC96.Size = New System.Drawing.Size(100, 25)
        IDC96.TabIndex = 17
        IDC96.Text = "96 = 710 Kg"
        IDC96.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC95
        '
        IDC95.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC95.Location = New System.Drawing.Point(228, 415)
        IDC95.Name = "IDC95"
        IDC95.Size = New System.Drawing.Size(100, 25)
        IDC95.TabIndex = 16
        IDC95.Text = "95 = 690 Kg"
        IDC95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC94
        '
        IDC94.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC94.Location = New System.Drawing.Point(228, 390)
        IDC94.Name = "IDC94"
        IDC94.Size = New System.Drawing.Size(100, 25)
        IDC94.TabIndex = 15
        IDC94.Text = "94 = 670 Kg"
        IDC94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC93
        '
        IDC93.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC93.Location = New System.Drawing.Point(228, 365)
        IDC93.Name = "IDC93"
        IDC93.Size = New System.Drawing.Size(100, 25)
        IDC93.TabIndex = 14
        IDC93.Text = "93 = 650 Kg"
        IDC93.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC92
        '
        IDC92.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC92.Location = New System.Drawing.Point(228, 340)
        IDC92.Name = "IDC92"
        IDC92.Size = New System.Drawing.Size(100, 25)
        IDC92.TabIndex = 13
        IDC92.Text = "92 = 630 Kg"
        IDC92.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC91
        '
        IDC91.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC91.Location = New System.Drawing.Point(228, 315)
        IDC91.Name = "IDC91"
        IDC91.Size = New System.Drawing.Size(100, 25)
        IDC91.TabIndex = 12
        IDC91.Text = "91 = 615 Kg"
        IDC91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC90
        '
        IDC90.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC90.Location = New System.Drawing.Point(228, 290)
        IDC90.Name = "IDC90"
        IDC90.Size = New System.Drawing.Size(100, 25)
        IDC90.TabIndex = 11
        IDC90.Text = "90 = 600 Kg"
        IDC90.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC89
        '
        IDC89.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC89.Location = New System.Drawing.Point(228, 265)
        IDC89.Name = "IDC89"
        IDC89.Size = New System.Drawing.Size(100, 25)
        IDC89.TabIndex = 10
        IDC89.Text = "89 = 580 Kg"
        IDC89.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC88
        '
        IDC88.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC88.Location = New System.Drawing.Point(228, 240)
        IDC88.Name = "IDC88"
        IDC88.Size = New System.Drawing.Size(100, 25)
        IDC88.TabIndex = 9
        IDC88.Text = "88 = 560 Kg"
        IDC88.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC87
        '
        IDC87.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC87.Location = New System.Drawing.Point(228, 215)
        IDC87.Name = "IDC87"
        IDC87.Size = New System.Drawing.Size(100, 25)
        IDC87.TabIndex = 8
        IDC87.Text = "87 = 545 Kg"
        IDC87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC86
        '
        IDC86.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC86.Location = New System.Drawing.Point(228, 190)
        IDC86.Name = "IDC86"
        IDC86.Size = New System.Drawing.Size(100, 25)
        IDC86.TabIndex = 7
        IDC86.Text = "86 = 530 Kg"
        IDC86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC85
        '
        IDC85.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC85.Location = New System.Drawing.Point(228, 165)
        IDC85.Name = "IDC85"
        IDC85.Size = New System.Drawing.Size(100, 25)
        IDC85.TabIndex = 6
        IDC85.Text = "85 = 515 Kg"
        IDC85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC84
        '
        IDC84.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC84.Location = New System.Drawing.Point(228, 140)
        IDC84.Name = "IDC84"
        IDC84.Size = New System.Drawing.Size(100, 25)
        IDC84.TabIndex = 5
        IDC84.Text = "84 = 500 Kg"
        IDC84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC83
        '
        IDC83.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC83.Location = New System.Drawing.Point(228, 115)
        IDC83.Name = "IDC83"
        IDC83.Size = New System.Drawing.Size(100, 25)
        IDC83.TabIndex = 4
        IDC83.Text = "83 = 487 Kg"
        IDC83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC82
        '
        IDC82.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC82.Location = New System.Drawing.Point(228, 90)
        IDC82.Name = "IDC82"
        IDC82.Size = New System.Drawing.Size(100, 25)
        IDC82.TabIndex = 3
        IDC82.Text = "82 = 475 Kg"
        IDC82.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC81
        '
        IDC81.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC81.Location = New System.Drawing.Point(228, 65)
        IDC81.Name = "IDC81"
        IDC81.Size = New System.Drawing.Size(100, 25)
        IDC81.TabIndex = 2
        IDC81.Text = "81 = 462 Kg"
        IDC81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDC80
        '
        IDC80.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        IDC80.Location = New System.Drawing.Point(228, 40)
        IDC80.Name = "IDC80"
        IDC80.Size = New System.Drawing.Size(100, 25)
        IDC80.TabIndex = 1
        IDC80.Text = "80 = 450 Kg"
        IDC80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Label7.AutoSize = True
        Label7.Location = New System.Drawing.Point(517, 94)
        Label7.Name = "Label7"
        Label7.Size = New System.Drawing.Size(0, 14)
        Label7.TabIndex = 0
        Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPneuVitesse
        '
        TabPneuVitesse.Controls.Add(IDVK)
        TabPneuVitesse.Controls.Add(IDVQ)
        TabPneuVitesse.Controls.Add(IDVH)
        TabPneuVitesse.Controls.Add(IDVY)
        TabPneuVitesse.Controls.Add(IDVW)
        TabPneuVitesse.Controls.Add(IDVZR)
        TabPneuVitesse.Controls.Add(IDVV)
        TabPneuVitesse.Controls.Add(IDVU)
        TabPneuVitesse.Controls.Add(IDVT)
        TabPneuVitesse.Controls.Add(IDVS)
        TabPneuVitesse.Controls.Add(IDVR)
        TabPneuVitesse.Controls.Add(IDVP)
        TabPneuVitesse.Controls.Add(IDVN)
        TabPneuVitesse.Controls.Add(IDVM)
        TabPneuVitesse.Controls.Add(IDVL)
        TabPneuVitesse.Location = New System.Drawing.Point(4, 25)
        TabPneuVitesse.Name = "TabPneuVitesse"
        TabPneuVitesse.Size = New System.Drawing.Size(666, 480)
        TabPneuVitesse.TabIndex = 4
        TabPneuVitesse.Text = "Indice de Vitesse"
        TabPneuVitesse.UseVisualStyleBackColor = True
        '
        'IDVK
        '
        IDVK.Location = New System.Drawing.Point(154, 174)
        IDVK.Name = "IDVK"
        IDVK.Size = New System.Drawing.Size(100, 25)
        IDVK.TabIndex = 74
        IDVK.Text = "K = 110 Km/h"
        IDVK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDVQ
        '
        IDVQ.Location = New System.Drawing.Point(283, 174)
        IDVQ.Name = "IDVQ"
        IDVQ.Size = New System.Drawing.Size(100, 25)
        IDVQ.TabIndex = 73
        IDVQ.Text = "Q = 160 Km/h"
        IDVQ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDVH
        '
        IDVH.Location = New System.Drawing.Point(411, 174)
        IDVH.Name = "IDVH"
        IDVH.Size = New System.Drawing.Size(100, 25)
        IDVH.TabIndex = 71
        IDVH.Text = "H = 210 Km/h"
        IDVH.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDVY
        '
        IDVY.Location = New System.Drawing.Point(411, 274)
        IDVY.Name = "IDVY"
        IDVY.Size = New System.Drawing.Size(100, 25)
        IDVY.TabIndex = 69
        IDVY.Text = "Y = 300 Km/h"
        IDVY.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDVW
        '
        IDVW.Location = New System.Drawing.Point(411, 249)
        IDVW.Name = "IDVW"
        IDVW.Size = New System.Drawing.Size(100, 25)
        IDVW.TabIndex = 68
        IDVW.Text = "W = 270 Km/h"
        IDVW.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDVZR
        '
        IDVZR.Location = New System.Drawing.Point(411, 224)
        IDVZR.Name = "IDVZR"
        IDVZR.Size = New System.Drawing.Size(100, 25)
        IDVZR.TabIndex = 67
        IDVZR.Text = "ZR = 260 Km/h"
        IDVZR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDVV
        '
        IDVV.Location = New System.Drawing.Point(411, 199)
        IDVV.Name = "IDVV"
        IDVV.Size = New System.Drawing.Size(100, 25)
        IDVV.TabIndex = 66
        IDVV.Text = "V = 240 Km/h"
        IDVV.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDVU
        '
        IDVU.Location = New System.Drawing.Point(283, 274)
        IDVU.Name = "IDVU"
        IDVU.Size = New System.Drawing.Size(100, 25)
        IDVU.TabIndex = 65
        IDVU.Text = "U = 200 Km/h"
        IDVU.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDVT
        '
        IDVT.Location = New System.Drawing.Point(283, 249)
        IDVT.Name = "IDVT"
        IDVT.Size = New System.Drawing.Size(100, 25)
        IDVT.TabIndex = 64
        IDVT.Text = "T = 190 Km/h"
        IDVT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDVS
        '
        IDVS.Location = New System.Drawing.Point(283, 224)
        IDVS.Name = "IDVS"
        IDVS.Size = New System.Drawing.Size(100, 25)
        IDVS.TabIndex = 63
        IDVS.Text = "S = 180 Km/h"
        IDVS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDVR
        '
        IDVR.Location = New System.Drawing.Point(283, 199)
        IDVR.Name = "IDVR"
        IDVR.Size = New System.Drawing.Size(100, 25)
        IDVR.TabIndex = 62
        IDVR.Text = "R = 170 Km/h"
        IDVR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDVP
        '
        IDVP.Location = New System.Drawing.Point(154, 274)
        IDVP.Name = "IDVP"
        IDVP.Size = New System.Drawing.Size(100, 25)
        IDVP.TabIndex = 61
        IDVP.Text = "P = 150 Km/h"
        IDVP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDVN
        '
        IDVN.Location = New System.Drawing.Point(154, 249)
        IDVN.Name = "IDVN"
        IDVN.Size = New System.Drawing.Size(100, 25)
        IDVN.TabIndex = 60
        IDVN.Text = "N = 140 Km/h"
        IDVN.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDVM
        '
        IDVM.Location = New System.Drawing.Point(154, 224)
        IDVM.Name = "IDVM"
        IDVM.Size = New System.Drawing.Size(100, 25)
        IDVM.TabIndex = 59
        IDVM.Text = "M = 130 Km/h"
        IDVM.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IDVL
        '
        IDVL.Location = New System.Drawing.Point(154, 199)
        IDVL.Name = "IDVL"
        IDVL.Size = New System.Drawing.Size(100, 25)
        IDVL.TabIndex = 58
        IDVL.Text = "L = 120 Km/h"
        IDVL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComboPneuAnnee
        '
        ComboPneuAnnee.FormattingEnabled = True
        ComboPneuAnnee.Location = New System.Drawing.Point(8, 84)
        ComboPneuAnnee.Name = "ComboPneuAnnee"
        ComboPneuAnnee.Size = New System.Drawing.Size(180, 22)
        ComboPneuAnnee.TabIndex = 15
        ComboPneuAnnee.Text = "Année"
        '
        'ComboPneuMarque
        '
        ComboPneuMarque.FormattingEnabled = True
        ComboPneuMarque.Location = New System.Drawing.Point(8, 30)
        ComboPneuMarque.Name = "ComboPneuMarque"
        ComboPneuMarque.Size = New System.Drawing.Size(180, 22)
        ComboPneuMarque.TabIndex = 13
        ComboPneuMarque.Text = "Marque"
        '
        'ComboPneuModele
        '
        ComboPneuModele.FormattingEnabled = True
        ComboPneuModele.Location = New System.Drawing.Point(8, 57)
        ComboPneuModele.Name = "ComboPneuModele"
        ComboPneuModele.Size = New System.Drawing.Size(180, 22)
        ComboPneuModele.TabIndex = 14
        ComboPneuModele.Text = "Modèle"
        '
        'TabMenuPDF
        '
        TabMenuPDF.Controls.Add(BoutonTSBSelection)
        TabMenuPDF.Controls.Add(GridTSB)
        TabMenuPDF.Location = New System.Drawing.Point(4, 25)
        TabMenuPDF.Name = "TabMenuPDF"
        TabMenuPDF.Padding = New System.Windows.Forms.Padding(3)
        TabMenuPDF.Size = New System.Drawing.Size(877, 521)
        TabMenuPDF.TabIndex = 3
        TabMenuPDF.Text = "Bulletin de service et autres"
        TabMenuPDF.UseVisualStyleBackColor = True
        '
        'BoutonTSBSelection
        '
        BoutonTSBSelection.Location = New System.Drawing.Point(518, 492)
        BoutonTSBSelection.Name = "BoutonTSBSelection"
        BoutonTSBSelection.Size = New System.Drawing.Size(350, 23)
        BoutonTSBSelection.TabIndex = 24
        BoutonTSBSelection.Text = "Afficcher le document dans l'onglet TIS"
        BoutonTSBSelection.UseVisualStyleBackColor = True
        '
        'GridTSB
        '
        GridTSB.AllowUserToAddRows = False
        GridTSB.AllowUserToDeleteRows = False
        GridTSB.AllowUserToResizeColumns = False
        GridTSB.AllowUserToResizeRows = False
        GridTSB.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        GridTSB.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridTSB.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle36
        GridTSB.ColumnHeadersHeight = 35
        GridTSB.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        GridTSB.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DataGridViewTextBoxColumn27, Type, DataGridViewTextBoxColumn28, Année, DataGridViewTextBoxColumn29})
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle37.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridTSB.DefaultCellStyle = DataGridViewCellStyle37
        GridTSB.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        GridTSB.Location = New System.Drawing.Point(8, 9)
        GridTSB.MultiSelect = False
        GridTSB.Name = "GridTSB"
        GridTSB.ReadOnly = True
        GridTSB.RowHeadersVisible = False
        GridTSB.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle38.Padding = New System.Windows.Forms.Padding(4)
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.Color.Maroon
        GridTSB.RowsDefaultCellStyle = DataGridViewCellStyle38
        GridTSB.RowTemplate.Height = 30
        GridTSB.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        GridTSB.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        GridTSB.ShowCellErrors = False
        GridTSB.ShowCellToolTips = False
        GridTSB.ShowEditingIcon = False
        GridTSB.ShowRowErrors = False
        GridTSB.Size = New System.Drawing.Size(860, 477)
        GridTSB.TabIndex = 21
        GridTSB.TabStop = False
        '
        'DataGridViewTextBoxColumn27
        '
        DataGridViewCellStyle39.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewTextBoxColumn27.DefaultCellStyle = DataGridViewCellStyle39
        DataGridViewTextBoxColumn27.HeaderText = "#"
        DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        DataGridViewTextBoxColumn27.ReadOnly = True
        DataGridViewTextBoxColumn27.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'Type
        '
        Type.HeaderText = "Type"
        Type.Name = "Type"
        Type.ReadOnly = True
        Type.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Type.Width = 120
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle40.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle40.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle40.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle40.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle40
        DataGridViewTextBoxColumn28.HeaderText = "Modèle"
        DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        DataGridViewTextBoxColumn28.ReadOnly = True
        DataGridViewTextBoxColumn28.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn28.Width = 120
        '
        'Année
        '
        Année.HeaderText = "Année"
        Année.Name = "Année"
        Année.ReadOnly = True
        Année.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Année.Width = 120
        '
        'DataGridViewTextBoxColumn29
        '
        DataGridViewTextBoxColumn29.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        DataGridViewTextBoxColumn29.DefaultCellStyle = DataGridViewCellStyle41
        DataGridViewTextBoxColumn29.FillWeight = 2000.0!
        DataGridViewTextBoxColumn29.HeaderText = "Description du fichier"
        DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        DataGridViewTextBoxColumn29.ReadOnly = True
        DataGridViewTextBoxColumn29.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DataGridViewTextBoxColumn29.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TabMenuInfoGen
        '
        TabMenuInfoGen.Controls.Add(TabInfoGen)
        TabMenuInfoGen.Location = New System.Drawing.Point(4, 25)
        TabMenuInfoGen.Name = "TabMenuInfoGen"
        TabMenuInfoGen.Padding = New System.Windows.Forms.Padding(3)
        TabMenuInfoGen.Size = New System.Drawing.Size(877, 521)
        TabMenuInfoGen.TabIndex = 8
        TabMenuInfoGen.Text = "Informations générales"
        TabMenuInfoGen.UseVisualStyleBackColor = True
        '
        'TabInfoGen
        '
        TabInfoGen.Controls.Add(TabInfoGenAbreviation)
        TabInfoGen.Controls.Add(TabInfoGenTrans)
        TabInfoGen.Controls.Add(TabInfoGenEPB)
        TabInfoGen.Controls.Add(TabInfoGenHV)
        TabInfoGen.Controls.Add(TabInfoGenProductions)
        TabInfoGen.Location = New System.Drawing.Point(0, 0)
        TabInfoGen.Name = "TabInfoGen"
        TabInfoGen.Padding = New System.Drawing.Point(10, 4)
        TabInfoGen.SelectedIndex = 0
        TabInfoGen.Size = New System.Drawing.Size(877, 521)
        TabInfoGen.TabIndex = 0
        '
        'TabInfoGenAbreviation
        '
        TabInfoGenAbreviation.Controls.Add(GroupBoxLexiqueRecherche)
        TabInfoGenAbreviation.Controls.Add(GridAbreviation)
        TabInfoGenAbreviation.Location = New System.Drawing.Point(4, 25)
        TabInfoGenAbreviation.Name = "TabInfoGenAbreviation"
        TabInfoGenAbreviation.Padding = New System.Windows.Forms.Padding(3)
        TabInfoGenAbreviation.Size = New System.Drawing.Size(869, 492)
        TabInfoGenAbreviation.TabIndex = 1
        TabInfoGenAbreviation.Text = "Abréviations"
        TabInfoGenAbreviation.UseVisualStyleBackColor = True
        '
        'GroupBoxLexiqueRecherche
        '
        GroupBoxLexiqueRecherche.Controls.Add(LabelInfoGen)
        GroupBoxLexiqueRecherche.Controls.Add(ButtonLexiqueRecherche)
        GroupBoxLexiqueRecherche.Controls.Add(TextLexiqueRecherche)
        GroupBoxLexiqueRecherche.Location = New System.Drawing.Point(6, 6)
        GroupBoxLexiqueRecherche.Name = "GroupBoxLexiqueRecherche"
        GroupBoxLexiqueRecherche.Size = New System.Drawing.Size(857, 51)
        GroupBoxLexiqueRecherche.TabIndex = 4
        GroupBoxLexiqueRecherche.TabStop = False
        GroupBoxLexiqueRecherche.Text = "Rechercher un terme dans le lexique"
        '
        'LabelInfoGen
        '
        LabelInfoGen.ForeColor = System.Drawing.Color.Maroon
        LabelInfoGen.Location = New System.Drawing.Point(341, 9)
        LabelInfoGen.Name = "LabelInfoGen"
        LabelInfoGen.Size = New System.Drawing.Size(510, 39)
        LabelInfoGen.TabIndex = 3
        LabelInfoGen.Text = "Pour faire aouter une abréviation, veuillez communiquer avec nous via l'onglet (Co" &
    "ntact) puis l'option (RenneVan Productions) !"
        LabelInfoGen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ButtonLexiqueRecherche
        '
        ButtonLexiqueRecherche.Location = New System.Drawing.Point(212, 20)
        ButtonLexiqueRecherche.Name = "ButtonLexiqueRecherche"
        ButtonLexiqueRecherche.Size = New System.Drawing.Size(110, 23)
        ButtonLexiqueRecherche.TabIndex = 1
        ButtonLexiqueRecherche.Text = "Rechercher"
        ButtonLexiqueRecherche.UseVisualStyleBackColor = True
        '
        'TextLexiqueRecherche
        '
        TextLexiqueRecherche.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        TextLexiqueRecherche.Location = New System.Drawing.Point(6, 21)
        TextLexiqueRecherche.MaxLength = 30
        TextLexiqueRecherche.Name = "TextLexiqueRecherche"
        TextLexiqueRecherche.Size = New System.Drawing.Size(200, 22)
        TextLexiqueRecherche.TabIndex = 0
        '
        'GridAbreviation
        '
        GridAbreviation.AllowUserToAddRows = False
        GridAbreviation.AllowUserToDeleteRows = False
        GridAbreviation.AllowUserToResizeColumns = False
        GridAbreviation.AllowUserToResizeRows = False
        GridAbreviation.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        GridAbreviation.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridAbreviation.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle42
        GridAbreviation.ColumnHeadersHeight = 35
        GridAbreviation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        GridAbreviation.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {DescriptionNom, DescriptionAng, DescriptionFr})
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle48.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle48.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle48.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle48.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle48.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        GridAbreviation.DefaultCellStyle = DataGridViewCellStyle48
        GridAbreviation.GridColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        GridAbreviation.Location = New System.Drawing.Point(6, 63)
        GridAbreviation.MultiSelect = False
        GridAbreviation.Name = "GridAbreviation"
        GridAbreviation.ReadOnly = True
        GridAbreviation.RowHeadersVisible = False
        GridAbreviation.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle49.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle49.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle49.Padding = New System.Windows.Forms.Padding(4)
        DataGridViewCellStyle49.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        DataGridViewCellStyle49.SelectionForeColor = System.Drawing.Color.Maroon
        GridAbreviation.RowsDefaultCellStyle = DataGridViewCellStyle49
        GridAbreviation.RowTemplate.Height = 30
        GridAbreviation.RowTemplate.ReadOnly = True
        GridAbreviation.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        GridAbreviation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        GridAbreviation.ShowCellErrors = False
        GridAbreviation.ShowCellToolTips = False
        GridAbreviation.ShowEditingIcon = False
        GridAbreviation.ShowRowErrors = False
        GridAbreviation.Size = New System.Drawing.Size(857, 423)
        GridAbreviation.TabIndex = 2
        GridAbreviation.TabStop = False
        '
        'DescriptionNom
        '
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DescriptionNom.DefaultCellStyle = DataGridViewCellStyle43
        DescriptionNom.HeaderText = "Nom"
        DescriptionNom.Name = "DescriptionNom"
        DescriptionNom.ReadOnly = True
        DescriptionNom.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DescriptionNom.Width = 90
        '
        'DescriptionAng
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DescriptionAng.DefaultCellStyle = DataGridViewCellStyle44
        DescriptionAng.FillWeight = 374.0!
        DescriptionAng.HeaderText = "Description (Anglais)"
        DescriptionAng.Name = "DescriptionAng"
        DescriptionAng.ReadOnly = True
        DescriptionAng.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DescriptionAng.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        DescriptionAng.Width = 374
        '
        'DescriptionFr
        '
        DescriptionFr.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DescriptionFr.DefaultCellStyle = DataGridViewCellStyle45
        DescriptionFr.FillWeight = 375.0!
        DescriptionFr.HeaderText = "Description (Français)"
        DescriptionFr.Name = "DescriptionFr"
        DescriptionFr.ReadOnly = True
        DescriptionFr.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        DescriptionFr.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'TabInfoGenTrans
        '
        TabInfoGenTrans.Controls.Add(ImageAFTA)
        TabInfoGenTrans.Controls.Add(LabelAFTATitre)
        TabInfoGenTrans.Controls.Add(LabelAFTAContenue)
        TabInfoGenTrans.Location = New System.Drawing.Point(4, 25)
        TabInfoGenTrans.Name = "TabInfoGenTrans"
        TabInfoGenTrans.Padding = New System.Windows.Forms.Padding(3)
        TabInfoGenTrans.Size = New System.Drawing.Size(869, 492)
        TabInfoGenTrans.TabIndex = 4
        TabInfoGenTrans.Text = "Ajuster l'huile à transmission automatique"
        TabInfoGenTrans.UseVisualStyleBackColor = True
        '
        'ImageAFTA
        '
        ImageAFTA.Location = New System.Drawing.Point(597, 99)
        ImageAFTA.Name = "ImageAFTA"
        ImageAFTA.Size = New System.Drawing.Size(242, 168)
        ImageAFTA.TabIndex = 2
        ImageAFTA.TabStop = False
        '
        'LabelAFTATitre
        '
        LabelAFTATitre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LabelAFTATitre.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelAFTATitre.Location = New System.Drawing.Point(30, 30)
        LabelAFTATitre.Name = "LabelAFTATitre"
        LabelAFTATitre.Size = New System.Drawing.Size(809, 50)
        LabelAFTATitre.TabIndex = 1
        LabelAFTATitre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelAFTAContenue
        '
        LabelAFTAContenue.Location = New System.Drawing.Point(30, 99)
        LabelAFTAContenue.Name = "LabelAFTAContenue"
        LabelAFTAContenue.Size = New System.Drawing.Size(561, 363)
        LabelAFTAContenue.TabIndex = 0
        '
        'TabInfoGenEPB
        '
        TabInfoGenEPB.Controls.Add(LabelFAMETitre)
        TabInfoGenEPB.Controls.Add(LabelFAMEContenue)
        TabInfoGenEPB.Location = New System.Drawing.Point(4, 25)
        TabInfoGenEPB.Name = "TabInfoGenEPB"
        TabInfoGenEPB.Padding = New System.Windows.Forms.Padding(3)
        TabInfoGenEPB.Size = New System.Drawing.Size(869, 492)
        TabInfoGenEPB.TabIndex = 2
        TabInfoGenEPB.Text = "Entretien des freins EPB"
        TabInfoGenEPB.UseVisualStyleBackColor = True
        '
        'LabelFAMETitre
        '
        LabelFAMETitre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LabelFAMETitre.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelFAMETitre.Location = New System.Drawing.Point(30, 30)
        LabelFAMETitre.Name = "LabelFAMETitre"
        LabelFAMETitre.Size = New System.Drawing.Size(809, 50)
        LabelFAMETitre.TabIndex = 3
        LabelFAMETitre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelFAMEContenue
        '
        LabelFAMEContenue.Location = New System.Drawing.Point(30, 99)
        LabelFAMEContenue.Name = "LabelFAMEContenue"
        LabelFAMEContenue.Size = New System.Drawing.Size(809, 363)
        LabelFAMEContenue.TabIndex = 2
        '
        'TabInfoGenHV
        '
        TabInfoGenHV.Controls.Add(LabelCMHTitre)
        TabInfoGenHV.Controls.Add(LabelCMHContenue)
        TabInfoGenHV.Location = New System.Drawing.Point(4, 25)
        TabInfoGenHV.Name = "TabInfoGenHV"
        TabInfoGenHV.Padding = New System.Windows.Forms.Padding(3)
        TabInfoGenHV.Size = New System.Drawing.Size(869, 492)
        TabInfoGenHV.TabIndex = 3
        TabInfoGenHV.Text = "Mode entretien HV"
        TabInfoGenHV.UseVisualStyleBackColor = True
        '
        'LabelCMHTitre
        '
        LabelCMHTitre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        LabelCMHTitre.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelCMHTitre.Location = New System.Drawing.Point(30, 30)
        LabelCMHTitre.Name = "LabelCMHTitre"
        LabelCMHTitre.Size = New System.Drawing.Size(809, 50)
        LabelCMHTitre.TabIndex = 3
        LabelCMHTitre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelCMHContenue
        '
        LabelCMHContenue.Location = New System.Drawing.Point(30, 99)
        LabelCMHContenue.Name = "LabelCMHContenue"
        LabelCMHContenue.Size = New System.Drawing.Size(809, 363)
        LabelCMHContenue.TabIndex = 2
        '
        'TabInfoGenProductions
        '
        TabInfoGenProductions.Controls.Add(GridProduct)
        TabInfoGenProductions.Location = New System.Drawing.Point(4, 25)
        TabInfoGenProductions.Name = "TabInfoGenProductions"
        TabInfoGenProductions.Padding = New System.Windows.Forms.Padding(3)
        TabInfoGenProductions.Size = New System.Drawing.Size(869, 492)
        TabInfoGenProductions.TabIndex = 0
        TabInfoGenProductions.Text = "Lieu de productions"
        TabInfoGenProductions.UseVisualStyleBackColor = True
        '
        'GridProduct
        '
        GridProduct.AllowUserToAddRows = False
        GridProduct.AllowUserToDeleteRows = False
        GridProduct.AllowUserToResizeColumns = False
        GridProduct.AllowUserToResizeRows = False
        GridProduct.BackgroundColor = System.Drawing.Color.White
    End Sub
End Class
