Option Strict On
Option Explicit On

Partial Public Class FormMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        'Cet appel est requis par le Concepteur Windows Form.
        InitializeComponent()
    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.FolderBrowserSampleSet = New System.Windows.Forms.FolderBrowserDialog()
        Me.Button_create_ODF = New System.Windows.Forms.Button()
        Me.PanelRank = New System.Windows.Forms.Panel()
        Me.LabelActiveManual = New System.Windows.Forms.Label()
        Me.LabelActiveRank = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.CB90 = New System.Windows.Forms.Label()
        Me.CB89 = New System.Windows.Forms.Label()
        Me.CB88 = New System.Windows.Forms.Label()
        Me.CB87 = New System.Windows.Forms.Label()
        Me.CB86 = New System.Windows.Forms.Label()
        Me.CB85 = New System.Windows.Forms.Label()
        Me.CB84 = New System.Windows.Forms.Label()
        Me.CB83 = New System.Windows.Forms.Label()
        Me.CB82 = New System.Windows.Forms.Label()
        Me.CB81 = New System.Windows.Forms.Label()
        Me.CB80 = New System.Windows.Forms.Label()
        Me.CB79 = New System.Windows.Forms.Label()
        Me.CB78 = New System.Windows.Forms.Label()
        Me.CB77 = New System.Windows.Forms.Label()
        Me.CB76 = New System.Windows.Forms.Label()
        Me.CB75 = New System.Windows.Forms.Label()
        Me.CB74 = New System.Windows.Forms.Label()
        Me.CB73 = New System.Windows.Forms.Label()
        Me.CB72 = New System.Windows.Forms.Label()
        Me.CB71 = New System.Windows.Forms.Label()
        Me.CB70 = New System.Windows.Forms.Label()
        Me.CB69 = New System.Windows.Forms.Label()
        Me.CB68 = New System.Windows.Forms.Label()
        Me.CB67 = New System.Windows.Forms.Label()
        Me.CB66 = New System.Windows.Forms.Label()
        Me.CB65 = New System.Windows.Forms.Label()
        Me.CB64 = New System.Windows.Forms.Label()
        Me.CB63 = New System.Windows.Forms.Label()
        Me.CB62 = New System.Windows.Forms.Label()
        Me.CB61 = New System.Windows.Forms.Label()
        Me.CB60 = New System.Windows.Forms.Label()
        Me.CB59 = New System.Windows.Forms.Label()
        Me.CB58 = New System.Windows.Forms.Label()
        Me.CB57 = New System.Windows.Forms.Label()
        Me.cb56 = New System.Windows.Forms.Label()
        Me.CB55 = New System.Windows.Forms.Label()
        Me.CB54 = New System.Windows.Forms.Label()
        Me.CB53 = New System.Windows.Forms.Label()
        Me.CB52 = New System.Windows.Forms.Label()
        Me.CB51 = New System.Windows.Forms.Label()
        Me.CB50 = New System.Windows.Forms.Label()
        Me.CB49 = New System.Windows.Forms.Label()
        Me.cb48 = New System.Windows.Forms.Label()
        Me.cb47 = New System.Windows.Forms.Label()
        Me.cb46 = New System.Windows.Forms.Label()
        Me.cb45 = New System.Windows.Forms.Label()
        Me.cb44 = New System.Windows.Forms.Label()
        Me.cb43 = New System.Windows.Forms.Label()
        Me.cb42 = New System.Windows.Forms.Label()
        Me.cb41 = New System.Windows.Forms.Label()
        Me.cb40 = New System.Windows.Forms.Label()
        Me.cb39 = New System.Windows.Forms.Label()
        Me.cb38 = New System.Windows.Forms.Label()
        Me.cb37 = New System.Windows.Forms.Label()
        Me.cb36 = New System.Windows.Forms.Label()
        Me.cb35 = New System.Windows.Forms.Label()
        Me.cb34 = New System.Windows.Forms.Label()
        Me.cb33 = New System.Windows.Forms.Label()
        Me.cb32 = New System.Windows.Forms.Label()
        Me.cb31 = New System.Windows.Forms.Label()
        Me.cb30 = New System.Windows.Forms.Label()
        Me.cb29 = New System.Windows.Forms.Label()
        Me.cb28 = New System.Windows.Forms.Label()
        Me.cb27 = New System.Windows.Forms.Label()
        Me.cb26 = New System.Windows.Forms.Label()
        Me.cb25 = New System.Windows.Forms.Label()
        Me.cb24 = New System.Windows.Forms.Label()
        Me.cb23 = New System.Windows.Forms.Label()
        Me.cb22 = New System.Windows.Forms.Label()
        Me.cb21 = New System.Windows.Forms.Label()
        Me.cb20 = New System.Windows.Forms.Label()
        Me.cb19 = New System.Windows.Forms.Label()
        Me.cb18 = New System.Windows.Forms.Label()
        Me.cb17 = New System.Windows.Forms.Label()
        Me.cb16 = New System.Windows.Forms.Label()
        Me.cb15 = New System.Windows.Forms.Label()
        Me.cb14 = New System.Windows.Forms.Label()
        Me.cb13 = New System.Windows.Forms.Label()
        Me.cb12 = New System.Windows.Forms.Label()
        Me.cb11 = New System.Windows.Forms.Label()
        Me.cb10 = New System.Windows.Forms.Label()
        Me.cb09 = New System.Windows.Forms.Label()
        Me.cb08 = New System.Windows.Forms.Label()
        Me.cb07 = New System.Windows.Forms.Label()
        Me.cb06 = New System.Windows.Forms.Label()
        Me.cb05 = New System.Windows.Forms.Label()
        Me.cb04 = New System.Windows.Forms.Label()
        Me.cb03 = New System.Windows.Forms.Label()
        Me.cb02 = New System.Windows.Forms.Label()
        Me.cb01 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.RadioButtonChoir = New System.Windows.Forms.RadioButton()
        Me.RadioButtonSwell = New System.Windows.Forms.RadioButton()
        Me.RadioButtonGreat = New System.Windows.Forms.RadioButton()
        Me.RadioButtonPositive = New System.Windows.Forms.RadioButton()
        Me.RadioButtonPedal = New System.Windows.Forms.RadioButton()
        Me.Button_Save_ODF = New System.Windows.Forms.Button()
        Me.PanelConsole = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.CheckBoxEnclosurePage = New System.Windows.Forms.CheckBox()
        Me.CheckBoxWindPage = New System.Windows.Forms.CheckBox()
        Me.CheckBoxControlPage = New System.Windows.Forms.CheckBox()
        Me.CheckBoxKeyboardPage = New System.Windows.Forms.CheckBox()
        Me.TextBoxNbTotalStops = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PictureBoxBkGrnd6 = New System.Windows.Forms.PictureBox()
        Me.TextBoxUniqueID = New System.Windows.Forms.TextBox()
        Me.PictureBoxBkGrnd5 = New System.Windows.Forms.PictureBox()
        Me.TextBoxOrganName = New System.Windows.Forms.TextBox()
        Me.PictureBoxBkGrnd4 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxBkGrnd3 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxBkGrnd2 = New System.Windows.Forms.PictureBox()
        Me.PictureBoxBkGrnd1 = New System.Windows.Forms.PictureBox()
        Me.LabelRam = New System.Windows.Forms.Label()
        Me.TextBoxPatternName = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.TextBoxKeyChoir = New System.Windows.Forms.TextBox()
        Me.TextBoxKeyPedal = New System.Windows.Forms.TextBox()
        Me.TextBoxKeyGreat = New System.Windows.Forms.TextBox()
        Me.TextBoxKeyPosit = New System.Windows.Forms.TextBox()
        Me.TextBoxKeySwell = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.CheckBox_Add_Choir = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Add_Great = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Add_Pedal = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Add_Positive = New System.Windows.Forms.CheckBox()
        Me.CheckBox_Add_Swell = New System.Windows.Forms.CheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelReverb = New System.Windows.Forms.Label()
        Me.TrackBarReverb = New System.Windows.Forms.TrackBar()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.LabelTuningError = New System.Windows.Forms.Label()
        Me.TrackBarTuningError = New System.Windows.Forms.TrackBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PanelParamStop = New System.Windows.Forms.Panel()
        Me.RadioButtonNoTremulant = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTremPiccolo2 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTremSalicet4 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTremTrumpet8 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTremGambe8 = New System.Windows.Forms.RadioButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.RadioButtonTremFlute8 = New System.Windows.Forms.RadioButton()
        Me.CheckBoxIsPercussive = New System.Windows.Forms.CheckBox()
        Me.LabelPipesLayout = New System.Windows.Forms.Label()
        Me.NumericPipesLayout = New System.Windows.Forms.NumericUpDown()
        Me.LabelTremDepth = New System.Windows.Forms.Label()
        Me.TrackBarTremulantDepth = New System.Windows.Forms.TrackBar()
        Me.LabelTremulant = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TrackBarVolume36 = New System.Windows.Forms.TrackBar()
        Me.Labelvolume36 = New System.Windows.Forms.Label()
        Me.TrackBarVolume96 = New System.Windows.Forms.TrackBar()
        Me.LabelVolume96 = New System.Windows.Forms.Label()
        Me.LabelEnclosure = New System.Windows.Forms.Label()
        Me.CheckBoxIsEnclosed = New System.Windows.Forms.CheckBox()
        Me.TextBoxDisplayedName = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PanelTranspo = New System.Windows.Forms.Panel()
        Me.RadioButtonOctaveDown = New System.Windows.Forms.RadioButton()
        Me.RadioButtonOctaveUp = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTranspo7 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTranspo5 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTranspo3 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonTranspo0 = New System.Windows.Forms.RadioButton()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.TextBoxPitch96 = New System.Windows.Forms.TextBox()
        Me.TextBoxPitch36 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabelEditedStop = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.NumericSwellBox = New System.Windows.Forms.NumericUpDown()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.TextBoxShortDuration = New System.Windows.Forms.TextBox()
        Me.TextBoxMediumDuration = New System.Windows.Forms.TextBox()
        Me.LabelDuration = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabelNormalReleaseFolder = New System.Windows.Forms.Label()
        Me.CheckBoxNormalRelease = New System.Windows.Forms.CheckBox()
        Me.CheckBoxShortRelease = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.LabelShortReleaseFolder = New System.Windows.Forms.Label()
        Me.LabelMediumReleaseFolder = New System.Windows.Forms.Label()
        Me.CheckBoxMediumRelease = New System.Windows.Forms.CheckBox()
        Me.TextBoxSampleSet = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button_Edit_ODF = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuOpenPersonalTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuOpenDefaultTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuOpenFenverexExtendedTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuOpenStAnneMoseleyTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuResetAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuQuit = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrgansToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Load_Custom_Organ_Setting = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Save_Custom_Organ_Settings = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Options = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllSwellIsEnclosedMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllPositiveIsEnclosedMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllChoirIsEnclosedMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.AllPositiveWithTremMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllSwellWithTremMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.StrongWindFlowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SoundActivatedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuCustomImg = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ManualsLocationCenterMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu_Parameters = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDrawstopStyle = New System.Windows.Forms.ToolStripMenuItem()
        Me.WhiteSmallMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WhiteLargeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WoodSmallMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WoodLargeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WhiteVeryLargeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WoodVeryLargeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedTabMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WhiteTabMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YellowTabMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RectangleWhiteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RectangleWoodMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.YIntervalBeetwenDrawstopsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuYGap10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuYGap20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuYGap30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExpressionPedalMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.FenverexPedalMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SteAnnePedalMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoisesStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuKeyActionSteAnne = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStopActionSteAnne = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuBlowerSteAnne = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu_Tools = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateIniFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuHowToStart = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuAboutOrganUniqueID = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuEnclosedManuals = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuMixingStopsFromDifferentSamplesets = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPipesLayout = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrebleAndBassPitchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSelectUnselectAStop = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuShortMediumNormalRelease = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuNoises = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTremulants = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutFENVEREXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WhereAreYourPathsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelSamples = New System.Windows.Forms.Panel()
        Me.CheckBoxCoupler01 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler02 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler03 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler04 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler05 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler06 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler07 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler08 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler09 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler10 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler11 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler12 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler13 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler14 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler15 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler16 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler17 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler18 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler19 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler20 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler22 = New System.Windows.Forms.CheckBox()
        Me.PanelCouplers = New System.Windows.Forms.Panel()
        Me.CheckBoxCoupler38 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler37 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler36 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler35 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler34 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler33 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler32 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler31 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler30 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler28 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler27 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler29 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler26 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler25 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler24 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler23 = New System.Windows.Forms.CheckBox()
        Me.CheckBoxCoupler21 = New System.Windows.Forms.CheckBox()
        Me.ButtonFastControl = New System.Windows.Forms.Button()
        Me.ButtonInfos = New System.Windows.Forms.Button()
        Me.RTBox = New System.Windows.Forms.RichTextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.TextBoxGenY = New System.Windows.Forms.TextBox()
        Me.TextBoxGenX = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.RadioButtonGenButtonID24 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonGenToePISTON = New System.Windows.Forms.RadioButton()
        Me.PictureBoxRound = New System.Windows.Forms.PictureBox()
        Me.NumericGenerals = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.PictureBoxToePiston = New System.Windows.Forms.PictureBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RadioButtonDivRoundID28 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonDivRect = New System.Windows.Forms.RadioButton()
        Me.PictureBoxDivRect = New System.Windows.Forms.PictureBox()
        Me.PictureBoxDivRound = New System.Windows.Forms.PictureBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.NumericPositive = New System.Windows.Forms.NumericUpDown()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.NumericChoir = New System.Windows.Forms.NumericUpDown()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.NumericGreat = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.NumericSwell = New System.Windows.Forms.NumericUpDown()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.NumericPedal = New System.Windows.Forms.NumericUpDown()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.LabelGrid = New System.Windows.Forms.Label()
        Me.TrackBarGrid = New System.Windows.Forms.TrackBar()
        Me.CheckBoxLockScreenSize = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.NumericScreenH = New System.Windows.Forms.NumericUpDown()
        Me.NumericScreenw = New System.Windows.Forms.NumericUpDown()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.LabelSboxInfo = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ProgressBar = New System.Windows.Forms.ProgressBar()
        Me.ButtonDebug = New System.Windows.Forms.Button()
        Me.ButtonSaveCOD = New System.Windows.Forms.Button()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.PictureBoxLabel = New System.Windows.Forms.PictureBox()
        Me.PictureBoxLabel03 = New System.Windows.Forms.PictureBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.PictureBoxLabel01 = New System.Windows.Forms.PictureBox()
        Me.PanelRank.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.PanelConsole.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.PictureBoxBkGrnd6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBkGrnd5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBkGrnd4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBkGrnd3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBkGrnd2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxBkGrnd1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.TrackBarReverb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.TrackBarTuningError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelParamStop.SuspendLayout()
        CType(Me.NumericPipesLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarTremulantDepth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel11.SuspendLayout()
        CType(Me.TrackBarVolume36, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarVolume96, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTranspo.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.NumericSwellBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.PanelSamples.SuspendLayout()
        Me.PanelCouplers.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel15.SuspendLayout()
        CType(Me.PictureBoxRound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericGenerals, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxToePiston, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBoxDivRect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxDivRound, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericPositive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericChoir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericGreat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericSwell, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericPedal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.TrackBarGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericScreenH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericScreenw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel12.SuspendLayout()
        Me.Panel16.SuspendLayout()
        CType(Me.PictureBoxLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLabel03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxLabel01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "Select the folder where the custom organ definition will be saved"
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "COD"
        Me.SaveFileDialog1.Filter = "Custom Organ Data (*.COD)|*.COD"
        '
        'FolderBrowserSampleSet
        '
        Me.FolderBrowserSampleSet.Description = "Select the sample set folder"
        Me.FolderBrowserSampleSet.ShowNewFolderButton = False
        '
        'Button_create_ODF
        '
        Me.Button_create_ODF.BackColor = System.Drawing.Color.IndianRed
        Me.Button_create_ODF.Location = New System.Drawing.Point(8, 604)
        Me.Button_create_ODF.Name = "Button_create_ODF"
        Me.Button_create_ODF.Size = New System.Drawing.Size(156, 48)
        Me.Button_create_ODF.TabIndex = 2
        Me.Button_create_ODF.Text = "Create Custom Organ"
        Me.Button_create_ODF.UseVisualStyleBackColor = False
        '
        'PanelRank
        '
        Me.PanelRank.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(160, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.PanelRank.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PanelRank.Controls.Add(Me.LabelActiveManual)
        Me.PanelRank.Controls.Add(Me.LabelActiveRank)
        Me.PanelRank.Controls.Add(Me.Label36)
        Me.PanelRank.Controls.Add(Me.Label35)
        Me.PanelRank.Controls.Add(Me.CB90)
        Me.PanelRank.Controls.Add(Me.CB89)
        Me.PanelRank.Controls.Add(Me.CB88)
        Me.PanelRank.Controls.Add(Me.CB87)
        Me.PanelRank.Controls.Add(Me.CB86)
        Me.PanelRank.Controls.Add(Me.CB85)
        Me.PanelRank.Controls.Add(Me.CB84)
        Me.PanelRank.Controls.Add(Me.CB83)
        Me.PanelRank.Controls.Add(Me.CB82)
        Me.PanelRank.Controls.Add(Me.CB81)
        Me.PanelRank.Controls.Add(Me.CB80)
        Me.PanelRank.Controls.Add(Me.CB79)
        Me.PanelRank.Controls.Add(Me.CB78)
        Me.PanelRank.Controls.Add(Me.CB77)
        Me.PanelRank.Controls.Add(Me.CB76)
        Me.PanelRank.Controls.Add(Me.CB75)
        Me.PanelRank.Controls.Add(Me.CB74)
        Me.PanelRank.Controls.Add(Me.CB73)
        Me.PanelRank.Controls.Add(Me.CB72)
        Me.PanelRank.Controls.Add(Me.CB71)
        Me.PanelRank.Controls.Add(Me.CB70)
        Me.PanelRank.Controls.Add(Me.CB69)
        Me.PanelRank.Controls.Add(Me.CB68)
        Me.PanelRank.Controls.Add(Me.CB67)
        Me.PanelRank.Controls.Add(Me.CB66)
        Me.PanelRank.Controls.Add(Me.CB65)
        Me.PanelRank.Controls.Add(Me.CB64)
        Me.PanelRank.Controls.Add(Me.CB63)
        Me.PanelRank.Controls.Add(Me.CB62)
        Me.PanelRank.Controls.Add(Me.CB61)
        Me.PanelRank.Controls.Add(Me.CB60)
        Me.PanelRank.Controls.Add(Me.CB59)
        Me.PanelRank.Controls.Add(Me.CB58)
        Me.PanelRank.Controls.Add(Me.CB57)
        Me.PanelRank.Controls.Add(Me.cb56)
        Me.PanelRank.Controls.Add(Me.CB55)
        Me.PanelRank.Controls.Add(Me.CB54)
        Me.PanelRank.Controls.Add(Me.CB53)
        Me.PanelRank.Controls.Add(Me.CB52)
        Me.PanelRank.Controls.Add(Me.CB51)
        Me.PanelRank.Controls.Add(Me.CB50)
        Me.PanelRank.Controls.Add(Me.CB49)
        Me.PanelRank.Controls.Add(Me.cb48)
        Me.PanelRank.Controls.Add(Me.cb47)
        Me.PanelRank.Controls.Add(Me.cb46)
        Me.PanelRank.Controls.Add(Me.cb45)
        Me.PanelRank.Controls.Add(Me.cb44)
        Me.PanelRank.Controls.Add(Me.cb43)
        Me.PanelRank.Controls.Add(Me.cb42)
        Me.PanelRank.Controls.Add(Me.cb41)
        Me.PanelRank.Controls.Add(Me.cb40)
        Me.PanelRank.Controls.Add(Me.cb39)
        Me.PanelRank.Controls.Add(Me.cb38)
        Me.PanelRank.Controls.Add(Me.cb37)
        Me.PanelRank.Controls.Add(Me.cb36)
        Me.PanelRank.Controls.Add(Me.cb35)
        Me.PanelRank.Controls.Add(Me.cb34)
        Me.PanelRank.Controls.Add(Me.cb33)
        Me.PanelRank.Controls.Add(Me.cb32)
        Me.PanelRank.Controls.Add(Me.cb31)
        Me.PanelRank.Controls.Add(Me.cb30)
        Me.PanelRank.Controls.Add(Me.cb29)
        Me.PanelRank.Controls.Add(Me.cb28)
        Me.PanelRank.Controls.Add(Me.cb27)
        Me.PanelRank.Controls.Add(Me.cb26)
        Me.PanelRank.Controls.Add(Me.cb25)
        Me.PanelRank.Controls.Add(Me.cb24)
        Me.PanelRank.Controls.Add(Me.cb23)
        Me.PanelRank.Controls.Add(Me.cb22)
        Me.PanelRank.Controls.Add(Me.cb21)
        Me.PanelRank.Controls.Add(Me.cb20)
        Me.PanelRank.Controls.Add(Me.cb19)
        Me.PanelRank.Controls.Add(Me.cb18)
        Me.PanelRank.Controls.Add(Me.cb17)
        Me.PanelRank.Controls.Add(Me.cb16)
        Me.PanelRank.Controls.Add(Me.cb15)
        Me.PanelRank.Controls.Add(Me.cb14)
        Me.PanelRank.Controls.Add(Me.cb13)
        Me.PanelRank.Controls.Add(Me.cb12)
        Me.PanelRank.Controls.Add(Me.cb11)
        Me.PanelRank.Controls.Add(Me.cb10)
        Me.PanelRank.Controls.Add(Me.cb09)
        Me.PanelRank.Controls.Add(Me.cb08)
        Me.PanelRank.Controls.Add(Me.cb07)
        Me.PanelRank.Controls.Add(Me.cb06)
        Me.PanelRank.Controls.Add(Me.cb05)
        Me.PanelRank.Controls.Add(Me.cb04)
        Me.PanelRank.Controls.Add(Me.cb03)
        Me.PanelRank.Controls.Add(Me.cb02)
        Me.PanelRank.Controls.Add(Me.cb01)
        Me.PanelRank.Controls.Add(Me.Panel2)
        Me.PanelRank.Location = New System.Drawing.Point(5, 159)
        Me.PanelRank.Name = "PanelRank"
        Me.PanelRank.Size = New System.Drawing.Size(1125, 195)
        Me.PanelRank.TabIndex = 4
        '
        'LabelActiveManual
        '
        Me.LabelActiveManual.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelActiveManual.Location = New System.Drawing.Point(8, 129)
        Me.LabelActiveManual.Name = "LabelActiveManual"
        Me.LabelActiveManual.Size = New System.Drawing.Size(100, 15)
        Me.LabelActiveManual.TabIndex = 3
        '
        'LabelActiveRank
        '
        Me.LabelActiveRank.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelActiveRank.Location = New System.Drawing.Point(8, 167)
        Me.LabelActiveRank.Name = "LabelActiveRank"
        Me.LabelActiveRank.Size = New System.Drawing.Size(100, 15)
        Me.LabelActiveRank.TabIndex = 2
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 150)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(66, 13)
        Me.Label36.TabIndex = 1
        Me.Label36.Text = "Active rank:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(8, 112)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(76, 13)
        Me.Label35.TabIndex = 0
        Me.Label35.Text = "Active manual:"
        Me.CB90.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB90.Location = New System.Drawing.Point(1007, 169)
        Me.CB90.Name = "CB90"
        Me.CB90.Size = New System.Drawing.Size(105, 15)
        Me.CB90.TabIndex = 94
        Me.CB89.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB89.Location = New System.Drawing.Point(1007, 151)
        Me.CB89.Name = "CB89"
        Me.CB89.Size = New System.Drawing.Size(105, 15)
        Me.CB89.TabIndex = 93
        Me.CB88.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB88.Location = New System.Drawing.Point(1007, 133)
        Me.CB88.Name = "CB88"
        Me.CB88.Size = New System.Drawing.Size(105, 15)
        Me.CB88.TabIndex = 92
        Me.CB87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB87.Location = New System.Drawing.Point(1007, 115)
        Me.CB87.Name = "CB87"
        Me.CB87.Size = New System.Drawing.Size(105, 15)
        Me.CB87.TabIndex = 91
        Me.CB86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB86.Location = New System.Drawing.Point(1007, 97)
        Me.CB86.Name = "CB86"
        Me.CB86.Size = New System.Drawing.Size(105, 15)
        Me.CB86.TabIndex = 90
        Me.CB85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB85.Location = New System.Drawing.Point(1007, 79)
        Me.CB85.Name = "CB85"
        Me.CB85.Size = New System.Drawing.Size(105, 15)
        Me.CB85.TabIndex = 89
        Me.CB84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB84.Location = New System.Drawing.Point(1007, 61)
        Me.CB84.Name = "CB84"
        Me.CB84.Size = New System.Drawing.Size(105, 15)
        Me.CB84.TabIndex = 88
        Me.CB83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB83.Location = New System.Drawing.Point(1007, 43)
        Me.CB83.Name = "CB83"
        Me.CB83.Size = New System.Drawing.Size(105, 15)
        Me.CB83.TabIndex = 87
        Me.CB82.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB82.Location = New System.Drawing.Point(1007, 25)
        Me.CB82.Name = "CB82"
        Me.CB82.Size = New System.Drawing.Size(105, 15)
        Me.CB82.TabIndex = 86
        Me.CB81.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB81.Location = New System.Drawing.Point(1007, 7)
        Me.CB81.Name = "CB81"
        Me.CB81.Size = New System.Drawing.Size(105, 15)
        Me.CB81.TabIndex = 85
        Me.CB80.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB80.Location = New System.Drawing.Point(896, 169)
        Me.CB80.Name = "CB80"
        Me.CB80.Size = New System.Drawing.Size(105, 15)
        Me.CB80.TabIndex = 84
        Me.CB79.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB79.Location = New System.Drawing.Point(896, 151)
        Me.CB79.Name = "CB79"
        Me.CB79.Size = New System.Drawing.Size(105, 15)
        Me.CB79.TabIndex = 83
        Me.CB78.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB78.Location = New System.Drawing.Point(896, 133)
        Me.CB78.Name = "CB78"
        Me.CB78.Size = New System.Drawing.Size(105, 15)
        Me.CB78.TabIndex = 82
        Me.CB77.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB77.Location = New System.Drawing.Point(896, 115)
        Me.CB77.Name = "CB77"
        Me.CB77.Size = New System.Drawing.Size(105, 15)
        Me.CB77.TabIndex = 81
        Me.CB76.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB76.Location = New System.Drawing.Point(896, 97)
        Me.CB76.Name = "CB76"
        Me.CB76.Size = New System.Drawing.Size(105, 15)
        Me.CB76.TabIndex = 80
        Me.CB75.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB75.Location = New System.Drawing.Point(896, 79)
        Me.CB75.Name = "CB75"
        Me.CB75.Size = New System.Drawing.Size(105, 15)
        Me.CB75.TabIndex = 79
        Me.CB74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB74.Location = New System.Drawing.Point(896, 61)
        Me.CB74.Name = "CB74"
        Me.CB74.Size = New System.Drawing.Size(105, 15)
        Me.CB74.TabIndex = 78
        Me.CB73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB73.Location = New System.Drawing.Point(896, 43)
        Me.CB73.Name = "CB73"
        Me.CB73.Size = New System.Drawing.Size(105, 15)
        Me.CB73.TabIndex = 77
        Me.CB72.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB72.Location = New System.Drawing.Point(896, 25)
        Me.CB72.Name = "CB72"
        Me.CB72.Size = New System.Drawing.Size(105, 15)
        Me.CB72.TabIndex = 76
        Me.CB71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB71.Location = New System.Drawing.Point(896, 7)
        Me.CB71.Name = "CB71"
        Me.CB71.Size = New System.Drawing.Size(105, 15)
        Me.CB71.TabIndex = 75
        Me.CB70.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB70.Location = New System.Drawing.Point(785, 169)
        Me.CB70.Name = "CB70"
        Me.CB70.Size = New System.Drawing.Size(105, 15)
        Me.CB70.TabIndex = 74
        Me.CB69.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB69.Location = New System.Drawing.Point(785, 151)
        Me.CB69.Name = "CB69"
        Me.CB69.Size = New System.Drawing.Size(105, 15)
        Me.CB69.TabIndex = 73
        Me.CB68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB68.Location = New System.Drawing.Point(785, 133)
        Me.CB68.Name = "CB68"
        Me.CB68.Size = New System.Drawing.Size(105, 15)
        Me.CB68.TabIndex = 72
        Me.CB67.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB67.Location = New System.Drawing.Point(785, 115)
        Me.CB67.Name = "CB67"
        Me.CB67.Size = New System.Drawing.Size(105, 15)
        Me.CB67.TabIndex = 71
        Me.CB66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB66.Location = New System.Drawing.Point(785, 97)
        Me.CB66.Name = "CB66"
        Me.CB66.Size = New System.Drawing.Size(105, 15)
        Me.CB66.TabIndex = 70
        Me.CB65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB65.Location = New System.Drawing.Point(785, 79)
        Me.CB65.Name = "CB65"
        Me.CB65.Size = New System.Drawing.Size(105, 15)
        Me.CB65.TabIndex = 69
        Me.CB64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB64.Location = New System.Drawing.Point(785, 61)
        Me.CB64.Name = "CB64"
        Me.CB64.Size = New System.Drawing.Size(105, 15)
        Me.CB64.TabIndex = 68
        Me.CB63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB63.Location = New System.Drawing.Point(785, 43)
        Me.CB63.Name = "CB63"
        Me.CB63.Size = New System.Drawing.Size(105, 15)
        Me.CB63.TabIndex = 67
        Me.CB62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB62.Location = New System.Drawing.Point(785, 25)
        Me.CB62.Name = "CB62"
        Me.CB62.Size = New System.Drawing.Size(105, 15)
        Me.CB62.TabIndex = 66
        Me.CB61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB61.Location = New System.Drawing.Point(785, 7)
        Me.CB61.Name = "CB61"
        Me.CB61.Size = New System.Drawing.Size(105, 15)
        Me.CB61.TabIndex = 65
        Me.CB60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB60.Location = New System.Drawing.Point(674, 169)
        Me.CB60.Name = "CB60"
        Me.CB60.Size = New System.Drawing.Size(105, 15)
        Me.CB60.TabIndex = 64
        Me.CB59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB59.Location = New System.Drawing.Point(674, 151)
        Me.CB59.Name = "CB59"
        Me.CB59.Size = New System.Drawing.Size(105, 15)
        Me.CB59.TabIndex = 63
        Me.CB58.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB58.Location = New System.Drawing.Point(674, 133)
        Me.CB58.Name = "CB58"
        Me.CB58.Size = New System.Drawing.Size(105, 15)
        Me.CB58.TabIndex = 62
        Me.CB57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB57.Location = New System.Drawing.Point(674, 115)
        Me.CB57.Name = "CB57"
        Me.CB57.Size = New System.Drawing.Size(105, 15)
        Me.CB57.TabIndex = 61
        Me.cb56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb56.Location = New System.Drawing.Point(674, 97)
        Me.cb56.Name = "cb56"
        Me.cb56.Size = New System.Drawing.Size(105, 15)
        Me.cb56.TabIndex = 60
        Me.CB55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB55.Location = New System.Drawing.Point(674, 79)
        Me.CB55.Name = "CB55"
        Me.CB55.Size = New System.Drawing.Size(105, 15)
        Me.CB55.TabIndex = 59
        Me.CB54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB54.Location = New System.Drawing.Point(674, 61)
        Me.CB54.Name = "CB54"
        Me.CB54.Size = New System.Drawing.Size(105, 15)
        Me.CB54.TabIndex = 58
        Me.CB53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB53.Location = New System.Drawing.Point(674, 43)
        Me.CB53.Name = "CB53"
        Me.CB53.Size = New System.Drawing.Size(105, 15)
        Me.CB53.TabIndex = 57
        Me.CB52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB52.Location = New System.Drawing.Point(674, 25)
        Me.CB52.Name = "CB52"
        Me.CB52.Size = New System.Drawing.Size(105, 15)
        Me.CB52.TabIndex = 56
        Me.CB51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB51.Location = New System.Drawing.Point(674, 7)
        Me.CB51.Name = "CB51"
        Me.CB51.Size = New System.Drawing.Size(105, 15)
        Me.CB51.TabIndex = 55
        Me.CB50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB50.Location = New System.Drawing.Point(563, 169)
        Me.CB50.Name = "CB50"
        Me.CB50.Size = New System.Drawing.Size(105, 15)
        Me.CB50.TabIndex = 54
        Me.CB49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CB49.Location = New System.Drawing.Point(563, 151)
        Me.CB49.Name = "CB49"
        Me.CB49.Size = New System.Drawing.Size(105, 15)
        Me.CB49.TabIndex = 53
        Me.cb48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb48.Location = New System.Drawing.Point(563, 133)
        Me.cb48.Name = "cb48"
        Me.cb48.Size = New System.Drawing.Size(105, 15)
        Me.cb48.TabIndex = 52
        Me.cb47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb47.Location = New System.Drawing.Point(563, 115)
        Me.cb47.Name = "cb47"
        Me.cb47.Size = New System.Drawing.Size(105, 15)
        Me.cb47.TabIndex = 51
        Me.cb46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb46.Location = New System.Drawing.Point(563, 97)
        Me.cb46.Name = "cb46"
        Me.cb46.Size = New System.Drawing.Size(105, 15)
        Me.cb46.TabIndex = 50
        Me.cb45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb45.Location = New System.Drawing.Point(563, 79)
        Me.cb45.Name = "cb45"
        Me.cb45.Size = New System.Drawing.Size(105, 15)
        Me.cb45.TabIndex = 49
        Me.cb44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb44.Location = New System.Drawing.Point(563, 61)
        Me.cb44.Name = "cb44"
        Me.cb44.Size = New System.Drawing.Size(105, 15)
        Me.cb44.TabIndex = 48
        Me.cb43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb43.Location = New System.Drawing.Point(563, 43)
        Me.cb43.Name = "cb43"
        Me.cb43.Size = New System.Drawing.Size(105, 15)
        Me.cb43.TabIndex = 47
        Me.cb42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb42.Location = New System.Drawing.Point(563, 25)
        Me.cb42.Name = "cb42"
        Me.cb42.Size = New System.Drawing.Size(105, 15)
        Me.cb42.TabIndex = 46
        Me.cb41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb41.Location = New System.Drawing.Point(563, 7)
        Me.cb41.Name = "cb41"
        Me.cb41.Size = New System.Drawing.Size(105, 15)
        Me.cb41.TabIndex = 45
        Me.cb40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb40.Location = New System.Drawing.Point(452, 169)
        Me.cb40.Name = "cb40"
        Me.cb40.Size = New System.Drawing.Size(105, 15)
        Me.cb40.TabIndex = 44
        Me.cb39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb39.Location = New System.Drawing.Point(452, 151)
        Me.cb39.Name = "cb39"
        Me.cb39.Size = New System.Drawing.Size(105, 15)
        Me.cb39.TabIndex = 43
        Me.cb38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb38.Location = New System.Drawing.Point(452, 133)
        Me.cb38.Name = "cb38"
        Me.cb38.Size = New System.Drawing.Size(105, 15)
        Me.cb38.TabIndex = 42
        Me.cb37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb37.Location = New System.Drawing.Point(452, 115)
        Me.cb37.Name = "cb37"
        Me.cb37.Size = New System.Drawing.Size(105, 15)
        Me.cb37.TabIndex = 41
        Me.cb36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb36.Location = New System.Drawing.Point(452, 97)
        Me.cb36.Name = "cb36"
        Me.cb36.Size = New System.Drawing.Size(105, 15)
        Me.cb36.TabIndex = 40
        Me.cb35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb35.Location = New System.Drawing.Point(452, 79)
        Me.cb35.Name = "cb35"
        Me.cb35.Size = New System.Drawing.Size(105, 15)
        Me.cb35.TabIndex = 39
        Me.cb34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb34.Location = New System.Drawing.Point(452, 61)
        Me.cb34.Name = "cb34"
        Me.cb34.Size = New System.Drawing.Size(105, 15)
        Me.cb34.TabIndex = 38
        Me.cb33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb33.Location = New System.Drawing.Point(452, 43)
        Me.cb33.Name = "cb33"
        Me.cb33.Size = New System.Drawing.Size(105, 15)
        Me.cb33.TabIndex = 37
        Me.cb32.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb32.Location = New System.Drawing.Point(452, 25)
        Me.cb32.Name = "cb32"
        Me.cb32.Size = New System.Drawing.Size(105, 15)
        Me.cb32.TabIndex = 36
        Me.cb31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb31.Location = New System.Drawing.Point(452, 7)
        Me.cb31.Name = "cb31"
        Me.cb31.Size = New System.Drawing.Size(105, 15)
        Me.cb31.TabIndex = 35
        Me.cb30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb30.Location = New System.Drawing.Point(341, 169)
        Me.cb30.Name = "cb30"
        Me.cb30.Size = New System.Drawing.Size(105, 15)
        Me.cb30.TabIndex = 34
        Me.cb29.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb29.Location = New System.Drawing.Point(341, 151)
        Me.cb29.Name = "cb29"
        Me.cb29.Size = New System.Drawing.Size(105, 15)
        Me.cb29.TabIndex = 33
        Me.cb28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb28.Location = New System.Drawing.Point(341, 133)
        Me.cb28.Name = "cb28"
        Me.cb28.Size = New System.Drawing.Size(105, 15)
        Me.cb28.TabIndex = 32
        Me.cb27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cb27.Location = New System.Drawing.Point(341, 115)
        Me.cb27.Name = "cb27"
        Me.cb27.Size = New System.Drawing.Size(105, 15)
        InitializeStopPanels()
        InitializeMenusAndCouplers()
        InitializeConsolePanels()

    End Sub

End Class
