Option Strict On
Option Explicit On

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeStopPanels()

        Me.cb27.TabIndex = 31
        Me.cb26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb26.Location = New System.Drawing.Point(341, 97)
        Me.cb26.Name = "cb26"
        Me.cb26.Size = New System.Drawing.Size(105, 15)
        Me.cb26.TabIndex = 30
        Me.cb25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb25.Location = New System.Drawing.Point(341, 79)
        Me.cb25.Name = "cb25"
        Me.cb25.Size = New System.Drawing.Size(105, 15)
        Me.cb25.TabIndex = 29
        Me.cb24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb24.Location = New System.Drawing.Point(341, 61)
        Me.cb24.Name = "cb24"
        Me.cb24.Size = New System.Drawing.Size(105, 15)
        Me.cb24.TabIndex = 28
        Me.cb23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb23.Location = New System.Drawing.Point(341, 43)
        Me.cb23.Name = "cb23"
        Me.cb23.Size = New System.Drawing.Size(105, 15)
        Me.cb23.TabIndex = 27
        Me.cb22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb22.Location = New System.Drawing.Point(341, 25)
        Me.cb22.Name = "cb22"
        Me.cb22.Size = New System.Drawing.Size(105, 15)
        Me.cb22.TabIndex = 26
        Me.cb21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb21.Location = New System.Drawing.Point(341, 7)
        Me.cb21.Name = "cb21"
        Me.cb21.Size = New System.Drawing.Size(105, 15)
        Me.cb21.TabIndex = 25
        Me.cb20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb20.Location = New System.Drawing.Point(230, 169)
        Me.cb20.Name = "cb20"
        Me.cb20.Size = New System.Drawing.Size(105, 15)
        Me.cb20.TabIndex = 24
        Me.cb19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb19.Location = New System.Drawing.Point(230, 151)
        Me.cb19.Name = "cb19"
        Me.cb19.Size = New System.Drawing.Size(105, 15)
        Me.cb19.TabIndex = 23
        Me.cb18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb18.Location = New System.Drawing.Point(230, 133)
        Me.cb18.Name = "cb18"
        Me.cb18.Size = New System.Drawing.Size(105, 15)
        Me.cb18.TabIndex = 22
        Me.cb17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb17.Location = New System.Drawing.Point(230, 115)
        Me.cb17.Name = "cb17"
        Me.cb17.Size = New System.Drawing.Size(105, 15)
        Me.cb17.TabIndex = 21
        Me.cb16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb16.Location = New System.Drawing.Point(230, 97)
        Me.cb16.Name = "cb16"
        Me.cb16.Size = New System.Drawing.Size(105, 15)
        Me.cb16.TabIndex = 20
        Me.cb15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb15.Location = New System.Drawing.Point(230, 79)
        Me.cb15.Name = "cb15"
        Me.cb15.Size = New System.Drawing.Size(105, 15)
        Me.cb15.TabIndex = 19
        Me.cb14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb14.Location = New System.Drawing.Point(230, 60)
        Me.cb14.Name = "cb14"
        Me.cb14.Size = New System.Drawing.Size(105, 15)
        Me.cb14.TabIndex = 18
        Me.cb13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb13.Location = New System.Drawing.Point(230, 42)
        Me.cb13.Name = "cb13"
        Me.cb13.Size = New System.Drawing.Size(105, 15)
        Me.cb13.TabIndex = 17
        Me.cb12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb12.Location = New System.Drawing.Point(230, 25)
        Me.cb12.Name = "cb12"
        Me.cb12.Size = New System.Drawing.Size(105, 15)
        Me.cb12.TabIndex = 16
        Me.cb11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb11.Location = New System.Drawing.Point(230, 7)
        Me.cb11.Name = "cb11"
        Me.cb11.Size = New System.Drawing.Size(105, 15)
        Me.cb11.TabIndex = 15
        Me.cb10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb10.Location = New System.Drawing.Point(119, 170)
        Me.cb10.Name = "cb10"
        Me.cb10.Size = New System.Drawing.Size(105, 15)
        Me.cb10.TabIndex = 14
        Me.cb09.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb09.Location = New System.Drawing.Point(119, 152)
        Me.cb09.Name = "cb09"
        Me.cb09.Size = New System.Drawing.Size(105, 15)
        Me.cb09.TabIndex = 13
        Me.cb08.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb08.Location = New System.Drawing.Point(119, 134)
        Me.cb08.Name = "cb08"
        Me.cb08.Size = New System.Drawing.Size(105, 15)
        Me.cb08.TabIndex = 12
        Me.cb07.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb07.Location = New System.Drawing.Point(119, 115)
        Me.cb07.Name = "cb07"
        Me.cb07.Size = New System.Drawing.Size(105, 15)
        Me.cb07.TabIndex = 11
        Me.cb06.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb06.Location = New System.Drawing.Point(119, 97)
        Me.cb06.Name = "cb06"
        Me.cb06.Size = New System.Drawing.Size(105, 15)
        Me.cb06.TabIndex = 10
        Me.cb05.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb05.Location = New System.Drawing.Point(119, 79)
        Me.cb05.Name = "cb05"
        Me.cb05.Size = New System.Drawing.Size(105, 15)
        Me.cb05.TabIndex = 9
        Me.cb04.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb04.Location = New System.Drawing.Point(119, 61)
        Me.cb04.Name = "cb04"
        Me.cb04.Size = New System.Drawing.Size(105, 15)
        Me.cb04.TabIndex = 8
        Me.cb03.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb03.Location = New System.Drawing.Point(119, 43)
        Me.cb03.Name = "cb03"
        Me.cb03.Size = New System.Drawing.Size(105, 15)
        Me.cb03.TabIndex = 7
        Me.cb02.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb02.Location = New System.Drawing.Point(119, 25)
        Me.cb02.Name = "cb02"
        Me.cb02.Size = New System.Drawing.Size(105, 15)
        Me.cb02.TabIndex = 6
        Me.cb01.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb01.Location = New System.Drawing.Point(119, 7)
        Me.cb01.Name = "cb01"
        Me.cb01.Size = New System.Drawing.Size(105, 15)
        Me.cb01.TabIndex = 5
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.RadioButtonChoir)
        Me.Panel2.Controls.Add(Me.RadioButtonSwell)
        Me.Panel2.Controls.Add(Me.RadioButtonGreat)
        Me.Panel2.Controls.Add(Me.RadioButtonPositive)
        Me.Panel2.Controls.Add(Me.RadioButtonPedal)
        Me.Panel2.Location = New System.Drawing.Point(8, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(100, 103)
        Me.Panel2.TabIndex = 4
        '
        'RadioButtonChoir
        '
        Me.RadioButtonChoir.AutoSize = True
        Me.RadioButtonChoir.Enabled = False
        Me.RadioButtonChoir.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonChoir.ForeColor = System.Drawing.Color.DarkMagenta
        Me.RadioButtonChoir.Location = New System.Drawing.Point(10, 2)
        Me.RadioButtonChoir.Name = "RadioButtonChoir"
        Me.RadioButtonChoir.Size = New System.Drawing.Size(59, 19)
        Me.RadioButtonChoir.TabIndex = 4
        Me.RadioButtonChoir.Text = "Choir"
        Me.RadioButtonChoir.UseVisualStyleBackColor = True
        '
        'RadioButtonSwell
        '
        Me.RadioButtonSwell.AutoSize = True
        Me.RadioButtonSwell.Enabled = False
        Me.RadioButtonSwell.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonSwell.ForeColor = System.Drawing.Color.DarkGreen
        Me.RadioButtonSwell.Location = New System.Drawing.Point(10, 21)
        Me.RadioButtonSwell.Name = "RadioButtonSwell"
        Me.RadioButtonSwell.Size = New System.Drawing.Size(60, 19)
        Me.RadioButtonSwell.TabIndex = 3
        Me.RadioButtonSwell.Text = "Swell"
        Me.RadioButtonSwell.UseVisualStyleBackColor = True
        '
        'RadioButtonGreat
        '
        Me.RadioButtonGreat.AutoSize = True
        Me.RadioButtonGreat.Checked = True
        Me.RadioButtonGreat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonGreat.Location = New System.Drawing.Point(10, 40)
        Me.RadioButtonGreat.Name = "RadioButtonGreat"
        Me.RadioButtonGreat.Size = New System.Drawing.Size(60, 19)
        Me.RadioButtonGreat.TabIndex = 2
        Me.RadioButtonGreat.TabStop = True
        Me.RadioButtonGreat.Text = "Great"
        Me.RadioButtonGreat.UseVisualStyleBackColor = True
        '
        'RadioButtonPositive
        '
        Me.RadioButtonPositive.AutoSize = True
        Me.RadioButtonPositive.Enabled = False
        Me.RadioButtonPositive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonPositive.ForeColor = System.Drawing.Color.DarkBlue
        Me.RadioButtonPositive.Location = New System.Drawing.Point(10, 59)
        Me.RadioButtonPositive.Name = "RadioButtonPositive"
        Me.RadioButtonPositive.Size = New System.Drawing.Size(61, 19)
        Me.RadioButtonPositive.TabIndex = 1
        Me.RadioButtonPositive.Text = "Posit."
        Me.RadioButtonPositive.UseVisualStyleBackColor = True
        '
        'RadioButtonPedal
        '
        Me.RadioButtonPedal.AutoSize = True
        Me.RadioButtonPedal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonPedal.ForeColor = System.Drawing.Color.DarkRed
        Me.RadioButtonPedal.Location = New System.Drawing.Point(10, 78)
        Me.RadioButtonPedal.Name = "RadioButtonPedal"
        Me.RadioButtonPedal.Size = New System.Drawing.Size(62, 19)
        Me.RadioButtonPedal.TabIndex = 0
        Me.RadioButtonPedal.Text = "Pedal"
        Me.RadioButtonPedal.UseVisualStyleBackColor = True
        '
        'Button_Save_ODF
        '
        Me.Button_Save_ODF.BackColor = System.Drawing.Color.IndianRed
        Me.Button_Save_ODF.Enabled = False
        Me.Button_Save_ODF.Location = New System.Drawing.Point(8, 747)
        Me.Button_Save_ODF.Name = "Button_Save_ODF"
        Me.Button_Save_ODF.Size = New System.Drawing.Size(156, 27)
        Me.Button_Save_ODF.TabIndex = 3
        Me.Button_Save_ODF.Text = "Save Organ Definition"
        Me.Button_Save_ODF.UseVisualStyleBackColor = False
        '
        'PanelConsole
        '
        Me.PanelConsole.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.PanelConsole.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelConsole.Controls.Add(Me.Panel14)
        Me.PanelConsole.Controls.Add(Me.TextBoxNbTotalStops)
        Me.PanelConsole.Controls.Add(Me.Label24)
        Me.PanelConsole.Controls.Add(Me.PictureBoxBkGrnd6)
        Me.PanelConsole.Controls.Add(Me.TextBoxUniqueID)
        Me.PanelConsole.Controls.Add(Me.PictureBoxBkGrnd5)
        Me.PanelConsole.Controls.Add(Me.TextBoxOrganName)
        Me.PanelConsole.Controls.Add(Me.PictureBoxBkGrnd4)
        Me.PanelConsole.Controls.Add(Me.PictureBoxBkGrnd3)
        Me.PanelConsole.Controls.Add(Me.PictureBoxBkGrnd2)
        Me.PanelConsole.Controls.Add(Me.PictureBoxBkGrnd1)
        Me.PanelConsole.Controls.Add(Me.LabelRam)
        Me.PanelConsole.Controls.Add(Me.TextBoxPatternName)
        Me.PanelConsole.Controls.Add(Me.Label13)
        Me.PanelConsole.Controls.Add(Me.Label12)
        Me.PanelConsole.Controls.Add(Me.Panel8)
        Me.PanelConsole.Controls.Add(Me.Panel7)
        Me.PanelConsole.Controls.Add(Me.Panel6)
        Me.PanelConsole.Controls.Add(Me.Panel5)
        Me.PanelConsole.Location = New System.Drawing.Point(5, 27)
        Me.PanelConsole.Name = "PanelConsole"
        Me.PanelConsole.Size = New System.Drawing.Size(1124, 129)
        Me.PanelConsole.TabIndex = 5
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.Label28)
        Me.Panel14.Controls.Add(Me.CheckBoxEnclosurePage)
        Me.Panel14.Controls.Add(Me.CheckBoxWindPage)
        Me.Panel14.Controls.Add(Me.CheckBoxControlPage)
        Me.Panel14.Controls.Add(Me.CheckBoxKeyboardPage)
        Me.Panel14.Location = New System.Drawing.Point(964, 10)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(147, 106)
        Me.Panel14.TabIndex = 33
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(16, 9)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(82, 13)
        Me.Label28.TabIndex = 36
        Me.Label28.Text = "EXTRA PAGES"
        '
        'CheckBoxEnclosurePage
        '
        Me.CheckBoxEnclosurePage.AutoSize = True
        Me.CheckBoxEnclosurePage.Location = New System.Drawing.Point(14, 84)
        Me.CheckBoxEnclosurePage.Name = "CheckBoxEnclosurePage"
        Me.CheckBoxEnclosurePage.Size = New System.Drawing.Size(106, 17)
        Me.CheckBoxEnclosurePage.TabIndex = 35
        Me.CheckBoxEnclosurePage.Text = "Enclosures Page"
        Me.CheckBoxEnclosurePage.UseVisualStyleBackColor = True
        '
        'CheckBoxWindPage
        '
        Me.CheckBoxWindPage.AutoSize = True
        Me.CheckBoxWindPage.Location = New System.Drawing.Point(14, 67)
        Me.CheckBoxWindPage.Name = "CheckBoxWindPage"
        Me.CheckBoxWindPage.Size = New System.Drawing.Size(79, 17)
        Me.CheckBoxWindPage.TabIndex = 34
        Me.CheckBoxWindPage.Text = "Wind Page"
        Me.CheckBoxWindPage.UseVisualStyleBackColor = True
        '
        'CheckBoxControlPage
        '
        Me.CheckBoxControlPage.AutoSize = True
        Me.CheckBoxControlPage.Location = New System.Drawing.Point(14, 49)
        Me.CheckBoxControlPage.Name = "CheckBoxControlPage"
        Me.CheckBoxControlPage.Size = New System.Drawing.Size(92, 17)
        Me.CheckBoxControlPage.TabIndex = 33
        Me.CheckBoxControlPage.Text = "Controls Page"
        Me.CheckBoxControlPage.UseVisualStyleBackColor = True
        '
        'CheckBoxKeyboardPage
        '
        Me.CheckBoxKeyboardPage.AutoSize = True
        Me.CheckBoxKeyboardPage.Location = New System.Drawing.Point(14, 31)
        Me.CheckBoxKeyboardPage.Name = "CheckBoxKeyboardPage"
        Me.CheckBoxKeyboardPage.Size = New System.Drawing.Size(104, 17)
        Me.CheckBoxKeyboardPage.TabIndex = 32
        Me.CheckBoxKeyboardPage.Text = "Keyboards Page"
        Me.CheckBoxKeyboardPage.UseVisualStyleBackColor = True
        '
        'TextBoxNbTotalStops
        '
        Me.TextBoxNbTotalStops.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.TextBoxNbTotalStops.Location = New System.Drawing.Point(892, 38)
        Me.TextBoxNbTotalStops.Name = "TextBoxNbTotalStops"
        Me.TextBoxNbTotalStops.ReadOnly = True
        Me.TextBoxNbTotalStops.Size = New System.Drawing.Size(37, 20)
        Me.TextBoxNbTotalStops.TabIndex = 28
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(756, 43)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(133, 13)
        Me.Label24.TabIndex = 27
        Me.Label24.Text = "Number total of used stops"
        '
        'PictureBoxBkGrnd6
        '
        Me.PictureBoxBkGrnd6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxBkGrnd6.Image = My.Resources.Resources.Orgue_Invalides
        Me.PictureBoxBkGrnd6.Location = New System.Drawing.Point(854, 70)
        Me.PictureBoxBkGrnd6.Name = "PictureBoxBkGrnd6"
        Me.PictureBoxBkGrnd6.Size = New System.Drawing.Size(75, 45)
        Me.PictureBoxBkGrnd6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxBkGrnd6.TabIndex = 26
        Me.PictureBoxBkGrnd6.TabStop = False
        '
        'TextBoxUniqueID
        '
        Me.TextBoxUniqueID.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.TextBoxUniqueID.Location = New System.Drawing.Point(626, 38)
        Me.TextBoxUniqueID.Name = "TextBoxUniqueID"
        Me.TextBoxUniqueID.Size = New System.Drawing.Size(90, 20)
        Me.TextBoxUniqueID.TabIndex = 25
        Me.TextBoxUniqueID.Text = "890000"
        '
        'PictureBoxBkGrnd5
        '
        Me.PictureBoxBkGrnd5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxBkGrnd5.Image = My.Resources.Resources.BGroundBlackMetal
        Me.PictureBoxBkGrnd5.Location = New System.Drawing.Point(773, 69)
        Me.PictureBoxBkGrnd5.Name = "PictureBoxBkGrnd5"
        Me.PictureBoxBkGrnd5.Size = New System.Drawing.Size(75, 45)
        Me.PictureBoxBkGrnd5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxBkGrnd5.TabIndex = 24
        Me.PictureBoxBkGrnd5.TabStop = False
        '
        'TextBoxOrganName
        '
        Me.TextBoxOrganName.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.TextBoxOrganName.Location = New System.Drawing.Point(530, 38)
        Me.TextBoxOrganName.Name = "TextBoxOrganName"
        Me.TextBoxOrganName.Size = New System.Drawing.Size(90, 20)
        Me.TextBoxOrganName.TabIndex = 23
        '
        'PictureBoxBkGrnd4
        '
        Me.PictureBoxBkGrnd4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxBkGrnd4.Image = My.Resources.Resources.BGround015
        Me.PictureBoxBkGrnd4.Location = New System.Drawing.Point(692, 70)
        Me.PictureBoxBkGrnd4.Name = "PictureBoxBkGrnd4"
        Me.PictureBoxBkGrnd4.Size = New System.Drawing.Size(75, 45)
        Me.PictureBoxBkGrnd4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxBkGrnd4.TabIndex = 22
        Me.PictureBoxBkGrnd4.TabStop = False
        '
        'PictureBoxBkGrnd3
        '
        Me.PictureBoxBkGrnd3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxBkGrnd3.Image = My.Resources.Resources.BGround011
        Me.PictureBoxBkGrnd3.Location = New System.Drawing.Point(611, 70)
        Me.PictureBoxBkGrnd3.Name = "PictureBoxBkGrnd3"
        Me.PictureBoxBkGrnd3.Size = New System.Drawing.Size(75, 45)
        Me.PictureBoxBkGrnd3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxBkGrnd3.TabIndex = 21
        Me.PictureBoxBkGrnd3.TabStop = False
        '
        'PictureBoxBkGrnd2
        '
        Me.PictureBoxBkGrnd2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxBkGrnd2.Image = My.Resources.Resources.BGround006
        Me.PictureBoxBkGrnd2.Location = New System.Drawing.Point(530, 70)
        Me.PictureBoxBkGrnd2.Name = "PictureBoxBkGrnd2"
        Me.PictureBoxBkGrnd2.Size = New System.Drawing.Size(75, 45)
        Me.PictureBoxBkGrnd2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxBkGrnd2.TabIndex = 20
        Me.PictureBoxBkGrnd2.TabStop = False
        '
        'PictureBoxBkGrnd1
        '
        Me.PictureBoxBkGrnd1.Image = My.Resources.Resources.BGround001
        Me.PictureBoxBkGrnd1.Location = New System.Drawing.Point(449, 70)
        Me.PictureBoxBkGrnd1.Name = "PictureBoxBkGrnd1"
        Me.PictureBoxBkGrnd1.Size = New System.Drawing.Size(75, 45)
        Me.PictureBoxBkGrnd1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBoxBkGrnd1.TabIndex = 19
        Me.PictureBoxBkGrnd1.TabStop = False
        '
        'LabelRam
        '
        Me.LabelRam.AutoSize = True
        Me.LabelRam.Location = New System.Drawing.Point(757, 8)
        Me.LabelRam.Name = "LabelRam"
        Me.LabelRam.Size = New System.Drawing.Size(60, 13)
        Me.LabelRam.TabIndex = 18
        Me.LabelRam.Text = "Label RAM"
        '
        'TextBoxPatternName
        '
        Me.TextBoxPatternName.BackColor = System.Drawing.Color.FromArgb(CType(CType(210, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.TextBoxPatternName.ForeColor = System.Drawing.Color.DarkRed
        Me.TextBoxPatternName.Location = New System.Drawing.Point(531, 10)
        Me.TextBoxPatternName.Name = "TextBoxPatternName"
        Me.TextBoxPatternName.Size = New System.Drawing.Size(185, 20)
        Me.TextBoxPatternName.TabIndex = 17
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(448, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 13)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Pattern name"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(448, 35)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(67, 27)
        Me.Label12.TabIndex = 13
        Me.Label12.Text = "Organ Name && unique ID"
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.TextBoxKeyChoir)
        Me.Panel8.Controls.Add(Me.TextBoxKeyPedal)
        Me.Panel8.Controls.Add(Me.TextBoxKeyGreat)
        Me.Panel8.Controls.Add(Me.TextBoxKeyPosit)
        Me.Panel8.Controls.Add(Me.TextBoxKeySwell)
        Me.Panel8.Controls.Add(Me.Label5)
        Me.Panel8.Location = New System.Drawing.Point(132, 11)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(96, 110)
        Me.Panel8.TabIndex = 11
        '
        'TextBoxKeyChoir
        '
        Me.TextBoxKeyChoir.BackColor = System.Drawing.Color.MediumOrchid
        Me.TextBoxKeyChoir.ForeColor = System.Drawing.Color.White
        Me.TextBoxKeyChoir.Location = New System.Drawing.Point(49, 34)
        Me.TextBoxKeyChoir.MaxLength = 2
        Me.TextBoxKeyChoir.Name = "TextBoxKeyChoir"
        Me.TextBoxKeyChoir.Size = New System.Drawing.Size(33, 20)
        Me.TextBoxKeyChoir.TabIndex = 5
        Me.TextBoxKeyChoir.Text = "60"
        '
        'TextBoxKeyPedal
        '
        Me.TextBoxKeyPedal.BackColor = System.Drawing.Color.DarkRed
        Me.TextBoxKeyPedal.ForeColor = System.Drawing.Color.White
        Me.TextBoxKeyPedal.Location = New System.Drawing.Point(10, 84)
        Me.TextBoxKeyPedal.MaxLength = 2
        Me.TextBoxKeyPedal.Name = "TextBoxKeyPedal"
        Me.TextBoxKeyPedal.Size = New System.Drawing.Size(33, 20)
        Me.TextBoxKeyPedal.TabIndex = 4
        Me.TextBoxKeyPedal.Text = "32"
        '
        'TextBoxKeyGreat
        '
        Me.TextBoxKeyGreat.BackColor = System.Drawing.Color.Black
        Me.TextBoxKeyGreat.ForeColor = System.Drawing.Color.White
        Me.TextBoxKeyGreat.Location = New System.Drawing.Point(10, 32)
        Me.TextBoxKeyGreat.MaxLength = 2
        Me.TextBoxKeyGreat.Name = "TextBoxKeyGreat"
        Me.TextBoxKeyGreat.Size = New System.Drawing.Size(33, 20)
        Me.TextBoxKeyGreat.TabIndex = 3
        Me.TextBoxKeyGreat.Text = "60"
        '
        'TextBoxKeyPosit
        '
        Me.TextBoxKeyPosit.BackColor = System.Drawing.Color.Teal
        Me.TextBoxKeyPosit.ForeColor = System.Drawing.Color.White
        Me.TextBoxKeyPosit.Location = New System.Drawing.Point(10, 58)
        Me.TextBoxKeyPosit.MaxLength = 2
        Me.TextBoxKeyPosit.Name = "TextBoxKeyPosit"
        Me.TextBoxKeyPosit.Size = New System.Drawing.Size(33, 20)
        Me.TextBoxKeyPosit.TabIndex = 2
        Me.TextBoxKeyPosit.Text = "60"
        '
        'TextBoxKeySwell
        '
        Me.TextBoxKeySwell.BackColor = System.Drawing.Color.LimeGreen
        Me.TextBoxKeySwell.ForeColor = System.Drawing.Color.White
        Me.TextBoxKeySwell.Location = New System.Drawing.Point(49, 58)
        Me.TextBoxKeySwell.MaxLength = 2
        Me.TextBoxKeySwell.Name = "TextBoxKeySwell"
        Me.TextBoxKeySwell.Size = New System.Drawing.Size(33, 20)
        Me.TextBoxKeySwell.TabIndex = 1
        Me.TextBoxKeySwell.Text = "60"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(82, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Number of Keys"
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.CheckBox_Add_Choir)
        Me.Panel7.Controls.Add(Me.CheckBox_Add_Great)
        Me.Panel7.Controls.Add(Me.CheckBox_Add_Pedal)
        Me.Panel7.Controls.Add(Me.CheckBox_Add_Positive)
        Me.Panel7.Controls.Add(Me.CheckBox_Add_Swell)
        Me.Panel7.Location = New System.Drawing.Point(11, 8)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(102, 113)
        Me.Panel7.TabIndex = 10
        '
        'CheckBox_Add_Choir
        '
        Me.CheckBox_Add_Choir.BackColor = System.Drawing.Color.MediumOrchid
        Me.CheckBox_Add_Choir.ForeColor = System.Drawing.Color.White
        Me.CheckBox_Add_Choir.Location = New System.Drawing.Point(7, 4)
        Me.CheckBox_Add_Choir.Name = "CheckBox_Add_Choir"
        Me.CheckBox_Add_Choir.Size = New System.Drawing.Size(82, 20)
        Me.CheckBox_Add_Choir.TabIndex = 4
        Me.CheckBox_Add_Choir.Text = "CHOIR"
        Me.CheckBox_Add_Choir.UseVisualStyleBackColor = False
        '
        'CheckBox_Add_Great
        '
        Me.CheckBox_Add_Great.BackColor = System.Drawing.Color.Black
        Me.CheckBox_Add_Great.Checked = True
        Me.CheckBox_Add_Great.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Add_Great.ForeColor = System.Drawing.Color.White
        Me.CheckBox_Add_Great.Location = New System.Drawing.Point(7, 44)
        Me.CheckBox_Add_Great.Name = "CheckBox_Add_Great"
        Me.CheckBox_Add_Great.Size = New System.Drawing.Size(82, 20)
        Me.CheckBox_Add_Great.TabIndex = 3
        Me.CheckBox_Add_Great.Text = "GREAT"
        Me.CheckBox_Add_Great.UseVisualStyleBackColor = False
        '
        'CheckBox_Add_Pedal
        '
        Me.CheckBox_Add_Pedal.BackColor = System.Drawing.Color.DarkRed
        Me.CheckBox_Add_Pedal.Checked = True
        Me.CheckBox_Add_Pedal.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Add_Pedal.ForeColor = System.Drawing.Color.White
        Me.CheckBox_Add_Pedal.Location = New System.Drawing.Point(7, 84)
        Me.CheckBox_Add_Pedal.Name = "CheckBox_Add_Pedal"
        Me.CheckBox_Add_Pedal.Size = New System.Drawing.Size(82, 20)
        Me.CheckBox_Add_Pedal.TabIndex = 2
        Me.CheckBox_Add_Pedal.Text = "PEDAL"
        Me.CheckBox_Add_Pedal.UseVisualStyleBackColor = False
        '
        'CheckBox_Add_Positive
        '
        Me.CheckBox_Add_Positive.BackColor = System.Drawing.Color.Teal
        Me.CheckBox_Add_Positive.ForeColor = System.Drawing.Color.White
        Me.CheckBox_Add_Positive.Location = New System.Drawing.Point(7, 64)
        Me.CheckBox_Add_Positive.Name = "CheckBox_Add_Positive"
        Me.CheckBox_Add_Positive.Size = New System.Drawing.Size(82, 20)
        Me.CheckBox_Add_Positive.TabIndex = 1
        Me.CheckBox_Add_Positive.Text = "POSITIVE"
        Me.CheckBox_Add_Positive.UseVisualStyleBackColor = False
        '
        'CheckBox_Add_Swell
        '
        Me.CheckBox_Add_Swell.BackColor = System.Drawing.Color.LimeGreen
        Me.CheckBox_Add_Swell.ForeColor = System.Drawing.Color.White
        Me.CheckBox_Add_Swell.Location = New System.Drawing.Point(7, 24)
        Me.CheckBox_Add_Swell.Name = "CheckBox_Add_Swell"
        Me.CheckBox_Add_Swell.Size = New System.Drawing.Size(82, 20)
        Me.CheckBox_Add_Swell.TabIndex = 0
        Me.CheckBox_Add_Swell.Text = "SWELL"
        Me.CheckBox_Add_Swell.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.Label1)
        Me.Panel6.Controls.Add(Me.LabelReverb)
        Me.Panel6.Controls.Add(Me.TrackBarReverb)
        Me.Panel6.Location = New System.Drawing.Point(341, 9)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(89, 113)
        Me.Panel6.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "REVERB"
        '
        'LabelReverb
        '
        Me.LabelReverb.Location = New System.Drawing.Point(8, 88)
        Me.LabelReverb.Name = "LabelReverb"
        Me.LabelReverb.Size = New System.Drawing.Size(76, 22)
        Me.LabelReverb.TabIndex = 6
        Me.LabelReverb.Text = "2000 (ms)"
        '
        'TrackBarReverb
        '
        Me.TrackBarReverb.Location = New System.Drawing.Point(3, 43)
        Me.TrackBarReverb.Maximum = 3000
        Me.TrackBarReverb.Name = "TrackBarReverb"
        Me.TrackBarReverb.Size = New System.Drawing.Size(79, 45)
        Me.TrackBarReverb.SmallChange = 10
        Me.TrackBarReverb.TabIndex = 5
        Me.TrackBarReverb.Value = manualBasicCode
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.LabelTuningError)
        Me.Panel5.Controls.Add(Me.TrackBarTuningError)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Location = New System.Drawing.Point(237, 9)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(98, 113)
        Me.Panel5.TabIndex = 8
        '
        'LabelTuningError
        '
        Me.LabelTuningError.Location = New System.Drawing.Point(7, 42)
        Me.LabelTuningError.Name = "LabelTuningError"
        Me.LabelTuningError.Size = New System.Drawing.Size(76, 23)
        Me.LabelTuningError.TabIndex = 9
        Me.LabelTuningError.Text = "0.0 Hz"
        Me.LabelTuningError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarTuningError
        '
        Me.TrackBarTuningError.Location = New System.Drawing.Point(6, 64)
        Me.TrackBarTuningError.Maximum = 100
        Me.TrackBarTuningError.Name = "TrackBarTuningError"
        Me.TrackBarTuningError.Size = New System.Drawing.Size(83, 45)
        Me.TrackBarTuningError.TabIndex = 8
        Me.TrackBarTuningError.Value = 1
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(3, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 50)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "MAX RANDOM TUNING ERROR"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'PanelParamStop
        '
        Me.PanelParamStop.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.PanelParamStop.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelParamStop.Controls.Add(Me.RadioButtonNoTremulant)
        Me.PanelParamStop.Controls.Add(Me.RadioButtonTremPiccolo2)
        Me.PanelParamStop.Controls.Add(Me.RadioButtonTremSalicet4)
        Me.PanelParamStop.Controls.Add(Me.RadioButtonTremTrumpet8)
        Me.PanelParamStop.Controls.Add(Me.RadioButtonTremGambe8)
        Me.PanelParamStop.Controls.Add(Me.Label34)
        Me.PanelParamStop.Controls.Add(Me.Label33)
        Me.PanelParamStop.Controls.Add(Me.RadioButtonTremFlute8)
        Me.PanelParamStop.Controls.Add(Me.CheckBoxIsPercussive)
        Me.PanelParamStop.Controls.Add(Me.LabelPipesLayout)
        Me.PanelParamStop.Controls.Add(Me.NumericPipesLayout)
        Me.PanelParamStop.Controls.Add(Me.LabelTremDepth)
        Me.PanelParamStop.Controls.Add(Me.TrackBarTremulantDepth)
        Me.PanelParamStop.Controls.Add(Me.LabelTremulant)
        Me.PanelParamStop.Controls.Add(Me.Panel11)
        Me.PanelParamStop.Controls.Add(Me.LabelEnclosure)
        Me.PanelParamStop.Controls.Add(Me.CheckBoxIsEnclosed)
        Me.PanelParamStop.Controls.Add(Me.TextBoxDisplayedName)
        Me.PanelParamStop.Controls.Add(Me.Label11)
        Me.PanelParamStop.Controls.Add(Me.PanelTranspo)
        Me.PanelParamStop.Controls.Add(Me.Panel10)
        Me.PanelParamStop.Controls.Add(Me.LabelEditedStop)
        Me.PanelParamStop.Location = New System.Drawing.Point(5, 357)
        Me.PanelParamStop.Name = "PanelParamStop"
        Me.PanelParamStop.Size = New System.Drawing.Size(749, 148)
        Me.PanelParamStop.TabIndex = 7
        '
        'RadioButtonNoTremulant
        '
        Me.RadioButtonNoTremulant.AutoSize = True
        Me.RadioButtonNoTremulant.Checked = True
        Me.RadioButtonNoTremulant.ForeColor = System.Drawing.Color.DarkRed
        Me.RadioButtonNoTremulant.Location = New System.Drawing.Point(656, 27)
        Me.RadioButtonNoTremulant.Name = "RadioButtonNoTremulant"
        Me.RadioButtonNoTremulant.Size = New System.Drawing.Size(89, 17)
        Me.RadioButtonNoTremulant.TabIndex = 32
        Me.RadioButtonNoTremulant.TabStop = True
        Me.RadioButtonNoTremulant.Text = "No Tremulant"
        Me.RadioButtonNoTremulant.UseVisualStyleBackColor = True
        '
        'RadioButtonTremPiccolo2
        '
        Me.RadioButtonTremPiccolo2.AutoSize = True
        Me.RadioButtonTremPiccolo2.ForeColor = System.Drawing.Color.DarkRed
        Me.RadioButtonTremPiccolo2.Location = New System.Drawing.Point(656, 122)
        Me.RadioButtonTremPiccolo2.Name = "RadioButtonTremPiccolo2"
        Me.RadioButtonTremPiccolo2.Size = New System.Drawing.Size(69, 17)
        Me.RadioButtonTremPiccolo2.TabIndex = 31
        Me.RadioButtonTremPiccolo2.Text = "Piccolo 2"
        Me.RadioButtonTremPiccolo2.UseVisualStyleBackColor = True
        '
        'RadioButtonTremSalicet4
        '
        Me.RadioButtonTremSalicet4.AutoSize = True
        Me.RadioButtonTremSalicet4.ForeColor = System.Drawing.Color.DarkRed
        Me.RadioButtonTremSalicet4.Location = New System.Drawing.Point(656, 103)
        Me.RadioButtonTremSalicet4.Name = "RadioButtonTremSalicet4"
        Me.RadioButtonTremSalicet4.Size = New System.Drawing.Size(66, 17)
        Me.RadioButtonTremSalicet4.TabIndex = 30
        Me.RadioButtonTremSalicet4.Text = "Salicet 4"
        Me.RadioButtonTremSalicet4.UseVisualStyleBackColor = True
        '
        'RadioButtonTremTrumpet8
        '
        Me.RadioButtonTremTrumpet8.AutoSize = True
        Me.RadioButtonTremTrumpet8.ForeColor = System.Drawing.Color.DarkRed
        Me.RadioButtonTremTrumpet8.Location = New System.Drawing.Point(656, 84)
        Me.RadioButtonTremTrumpet8.Name = "RadioButtonTremTrumpet8"
        Me.RadioButtonTremTrumpet8.Size = New System.Drawing.Size(73, 17)
        Me.RadioButtonTremTrumpet8.TabIndex = 29
        Me.RadioButtonTremTrumpet8.Text = "Trumpet 8"
        Me.RadioButtonTremTrumpet8.UseVisualStyleBackColor = True
        '
        'RadioButtonTremGambe8
        '
        Me.RadioButtonTremGambe8.AutoSize = True
        Me.RadioButtonTremGambe8.ForeColor = System.Drawing.Color.DarkRed
        Me.RadioButtonTremGambe8.Location = New System.Drawing.Point(656, 65)
        Me.RadioButtonTremGambe8.Name = "RadioButtonTremGambe8"
        Me.RadioButtonTremGambe8.Size = New System.Drawing.Size(68, 17)
        Me.RadioButtonTremGambe8.TabIndex = 28
        Me.RadioButtonTremGambe8.Text = "Gambe 8"
        Me.RadioButtonTremGambe8.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.DarkRed
        Me.Label34.Location = New System.Drawing.Point(656, 8)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(87, 13)
        Me.Label34.TabIndex = 27
        Me.Label34.Text = "Tremulant Type :"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(558, 9)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(74, 13)
        Me.Label33.TabIndex = 26
        Me.Label33.Text = "TREMULANT"
        '
        'RadioButtonTremFlute8
        '
        Me.RadioButtonTremFlute8.AutoSize = True
        Me.RadioButtonTremFlute8.ForeColor = System.Drawing.Color.DarkRed
        Me.RadioButtonTremFlute8.Location = New System.Drawing.Point(656, 46)
        Me.RadioButtonTremFlute8.Name = "RadioButtonTremFlute8"
        Me.RadioButtonTremFlute8.Size = New System.Drawing.Size(57, 17)
        Me.RadioButtonTremFlute8.TabIndex = 25
        Me.RadioButtonTremFlute8.Text = "Flute 8"
        Me.RadioButtonTremFlute8.UseVisualStyleBackColor = True
        '
        'CheckBoxIsPercussive
        '
        Me.CheckBoxIsPercussive.AutoSize = True
        Me.CheckBoxIsPercussive.Location = New System.Drawing.Point(8, 69)
        Me.CheckBoxIsPercussive.Name = "CheckBoxIsPercussive"
        Me.CheckBoxIsPercussive.Size = New System.Drawing.Size(89, 17)
        Me.CheckBoxIsPercussive.TabIndex = 24
        Me.CheckBoxIsPercussive.Text = "Is Percussive"
        Me.CheckBoxIsPercussive.UseVisualStyleBackColor = True
        '
        'LabelPipesLayout
        '
        Me.LabelPipesLayout.Location = New System.Drawing.Point(10, 92)
        Me.LabelPipesLayout.Name = "LabelPipesLayout"
        Me.LabelPipesLayout.Size = New System.Drawing.Size(139, 42)
        Me.LabelPipesLayout.TabIndex = 23
        Me.LabelPipesLayout.Text = "Pipes Laout"
        '
        'NumericPipesLayout
        '
        Me.NumericPipesLayout.Location = New System.Drawing.Point(155, 96)
        Me.NumericPipesLayout.Maximum = New Decimal(New Integer() {6, 0, 0, 0})
        Me.NumericPipesLayout.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericPipesLayout.Name = "NumericPipesLayout"
        Me.NumericPipesLayout.Size = New System.Drawing.Size(45, 20)
        Me.NumericPipesLayout.TabIndex = 22
        Me.NumericPipesLayout.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'LabelTremDepth
        '
        Me.LabelTremDepth.AutoSize = True
        Me.LabelTremDepth.Location = New System.Drawing.Point(563, 74)
        Me.LabelTremDepth.Name = "LabelTremDepth"
        Me.LabelTremDepth.Size = New System.Drawing.Size(86, 13)
        Me.LabelTremDepth.TabIndex = 19
        Me.LabelTremDepth.Text = "Tremulant Depth"
        '
        'TrackBarTremulantDepth
        '
        Me.TrackBarTremulantDepth.Location = New System.Drawing.Point(558, 95)
        Me.TrackBarTremulantDepth.Maximum = 6
        Me.TrackBarTremulantDepth.Minimum = -36
        Me.TrackBarTremulantDepth.Name = "TrackBarTremulantDepth"
        Me.TrackBarTremulantDepth.Size = New System.Drawing.Size(91, 45)
        Me.TrackBarTremulantDepth.TabIndex = 20
        Me.TrackBarTremulantDepth.Value = -3
        '
        'LabelTremulant
        '
        Me.LabelTremulant.BackColor = System.Drawing.Color.FromArgb(CType(CType(160, Byte), Integer), CType(CType(170, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.LabelTremulant.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelTremulant.Location = New System.Drawing.Point(573, 46)
        Me.LabelTremulant.Name = "LabelTremulant"
        Me.LabelTremulant.Size = New System.Drawing.Size(60, 20)
        Me.LabelTremulant.TabIndex = 18
        Me.LabelTremulant.Text = "LabelTremulant"
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.Label23)
        Me.Panel11.Controls.Add(Me.TrackBarVolume36)
        Me.Panel11.Controls.Add(Me.Labelvolume36)
        Me.Panel11.Controls.Add(Me.TrackBarVolume96)
        Me.Panel11.Controls.Add(Me.LabelVolume96)
        Me.Panel11.Location = New System.Drawing.Point(413, 4)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(138, 137)
        Me.Panel11.TabIndex = 16
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(20, 9)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(82, 13)
        Me.Label23.TabIndex = 5
        Me.Label23.Text = "Amplitude Level"
        '
        'TrackBarVolume36
        '
        Me.TrackBarVolume36.Location = New System.Drawing.Point(3, 86)
        Me.TrackBarVolume36.Maximum = 24
        Me.TrackBarVolume36.Minimum = -32
        Me.TrackBarVolume36.Name = "TrackBarVolume36"
        Me.TrackBarVolume36.Size = New System.Drawing.Size(91, 45)
        Me.TrackBarVolume36.TabIndex = 1
        '
        'Labelvolume36
        '
        Me.Labelvolume36.Location = New System.Drawing.Point(96, 92)
        Me.Labelvolume36.Name = "Labelvolume36"
        Me.Labelvolume36.Size = New System.Drawing.Size(37, 19)
        Me.Labelvolume36.TabIndex = 2
        Me.Labelvolume36.Text = "Bass"
        '
        'TrackBarVolume96
        '
        Me.TrackBarVolume96.Location = New System.Drawing.Point(4, 34)
        Me.TrackBarVolume96.Maximum = 24
        Me.TrackBarVolume96.Minimum = -32
        Me.TrackBarVolume96.Name = "TrackBarVolume96"
        Me.TrackBarVolume96.Size = New System.Drawing.Size(91, 45)
        Me.TrackBarVolume96.TabIndex = 3
        '
        'LabelVolume96
        '
        Me.LabelVolume96.Location = New System.Drawing.Point(94, 37)
        Me.LabelVolume96.Name = "LabelVolume96"
        Me.LabelVolume96.Size = New System.Drawing.Size(39, 19)
        Me.LabelVolume96.TabIndex = 4
        Me.LabelVolume96.Text = "Treble"
        '
        'LabelEnclosure
        '
        Me.LabelEnclosure.Location = New System.Drawing.Point(97, 52)
        Me.LabelEnclosure.Name = "LabelEnclosure"
        Me.LabelEnclosure.Size = New System.Drawing.Size(39, 14)
        Me.LabelEnclosure.TabIndex = 15
        Me.LabelEnclosure.Text = "Label12"
        '
        'CheckBoxIsEnclosed
        '
        Me.CheckBoxIsEnclosed.AutoSize = True
        Me.CheckBoxIsEnclosed.Location = New System.Drawing.Point(8, 50)
        Me.CheckBoxIsEnclosed.Name = "CheckBoxIsEnclosed"
        Me.CheckBoxIsEnclosed.Size = New System.Drawing.Size(81, 17)
        Me.CheckBoxIsEnclosed.TabIndex = 14
        Me.CheckBoxIsEnclosed.Text = "Is Enclosed"
        Me.CheckBoxIsEnclosed.UseVisualStyleBackColor = True
        '
        'TextBoxDisplayedName
        '
        Me.TextBoxDisplayedName.Location = New System.Drawing.Point(94, 24)
        Me.TextBoxDisplayedName.Name = "TextBoxDisplayedName"
        Me.TextBoxDisplayedName.Size = New System.Drawing.Size(118, 20)
        Me.TextBoxDisplayedName.TabIndex = 13
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 26)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 13)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Displayed name"
        '
        'PanelTranspo
        '
        Me.PanelTranspo.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.PanelTranspo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelTranspo.Controls.Add(Me.RadioButtonOctaveDown)
        Me.PanelTranspo.Controls.Add(Me.RadioButtonOctaveUp)
        Me.PanelTranspo.Controls.Add(Me.RadioButtonTranspo7)
        Me.PanelTranspo.Controls.Add(Me.RadioButtonTranspo5)
        Me.PanelTranspo.Controls.Add(Me.RadioButtonTranspo3)
        Me.PanelTranspo.Controls.Add(Me.RadioButtonTranspo0)
        Me.PanelTranspo.Location = New System.Drawing.Point(298, 4)
        Me.PanelTranspo.Name = "PanelTranspo"
        Me.PanelTranspo.Size = New System.Drawing.Size(112, 115)
        Me.PanelTranspo.TabIndex = 11
        '
        'RadioButtonOctaveDown
        '
        Me.RadioButtonOctaveDown.AutoSize = True
        Me.RadioButtonOctaveDown.Location = New System.Drawing.Point(2, 88)
        Me.RadioButtonOctaveDown.Name = "RadioButtonOctaveDown"
        Me.RadioButtonOctaveDown.Size = New System.Drawing.Size(100, 17)
        Me.RadioButtonOctaveDown.TabIndex = 14
        Me.RadioButtonOctaveDown.Text = "1 Octave Down"
        Me.RadioButtonOctaveDown.UseVisualStyleBackColor = True
        '
        'RadioButtonOctaveUp
        '
        Me.RadioButtonOctaveUp.AutoSize = True
        Me.RadioButtonOctaveUp.Location = New System.Drawing.Point(3, 71)
        Me.RadioButtonOctaveUp.Name = "RadioButtonOctaveUp"
        Me.RadioButtonOctaveUp.Size = New System.Drawing.Size(86, 17)
        Me.RadioButtonOctaveUp.TabIndex = 13
        Me.RadioButtonOctaveUp.Text = "1 Octave Up"
        Me.RadioButtonOctaveUp.UseVisualStyleBackColor = True
        '
        'RadioButtonTranspo7
        '
        Me.RadioButtonTranspo7.AutoSize = True
        Me.RadioButtonTranspo7.Location = New System.Drawing.Point(2, 54)
        Me.RadioButtonTranspo7.Name = "RadioButtonTranspo7"
        Me.RadioButtonTranspo7.Size = New System.Drawing.Size(92, 17)
        Me.RadioButtonTranspo7.TabIndex = 12
        Me.RadioButtonTranspo7.Text = "Change to 7th"
        Me.RadioButtonTranspo7.UseVisualStyleBackColor = True
        '
        'RadioButtonTranspo5
        '
        Me.RadioButtonTranspo5.AutoSize = True
        Me.RadioButtonTranspo5.Location = New System.Drawing.Point(2, 37)
        Me.RadioButtonTranspo5.Name = "RadioButtonTranspo5"
        Me.RadioButtonTranspo5.Size = New System.Drawing.Size(92, 17)
        Me.RadioButtonTranspo5.TabIndex = 11
        Me.RadioButtonTranspo5.Text = "Change to 5th"
        Me.RadioButtonTranspo5.UseVisualStyleBackColor = True
        '
        'RadioButtonTranspo3
        '
        Me.RadioButtonTranspo3.AutoSize = True
        Me.RadioButtonTranspo3.Location = New System.Drawing.Point(2, 20)
        Me.RadioButtonTranspo3.Name = "RadioButtonTranspo3"
        Me.RadioButtonTranspo3.Size = New System.Drawing.Size(92, 17)
        Me.RadioButtonTranspo3.TabIndex = 10
        Me.RadioButtonTranspo3.Text = "Change to 3rd"
        Me.RadioButtonTranspo3.UseVisualStyleBackColor = True
        '
        'RadioButtonTranspo0
        '
        Me.RadioButtonTranspo0.AutoSize = True
        Me.RadioButtonTranspo0.Checked = True
        Me.RadioButtonTranspo0.Location = New System.Drawing.Point(3, 3)
        Me.RadioButtonTranspo0.Name = "RadioButtonTranspo0"
        Me.RadioButtonTranspo0.Size = New System.Drawing.Size(84, 17)
        Me.RadioButtonTranspo0.TabIndex = 9
        Me.RadioButtonTranspo0.TabStop = True
        Me.RadioButtonTranspo0.Text = "Normal pitch"
        Me.RadioButtonTranspo0.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.TextBoxPitch96)
        Me.Panel10.Controls.Add(Me.TextBoxPitch36)
        Me.Panel10.Controls.Add(Me.Label3)
        Me.Panel10.Controls.Add(Me.Label2)
        Me.Panel10.Location = New System.Drawing.Point(216, 4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(81, 115)
        Me.Panel10.TabIndex = 10
    End Sub

End Class
