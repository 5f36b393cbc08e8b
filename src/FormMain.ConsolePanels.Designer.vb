Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeConsolePanels()
        Me.CheckBoxCoupler30.Size = New System.Drawing.Size(89, 17)
        Me.CheckBoxCoupler30.TabIndex = 29
        Me.CheckBoxCoupler30.Text = "Ch -Swell"
        Me.CheckBoxCoupler30.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler28
        '
        Me.CheckBoxCoupler28.BackColor = System.Drawing.Color.Plum
        Me.CheckBoxCoupler28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoupler28.ForeColor = System.Drawing.Color.DarkCyan
        Me.CheckBoxCoupler28.Location = New System.Drawing.Point(1014, 4)
        Me.CheckBoxCoupler28.Name = "CheckBoxCoupler28"
        Me.CheckBoxCoupler28.Size = New System.Drawing.Size(89, 17)
        Me.CheckBoxCoupler28.TabIndex = 28
        Me.CheckBoxCoupler28.Text = "Ch - Pos"
        Me.CheckBoxCoupler28.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler27
        '
        Me.CheckBoxCoupler27.AutoSize = True
        Me.CheckBoxCoupler27.BackColor = System.Drawing.Color.LightBlue
        Me.CheckBoxCoupler27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoupler27.ForeColor = System.Drawing.Color.DarkCyan
        Me.CheckBoxCoupler27.Location = New System.Drawing.Point(823, 48)
        Me.CheckBoxCoupler27.Name = "CheckBoxCoupler27"
        Me.CheckBoxCoupler27.Size = New System.Drawing.Size(91, 17)
        Me.CheckBoxCoupler27.TabIndex = 27
        Me.CheckBoxCoupler27.Text = "Pos - Pos 4"
        Me.CheckBoxCoupler27.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler29
        '
        Me.CheckBoxCoupler29.BackColor = System.Drawing.Color.Plum
        Me.CheckBoxCoupler29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoupler29.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxCoupler29.Location = New System.Drawing.Point(1014, 27)
        Me.CheckBoxCoupler29.Name = "CheckBoxCoupler29"
        Me.CheckBoxCoupler29.Size = New System.Drawing.Size(89, 17)
        Me.CheckBoxCoupler29.TabIndex = 26
        Me.CheckBoxCoupler29.Text = "Ch - Ped"
        Me.CheckBoxCoupler29.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler26
        '
        Me.CheckBoxCoupler26.BackColor = System.Drawing.Color.LightBlue
        Me.CheckBoxCoupler26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoupler26.ForeColor = System.Drawing.Color.Green
        Me.CheckBoxCoupler26.Location = New System.Drawing.Point(823, 27)
        Me.CheckBoxCoupler26.Name = "CheckBoxCoupler26"
        Me.CheckBoxCoupler26.Size = New System.Drawing.Size(89, 17)
        Me.CheckBoxCoupler26.TabIndex = 25
        Me.CheckBoxCoupler26.Text = "Pos - Swell"
        Me.CheckBoxCoupler26.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler25
        '
        Me.CheckBoxCoupler25.BackColor = System.Drawing.Color.LightBlue
        Me.CheckBoxCoupler25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoupler25.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxCoupler25.Location = New System.Drawing.Point(823, 4)
        Me.CheckBoxCoupler25.Name = "CheckBoxCoupler25"
        Me.CheckBoxCoupler25.Size = New System.Drawing.Size(89, 17)
        Me.CheckBoxCoupler25.TabIndex = 24
        Me.CheckBoxCoupler25.Text = "Pos - Ped"
        Me.CheckBoxCoupler25.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler24
        '
        Me.CheckBoxCoupler24.BackColor = System.Drawing.Color.Plum
        Me.CheckBoxCoupler24.Location = New System.Drawing.Point(919, 48)
        Me.CheckBoxCoupler24.Name = "CheckBoxCoupler24"
        Me.CheckBoxCoupler24.Size = New System.Drawing.Size(89, 17)
        Me.CheckBoxCoupler24.TabIndex = 23
        Me.CheckBoxCoupler24.Text = "Ch - Great 4"
        Me.CheckBoxCoupler24.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler23
        '
        Me.CheckBoxCoupler23.BackColor = System.Drawing.Color.Plum
        Me.CheckBoxCoupler23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoupler23.Location = New System.Drawing.Point(919, 26)
        Me.CheckBoxCoupler23.Name = "CheckBoxCoupler23"
        Me.CheckBoxCoupler23.Size = New System.Drawing.Size(89, 17)
        Me.CheckBoxCoupler23.TabIndex = 22
        Me.CheckBoxCoupler23.Text = "Ch - Great"
        Me.CheckBoxCoupler23.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler21
        '
        Me.CheckBoxCoupler21.BackColor = System.Drawing.Color.LightBlue
        Me.CheckBoxCoupler21.Location = New System.Drawing.Point(724, 48)
        Me.CheckBoxCoupler21.Name = "CheckBoxCoupler21"
        Me.CheckBoxCoupler21.Size = New System.Drawing.Size(94, 17)
        Me.CheckBoxCoupler21.TabIndex = 21
        Me.CheckBoxCoupler21.Text = "Pos - Great 4"
        Me.CheckBoxCoupler21.UseVisualStyleBackColor = False
        '
        'ButtonFastControl
        '
        Me.ButtonFastControl.BackColor = System.Drawing.Color.LightSlateGray
        Me.ButtonFastControl.Location = New System.Drawing.Point(8, 653)
        Me.ButtonFastControl.Name = "ButtonFastControl"
        Me.ButtonFastControl.Size = New System.Drawing.Size(156, 27)
        Me.ButtonFastControl.TabIndex = 12
        Me.ButtonFastControl.Text = "Quick Preview"
        Me.ButtonFastControl.UseVisualStyleBackColor = False
        '
        'ButtonInfos
        '
        Me.ButtonInfos.BackColor = System.Drawing.Color.LightSlateGray
        Me.ButtonInfos.Location = New System.Drawing.Point(8, 678)
        Me.ButtonInfos.Name = "ButtonInfos"
        Me.ButtonInfos.Size = New System.Drawing.Size(156, 20)
        Me.ButtonInfos.TabIndex = 14
        Me.ButtonInfos.Text = "Show/Hide Infos"
        Me.ButtonInfos.UseVisualStyleBackColor = False
        Me.ButtonInfos.Visible = False
        '
        'RTBox
        '
        Me.RTBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.RTBox.Location = New System.Drawing.Point(174, 629)
        Me.RTBox.Name = "RTBox"
        Me.RTBox.Size = New System.Drawing.Size(286, 169)
        Me.RTBox.TabIndex = 15
        Me.RTBox.WordWrap = False
        Me.RTBox.Text = ""
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel15)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Location = New System.Drawing.Point(574, 604)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(282, 194)
        Me.Panel1.TabIndex = 16
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Controls.Add(Me.TextBoxGenY)
        Me.Panel15.Controls.Add(Me.TextBoxGenX)
        Me.Panel15.Controls.Add(Me.Label31)
        Me.Panel15.Controls.Add(Me.Label30)
        Me.Panel15.Controls.Add(Me.RadioButtonGenButtonID24)
        Me.Panel15.Controls.Add(Me.RadioButtonGenToePISTON)
        Me.Panel15.Controls.Add(Me.PictureBoxRound)
        Me.Panel15.Controls.Add(Me.NumericGenerals)
        Me.Panel15.Controls.Add(Me.Label21)
        Me.Panel15.Controls.Add(Me.PictureBoxToePiston)
        Me.Panel15.Location = New System.Drawing.Point(133, 5)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(142, 182)
        Me.Panel15.TabIndex = 35
        '
        'TextBoxGenY
        '
        Me.TextBoxGenY.Location = New System.Drawing.Point(89, 153)
        Me.TextBoxGenY.MaxLength = 3
        Me.TextBoxGenY.Name = "TextBoxGenY"
        Me.TextBoxGenY.Size = New System.Drawing.Size(30, 20)
        Me.TextBoxGenY.TabIndex = 43
        '
        'TextBoxGenX
        '
        Me.TextBoxGenX.Location = New System.Drawing.Point(25, 154)
        Me.TextBoxGenX.MaxLength = 3
        Me.TextBoxGenX.Name = "TextBoxGenX"
        Me.TextBoxGenX.Size = New System.Drawing.Size(30, 20)
        Me.TextBoxGenX.TabIndex = 42
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(69, 158)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 13)
        Me.Label31.TabIndex = 41
        Me.Label31.Text = "Y"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(7, 158)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(14, 13)
        Me.Label30.TabIndex = 40
        Me.Label30.Text = "X"
        '
        'RadioButtonGenButtonID24
        '
        Me.RadioButtonGenButtonID24.AutoSize = True
        Me.RadioButtonGenButtonID24.Location = New System.Drawing.Point(19, 113)
        Me.RadioButtonGenButtonID24.Name = "RadioButtonGenButtonID24"
        Me.RadioButtonGenButtonID24.Size = New System.Drawing.Size(56, 17)
        Me.RadioButtonGenButtonID24.TabIndex = 39
        Me.RadioButtonGenButtonID24.TabStop = True
        Me.RadioButtonGenButtonID24.Text = "Button"
        Me.RadioButtonGenButtonID24.UseVisualStyleBackColor = True
        '
        'RadioButtonGenToePISTON
        '
        Me.RadioButtonGenToePISTON.AutoSize = True
        Me.RadioButtonGenToePISTON.Location = New System.Drawing.Point(20, 64)
        Me.RadioButtonGenToePISTON.Name = "RadioButtonGenToePISTON"
        Me.RadioButtonGenToePISTON.Size = New System.Drawing.Size(54, 17)
        Me.RadioButtonGenToePISTON.TabIndex = 38
        Me.RadioButtonGenToePISTON.TabStop = True
        Me.RadioButtonGenToePISTON.Text = "Piston"
        Me.RadioButtonGenToePISTON.UseVisualStyleBackColor = True
        '
        'PictureBoxRound
        '
        Me.PictureBoxRound.Image = Global.Melledex.My.Resources.Resources.Button01
        Me.PictureBoxRound.Location = New System.Drawing.Point(87, 102)
        Me.PictureBoxRound.Name = "PictureBoxRound"
        Me.PictureBoxRound.Size = New System.Drawing.Size(31, 30)
        Me.PictureBoxRound.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxRound.TabIndex = 37
        Me.PictureBoxRound.TabStop = False
        '
        'NumericGenerals
        '
        Me.NumericGenerals.Location = New System.Drawing.Point(79, 19)
        Me.NumericGenerals.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.NumericGenerals.Name = "NumericGenerals"
        Me.NumericGenerals.Size = New System.Drawing.Size(44, 20)
        Me.NumericGenerals.TabIndex = 36
        Me.NumericGenerals.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(4, 23)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(63, 16)
        Me.Label21.TabIndex = 35
        Me.Label21.Text = "Generals"
        '
        'PictureBoxToePiston
        '
        Me.PictureBoxToePiston.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBoxToePiston.Image = Global.Melledex.My.Resources.Resources.toe_piston_Off
        Me.PictureBoxToePiston.Location = New System.Drawing.Point(84, 45)
        Me.PictureBoxToePiston.Name = "PictureBoxToePiston"
        Me.PictureBoxToePiston.Size = New System.Drawing.Size(37, 42)
        Me.PictureBoxToePiston.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxToePiston.TabIndex = 34
        Me.PictureBoxToePiston.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.RadioButtonDivRoundID28)
        Me.Panel3.Controls.Add(Me.RadioButtonDivRect)
        Me.Panel3.Controls.Add(Me.PictureBoxDivRect)
        Me.Panel3.Controls.Add(Me.PictureBoxDivRound)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.NumericPositive)
        Me.Panel3.Controls.Add(Me.Label19)
        Me.Panel3.Controls.Add(Me.NumericChoir)
        Me.Panel3.Controls.Add(Me.Label17)
        Me.Panel3.Controls.Add(Me.NumericGreat)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Controls.Add(Me.NumericSwell)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Controls.Add(Me.NumericPedal)
        Me.Panel3.Controls.Add(Me.Label18)
        Me.Panel3.Location = New System.Drawing.Point(7, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(120, 182)
        Me.Panel3.TabIndex = 9
        '
        'RadioButtonDivRoundID28
        '
        Me.RadioButtonDivRoundID28.AutoSize = True
        Me.RadioButtonDivRoundID28.Location = New System.Drawing.Point(67, 155)
        Me.RadioButtonDivRoundID28.Name = "RadioButtonDivRoundID28"
        Me.RadioButtonDivRoundID28.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonDivRoundID28.TabIndex = 43
        Me.RadioButtonDivRoundID28.TabStop = True
        Me.RadioButtonDivRoundID28.UseVisualStyleBackColor = True
        '
        'RadioButtonDivRect
        '
        Me.RadioButtonDivRect.AutoSize = True
        Me.RadioButtonDivRect.Location = New System.Drawing.Point(7, 155)
        Me.RadioButtonDivRect.Name = "RadioButtonDivRect"
        Me.RadioButtonDivRect.Size = New System.Drawing.Size(14, 13)
        Me.RadioButtonDivRect.TabIndex = 42
        Me.RadioButtonDivRect.TabStop = True
        Me.RadioButtonDivRect.UseVisualStyleBackColor = True
        '
        'PictureBoxDivRect
        '
        Me.PictureBoxDivRect.Image = Global.Melledex.My.Resources.Resources.ButtonDivisionOn
        Me.PictureBoxDivRect.Location = New System.Drawing.Point(26, 150)
        Me.PictureBoxDivRect.Name = "PictureBoxDivRect"
        Me.PictureBoxDivRect.Size = New System.Drawing.Size(32, 24)
        Me.PictureBoxDivRect.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxDivRect.TabIndex = 41
        Me.PictureBoxDivRect.TabStop = False
        '
        'PictureBoxDivRound
        '
        Me.PictureBoxDivRound.Image = Global.Melledex.My.Resources.Resources.Button03
        Me.PictureBoxDivRound.Location = New System.Drawing.Point(87, 154)
        Me.PictureBoxDivRound.Name = "PictureBoxDivRound"
        Me.PictureBoxDivRound.Size = New System.Drawing.Size(15, 15)
        Me.PictureBoxDivRound.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxDivRound.TabIndex = 40
        Me.PictureBoxDivRound.TabStop = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(8, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 13)
        Me.Label20.TabIndex = 39
        Me.Label20.Text = "Positive"
        '
        'NumericPositive
        '
        Me.NumericPositive.Location = New System.Drawing.Point(69, 46)
        Me.NumericPositive.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericPositive.Name = "NumericPositive"
        Me.NumericPositive.Size = New System.Drawing.Size(44, 20)
        Me.NumericPositive.TabIndex = 38
        Me.NumericPositive.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(7, 23)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(31, 13)
        Me.Label19.TabIndex = 37
        Me.Label19.Text = "Choir"
        '
        'NumericChoir
        '
        Me.NumericChoir.Location = New System.Drawing.Point(69, 21)
        Me.NumericChoir.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericChoir.Name = "NumericChoir"
        Me.NumericChoir.Size = New System.Drawing.Size(43, 20)
        Me.NumericChoir.TabIndex = 36
        Me.NumericChoir.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 96)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(33, 13)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "Great"
        '
        'NumericGreat
        '
        Me.NumericGreat.Location = New System.Drawing.Point(69, 94)
        Me.NumericGreat.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericGreat.Name = "NumericGreat"
        Me.NumericGreat.Size = New System.Drawing.Size(44, 20)
        Me.NumericGreat.TabIndex = 34
        Me.NumericGreat.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 72)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(32, 13)
        Me.Label16.TabIndex = 33
        Me.Label16.Text = "Swell"
        '
        'NumericSwell
        '
        Me.NumericSwell.Location = New System.Drawing.Point(69, 70)
        Me.NumericSwell.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericSwell.Name = "NumericSwell"
        Me.NumericSwell.Size = New System.Drawing.Size(44, 20)
        Me.NumericSwell.TabIndex = 32
        Me.NumericSwell.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 120)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(34, 13)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "Pedal"
        '
        'NumericPedal
        '
        Me.NumericPedal.Location = New System.Drawing.Point(69, 118)
        Me.NumericPedal.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericPedal.Name = "NumericPedal"
        Me.NumericPedal.Size = New System.Drawing.Size(44, 20)
        Me.NumericPedal.TabIndex = 30
        Me.NumericPedal.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(74, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "DIVISIONALS"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Panel13)
        Me.Panel4.Controls.Add(Me.Panel12)
        Me.Panel4.Location = New System.Drawing.Point(859, 604)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(270, 193)
        Me.Panel4.TabIndex = 17
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.LabelGrid)
        Me.Panel13.Controls.Add(Me.TrackBarGrid)
        Me.Panel13.Controls.Add(Me.CheckBoxLockScreenSize)
        Me.Panel13.Controls.Add(Me.Label27)
        Me.Panel13.Controls.Add(Me.Label26)
        Me.Panel13.Controls.Add(Me.NumericScreenH)
        Me.Panel13.Controls.Add(Me.NumericScreenw)
        Me.Panel13.Controls.Add(Me.Label29)
        Me.Panel13.Controls.Add(Me.Label25)
        Me.Panel13.Location = New System.Drawing.Point(6, 65)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(255, 119)
        Me.Panel13.TabIndex = 10
        '
        'LabelGrid
        '
        Me.LabelGrid.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelGrid.Location = New System.Drawing.Point(150, 38)
        Me.LabelGrid.Name = "LabelGrid"
        Me.LabelGrid.Size = New System.Drawing.Size(75, 20)
        Me.LabelGrid.TabIndex = 37
        Me.LabelGrid.Text = "20 * 20"
        '
        'TrackBarGrid
        '
        Me.TrackBarGrid.Location = New System.Drawing.Point(143, 66)
        Me.TrackBarGrid.Maximum = 64
        Me.TrackBarGrid.Minimum = 1
        Me.TrackBarGrid.Name = "TrackBarGrid"
        Me.TrackBarGrid.Size = New System.Drawing.Size(91, 45)
        Me.TrackBarGrid.TabIndex = 64
        Me.TrackBarGrid.Value = 20
        '
        'CheckBoxLockScreenSize
        '
        Me.CheckBoxLockScreenSize.AutoSize = True
        Me.CheckBoxLockScreenSize.Location = New System.Drawing.Point(11, 94)
        Me.CheckBoxLockScreenSize.Name = "CheckBoxLockScreenSize"
        Me.CheckBoxLockScreenSize.Size = New System.Drawing.Size(90, 17)
        Me.CheckBoxLockScreenSize.TabIndex = 35
        Me.CheckBoxLockScreenSize.Text = "Lock this size"
        Me.CheckBoxLockScreenSize.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(12, 60)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(15, 13)
        Me.Label27.TabIndex = 34
        Me.Label27.Text = "H"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(11, 32)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(18, 13)
        Me.Label26.TabIndex = 33
        Me.Label26.Text = "W"
        '
        'NumericScreenH
        '
        Me.NumericScreenH.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericScreenH.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericScreenH.Location = New System.Drawing.Point(37, 58)
        Me.NumericScreenH.Maximum = New Decimal(New Integer() {900, 0, 0, 0})
        Me.NumericScreenH.Minimum = New Decimal(New Integer() {680, 0, 0, 0})
        Me.NumericScreenH.Name = "NumericScreenH"
        Me.NumericScreenH.Size = New System.Drawing.Size(70, 21)
        Me.NumericScreenH.TabIndex = 32
        Me.NumericScreenH.Value = New Decimal(New Integer() {680, 0, 0, 0})
        '
        'NumericScreenw
        '
        Me.NumericScreenw.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericScreenw.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.NumericScreenw.Location = New System.Drawing.Point(37, 28)
        Me.NumericScreenw.Maximum = New Decimal(New Integer() {1400, 0, 0, 0})
        Me.NumericScreenw.Minimum = New Decimal(New Integer() {1016, 0, 0, 0})
        Me.NumericScreenw.Name = "NumericScreenw"
        Me.NumericScreenw.Size = New System.Drawing.Size(70, 21)
        Me.NumericScreenw.TabIndex = 31
        Me.NumericScreenw.Value = New Decimal(New Integer() {1016, 0, 0, 0})
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(150, 5)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(66, 15)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Grid Size"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(19, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(84, 15)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Screen Size"
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.LabelSboxInfo)
        Me.Panel12.Controls.Add(Me.NumericSwellBox)
        Me.Panel12.Controls.Add(Me.Label22)
        Me.Panel12.Controls.Add(Me.Label14)
        Me.Panel12.Location = New System.Drawing.Point(7, 5)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(255, 54)
        Me.Panel12.TabIndex = 9
        '
        'LabelSboxInfo
        '
        Me.LabelSboxInfo.AutoSize = True
        Me.LabelSboxInfo.Location = New System.Drawing.Point(150, 25)
        Me.LabelSboxInfo.Name = "LabelSboxInfo"
        Me.LabelSboxInfo.Size = New System.Drawing.Size(50, 13)
        Me.LabelSboxInfo.TabIndex = 23
        Me.LabelSboxInfo.Text = "Standard"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "SWELL  BOXES"
        '
        'ProgressBar
        '
        Me.ProgressBar.BackColor = System.Drawing.Color.Red
        Me.ProgressBar.ForeColor = System.Drawing.Color.DarkOrange
        Me.ProgressBar.Location = New System.Drawing.Point(174, 604)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Size = New System.Drawing.Size(286, 21)
        Me.ProgressBar.Step = 1
        Me.ProgressBar.TabIndex = 18
        '
        'ButtonDebug
        '
        Me.ButtonDebug.Location = New System.Drawing.Point(9, 774)
        Me.ButtonDebug.Name = "ButtonDebug"
        Me.ButtonDebug.Size = New System.Drawing.Size(95, 24)
        Me.ButtonDebug.TabIndex = 19
        Me.ButtonDebug.Text = "Debug"
        Me.ButtonDebug.UseVisualStyleBackColor = True
        Me.ButtonDebug.Visible = False
        '
        'ButtonSaveCOD
        '
        Me.ButtonSaveCOD.Location = New System.Drawing.Point(120, 774)
        Me.ButtonSaveCOD.Name = "ButtonSaveCOD"
        Me.ButtonSaveCOD.Size = New System.Drawing.Size(43, 25)
        Me.ButtonSaveCOD.TabIndex = 20
        Me.ButtonSaveCOD.Text = "Save"
        Me.ButtonSaveCOD.UseVisualStyleBackColor = True
        Me.ButtonSaveCOD.Visible = False
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel16.Controls.Add(Me.PictureBoxLabel)
        Me.Panel16.Controls.Add(Me.PictureBoxLabel03)
        Me.Panel16.Controls.Add(Me.Label32)
        Me.Panel16.Controls.Add(Me.PictureBoxLabel01)
        Me.Panel16.Location = New System.Drawing.Point(465, 604)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(106, 194)
        Me.Panel16.TabIndex = 21
        '
        'PictureBoxLabel
        '
        Me.PictureBoxLabel.Image = Global.Melledex.My.Resources.Resources.label
        Me.PictureBoxLabel.Location = New System.Drawing.Point(7, 120)
        Me.PictureBoxLabel.Name = "PictureBoxLabel"
        Me.PictureBoxLabel.Size = New System.Drawing.Size(90, 20)
        Me.PictureBoxLabel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLabel.TabIndex = 3
        Me.PictureBoxLabel.TabStop = False
        '
        'PictureBoxLabel03
        '
        Me.PictureBoxLabel03.Image = Global.Melledex.My.Resources.Resources.Label03
        Me.PictureBoxLabel03.Location = New System.Drawing.Point(4, 85)
        Me.PictureBoxLabel03.Name = "PictureBoxLabel03"
        Me.PictureBoxLabel03.Size = New System.Drawing.Size(94, 27)
        Me.PictureBoxLabel03.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBoxLabel03.TabIndex = 2
        Me.PictureBoxLabel03.TabStop = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(11, 17)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(47, 13)
        Me.Label32.TabIndex = 1
        Me.Label32.Text = "LABELS"
        '
        'PictureBoxLabel01
        '
        Me.PictureBoxLabel01.Image = Global.Melledex.My.Resources.Resources.Label01
        Me.PictureBoxLabel01.Location = New System.Drawing.Point(14, 55)
        Me.PictureBoxLabel01.Name = "PictureBoxLabel01"
        Me.PictureBoxLabel01.Size = New System.Drawing.Size(78, 22)
        Me.PictureBoxLabel01.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBoxLabel01.TabIndex = 0
        Me.PictureBoxLabel01.TabStop = False
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.OliveDrab
        Me.ClientSize = New System.Drawing.Size(1136, 802)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.ButtonSaveCOD)
        Me.Controls.Add(Me.ButtonDebug)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.RTBox)
        Me.Controls.Add(Me.ButtonInfos)
        Me.Controls.Add(Me.ButtonFastControl)
        Me.Controls.Add(Me.Button_Edit_ODF)
        Me.Controls.Add(Me.PanelParamStop)
        Me.Controls.Add(Me.PanelCouplers)
        Me.Controls.Add(Me.PanelConsole)
        Me.Controls.Add(Me.Button_Save_ODF)
        Me.Controls.Add(Me.PanelRank)
        Me.Controls.Add(Me.Button_create_ODF)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.PanelSamples)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FormMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MAKE YOUR CUSTOM ORGAN 2012"
        Me.PanelRank.ResumeLayout(False)
        Me.PanelRank.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.PanelConsole.ResumeLayout(False)
        Me.PanelConsole.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        CType(Me.PictureBoxBkGrnd6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBkGrnd5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBkGrnd4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBkGrnd3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBkGrnd2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxBkGrnd1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.TrackBarReverb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.TrackBarTuningError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelParamStop.ResumeLayout(False)
        Me.PanelParamStop.PerformLayout()
        CType(Me.NumericPipesLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarTremulantDepth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        CType(Me.TrackBarVolume36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarVolume96, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTranspo.ResumeLayout(False)
        Me.PanelTranspo.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.NumericSwellBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.PanelSamples.ResumeLayout(False)
        Me.PanelCouplers.ResumeLayout(False)
        Me.PanelCouplers.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        CType(Me.PictureBoxRound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericGenerals, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxToePiston, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBoxDivRect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxDivRound, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericPositive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericChoir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericGreat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericSwell, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericPedal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        CType(Me.TrackBarGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericScreenH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericScreenw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        CType(Me.PictureBoxLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLabel03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxLabel01, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
