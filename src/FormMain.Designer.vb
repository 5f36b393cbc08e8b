Partial Class FormMain
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeMenusAndCouplers()
        '
        'TextBoxPitch96
        '
        Me.TextBoxPitch96.Location = New System.Drawing.Point(7, 22)
        Me.TextBoxPitch96.Name = "TextBoxPitch96"
        Me.TextBoxPitch96.Size = New System.Drawing.Size(58, 20)
        Me.TextBoxPitch96.TabIndex = 8
        '
        'TextBoxPitch36
        '
        Me.TextBoxPitch36.Location = New System.Drawing.Point(7, 61)
        Me.TextBoxPitch36.Name = "TextBoxPitch36"
        Me.TextBoxPitch36.Size = New System.Drawing.Size(58, 20)
        Me.TextBoxPitch36.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(3, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 19)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Treble Pitch"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(7, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 19)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Bass Pitch"
        '
        'LabelEditedStop
        '
        Me.LabelEditedStop.AutoSize = True
        Me.LabelEditedStop.BackColor = System.Drawing.Color.Black
        Me.LabelEditedStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEditedStop.ForeColor = System.Drawing.Color.White
        Me.LabelEditedStop.Location = New System.Drawing.Point(3, 0)
        Me.LabelEditedStop.Name = "LabelEditedStop"
        Me.LabelEditedStop.Size = New System.Drawing.Size(124, 16)
        Me.LabelEditedStop.TabIndex = 0
        Me.LabelEditedStop.Text = "LabelEditedStop"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(6, 24)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(82, 13)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "SwellBox Model"
        '
        'NumericSwellBox
        '
        Me.NumericSwellBox.Location = New System.Drawing.Point(94, 22)
        Me.NumericSwellBox.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NumericSwellBox.Name = "NumericSwellBox"
        Me.NumericSwellBox.Size = New System.Drawing.Size(43, 20)
        Me.NumericSwellBox.TabIndex = 21
        Me.NumericSwellBox.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(120, Byte), Integer))
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.TextBoxShortDuration)
        Me.Panel9.Controls.Add(Me.TextBoxMediumDuration)
        Me.Panel9.Controls.Add(Me.LabelDuration)
        Me.Panel9.Controls.Add(Me.Label9)
        Me.Panel9.Controls.Add(Me.LabelNormalReleaseFolder)
        Me.Panel9.Controls.Add(Me.CheckBoxNormalRelease)
        Me.Panel9.Controls.Add(Me.CheckBoxShortRelease)
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Controls.Add(Me.Label7)
        Me.Panel9.Controls.Add(Me.LabelShortReleaseFolder)
        Me.Panel9.Controls.Add(Me.LabelMediumReleaseFolder)
        Me.Panel9.Controls.Add(Me.CheckBoxMediumRelease)
        Me.Panel9.Controls.Add(Me.TextBoxSampleSet)
        Me.Panel9.Controls.Add(Me.Label10)
        Me.Panel9.Controls.Add(Me.Label6)
        Me.Panel9.Location = New System.Drawing.Point(3, 5)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(366, 135)
        Me.Panel9.TabIndex = 9
        '
        'TextBoxShortDuration
        '
        Me.TextBoxShortDuration.Location = New System.Drawing.Point(313, 107)
        Me.TextBoxShortDuration.MaxLength = 4
        Me.TextBoxShortDuration.Name = "TextBoxShortDuration"
        Me.TextBoxShortDuration.Size = New System.Drawing.Size(45, 20)
        Me.TextBoxShortDuration.TabIndex = 20
        '
        'TextBoxMediumDuration
        '
        Me.TextBoxMediumDuration.Location = New System.Drawing.Point(313, 84)
        Me.TextBoxMediumDuration.MaxLength = 4
        Me.TextBoxMediumDuration.Name = "TextBoxMediumDuration"
        Me.TextBoxMediumDuration.Size = New System.Drawing.Size(45, 20)
        Me.TextBoxMediumDuration.TabIndex = 19
        '
        'LabelDuration
        '
        Me.LabelDuration.AutoSize = True
        Me.LabelDuration.Location = New System.Drawing.Point(313, 65)
        Me.LabelDuration.Name = "LabelDuration"
        Me.LabelDuration.Size = New System.Drawing.Size(47, 13)
        Me.LabelDuration.TabIndex = 18
        Me.LabelDuration.Text = "Duration"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Normal"
        '
        'LabelNormalReleaseFolder
        '
        Me.LabelNormalReleaseFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(130, Byte), Integer))
        Me.LabelNormalReleaseFolder.Location = New System.Drawing.Point(52, 63)
        Me.LabelNormalReleaseFolder.Name = "LabelNormalReleaseFolder"
        Me.LabelNormalReleaseFolder.Size = New System.Drawing.Size(255, 19)
        Me.LabelNormalReleaseFolder.TabIndex = 16
        Me.LabelNormalReleaseFolder.Text = "Normal Release folder"
        '
        'CheckBoxNormalRelease
        '
        Me.CheckBoxNormalRelease.AutoSize = True
        Me.CheckBoxNormalRelease.Enabled = False
        Me.CheckBoxNormalRelease.Location = New System.Drawing.Point(180, 3)
        Me.CheckBoxNormalRelease.Name = "CheckBoxNormalRelease"
        Me.CheckBoxNormalRelease.Size = New System.Drawing.Size(150, 17)
        Me.CheckBoxNormalRelease.TabIndex = 15
        Me.CheckBoxNormalRelease.Tag = ""
        Me.CheckBoxNormalRelease.Text = "Separate  Normal Release"
        Me.CheckBoxNormalRelease.UseVisualStyleBackColor = True
        '
        'CheckBoxShortRelease
        '
        Me.CheckBoxShortRelease.AutoSize = True
        Me.CheckBoxShortRelease.Enabled = False
        Me.CheckBoxShortRelease.Location = New System.Drawing.Point(180, 42)
        Me.CheckBoxShortRelease.Name = "CheckBoxShortRelease"
        Me.CheckBoxShortRelease.Size = New System.Drawing.Size(137, 17)
        Me.CheckBoxShortRelease.TabIndex = 14
        Me.CheckBoxShortRelease.Text = "Separate short Release"
        Me.CheckBoxShortRelease.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 108)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Short"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(7, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Medium"
        '
        'LabelShortReleaseFolder
        '
        Me.LabelShortReleaseFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(130, Byte), Integer))
        Me.LabelShortReleaseFolder.Location = New System.Drawing.Point(52, 107)
        Me.LabelShortReleaseFolder.Name = "LabelShortReleaseFolder"
        Me.LabelShortReleaseFolder.Size = New System.Drawing.Size(255, 20)
        Me.LabelShortReleaseFolder.TabIndex = 11
        Me.LabelShortReleaseFolder.Text = "Short Release folder"
        '
        'LabelMediumReleaseFolder
        '
        Me.LabelMediumReleaseFolder.BackColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(130, Byte), Integer))
        Me.LabelMediumReleaseFolder.Location = New System.Drawing.Point(52, 85)
        Me.LabelMediumReleaseFolder.Name = "LabelMediumReleaseFolder"
        Me.LabelMediumReleaseFolder.Size = New System.Drawing.Size(255, 19)
        Me.LabelMediumReleaseFolder.TabIndex = 10
        Me.LabelMediumReleaseFolder.Text = "Medium Release folder"
        '
        'CheckBoxMediumRelease
        '
        Me.CheckBoxMediumRelease.AutoSize = True
        Me.CheckBoxMediumRelease.Enabled = False
        Me.CheckBoxMediumRelease.Location = New System.Drawing.Point(180, 22)
        Me.CheckBoxMediumRelease.Name = "CheckBoxMediumRelease"
        Me.CheckBoxMediumRelease.Size = New System.Drawing.Size(151, 17)
        Me.CheckBoxMediumRelease.TabIndex = 9
        Me.CheckBoxMediumRelease.Text = "Separate Medium Release"
        Me.CheckBoxMediumRelease.UseVisualStyleBackColor = True
        '
        'TextBoxSampleSet
        '
        Me.TextBoxSampleSet.Location = New System.Drawing.Point(68, 15)
        Me.TextBoxSampleSet.Name = "TextBoxSampleSet"
        Me.TextBoxSampleSet.Size = New System.Drawing.Size(57, 20)
        Me.TextBoxSampleSet.TabIndex = 8
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Sample-set"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "SAMPLES"
        '
        'Button_Edit_ODF
        '
        Me.Button_Edit_ODF.BackColor = System.Drawing.Color.IndianRed
        Me.Button_Edit_ODF.Location = New System.Drawing.Point(8, 698)
        Me.Button_Edit_ODF.Name = "Button_Edit_ODF"
        Me.Button_Edit_ODF.Size = New System.Drawing.Size(156, 48)
        Me.Button_Edit_ODF.TabIndex = 8
        Me.Button_Edit_ODF.Text = "Show / Edit  Custom Organ Definition"
        Me.Button_Edit_ODF.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilesToolStripMenuItem, Me.OrgansToolStripMenuItem, Me.Menu_Options, Me.Menu_Parameters, Me.NoisesStripMenuItem, Me.Menu_Tools, Me.MenuHelp, Me.ToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1136, 24)
        Me.MenuStrip1.TabIndex = 9
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FilesToolStripMenuItem
        '
        Me.FilesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuOpenPersonalTemplate, Me.MenuOpenDefaultTemplate, Me.MenuOpenFenverexExtendedTemplate, Me.MenuOpenStAnneMoseleyTemplate, Me.ToolStripSeparator1, Me.MenuResetAll, Me.ToolStripMenuItem9, Me.MenuQuit})
        Me.FilesToolStripMenuItem.Name = "FilesToolStripMenuItem"
        Me.FilesToolStripMenuItem.Size = New System.Drawing.Size(42, 20)
        Me.FilesToolStripMenuItem.Text = "Files"
        '
        'MenuOpenPersonalTemplate
        '
        Me.MenuOpenPersonalTemplate.Name = "MenuOpenPersonalTemplate"
        Me.MenuOpenPersonalTemplate.Size = New System.Drawing.Size(249, 22)
        Me.MenuOpenPersonalTemplate.Text = "open personal Template"
        '
        'MenuOpenDefaultTemplate
        '
        Me.MenuOpenDefaultTemplate.Name = "MenuOpenDefaultTemplate"
        Me.MenuOpenDefaultTemplate.Size = New System.Drawing.Size(249, 22)
        Me.MenuOpenDefaultTemplate.Text = "open Fenverex 2013 Template"
        '
        'MenuOpenFenverexExtendedTemplate
        '
        Me.MenuOpenFenverexExtendedTemplate.Name = "MenuOpenFenverexExtendedTemplate"
        Me.MenuOpenFenverexExtendedTemplate.Size = New System.Drawing.Size(249, 22)
        Me.MenuOpenFenverexExtendedTemplate.Text = "open Fenverex_Extended Template"
        '
        'MenuOpenStAnneMoseleyTemplate
        '
        Me.MenuOpenStAnneMoseleyTemplate.Name = "MenuOpenStAnneMoseleyTemplate"
        Me.MenuOpenStAnneMoseleyTemplate.Size = New System.Drawing.Size(249, 22)
        Me.MenuOpenStAnneMoseleyTemplate.Text = "Open St-Anne Moseley Template"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(246, 6)
        '
        'MenuResetAll
        '
        Me.MenuResetAll.Name = "MenuResetAll"
        Me.MenuResetAll.Size = New System.Drawing.Size(249, 22)
        Me.MenuResetAll.Text = "Reset All"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(246, 6)
        '
        'MenuQuit
        '
        Me.MenuQuit.Name = "MenuQuit"
        Me.MenuQuit.Size = New System.Drawing.Size(249, 22)
        Me.MenuQuit.Text = "Quit"
        '
        'OrgansToolStripMenuItem
        '
        Me.OrgansToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu_Load_Custom_Organ_Setting, Me.ToolStripSeparator2, Me.Menu_Save_Custom_Organ_Settings})
        Me.OrgansToolStripMenuItem.Name = "OrgansToolStripMenuItem"
        Me.OrgansToolStripMenuItem.Size = New System.Drawing.Size(57, 20)
        Me.OrgansToolStripMenuItem.Text = "Organs"
        '
        'Menu_Load_Custom_Organ_Setting
        '
        Me.Menu_Load_Custom_Organ_Setting.Name = "Menu_Load_Custom_Organ_Setting"
        Me.Menu_Load_Custom_Organ_Setting.Size = New System.Drawing.Size(226, 22)
        Me.Menu_Load_Custom_Organ_Setting.Text = "Load Custom Organ Settings"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(223, 6)
        '
        'Menu_Save_Custom_Organ_Settings
        '
        Me.Menu_Save_Custom_Organ_Settings.Name = "Menu_Save_Custom_Organ_Settings"
        Me.Menu_Save_Custom_Organ_Settings.Size = New System.Drawing.Size(226, 22)
        Me.Menu_Save_Custom_Organ_Settings.Text = "Save Custom Organ Settings"
        '
        'Menu_Options
        '
        Me.Menu_Options.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllSwellIsEnclosedMenu, Me.AllPositiveIsEnclosedMenu, Me.AllChoirIsEnclosedMenu, Me.ToolStripMenuItem3, Me.AllPositiveWithTremMenu, Me.AllSwellWithTremMenu, Me.ToolStripMenuItem10, Me.StrongWindFlowToolStripMenuItem, Me.SoundActivatedToolStripMenuItem, Me.ToolStripMenuItem7, Me.MenuCustomImg, Me.ToolStripMenuItem6, Me.ManualsLocationCenterMenuItem, Me.ToolStripMenuItem5})
        Me.Menu_Options.Name = "Menu_Options"
        Me.Menu_Options.Size = New System.Drawing.Size(61, 20)
        Me.Menu_Options.Text = "Options"
        '
        'AllSwellIsEnclosedMenu
        '
        Me.AllSwellIsEnclosedMenu.Name = "AllSwellIsEnclosedMenu"
        Me.AllSwellIsEnclosedMenu.Size = New System.Drawing.Size(213, 22)
        Me.AllSwellIsEnclosedMenu.Text = "All Swell is enclosed"
        '
        'AllPositiveIsEnclosedMenu
        '
        Me.AllPositiveIsEnclosedMenu.Name = "AllPositiveIsEnclosedMenu"
        Me.AllPositiveIsEnclosedMenu.Size = New System.Drawing.Size(213, 22)
        Me.AllPositiveIsEnclosedMenu.Text = "All Positive is enclosed"
        '
        'AllChoirIsEnclosedMenu
        '
        Me.AllChoirIsEnclosedMenu.Name = "AllChoirIsEnclosedMenu"
        Me.AllChoirIsEnclosedMenu.Size = New System.Drawing.Size(213, 22)
        Me.AllChoirIsEnclosedMenu.Text = "All Choir is enclosed"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(210, 6)
        '
        'AllPositiveWithTremMenu
        '
        Me.AllPositiveWithTremMenu.Name = "AllPositiveWithTremMenu"
        Me.AllPositiveWithTremMenu.Size = New System.Drawing.Size(213, 22)
        Me.AllPositiveWithTremMenu.Text = "All Positive with tremulant"
        '
        'AllSwellWithTremMenu
        '
        Me.AllSwellWithTremMenu.Name = "AllSwellWithTremMenu"
        Me.AllSwellWithTremMenu.Size = New System.Drawing.Size(213, 22)
        Me.AllSwellWithTremMenu.Text = "All Swell with tremulant"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(210, 6)
        '
        'StrongWindFlowToolStripMenuItem
        '
        Me.StrongWindFlowToolStripMenuItem.Name = "StrongWindFlowToolStripMenuItem"
        Me.StrongWindFlowToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.StrongWindFlowToolStripMenuItem.Text = "Strong wind flow"
        '
        'SoundActivatedToolStripMenuItem
        '
        Me.SoundActivatedToolStripMenuItem.Name = "SoundActivatedToolStripMenuItem"
        Me.SoundActivatedToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.SoundActivatedToolStripMenuItem.Text = "Sound activated"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(210, 6)
        '
        'MenuCustomImg
        '
        Me.MenuCustomImg.Name = "MenuCustomImg"
        Me.MenuCustomImg.Size = New System.Drawing.Size(213, 22)
        Me.MenuCustomImg.Text = "Load background image"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(210, 6)
        '
        'ManualsLocationCenterMenuItem
        '
        Me.ManualsLocationCenterMenuItem.Checked = True
        Me.ManualsLocationCenterMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ManualsLocationCenterMenuItem.Name = "ManualsLocationCenterMenuItem"
        Me.ManualsLocationCenterMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.ManualsLocationCenterMenuItem.Text = "Manuals location = center"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(210, 6)
        '
        'Menu_Parameters
        '
        Me.Menu_Parameters.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuDrawstopStyle, Me.ToolStripMenuItem4, Me.YIntervalBeetwenDrawstopsToolStripMenuItem, Me.ExpressionPedalMenu})
        Me.Menu_Parameters.Name = "Menu_Parameters"
        Me.Menu_Parameters.Size = New System.Drawing.Size(78, 20)
        Me.Menu_Parameters.Text = "Parameters"
        '
        'MenuDrawstopStyle
        '
        Me.MenuDrawstopStyle.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.WhiteSmallMenuItem, Me.WhiteLargeMenuItem, Me.WoodSmallMenuItem, Me.WoodLargeMenuItem, Me.WhiteVeryLargeMenuItem, Me.WoodVeryLargeMenuItem, Me.RedTabMenuItem, Me.WhiteTabMenuItem, Me.YellowTabMenuItem, Me.RectangleWhiteMenuItem, Me.RectangleWoodMenuItem})
        Me.MenuDrawstopStyle.Name = "MenuDrawstopStyle"
        Me.MenuDrawstopStyle.Size = New System.Drawing.Size(228, 22)
        Me.MenuDrawstopStyle.Text = "Drawstop Style"
        '
        'WhiteSmallMenuItem
        '
        Me.WhiteSmallMenuItem.Checked = True
        Me.WhiteSmallMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.WhiteSmallMenuItem.Name = "WhiteSmallMenuItem"
        Me.WhiteSmallMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.WhiteSmallMenuItem.Text = "White Small"
        '
        'WhiteLargeMenuItem
        '
        Me.WhiteLargeMenuItem.Name = "WhiteLargeMenuItem"
        Me.WhiteLargeMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.WhiteLargeMenuItem.Text = "White Large"
        '
        'WoodSmallMenuItem
        '
        Me.WoodSmallMenuItem.Name = "WoodSmallMenuItem"
        Me.WoodSmallMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.WoodSmallMenuItem.Text = "Wood Small"
        '
        'WoodLargeMenuItem
        '
        Me.WoodLargeMenuItem.Name = "WoodLargeMenuItem"
        Me.WoodLargeMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.WoodLargeMenuItem.Text = "Wood Large"
        '
        'WhiteVeryLargeMenuItem
        '
        Me.WhiteVeryLargeMenuItem.Name = "WhiteVeryLargeMenuItem"
        Me.WhiteVeryLargeMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.WhiteVeryLargeMenuItem.Text = "White very Large"
        '
        'WoodVeryLargeMenuItem
        '
        Me.WoodVeryLargeMenuItem.Name = "WoodVeryLargeMenuItem"
        Me.WoodVeryLargeMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.WoodVeryLargeMenuItem.Text = "Wood very Large"
        '
        'RedTabMenuItem
        '
        Me.RedTabMenuItem.Name = "RedTabMenuItem"
        Me.RedTabMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.RedTabMenuItem.Text = "Red Tab"
        '
        'WhiteTabMenuItem
        '
        Me.WhiteTabMenuItem.Name = "WhiteTabMenuItem"
        Me.WhiteTabMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.WhiteTabMenuItem.Text = "White Tab"
        '
        'YellowTabMenuItem
        '
        Me.YellowTabMenuItem.Name = "YellowTabMenuItem"
        Me.YellowTabMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.YellowTabMenuItem.Text = "Yellow Tab"
        '
        'RectangleWhiteMenuItem
        '
        Me.RectangleWhiteMenuItem.Name = "RectangleWhiteMenuItem"
        Me.RectangleWhiteMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.RectangleWhiteMenuItem.Text = "Rectangle White"
        '
        'RectangleWoodMenuItem
        '
        Me.RectangleWoodMenuItem.Name = "RectangleWoodMenuItem"
        Me.RectangleWoodMenuItem.Size = New System.Drawing.Size(163, 22)
        Me.RectangleWoodMenuItem.Text = "Rectangle Wood"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(225, 6)
        '
        'YIntervalBeetwenDrawstopsToolStripMenuItem
        '
        Me.YIntervalBeetwenDrawstopsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuYGap10, Me.MenuYGap20, Me.MenuYGap30})
        Me.YIntervalBeetwenDrawstopsToolStripMenuItem.Name = "YIntervalBeetwenDrawstopsToolStripMenuItem"
        Me.YIntervalBeetwenDrawstopsToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.YIntervalBeetwenDrawstopsToolStripMenuItem.Text = "Y interval between drawstops"
        '
        'MenuYGap10
        '
        Me.MenuYGap10.Checked = True
        Me.MenuYGap10.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MenuYGap10.Name = "MenuYGap10"
        Me.MenuYGap10.Size = New System.Drawing.Size(118, 22)
        Me.MenuYGap10.Text = "10 pixels"
        '
        'MenuYGap20
        '
        Me.MenuYGap20.Name = "MenuYGap20"
        Me.MenuYGap20.Size = New System.Drawing.Size(118, 22)
        Me.MenuYGap20.Text = "20 pixels"
        '
        'MenuYGap30
        '
        Me.MenuYGap30.Name = "MenuYGap30"
        Me.MenuYGap30.Size = New System.Drawing.Size(118, 22)
        Me.MenuYGap30.Text = "30 pixels"
        '
        'ExpressionPedalMenu
        '
        Me.ExpressionPedalMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FenverexPedalMenuItem, Me.SteAnnePedalMenuItem})
        Me.ExpressionPedalMenu.Name = "ExpressionPedalMenu"
        Me.ExpressionPedalMenu.Size = New System.Drawing.Size(228, 22)
        Me.ExpressionPedalMenu.Text = "expression pedal"
        '
        'FenverexPedalMenuItem
        '
        Me.FenverexPedalMenuItem.Name = "FenverexPedalMenuItem"
        Me.FenverexPedalMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.FenverexPedalMenuItem.Text = "Fenverex Pedal"
        '
        'SteAnnePedalMenuItem
        '
        Me.SteAnnePedalMenuItem.Checked = True
        Me.SteAnnePedalMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SteAnnePedalMenuItem.Name = "SteAnnePedalMenuItem"
        Me.SteAnnePedalMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.SteAnnePedalMenuItem.Text = "Ste-Anne Pedal"
        '
        'NoisesStripMenuItem
        '
        Me.NoisesStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuKeyActionSteAnne, Me.MenuStopActionSteAnne, Me.MenuBlowerSteAnne})
        Me.NoisesStripMenuItem.Name = "NoisesStripMenuItem"
        Me.NoisesStripMenuItem.Size = New System.Drawing.Size(54, 20)
        Me.NoisesStripMenuItem.Text = "Noises"
        '
        'MenuKeyActionSteAnne
        '
        Me.MenuKeyActionSteAnne.Name = "MenuKeyActionSteAnne"
        Me.MenuKeyActionSteAnne.Size = New System.Drawing.Size(225, 22)
        Me.MenuKeyActionSteAnne.Text = "Key Action (from Ste-Anne)"
        '
        'MenuStopActionSteAnne
        '
        Me.MenuStopActionSteAnne.Name = "MenuStopActionSteAnne"
        Me.MenuStopActionSteAnne.Size = New System.Drawing.Size(225, 22)
        Me.MenuStopActionSteAnne.Text = "Stop Action (from Ste-Anne)"
        '
        'MenuBlowerSteAnne
        '
        Me.MenuBlowerSteAnne.Name = "MenuBlowerSteAnne"
        Me.MenuBlowerSteAnne.Size = New System.Drawing.Size(225, 22)
        Me.MenuBlowerSteAnne.Text = "Blower (from Ste-Anne)"
        '
        'Menu_Tools
        '
        Me.Menu_Tools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CreateIniFileToolStripMenuItem, Me.ToolStripMenuItem8})
        Me.Menu_Tools.Name = "Menu_Tools"
        Me.Menu_Tools.Size = New System.Drawing.Size(48, 20)
        Me.Menu_Tools.Text = "Tools"
        Me.Menu_Tools.Visible = False
        '
        'CreateIniFileToolStripMenuItem
        '
        Me.CreateIniFileToolStripMenuItem.Name = "CreateIniFileToolStripMenuItem"
        Me.CreateIniFileToolStripMenuItem.Size = New System.Drawing.Size(210, 22)
        Me.CreateIniFileToolStripMenuItem.Text = "Create a Pattern (PAT file)"
        Me.CreateIniFileToolStripMenuItem.Visible = False
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(207, 6)
        '
        'MenuHelp
        '
        Me.MenuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuHowToStart, Me.ToolStripMenuItem2, Me.MenuAboutOrganUniqueID, Me.MenuEnclosedManuals, Me.MenuMixingStopsFromDifferentSamplesets, Me.MenuPipesLayout, Me.TrebleAndBassPitchToolStripMenuItem, Me.MenuSelectUnselectAStop, Me.MenuShortMediumNormalRelease, Me.MenuNoises, Me.MenuTremulants})
        Me.MenuHelp.Name = "MenuHelp"
        Me.MenuHelp.Size = New System.Drawing.Size(44, 20)
        Me.MenuHelp.Text = "Help"
        '
        'MenuHowToStart
        '
        Me.MenuHowToStart.Name = "MenuHowToStart"
        Me.MenuHowToStart.Size = New System.Drawing.Size(284, 22)
        Me.MenuHowToStart.Text = "How to start"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(281, 6)
        '
        'MenuAboutOrganUniqueID
        '
        Me.MenuAboutOrganUniqueID.Name = "MenuAboutOrganUniqueID"
        Me.MenuAboutOrganUniqueID.Size = New System.Drawing.Size(284, 22)
        Me.MenuAboutOrganUniqueID.Text = "About Organ Unique ID"
        '
        'MenuEnclosedManuals
        '
        Me.MenuEnclosedManuals.Name = "MenuEnclosedManuals"
        Me.MenuEnclosedManuals.Size = New System.Drawing.Size(284, 22)
        Me.MenuEnclosedManuals.Text = "Enclosed manuals"
        '
        'MenuMixingStopsFromDifferentSamplesets
        '
        Me.MenuMixingStopsFromDifferentSamplesets.Name = "MenuMixingStopsFromDifferentSamplesets"
        Me.MenuMixingStopsFromDifferentSamplesets.Size = New System.Drawing.Size(284, 22)
        Me.MenuMixingStopsFromDifferentSamplesets.Text = "Mixing stops from different sample-sets"
        '
        'MenuPipesLayout
        '
        Me.MenuPipesLayout.Name = "MenuPipesLayout"
        Me.MenuPipesLayout.Size = New System.Drawing.Size(284, 22)
        Me.MenuPipesLayout.Text = "Pipes Layout"
        '
        'TrebleAndBassPitchToolStripMenuItem
        '
        Me.TrebleAndBassPitchToolStripMenuItem.Name = "TrebleAndBassPitchToolStripMenuItem"
        Me.TrebleAndBassPitchToolStripMenuItem.Size = New System.Drawing.Size(284, 22)
        Me.TrebleAndBassPitchToolStripMenuItem.Text = "Treble and Bass Pitch"
        '
        'MenuSelectUnselectAStop
        '
        Me.MenuSelectUnselectAStop.Name = "MenuSelectUnselectAStop"
        Me.MenuSelectUnselectAStop.Size = New System.Drawing.Size(284, 22)
        Me.MenuSelectUnselectAStop.Text = "Select / Unselect a stop"
        '
        'MenuShortMediumNormalRelease
        '
        Me.MenuShortMediumNormalRelease.Name = "MenuShortMediumNormalRelease"
        Me.MenuShortMediumNormalRelease.Size = New System.Drawing.Size(284, 22)
        Me.MenuShortMediumNormalRelease.Text = "Short, medium, normal Release"
        '
        'MenuNoises
        '
        Me.MenuNoises.Name = "MenuNoises"
        Me.MenuNoises.Size = New System.Drawing.Size(284, 22)
        Me.MenuNoises.Text = "Noises"
        '
        'MenuTremulants
        '
        Me.MenuTremulants.Name = "MenuTremulants"
        Me.MenuTremulants.Size = New System.Drawing.Size(284, 22)
        Me.MenuTremulants.Text = "Tremulants"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutFENVEREXToolStripMenuItem, Me.WhereAreYourPathsToolStripMenuItem, Me.RegisterToolStripMenuItem})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(24, 20)
        Me.ToolStripMenuItem1.Text = "?"
        '
        'AboutFENVEREXToolStripMenuItem
        '
        Me.AboutFENVEREXToolStripMenuItem.Name = "AboutFENVEREXToolStripMenuItem"
        Me.AboutFENVEREXToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.AboutFENVEREXToolStripMenuItem.Text = "About FENVEREX"
        '
        'WhereAreYourPathsToolStripMenuItem
        '
        Me.WhereAreYourPathsToolStripMenuItem.Name = "WhereAreYourPathsToolStripMenuItem"
        Me.WhereAreYourPathsToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.WhereAreYourPathsToolStripMenuItem.Text = "Where are your pathes ?"
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.RegisterToolStripMenuItem.Text = "Register"
        '
        'PanelSamples
        '
        Me.PanelSamples.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(110, Byte), Integer))
        Me.PanelSamples.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelSamples.Controls.Add(Me.Panel9)
        Me.PanelSamples.Location = New System.Drawing.Point(755, 357)
        Me.PanelSamples.Name = "PanelSamples"
        Me.PanelSamples.Size = New System.Drawing.Size(376, 148)
        Me.PanelSamples.TabIndex = 10
        '
        'CheckBoxCoupler01
        '
        Me.CheckBoxCoupler01.BackColor = System.Drawing.Color.LightSalmon
        Me.CheckBoxCoupler01.ForeColor = System.Drawing.Color.DarkRed
        Me.CheckBoxCoupler01.Location = New System.Drawing.Point(11, 4)
        Me.CheckBoxCoupler01.Name = "CheckBoxCoupler01"
        Me.CheckBoxCoupler01.Size = New System.Drawing.Size(94, 17)
        Me.CheckBoxCoupler01.TabIndex = 0
        Me.CheckBoxCoupler01.Text = "Pedal 16"
        Me.CheckBoxCoupler01.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler02
        '
        Me.CheckBoxCoupler02.BackColor = System.Drawing.Color.LightSalmon
        Me.CheckBoxCoupler02.ForeColor = System.Drawing.Color.DarkRed
        Me.CheckBoxCoupler02.Location = New System.Drawing.Point(11, 27)
        Me.CheckBoxCoupler02.Name = "CheckBoxCoupler02"
        Me.CheckBoxCoupler02.Size = New System.Drawing.Size(94, 17)
        Me.CheckBoxCoupler02.TabIndex = 1
        Me.CheckBoxCoupler02.Text = "Pedal  U.Off"
        Me.CheckBoxCoupler02.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler03
        '
        Me.CheckBoxCoupler03.BackColor = System.Drawing.Color.LightSalmon
        Me.CheckBoxCoupler03.ForeColor = System.Drawing.Color.DarkRed
        Me.CheckBoxCoupler03.Location = New System.Drawing.Point(11, 48)
        Me.CheckBoxCoupler03.Name = "CheckBoxCoupler03"
        Me.CheckBoxCoupler03.Size = New System.Drawing.Size(94, 17)
        Me.CheckBoxCoupler03.TabIndex = 2
        Me.CheckBoxCoupler03.Text = "Pedal 4"
        Me.CheckBoxCoupler03.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler04
        '
        Me.CheckBoxCoupler04.BackColor = System.Drawing.Color.Silver
        Me.CheckBoxCoupler04.Location = New System.Drawing.Point(110, 4)
        Me.CheckBoxCoupler04.Name = "CheckBoxCoupler04"
        Me.CheckBoxCoupler04.Size = New System.Drawing.Size(89, 17)
        Me.CheckBoxCoupler04.TabIndex = 3
        Me.CheckBoxCoupler04.Text = "Great 16"
        Me.CheckBoxCoupler04.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler05
        '
        Me.CheckBoxCoupler05.BackColor = System.Drawing.Color.Silver
        Me.CheckBoxCoupler05.Location = New System.Drawing.Point(110, 27)
        Me.CheckBoxCoupler05.Name = "CheckBoxCoupler05"
        Me.CheckBoxCoupler05.Size = New System.Drawing.Size(89, 17)
        Me.CheckBoxCoupler05.TabIndex = 4
        Me.CheckBoxCoupler05.Text = "Great U.Off"
        Me.CheckBoxCoupler05.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler06
        '
        Me.CheckBoxCoupler06.BackColor = System.Drawing.Color.Silver
        Me.CheckBoxCoupler06.Location = New System.Drawing.Point(110, 48)
        Me.CheckBoxCoupler06.Name = "CheckBoxCoupler06"
        Me.CheckBoxCoupler06.Size = New System.Drawing.Size(89, 17)
        Me.CheckBoxCoupler06.TabIndex = 5
        Me.CheckBoxCoupler06.Text = "Great 4"
        Me.CheckBoxCoupler06.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler07
        '
        Me.CheckBoxCoupler07.BackColor = System.Drawing.Color.Silver
        Me.CheckBoxCoupler07.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxCoupler07.Location = New System.Drawing.Point(208, 4)
        Me.CheckBoxCoupler07.Name = "CheckBoxCoupler07"
        Me.CheckBoxCoupler07.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCoupler07.TabIndex = 6
        Me.CheckBoxCoupler07.Text = "Great - Ped 16"
        Me.CheckBoxCoupler07.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler08
        '
        Me.CheckBoxCoupler08.BackColor = System.Drawing.Color.Silver
        Me.CheckBoxCoupler08.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoupler08.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxCoupler08.Location = New System.Drawing.Point(208, 27)
        Me.CheckBoxCoupler08.Name = "CheckBoxCoupler08"
        Me.CheckBoxCoupler08.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCoupler08.TabIndex = 7
        Me.CheckBoxCoupler08.Text = "Great - Ped"
        Me.CheckBoxCoupler08.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler09
        '
        Me.CheckBoxCoupler09.BackColor = System.Drawing.Color.Silver
        Me.CheckBoxCoupler09.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxCoupler09.Location = New System.Drawing.Point(208, 48)
        Me.CheckBoxCoupler09.Name = "CheckBoxCoupler09"
        Me.CheckBoxCoupler09.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCoupler09.TabIndex = 8
        Me.CheckBoxCoupler09.Text = "Great - Ped 4"
        Me.CheckBoxCoupler09.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler10
        '
        Me.CheckBoxCoupler10.BackColor = System.Drawing.Color.LightGreen
        Me.CheckBoxCoupler10.ForeColor = System.Drawing.Color.DarkGreen
        Me.CheckBoxCoupler10.Location = New System.Drawing.Point(309, 4)
        Me.CheckBoxCoupler10.Name = "CheckBoxCoupler10"
        Me.CheckBoxCoupler10.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCoupler10.TabIndex = 9
        Me.CheckBoxCoupler10.Text = "Swell 16"
        Me.CheckBoxCoupler10.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler11
        '
        Me.CheckBoxCoupler11.BackColor = System.Drawing.Color.LightGreen
        Me.CheckBoxCoupler11.ForeColor = System.Drawing.Color.DarkGreen
        Me.CheckBoxCoupler11.Location = New System.Drawing.Point(309, 27)
        Me.CheckBoxCoupler11.Name = "CheckBoxCoupler11"
        Me.CheckBoxCoupler11.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCoupler11.TabIndex = 10
        Me.CheckBoxCoupler11.Text = "Swell U.Off"
        Me.CheckBoxCoupler11.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler12
        '
        Me.CheckBoxCoupler12.BackColor = System.Drawing.Color.LightGreen
        Me.CheckBoxCoupler12.ForeColor = System.Drawing.Color.DarkGreen
        Me.CheckBoxCoupler12.Location = New System.Drawing.Point(309, 48)
        Me.CheckBoxCoupler12.Name = "CheckBoxCoupler12"
        Me.CheckBoxCoupler12.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCoupler12.TabIndex = 11
        Me.CheckBoxCoupler12.Text = "Swell 4"
        Me.CheckBoxCoupler12.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler13
        '
        Me.CheckBoxCoupler13.BackColor = System.Drawing.Color.LightGreen
        Me.CheckBoxCoupler13.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxCoupler13.Location = New System.Drawing.Point(410, 4)
        Me.CheckBoxCoupler13.Name = "CheckBoxCoupler13"
        Me.CheckBoxCoupler13.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCoupler13.TabIndex = 12
        Me.CheckBoxCoupler13.Text = "Sw - Ped 16"
        Me.CheckBoxCoupler13.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler14
        '
        Me.CheckBoxCoupler14.BackColor = System.Drawing.Color.LightGreen
        Me.CheckBoxCoupler14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoupler14.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxCoupler14.Location = New System.Drawing.Point(410, 27)
        Me.CheckBoxCoupler14.Name = "CheckBoxCoupler14"
        Me.CheckBoxCoupler14.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCoupler14.TabIndex = 13
        Me.CheckBoxCoupler14.Text = "Sw - Ped"
        Me.CheckBoxCoupler14.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler15
        '
        Me.CheckBoxCoupler15.BackColor = System.Drawing.Color.LightGreen
        Me.CheckBoxCoupler15.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxCoupler15.Location = New System.Drawing.Point(410, 48)
        Me.CheckBoxCoupler15.Name = "CheckBoxCoupler15"
        Me.CheckBoxCoupler15.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCoupler15.TabIndex = 14
        Me.CheckBoxCoupler15.Text = "Sw - Ped 4"
        Me.CheckBoxCoupler15.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler16
        '
        Me.CheckBoxCoupler16.BackColor = System.Drawing.Color.LightGreen
        Me.CheckBoxCoupler16.Location = New System.Drawing.Point(512, 4)
        Me.CheckBoxCoupler16.Name = "CheckBoxCoupler16"
        Me.CheckBoxCoupler16.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCoupler16.TabIndex = 15
        Me.CheckBoxCoupler16.Text = "Sw - Great 16"
        Me.CheckBoxCoupler16.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler17
        '
        Me.CheckBoxCoupler17.BackColor = System.Drawing.Color.LightGreen
        Me.CheckBoxCoupler17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoupler17.Location = New System.Drawing.Point(512, 27)
        Me.CheckBoxCoupler17.Name = "CheckBoxCoupler17"
        Me.CheckBoxCoupler17.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCoupler17.TabIndex = 16
        Me.CheckBoxCoupler17.Text = "Sw - Great"
        Me.CheckBoxCoupler17.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler18
        '
        Me.CheckBoxCoupler18.BackColor = System.Drawing.Color.LightGreen
        Me.CheckBoxCoupler18.Location = New System.Drawing.Point(513, 48)
        Me.CheckBoxCoupler18.Name = "CheckBoxCoupler18"
        Me.CheckBoxCoupler18.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCoupler18.TabIndex = 17
        Me.CheckBoxCoupler18.Text = "Sw - Great 4"
        Me.CheckBoxCoupler18.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler19
        '
        Me.CheckBoxCoupler19.AutoSize = True
        Me.CheckBoxCoupler19.BackColor = System.Drawing.Color.LightBlue
        Me.CheckBoxCoupler19.Location = New System.Drawing.Point(724, 4)
        Me.CheckBoxCoupler19.Name = "CheckBoxCoupler19"
        Me.CheckBoxCoupler19.Size = New System.Drawing.Size(94, 17)
        Me.CheckBoxCoupler19.TabIndex = 18
        Me.CheckBoxCoupler19.Text = "Pos - Great 16"
        Me.CheckBoxCoupler19.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler20
        '
        Me.CheckBoxCoupler20.BackColor = System.Drawing.Color.LightBlue
        Me.CheckBoxCoupler20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoupler20.Location = New System.Drawing.Point(724, 27)
        Me.CheckBoxCoupler20.Name = "CheckBoxCoupler20"
        Me.CheckBoxCoupler20.Size = New System.Drawing.Size(94, 17)
        Me.CheckBoxCoupler20.TabIndex = 19
        Me.CheckBoxCoupler20.Text = "Pos - Great"
        Me.CheckBoxCoupler20.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler22
        '
        Me.CheckBoxCoupler22.BackColor = System.Drawing.Color.Plum
        Me.CheckBoxCoupler22.Location = New System.Drawing.Point(919, 4)
        Me.CheckBoxCoupler22.Name = "CheckBoxCoupler22"
        Me.CheckBoxCoupler22.Size = New System.Drawing.Size(89, 17)
        Me.CheckBoxCoupler22.TabIndex = 20
        Me.CheckBoxCoupler22.Text = "Ch - Great 16"
        Me.CheckBoxCoupler22.UseVisualStyleBackColor = False
        '
        'PanelCouplers
        '
        Me.PanelCouplers.BackColor = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(80, Byte), Integer))
        Me.PanelCouplers.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler38)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler37)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler36)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler35)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler34)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler33)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler32)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler31)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler30)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler28)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler27)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler29)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler26)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler25)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler24)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler23)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler21)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler22)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler20)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler19)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler18)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler17)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler16)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler15)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler14)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler13)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler12)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler11)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler10)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler09)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler08)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler07)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler06)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler05)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler04)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler03)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler02)
        Me.PanelCouplers.Controls.Add(Me.CheckBoxCoupler01)
        Me.PanelCouplers.Location = New System.Drawing.Point(5, 509)
        Me.PanelCouplers.Name = "PanelCouplers"
        Me.PanelCouplers.Size = New System.Drawing.Size(1125, 92)
        Me.PanelCouplers.TabIndex = 6
        '
        'CheckBoxCoupler38
        '
        Me.CheckBoxCoupler38.BackColor = System.Drawing.Color.LightGreen
        Me.CheckBoxCoupler38.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxCoupler38.Location = New System.Drawing.Point(410, 69)
        Me.CheckBoxCoupler38.Name = "CheckBoxCoupler38"
        Me.CheckBoxCoupler38.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCoupler38.TabIndex = 37
        Me.CheckBoxCoupler38.Text = "Sw - Pd. Bass"
        Me.CheckBoxCoupler38.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler37
        '
        Me.CheckBoxCoupler37.BackColor = System.Drawing.Color.LightGreen
        Me.CheckBoxCoupler37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoupler37.ForeColor = System.Drawing.Color.DarkViolet
        Me.CheckBoxCoupler37.Location = New System.Drawing.Point(309, 69)
        Me.CheckBoxCoupler37.Name = "CheckBoxCoupler37"
        Me.CheckBoxCoupler37.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCoupler37.TabIndex = 36
        Me.CheckBoxCoupler37.Text = "Swell - Chr"
        Me.CheckBoxCoupler37.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler36
        '
        Me.CheckBoxCoupler36.BackColor = System.Drawing.Color.Silver
        Me.CheckBoxCoupler36.ForeColor = System.Drawing.Color.Red
        Me.CheckBoxCoupler36.Location = New System.Drawing.Point(208, 69)
        Me.CheckBoxCoupler36.Name = "CheckBoxCoupler36"
        Me.CheckBoxCoupler36.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCoupler36.TabIndex = 35
        Me.CheckBoxCoupler36.Text = "Grt - Pd. Bass"
        Me.CheckBoxCoupler36.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler35
        '
        Me.CheckBoxCoupler35.BackColor = System.Drawing.Color.Silver
        Me.CheckBoxCoupler35.ForeColor = System.Drawing.Color.Green
        Me.CheckBoxCoupler35.Location = New System.Drawing.Point(111, 69)
        Me.CheckBoxCoupler35.Name = "CheckBoxCoupler35"
        Me.CheckBoxCoupler35.Size = New System.Drawing.Size(89, 17)
        Me.CheckBoxCoupler35.TabIndex = 34
        Me.CheckBoxCoupler35.Text = "Great -Swell"
        Me.CheckBoxCoupler35.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler34
        '
        Me.CheckBoxCoupler34.BackColor = System.Drawing.Color.LightSalmon
        Me.CheckBoxCoupler34.ForeColor = System.Drawing.Color.DarkRed
        Me.CheckBoxCoupler34.Location = New System.Drawing.Point(11, 69)
        Me.CheckBoxCoupler34.Name = "CheckBoxCoupler34"
        Me.CheckBoxCoupler34.Size = New System.Drawing.Size(94, 17)
        Me.CheckBoxCoupler34.TabIndex = 33
        Me.CheckBoxCoupler34.Text = "Pedal Bass"
        Me.CheckBoxCoupler34.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler33
        '
        Me.CheckBoxCoupler33.BackColor = System.Drawing.Color.LightGreen
        Me.CheckBoxCoupler33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoupler33.ForeColor = System.Drawing.Color.MidnightBlue
        Me.CheckBoxCoupler33.Location = New System.Drawing.Point(614, 48)
        Me.CheckBoxCoupler33.Name = "CheckBoxCoupler33"
        Me.CheckBoxCoupler33.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCoupler33.TabIndex = 32
        Me.CheckBoxCoupler33.Text = "Sw - Pos 4"
        Me.CheckBoxCoupler33.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler32
        '
        Me.CheckBoxCoupler32.BackColor = System.Drawing.Color.LightGreen
        Me.CheckBoxCoupler32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoupler32.ForeColor = System.Drawing.Color.MidnightBlue
        Me.CheckBoxCoupler32.Location = New System.Drawing.Point(614, 26)
        Me.CheckBoxCoupler32.Name = "CheckBoxCoupler32"
        Me.CheckBoxCoupler32.Size = New System.Drawing.Size(95, 17)
        Me.CheckBoxCoupler32.TabIndex = 31
        Me.CheckBoxCoupler32.Text = "Swell - Pos"
        Me.CheckBoxCoupler32.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler31
        '
        Me.CheckBoxCoupler31.BackColor = System.Drawing.Color.LightGreen
        Me.CheckBoxCoupler31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoupler31.ForeColor = System.Drawing.Color.MidnightBlue
        Me.CheckBoxCoupler31.Location = New System.Drawing.Point(614, 4)
        Me.CheckBoxCoupler31.Name = "CheckBoxCoupler31"
        Me.CheckBoxCoupler31.Size = New System.Drawing.Size(94, 17)
        Me.CheckBoxCoupler31.TabIndex = 30
        Me.CheckBoxCoupler31.Text = "Sw - Pos 16"
        Me.CheckBoxCoupler31.UseVisualStyleBackColor = False
        '
        'CheckBoxCoupler30
        '
        Me.CheckBoxCoupler30.BackColor = System.Drawing.Color.Plum
        Me.CheckBoxCoupler30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCoupler30.ForeColor = System.Drawing.Color.DarkGreen
        Me.CheckBoxCoupler30.Location = New System.Drawing.Point(1014, 48)
        Me.CheckBoxCoupler30.Name = "CheckBoxCoupler30"
    End Sub

End Class
