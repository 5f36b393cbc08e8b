' Holds the state of the main form: public fields for paths, counters, selection, package data and
' layout values, plus Friend WithEvents references to the form's controls. No code runs here,
' since every member is a declaration without an initializer. Each value starts at its language
' default (0, False, Nothing, or a zeroed Point or Size) until other code assigns it. Because the
' fields are Public, any code that holds the form can read or change them, and nothing here
' enforces their ranges. Importing the Assembly type brings its shared members, such as
' GetExecutingAssembly, into scope in this file without qualification.
Imports System.Media
Imports System.Reflection.Assembly

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    'Fields
    ' general app information
    Public author As Object, version As String
    ''' <summary>
    ''' An Integer field with no initializer, so it starts at 0, and nothing in the declaration
    ''' limits the range it may take.
    ''' </summary>
    Public alea As Integer

    ''' <summary>
    ''' With no As clause, rankID and stopCode below are typed Object. Any value can be stored in
    ''' them, and conversions happen only at the point of use, at run time rather than compile time.
    ''' </summary>
    Public rankID
    Public stopCode

    ''' <summary>
    ''' As a Const, the value is substituted into each place that reads it at compile time and can
    ''' never be reassigned at run time.
    ''' </summary>
    Public Const manualBasicCode As Integer = 2000 '(2000 pour Pedal, 2001 Great, 2002 Swell, 2003 Posit, 2004 BC, 2012 General)

    ' files and paths informations
    Public ODF_Buffer As String
    ''' <summary>
    ''' With no As clause, both of these names are Object, unlike ODF_Buffer above, which is a
    ''' String. They start as Nothing.
    ''' </summary>
    Public msgBuffer, msgText
    'sound informations
    Public soundOn As Boolean
    ''' <summary>
    ''' A String field starts as Nothing rather than holding text. Calling an instance method on it
    ''' before it is assigned throws NullReferenceException, while the VB Len function and
    ''' String.IsNullOrEmpty treat Nothing as empty.
    ''' </summary>
    Public soundFile As String
    ''' <summary>
    ''' Holds a reference to a PictureBox, not a copy of one. Changes made through this field affect
    ''' the control it points at, and it is Nothing until assigned.
    ''' </summary>
    Public defaultButton As PictureBox

    ''' <summary>
    ''' This folder string and prefCustomOrganFolder below start as Nothing until they are assigned.
    ''' </summary>
    Public prefSampleSetFolder As String
    Public prefCustomOrganFolder As String


    ''' <summary>
    ''' With no As clause, all three names are Object. Numeric and string handling of them is
    ''' resolved at run time when they are used.
    ''' </summary>
    Public knob_Y_Gap, ODF_Path, ODF_Name

    ''' <summary>
    ''' RichTextBoxStreamType is an enum whose zero value is RichText, so this field means RichText
    ''' until it is assigned. RichTextBox.LoadFile and SaveFile accept this type to choose the
    ''' stream format.
    ''' </summary>
    Public filetype As System.Windows.Forms.RichTextBoxStreamType
    'misc settings
    Public Const Pedal As Integer = 0
    ''' <summary>
    ''' Counting from Pedal at 0, the five constants run 0 to 4 with no gaps, so an array declared
    ''' with upper bound 4 has exactly one slot for each of them. VB identifiers ignore case, so
    ''' choir and Choir name the same constant.
    ''' </summary>
    Public Const Great As Integer = 1
    Public Const Swell As Integer = 2
    Public Const Positive As Integer = 3
    Public Const choir As Integer = 4
    ''' <summary>
    ''' A String field that starts as Nothing.
    ''' </summary>
    Public patternName As String
    ''' <summary>
    ''' Both are Object. Comparing them against the Integer constants above relies on runtime
    ''' conversion rather than compile-time type checking.
    ''' </summary>
    Public activeManual, activeRank
    ''' <summary>
    ''' An Integer field that starts at 0.
    ''' </summary>
    Public requiredCount As Integer

    ' Organ Packages Infos
    Public PackageID() As Long
    ''' <summary>
    ''' PackageID above and these arrays are declared without bounds, so each is Nothing until ReDim
    ''' or an assignment gives it storage. Reading Length or any element before then throws
    ''' NullReferenceException.
    ''' </summary>
    Public packageName() As String
    ''' <summary>
    ''' Because there is no As clause, this array is an Object array, and so are SupplierName and
    ''' MinimumVersion. Their elements can hold values of any type.
    ''' </summary>
    Public packageShortName()
    ''' <summary>
    ''' Nothing in these six declarations ties their lengths together. ReDim on one array leaves the
    ''' others at their own sizes, so code that indexes them in step has to size each of them.
    ''' </summary>
    Public SupplierID() As Integer
    Public SupplierName()
    Public MinimumVersion()

    'Screen size
    Public screenW, screenH As Integer

    ''' <summary>
    ''' An Integer field that starts at 0. Assigning a value from a TextBox's Text requires
    ''' converting the string to Integer.
    ''' </summary>
    Public uniqueID As Integer
    ''' <summary>
    ''' A String field that starts as Nothing.
    ''' </summary>
    Public infosTxt As String
    ''' <summary>
    ''' A reference to a PictureBox that is Nothing until assigned. Like defaultButton, it points at
    ''' a control and does not copy it.
    ''' </summary>
    Public backImgObj As PictureBox

    ''' <summary>
    ''' An Integer field that starts at 0.
    ''' </summary>
    Public bkGroundStyle As Integer
    ''' <summary>
    ''' Typed Object because there is no As clause.
    ''' </summary>
    Public maxflow
    ''' <summary>
    ''' rankcount and the Integer fields that follow start at 0.
    ''' </summary>
    Public rankcount As Integer
    Public MaxRanksPerCol As Integer
    Public nbrRankInTheSet As Integer
    ''' <summary>
    ''' A two-dimensional Integer array that is Nothing until ReDim gives both bounds. ReDim
    ''' Preserve can change only the last dimension of such an array, and changing the first one
    ''' needs a fresh ReDim that drops the existing contents.
    ''' </summary>
    Public stopTremulantAmp(,) As Integer
    Public couplerCount As Integer
    Public totalStopsCount As Integer
    ''' <summary>
    ''' Typed Object because there is no As clause, as is iniFile below.
    ''' </summary>
    Public maxTuningError
    Public iniFile
    ''' <summary>
    ''' A String field that starts as Nothing.
    ''' </summary>
    Public requiredPattern As String

    ''' <summary>
    ''' These four folder and file strings start as Nothing.
    ''' </summary>
    Public iSetFolder As String
    Public iRankFolder As String
    Public iFolder As String
    Public iFile As String
    Public iRequiredFile As String
    ''' <summary>
    ''' These two Integer counters start at 0.
    ''' </summary>
    Public iSetCounter As Integer
    Public iRankCounter As Integer
    ''' <summary>
    ''' An array of the Color structure that is Nothing until sized. After ReDim, each element holds
    ''' Color.Empty until it is set.
    ''' </summary>
    Public cbColor() As Color
    ''' <summary>
    ''' Point is a structure, so this field starts at (0, 0) and each assignment copies the value.
    ''' Changing loc.X afterwards does not move any control whose Location it was copied from.
    ''' </summary>
    Public loc As Point
    ''' <summary>
    ''' Size is also a structure, so it starts at 0 by 0 and is copied on assignment in the same way
    ''' as loc.
    ''' </summary>
    Public siz As Size


#Region "Windows form designer declarations"
    'Components
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Declaring the controls WithEvents lets methods attach to their events through Handles
    ''' clauses. When one of these fields is assigned a new control, VB detaches those handlers from
    ''' the old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Button_create_ODF As System.Windows.Forms.Button
    Friend WithEvents PanelRank As System.Windows.Forms.Panel
    Friend WithEvents Button_Save_ODF As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' WinForms radio buttons exclude only siblings that share the same parent container. Which of
    ''' these manual buttons switch each other off therefore depends on the panel each one is placed
    ''' in.
    ''' </summary>
    Friend WithEvents RadioButtonSwell As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonGreat As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPositive As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonPedal As System.Windows.Forms.RadioButton
    Friend WithEvents PanelConsole As System.Windows.Forms.Panel
    Friend WithEvents CheckBox_Add_Swell As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Add_Pedal As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Add_Positive As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_Add_Great As System.Windows.Forms.CheckBox
    Friend WithEvents PanelParamStop As System.Windows.Forms.Panel
    Friend WithEvents LabelEditedStop As System.Windows.Forms.Label
    Friend WithEvents Labelvolume36 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TrackBar's Value is an Integer kept between its Minimum and Maximum. Setting Value outside
    ''' that range throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents TrackBarVolume36 As System.Windows.Forms.TrackBar
    Friend WithEvents LabelVolume96 As System.Windows.Forms.Label
    Friend WithEvents TrackBarVolume96 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBarReverb As System.Windows.Forms.TrackBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LabelReverb As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' A TextBox exposes its content only as a String in Text. Numeric use of these pitch boxes
    ''' needs parsing, which can fail on empty or non-numeric input.
    ''' </summary>
    Friend WithEvents TextBoxPitch36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPitch96 As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents TrackBarTuningError As System.Windows.Forms.TrackBar
    Friend WithEvents LabelTuningError As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    ''' <summary>
    ''' These keyboard TextBoxes likewise return String text that has to be converted before it is
    ''' used as a number.
    ''' </summary>
    Friend WithEvents TextBoxKeySwell As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBoxKeyPedal As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxKeyGreat As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxKeyPosit As System.Windows.Forms.TextBox
    Friend WithEvents Button_Edit_ODF As System.Windows.Forms.Button
    ''' <summary>
    ''' Folder, open and save dialogs return a DialogResult from ShowDialog. Their SelectedPath or
    ''' FileName is meaningful only when that result is OK.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' The menu items declared below belong to this strip. Their nesting is set by adding them to
    ''' each other's DropDownItems collections.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuOpenPersonalTemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuOpenDefaultTemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuQuit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSampleSet As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxMediumRelease As System.Windows.Forms.CheckBox
    Friend WithEvents TextBoxKeyChoir As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_Add_Choir As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButtonChoir As System.Windows.Forms.RadioButton
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The transposition radio buttons follow the same rule as the manual ones: they exclude each
    ''' other only within a shared parent, which PanelTranspo's name suggests but the declarations
    ''' do not fix.
    ''' </summary>
    Friend WithEvents RadioButtonTranspo0 As System.Windows.Forms.RadioButton
    Friend WithEvents PanelTranspo As System.Windows.Forms.Panel
    Friend WithEvents RadioButtonTranspo3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTranspo5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTranspo7 As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxDisplayedName As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxIsEnclosed As System.Windows.Forms.CheckBox
    Friend WithEvents LabelEnclosure As System.Windows.Forms.Label
    Friend WithEvents OrgansToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Save_Custom_Organ_Settings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Load_Custom_Organ_Setting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents PanelSamples As System.Windows.Forms.Panel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBoxPatternName As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Menu_Options As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllSwellIsEnclosedMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllPositiveIsEnclosedMenu As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The coupler check boxes are separate fields rather than an array. They can be reached only
    ''' one by one by name, or by walking their container's Controls collection, and their
    ''' declaration order has no effect on layout or tab order.
    ''' </summary>
    Friend WithEvents CheckBoxCoupler01 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler02 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler03 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler04 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler05 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler06 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler07 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler08 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler09 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler11 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler13 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler14 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler15 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler16 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler17 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler19 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler22 As System.Windows.Forms.CheckBox
    Friend WithEvents PanelCouplers As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxCoupler21 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler24 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler23 As System.Windows.Forms.CheckBox
    Friend WithEvents AllChoirIsEnclosedMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StrongWindFlowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Menu_Tools As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreateIniFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserSampleSet As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents CheckBoxCoupler25 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler26 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler29 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelTremulant As System.Windows.Forms.Label
    ''' <summary>
    ''' VB identifiers ignore case, so the cb and CB prefixes on these labels share one name space.
    ''' A new cb49 would clash with CB49 further down.
    ''' </summary>
    Friend WithEvents cb01 As System.Windows.Forms.Label
    Friend WithEvents cb19 As System.Windows.Forms.Label
    Friend WithEvents cb18 As System.Windows.Forms.Label
    Friend WithEvents cb17 As System.Windows.Forms.Label
    Friend WithEvents cb16 As System.Windows.Forms.Label
    Friend WithEvents cb15 As System.Windows.Forms.Label
    Friend WithEvents cb14 As System.Windows.Forms.Label
    Friend WithEvents cb13 As System.Windows.Forms.Label
    Friend WithEvents cb12 As System.Windows.Forms.Label
    Friend WithEvents cb11 As System.Windows.Forms.Label
    Friend WithEvents cb10 As System.Windows.Forms.Label
    Friend WithEvents cb09 As System.Windows.Forms.Label
    Friend WithEvents cb08 As System.Windows.Forms.Label
    Friend WithEvents cb07 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxCoupler30 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler28 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler27 As System.Windows.Forms.CheckBox
    Friend WithEvents LabelTremDepth As System.Windows.Forms.Label
    ''' <summary>
    ''' This is a TrackBar like the volume and reverb bars, with the same Integer range limits on
    ''' Value.
    ''' </summary>
    Friend WithEvents TrackBarTremulantDepth As System.Windows.Forms.TrackBar
    Friend WithEvents LabelRam As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutFENVEREXToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SoundActivatedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WhereAreYourPathsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The background picture boxes are six independent fields. Nothing groups them, so code that
    ''' treats them as a set must list each one.
    ''' </summary>
    Friend WithEvents PictureBoxBkGrnd1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxBkGrnd2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxBkGrnd3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxBkGrnd4 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuOpenFenverexExtendedTemplate As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ToolStripSeparator items only draw a dividing line in their menu. Several fields below named
    ''' ToolStripMenuItem are in fact declared as separators, and their type, not their name,
    ''' decides this.
    ''' </summary>
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TextBoxOrganName As System.Windows.Forms.TextBox
    Friend WithEvents Menu_Parameters As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YIntervalBeetwenDrawstopsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuYGap10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuYGap20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuYGap30 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBoxBkGrnd5 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuDrawstopStyle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WhiteSmallMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WhiteLargeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WoodSmallMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WoodLargeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RectangleWhiteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBoxUniqueID As System.Windows.Forms.TextBox
    Friend WithEvents ButtonFastControl As System.Windows.Forms.Button
    Friend WithEvents RectangleWoodMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WhiteVeryLargeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WoodVeryLargeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedTabMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WhiteTabMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YellowTabMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBoxBkGrnd6 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuCustomImg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RadioButtonOctaveDown As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonOctaveUp As System.Windows.Forms.RadioButton
    Friend WithEvents ButtonInfos As System.Windows.Forms.Button
    ''' <summary>
    ''' RTBox is the RichTextBox whose LoadFile and SaveFile accept a stream type like the one
    ''' stored in filetype.
    ''' </summary>
    Friend WithEvents RTBox As System.Windows.Forms.RichTextBox
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Label14 As System.Windows.Forms.Label
    ''' <summary>
    ''' A NumericUpDown's Value is a Decimal limited to its Minimum and Maximum. Assigning outside
    ''' that range throws ArgumentOutOfRangeException, and storing it in an Integer field needs a
    ''' conversion, which rounds any fractional part.
    ''' </summary>
    Friend WithEvents NumericPedal As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents NumericPositive As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents NumericChoir As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents NumericGreat As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents NumericSwell As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ManualsLocationCenterMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ProgressBar's Value must stay within Minimum and Maximum, or setting it throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents ProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents NumericSwellBox As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents LabelMediumReleaseFolder As System.Windows.Forms.Label
    Friend WithEvents NumericPipesLayout As System.Windows.Forms.NumericUpDown
    Friend WithEvents LabelPipesLayout As System.Windows.Forms.Label
    Friend WithEvents LabelSboxInfo As System.Windows.Forms.Label
    Friend WithEvents ButtonDebug As System.Windows.Forms.Button
    Friend WithEvents TextBoxNbTotalStops As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents MenuResetAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuOpenStAnneMoseleyTemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Label25 As System.Windows.Forms.Label
    ''' <summary>
    ''' These screen-size NumericUpDown controls also return Decimal values. The Integer fields
    ''' screenW and screenH can receive them only through conversion.
    ''' </summary>
    Friend WithEvents NumericScreenH As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericScreenw As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxLockScreenSize As System.Windows.Forms.CheckBox
    Friend WithEvents MenuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHowToStart As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAboutOrganUniqueID As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuEnclosedManuals As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrebleAndBassPitchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuPipesLayout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBoxIsPercussive As System.Windows.Forms.CheckBox
    Friend WithEvents ButtonSaveCOD As System.Windows.Forms.Button
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuSelectUnselectAStop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuMixingStopsFromDifferentSamplesets As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckBoxCoupler31 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' These labels mix CB and cb prefixes, as with cb56 below. Because of VB's case-insensitive
    ''' names, each number can be used only once across both spellings.
    ''' </summary>
    Friend WithEvents CB53 As System.Windows.Forms.Label
    Friend WithEvents CB52 As System.Windows.Forms.Label
    Friend WithEvents CB51 As System.Windows.Forms.Label
    Friend WithEvents CB50 As System.Windows.Forms.Label
    Friend WithEvents CB49 As System.Windows.Forms.Label
    Friend WithEvents cb56 As System.Windows.Forms.Label
    Friend WithEvents CB55 As System.Windows.Forms.Label
    Friend WithEvents CB54 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxCoupler32 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler33 As System.Windows.Forms.CheckBox
    Friend WithEvents CB60 As System.Windows.Forms.Label
    Friend WithEvents CB59 As System.Windows.Forms.Label
    Friend WithEvents CB58 As System.Windows.Forms.Label
    Friend WithEvents CB57 As System.Windows.Forms.Label
    Friend WithEvents CB70 As System.Windows.Forms.Label
    Friend WithEvents CB69 As System.Windows.Forms.Label
    Friend WithEvents CB68 As System.Windows.Forms.Label
    Friend WithEvents CB67 As System.Windows.Forms.Label
    Friend WithEvents CB66 As System.Windows.Forms.Label
    Friend WithEvents CB65 As System.Windows.Forms.Label
    Friend WithEvents CB64 As System.Windows.Forms.Label
    Friend WithEvents CB63 As System.Windows.Forms.Label
    Friend WithEvents CB62 As System.Windows.Forms.Label
    Friend WithEvents CB61 As System.Windows.Forms.Label
    Friend WithEvents CB80 As System.Windows.Forms.Label
    Friend WithEvents CB79 As System.Windows.Forms.Label
    Friend WithEvents CB78 As System.Windows.Forms.Label
    Friend WithEvents CB77 As System.Windows.Forms.Label
    Friend WithEvents CB76 As System.Windows.Forms.Label
    Friend WithEvents CB75 As System.Windows.Forms.Label
    Friend WithEvents CB74 As System.Windows.Forms.Label
    Friend WithEvents CB73 As System.Windows.Forms.Label
    Friend WithEvents CB72 As System.Windows.Forms.Label
    Friend WithEvents CB71 As System.Windows.Forms.Label
    Friend WithEvents CB90 As System.Windows.Forms.Label
    Friend WithEvents CB89 As System.Windows.Forms.Label
    Friend WithEvents CB88 As System.Windows.Forms.Label
    Friend WithEvents CB87 As System.Windows.Forms.Label
    Friend WithEvents CB86 As System.Windows.Forms.Label
    Friend WithEvents CB85 As System.Windows.Forms.Label
    Friend WithEvents CB84 As System.Windows.Forms.Label
    Friend WithEvents CB83 As System.Windows.Forms.Label
    Friend WithEvents CB82 As System.Windows.Forms.Label
    Friend WithEvents CB81 As System.Windows.Forms.Label
    Friend WithEvents CheckBoxCoupler34 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler35 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler36 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler37 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxCoupler38 As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents LabelShortReleaseFolder As System.Windows.Forms.Label
    Friend WithEvents CheckBoxShortRelease As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxNormalRelease As System.Windows.Forms.CheckBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents LabelNormalReleaseFolder As System.Windows.Forms.Label
    Friend WithEvents LabelDuration As System.Windows.Forms.Label
    Friend WithEvents TextBoxShortDuration As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMediumDuration As System.Windows.Forms.TextBox
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents CheckBoxEnclosurePage As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxWindPage As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxControlPage As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxKeyboardPage As System.Windows.Forms.CheckBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents MenuShortMediumNormalRelease As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelGrid As System.Windows.Forms.Label
    Friend WithEvents TrackBarGrid As System.Windows.Forms.TrackBar
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxToePiston As System.Windows.Forms.PictureBox
    Friend WithEvents NumericGenerals As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxRound As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Radio buttons in this area follow the shared-parent rule, so the general-button pair and the
    ''' division-button pair exclude each other only if they sit in different containers.
    ''' </summary>
    Friend WithEvents RadioButtonGenToePISTON As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonGenButtonID24 As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBoxDivRect As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxDivRound As System.Windows.Forms.PictureBox
    Friend WithEvents RadioButtonDivRoundID28 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonDivRect As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxGenX As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TextBoxGenY As System.Windows.Forms.TextBox
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents PictureBoxLabel01 As System.Windows.Forms.PictureBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxLabel As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxLabel03 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The tremulant radio buttons, including RadioButtonNoTremulant, form one exclusive choice
    ''' only if they share a parent container.
    ''' </summary>
    Friend WithEvents RadioButtonTremGambe8 As System.Windows.Forms.RadioButton
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents RadioButtonTremFlute8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTremPiccolo2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTremSalicet4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonTremTrumpet8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonNoTremulant As System.Windows.Forms.RadioButton
    Friend WithEvents LabelActiveRank As System.Windows.Forms.Label
    Friend WithEvents LabelActiveManual As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    ''' <summary>
    ''' These three declarations are separators, not clickable menu items.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AllSwellWithTremMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExpressionPedalMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FenverexPedalMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SteAnnePedalMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AllPositiveWithTremMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoisesStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuBlowerSteAnne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStopActionSteAnne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuKeyActionSteAnne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuNoises As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripMenuItem has a Checked property and a CheckOnClick option, so option-style
    ''' entries like these can hold an on or off state in the menu itself without a separate field.
    ''' </summary>
    Friend WithEvents MenuTremulants As System.Windows.Forms.ToolStripMenuItem
#End Region


End Class
