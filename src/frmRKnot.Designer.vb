Partial Class frmRKnot
    Inherits System.Windows.Forms.Form


    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRKnot))
        Me.Cont1 = New System.Windows.Forms.SplitContainer()
        Me.Cont3 = New System.Windows.Forms.SplitContainer()
        Me.Cont4 = New System.Windows.Forms.SplitContainer()
        Me.lblRowCol = New System.Windows.Forms.Label()
        Me.txtRang = New System.Windows.Forms.TextBox()
        Me.Cont2 = New System.Windows.Forms.SplitContainer()
        Me.btnRowCol = New System.Windows.Forms.Button()
        Me.lstRowCol = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RKnotEditionContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FaitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CollerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnregistrerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuitterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OutilsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TailleFontToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConfigurationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NoeudsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.THKToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.K01 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K03 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K04 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K05 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K06 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K07 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K08 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CodageColonneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.K10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CodageRangToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.K24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NiRangNiColonneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.K40 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K41 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K42 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K43 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K44 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K45 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K46 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K47 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K48 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.DémoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.K60 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K61 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K62 = New System.Windows.Forms.ToolStripMenuItem()
        Me.K63 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Manuel1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Manuel2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.DemandeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AProposDeRKnotBuilderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabRKnot = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.MainLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnEnlargGauche = New System.Windows.Forms.Button()
        Me.btnEnlargDroite = New System.Windows.Forms.Button()
        Me.btnRacineTypeII = New System.Windows.Forms.Button()
        Me.btnRacineTypeI = New System.Windows.Forms.Button()
        Me.txtEnlargBightGauche = New System.Windows.Forms.TextBox()
        Me.txtEnlargBightDroite = New System.Windows.Forms.TextBox()
        Me.txtEnlargRootBightII = New System.Windows.Forms.TextBox()
        Me.txtEnlargRootBightI = New System.Windows.Forms.TextBox()
        Me.txtEnlargLeadGauche = New System.Windows.Forms.TextBox()
        Me.txtEnlargLeadDroite = New System.Windows.Forms.TextBox()
        Me.txtEnlargRootLeadII = New System.Windows.Forms.TextBox()
        Me.txtEnlargRootLeadI = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblEnlarg1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtPinStep2 = New System.Windows.Forms.TextBox()
        Me.txtPinStep1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCodeC = New System.Windows.Forms.TextBox()
        Me.txtDeltaP = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblDeltaP = New System.Windows.Forms.Label()
        Me.txtDeltaC = New System.Windows.Forms.TextBox()
        Me.lblDeltaC = New System.Windows.Forms.Label()
        Me.lblMod = New System.Windows.Forms.Label()
        Me.txtMod = New System.Windows.Forms.TextBox()
        Me.lblModN = New System.Windows.Forms.Label()
        Me.txtModN = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNbOver = New System.Windows.Forms.TextBox()
        Me.txtNbUnder = New System.Windows.Forms.TextBox()
        Me.btnNiRowNiCol = New System.Windows.Forms.Button()
        Me.RKnotImage = New System.Windows.Forms.PictureBox()
        Me.RknotResultatContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopierToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.PoliceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DonnéesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.radRKnot4 = New System.Windows.Forms.RadioButton()
        Me.radRKnot3 = New System.Windows.Forms.RadioButton()
        Me.radRKnot2 = New System.Windows.Forms.RadioButton()
        Me.radRKnot1 = New System.Windows.Forms.RadioButton()
        Me.txtCodeHP1 = New System.Windows.Forms.TextBox()
        Me.lblSequence1 = New System.Windows.Forms.Label()
        Me.txtPins1 = New System.Windows.Forms.TextBox()
        Me.lblPins = New System.Windows.Forms.Label()
        Me.txtPins = New System.Windows.Forms.TextBox()
        Me.txtPGCD = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnFin = New System.Windows.Forms.Button()
        Me.btnRKnot = New System.Windows.Forms.Button()
        Me.txtPeriodique = New System.Windows.Forms.TextBox()
        Me.txtComplementaire = New System.Windows.Forms.TextBox()
        Me.lblPeriodique = New System.Windows.Forms.Label()
        Me.lblComplementaire = New System.Windows.Forms.Label()
        Me.txtBight = New System.Windows.Forms.TextBox()
        Me.lblBight = New System.Windows.Forms.Label()
        Me.lblLead = New System.Windows.Forms.Label()
        Me.txtLead = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnInverse = New System.Windows.Forms.Button()
        Me.txtResultat = New System.Windows.Forms.RichTextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btnInversionResultat = New System.Windows.Forms.Button()
        Me.lstResultat = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.btnEditionPrecedent = New System.Windows.Forms.Button()
        Me.btnEditionSuivant = New System.Windows.Forms.Button()
        Me.txtEditionPINSuivH = New System.Windows.Forms.TextBox()
        Me.txtEditionPINSuivB = New System.Windows.Forms.TextBox()
        Me.txtEditionPINH = New System.Windows.Forms.TextBox()
        Me.txtEditionPINB = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtEditionNomRKnot = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtEditionHP = New System.Windows.Forms.TextBox()
        Me.txtEditionPINPrecH = New System.Windows.Forms.TextBox()
        Me.txtEditionPINPrecB = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtEdition = New System.Windows.Forms.RichTextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.tabDessin = New System.Windows.Forms.TabPage()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.DessinContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CouleurDefautMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CouleurFondToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CouleurTraitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CouleurOver1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CouleurUnder1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CouleurOver2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CouleurUnder2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.Taille30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LongueurCroisement = New System.Windows.Forms.ToolStripMenuItem()
        Me.LongueurCroisementFini = New System.Windows.Forms.ToolStripMenuItem()
        Me.EpaisseurCroisement = New System.Windows.Forms.ToolStripMenuItem()
        Me.EpaisseurTrait = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuadrillageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SansCroisementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.NoeudFini = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopierDessinItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.Zoom = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.THToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.NouveauToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OuvrirToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.EnregistrerToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.CouperToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CopierToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.CollerToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripConf = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DetailsLayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.Version = New System.Windows.Forms.Label()
        Me.Copyright = New System.Windows.Forms.Label()
        Me.ApplicationTitle = New System.Windows.Forms.Label()
        Me.OutilsDessin = New System.Windows.Forms.ToolStrip()
        Me.btnDessinLibre = New System.Windows.Forms.ToolStripButton()
        Me.btnReprise = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnQuadrillage = New System.Windows.Forms.ToolStripButton()
        Me.btnNoeudFini = New System.Windows.Forms.ToolStripButton()
        Me.btnDessinInversion = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txtHPDessin = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPostIt = New System.Windows.Forms.ToolStripButton()
        Me.OutilsDessinLibre = New System.Windows.Forms.ToolStrip()
        Me.btnPasAPas = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnQuadrillage1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripOver = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripUnder = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripOverSi = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripUnderSi = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStriptxtSauv = New System.Windows.Forms.ToolStripTextBox()
        Me.lblWarning = New System.Windows.Forms.Label()
        Me.RKnotSauvegarde = New System.Windows.Forms.SaveFileDialog()
        Me.RKnotOuvrir = New System.Windows.Forms.OpenFileDialog()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Warning = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.DessinCouleur = New System.Windows.Forms.ColorDialog()
        Me.Cont1.Panel1.SuspendLayout()
        Me.Cont1.Panel2.SuspendLayout()
        Me.Cont1.SuspendLayout()
        Me.Cont3.Panel1.SuspendLayout()
        Me.Cont3.Panel2.SuspendLayout()
        Me.Cont3.SuspendLayout()
        Me.Cont4.Panel1.SuspendLayout()
        Me.Cont4.Panel2.SuspendLayout()
        Me.Cont4.SuspendLayout()
        Me.Cont2.Panel1.SuspendLayout()
        Me.Cont2.SuspendLayout()
        Me.RKnotEditionContextMenu.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.tabRKnot.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.MainLayoutPanel.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.RKnotImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RknotResultatContextMenu.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.tabDessin.SuspendLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DessinContextMenu.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.DetailsLayoutPanel.SuspendLayout()
        Me.OutilsDessin.SuspendLayout()
        Me.OutilsDessinLibre.SuspendLayout()
        CType(Me.Warning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Cont1
        '
        resources.ApplyResources(Me.Cont1, "Cont1")
        Me.Cont1.Name = "Cont1"
        '
        'Cont1.Panel1
        '
        Me.Cont1.Panel1.Controls.Add(Me.Cont3)
        '
        'Cont1.Panel2
        '
        Me.Cont1.Panel2.Controls.Add(Me.lstRowCol)
        '
        'Cont3
        '
        resources.ApplyResources(Me.Cont3, "Cont3")
        Me.Cont3.Name = "Cont3"
        '
        'Cont3.Panel1
        '
        Me.Cont3.Panel1.Controls.Add(Me.Cont4)
        '
        'Cont3.Panel2
        '
        Me.Cont3.Panel2.Controls.Add(Me.Cont2)
        '
        'Cont4
        '
        resources.ApplyResources(Me.Cont4, "Cont4")
        Me.Cont4.Name = "Cont4"
        '
        'Cont4.Panel1
        '
        Me.Cont4.Panel1.Controls.Add(Me.lblRowCol)
        '
        'Cont4.Panel2
        '
        Me.Cont4.Panel2.Controls.Add(Me.txtRang)
        '
        'lblRowCol
        '
        resources.ApplyResources(Me.lblRowCol, "lblRowCol")
        Me.lblRowCol.ForeColor = System.Drawing.Color.Red
        Me.lblRowCol.Name = "lblRowCol"
        '
        'txtRang
        '
        Me.txtRang.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        resources.ApplyResources(Me.txtRang, "txtRang")
        Me.txtRang.ForeColor = System.Drawing.Color.Red
        Me.txtRang.Name = "txtRang"
        Me.txtRang.ReadOnly = True
        Me.txtRang.TabStop = False
        '
        'Cont2
        '
        resources.ApplyResources(Me.Cont2, "Cont2")
        Me.Cont2.Name = "Cont2"
        '
        'Cont2.Panel1
        '
        Me.Cont2.Panel1.Controls.Add(Me.btnRowCol)
        '
        'btnRowCol
        '
        resources.ApplyResources(Me.btnRowCol, "btnRowCol")
        Me.btnRowCol.Name = "btnRowCol"
        Me.btnRowCol.UseVisualStyleBackColor = True
        '
        'lstRowCol
        '
        Me.lstRowCol.AutoArrange = False
        Me.lstRowCol.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lstRowCol.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4})
        Me.lstRowCol.ContextMenuStrip = Me.RKnotEditionContextMenu
        resources.ApplyResources(Me.lstRowCol, "lstRowCol")
        Me.lstRowCol.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.lstRowCol.GridLines = True
        Me.lstRowCol.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstRowCol.Name = "lstRowCol"
        Me.lstRowCol.TabStop = False
        Me.lstRowCol.UseCompatibleStateImageBehavior = False
        Me.lstRowCol.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        resources.ApplyResources(Me.ColumnHeader4, "ColumnHeader4")
        '
        'RKnotEditionContextMenu
        '
        Me.RKnotEditionContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FaitToolStripMenuItem, Me.ToolStripSeparator5, Me.CopierToolStripMenuItem, Me.CollerToolStripMenuItem})
        Me.RKnotEditionContextMenu.Name = "RKnotEditionContextMenu"
        resources.ApplyResources(Me.RKnotEditionContextMenu, "RKnotEditionContextMenu")
        '
        'FaitToolStripMenuItem
        '
        Me.FaitToolStripMenuItem.Name = "FaitToolStripMenuItem"
        resources.ApplyResources(Me.FaitToolStripMenuItem, "FaitToolStripMenuItem")
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'CopierToolStripMenuItem
        '
        Me.CopierToolStripMenuItem.Name = "CopierToolStripMenuItem"
        resources.ApplyResources(Me.CopierToolStripMenuItem, "CopierToolStripMenuItem")
        '
        'CollerToolStripMenuItem
        '
        Me.CollerToolStripMenuItem.Name = "CollerToolStripMenuItem"
        resources.ApplyResources(Me.CollerToolStripMenuItem, "CollerToolStripMenuItem")
        '
        'MenuStrip1
        '
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem, Me.EditionToolStripMenuItem, Me.OutilsToolStripMenuItem, Me.NoeudsToolStripMenuItem, Me.AideToolStripMenuItem})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EnregistrerToolStripMenuItem, Me.OuvrirToolStripMenuItem, Me.ToolStripSeparator1, Me.QuitterToolStripMenuItem})
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        resources.ApplyResources(Me.FichierToolStripMenuItem, "FichierToolStripMenuItem")
        '
        'EnregistrerToolStripMenuItem
        '
        Me.EnregistrerToolStripMenuItem.Name = "EnregistrerToolStripMenuItem"
        resources.ApplyResources(Me.EnregistrerToolStripMenuItem, "EnregistrerToolStripMenuItem")
        '
        'OuvrirToolStripMenuItem
        '
        Me.OuvrirToolStripMenuItem.Name = "OuvrirToolStripMenuItem"
        resources.ApplyResources(Me.OuvrirToolStripMenuItem, "OuvrirToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'QuitterToolStripMenuItem
        '
        Me.QuitterToolStripMenuItem.Name = "QuitterToolStripMenuItem"
        resources.ApplyResources(Me.QuitterToolStripMenuItem, "QuitterToolStripMenuItem")
        '
        'EditionToolStripMenuItem
        '
        Me.EditionToolStripMenuItem.Name = "EditionToolStripMenuItem"
        resources.ApplyResources(Me.EditionToolStripMenuItem, "EditionToolStripMenuItem")
        '
        'OutilsToolStripMenuItem
        '
        Me.OutilsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TailleFontToolStripMenuItem, Me.ToolStripSeparator8, Me.ConfigurationToolStripMenuItem})
        Me.OutilsToolStripMenuItem.Name = "OutilsToolStripMenuItem"
        resources.ApplyResources(Me.OutilsToolStripMenuItem, "OutilsToolStripMenuItem")
        '
        'TailleFontToolStripMenuItem
        '
        Me.TailleFontToolStripMenuItem.Image = My.Resources.Resources.font
        Me.TailleFontToolStripMenuItem.Name = "TailleFontToolStripMenuItem"
        resources.ApplyResources(Me.TailleFontToolStripMenuItem, "TailleFontToolStripMenuItem")
        Me.TailleFontToolStripMenuItem.Tag = "5"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'ConfigurationToolStripMenuItem
        '
        Me.ConfigurationToolStripMenuItem.Image = My.Resources.Resources.Configuration
        Me.ConfigurationToolStripMenuItem.Name = "ConfigurationToolStripMenuItem"
        resources.ApplyResources(Me.ConfigurationToolStripMenuItem, "ConfigurationToolStripMenuItem")
        '
        'NoeudsToolStripMenuItem
        '
        Me.NoeudsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.THKToolStripMenuItem, Me.CodageColonneToolStripMenuItem, Me.CodageRangToolStripMenuItem, Me.NiRangNiColonneToolStripMenuItem, Me.ToolStripSeparator9, Me.DémoToolStripMenuItem})
        Me.NoeudsToolStripMenuItem.Name = "NoeudsToolStripMenuItem"
        resources.ApplyResources(Me.NoeudsToolStripMenuItem, "NoeudsToolStripMenuItem")
        '
        'THKToolStripMenuItem
        '
        Me.THKToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.K01, Me.K02, Me.K03, Me.K04, Me.K05, Me.K06, Me.K07, Me.K08})
        Me.THKToolStripMenuItem.Name = "THKToolStripMenuItem"
        resources.ApplyResources(Me.THKToolStripMenuItem, "THKToolStripMenuItem")
        '
        'K01
        '
        Me.K01.Name = "K01"
        resources.ApplyResources(Me.K01, "K01")
        Me.K01.Tag = "1"
        '
        'K02
        '
        Me.K02.Name = "K02"
        resources.ApplyResources(Me.K02, "K02")
        Me.K02.Tag = "2"
        '
        'K03
        '
        Me.K03.Name = "K03"
        resources.ApplyResources(Me.K03, "K03")
        Me.K03.Tag = "3"
        '
        'K04
        '
        Me.K04.Name = "K04"
        resources.ApplyResources(Me.K04, "K04")
        Me.K04.Tag = "4"
        '
        'K05
        '
        Me.K05.Name = "K05"
        resources.ApplyResources(Me.K05, "K05")
        Me.K05.Tag = "5"
        '
        'K06
        '
        Me.K06.Name = "K06"
        resources.ApplyResources(Me.K06, "K06")
        Me.K06.Tag = "6"
        '
        'K07
        '
        Me.K07.Name = "K07"
        resources.ApplyResources(Me.K07, "K07")
        Me.K07.Tag = "7"
        '
        'K08
        '
        Me.K08.Name = "K08"
        resources.ApplyResources(Me.K08, "K08")
        Me.K08.Tag = "8"
        '
        'CodageColonneToolStripMenuItem
        '
        Me.CodageColonneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.K10, Me.K11, Me.K12, Me.K13, Me.K14, Me.K15, Me.K16, Me.K17, Me.K18, Me.K19, Me.K20, Me.K21})
        Me.CodageColonneToolStripMenuItem.Name = "CodageColonneToolStripMenuItem"
        resources.ApplyResources(Me.CodageColonneToolStripMenuItem, "CodageColonneToolStripMenuItem")
        '
        'K10
        '
        Me.K10.Name = "K10"
        resources.ApplyResources(Me.K10, "K10")
        Me.K10.Tag = "9"
        '
        'K11
        '
        Me.K11.Name = "K11"
        resources.ApplyResources(Me.K11, "K11")
        Me.K11.Tag = "10"
        '
        'K12
        '
        Me.K12.Name = "K12"
        resources.ApplyResources(Me.K12, "K12")
        Me.K12.Tag = "11"
        '
        'K13
        '
        Me.K13.Name = "K13"
        resources.ApplyResources(Me.K13, "K13")
        Me.K13.Tag = "12"
        '
        'K14
        '
        Me.K14.Name = "K14"
        resources.ApplyResources(Me.K14, "K14")
        Me.K14.Tag = "13"
        '
        'K15
        '
        Me.K15.Name = "K15"
        resources.ApplyResources(Me.K15, "K15")
        Me.K15.Tag = "14"
        '
        'K16
        '
        Me.K16.Name = "K16"
        resources.ApplyResources(Me.K16, "K16")
        Me.K16.Tag = "15"
        '
        'K17
        '
        Me.K17.Name = "K17"
        resources.ApplyResources(Me.K17, "K17")
        Me.K17.Tag = "16"
        '
        'K18
        '
        Me.K18.Name = "K18"
        resources.ApplyResources(Me.K18, "K18")
        Me.K18.Tag = "17"
        '
        'K19
        '
        Me.K19.Name = "K19"
        resources.ApplyResources(Me.K19, "K19")
        Me.K19.Tag = "18"
        '
        'K20
        '
        Me.K20.Name = "K20"
        resources.ApplyResources(Me.K20, "K20")
        Me.K20.Tag = "19"
        '
        'K21
        '
        Me.K21.Name = "K21"
        resources.ApplyResources(Me.K21, "K21")
        Me.K21.Tag = "20"
        '
        'CodageRangToolStripMenuItem
        '
        Me.CodageRangToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.K24, Me.K25, Me.K26, Me.K27, Me.K28, Me.K29})
        Me.CodageRangToolStripMenuItem.Name = "CodageRangToolStripMenuItem"
        resources.ApplyResources(Me.CodageRangToolStripMenuItem, "CodageRangToolStripMenuItem")
        '
        'K24
        '
        Me.K24.Name = "K24"
        resources.ApplyResources(Me.K24, "K24")
        Me.K24.Tag = "23"
        '
        'K25
        '
        Me.K25.Name = "K25"
        resources.ApplyResources(Me.K25, "K25")
        Me.K25.Tag = "24"
        '
        'K26
        '
        Me.K26.Name = "K26"
        resources.ApplyResources(Me.K26, "K26")
        Me.K26.Tag = "25"
        '
        'K27
        '
        Me.K27.Name = "K27"
        resources.ApplyResources(Me.K27, "K27")
        Me.K27.Tag = "26"
        '
        'K28
        '
        Me.K28.Name = "K28"
        resources.ApplyResources(Me.K28, "K28")
        Me.K28.Tag = "27"
        '
        'K29
        '
        Me.K29.Name = "K29"
        resources.ApplyResources(Me.K29, "K29")
        Me.K29.Tag = "28"
        '
        'NiRangNiColonneToolStripMenuItem
        '
        Me.NiRangNiColonneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.K40, Me.K41, Me.K42, Me.K43, Me.K44, Me.K45, Me.K46, Me.K47, Me.K48})
        Me.NiRangNiColonneToolStripMenuItem.Name = "NiRangNiColonneToolStripMenuItem"
        resources.ApplyResources(Me.NiRangNiColonneToolStripMenuItem, "NiRangNiColonneToolStripMenuItem")
        '
        'K40
        '
        Me.K40.Name = "K40"
        resources.ApplyResources(Me.K40, "K40")
        Me.K40.Tag = "33"
        '
        'K41
        '
        Me.K41.Name = "K41"
        resources.ApplyResources(Me.K41, "K41")
        Me.K41.Tag = "34"
        '
        'K42
        '
        Me.K42.Name = "K42"
        resources.ApplyResources(Me.K42, "K42")
        Me.K42.Tag = "35"
        '
        'K43
        '
        Me.K43.Name = "K43"
        resources.ApplyResources(Me.K43, "K43")
        Me.K43.Tag = "36"
        '
        'K44
        '
        Me.K44.Name = "K44"
        resources.ApplyResources(Me.K44, "K44")
        Me.K44.Tag = "37"
        '
        'K45
        '
        Me.K45.Name = "K45"
        resources.ApplyResources(Me.K45, "K45")
        Me.K45.Tag = "38"
        '
        'K46
        '
        Me.K46.Name = "K46"
        resources.ApplyResources(Me.K46, "K46")
        Me.K46.Tag = "39"
        '
        'K47
        '
        Me.K47.Name = "K47"
        resources.ApplyResources(Me.K47, "K47")
        Me.K47.Tag = "40"
        '
        'K48
        '
        Me.K48.Name = "K48"
        resources.ApplyResources(Me.K48, "K48")
        Me.K48.Tag = "41"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'DémoToolStripMenuItem
        '
        Me.DémoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.K60, Me.K61, Me.K62, Me.K63})
        Me.DémoToolStripMenuItem.Name = "DémoToolStripMenuItem"
        resources.ApplyResources(Me.DémoToolStripMenuItem, "DémoToolStripMenuItem")
        '
        'K60
        '
        Me.K60.Name = "K60"
        resources.ApplyResources(Me.K60, "K60")
        Me.K60.Tag = "1"
        '
        'K61
        '
        Me.K61.Name = "K61"
        resources.ApplyResources(Me.K61, "K61")
        Me.K61.Tag = "9"
        '
        'K62
        '
        Me.K62.Name = "K62"
        resources.ApplyResources(Me.K62, "K62")
        Me.K62.Tag = "23"
        '
        'K63
        '
        Me.K63.Name = "K63"
        resources.ApplyResources(Me.K63, "K63")
        Me.K63.Tag = "33"
        '
        'AideToolStripMenuItem
        '
        Me.AideToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Manuel1, Me.Manuel2, Me.ToolStripSeparator14, Me.DemandeToolStripMenuItem, Me.AProposDeRKnotBuilderToolStripMenuItem})
        Me.AideToolStripMenuItem.Name = "AideToolStripMenuItem"
        resources.ApplyResources(Me.AideToolStripMenuItem, "AideToolStripMenuItem")
        '
        'Manuel1
        '
        Me.Manuel1.Name = "Manuel1"
        resources.ApplyResources(Me.Manuel1, "Manuel1")
        Me.Manuel1.Tag = "1"
        '
        'Manuel2
        '
        Me.Manuel2.Name = "Manuel2"
        resources.ApplyResources(Me.Manuel2, "Manuel2")
        Me.Manuel2.Tag = "2"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        resources.ApplyResources(Me.ToolStripSeparator14, "ToolStripSeparator14")
        '
        'DemandeToolStripMenuItem
        '
        Me.DemandeToolStripMenuItem.Name = "DemandeToolStripMenuItem"
        resources.ApplyResources(Me.DemandeToolStripMenuItem, "DemandeToolStripMenuItem")
        Me.DemandeToolStripMenuItem.Tag = "0"
        '
        'AProposDeRKnotBuilderToolStripMenuItem
        '
        Me.AProposDeRKnotBuilderToolStripMenuItem.Name = "AProposDeRKnotBuilderToolStripMenuItem"
        resources.ApplyResources(Me.AProposDeRKnotBuilderToolStripMenuItem, "AProposDeRKnotBuilderToolStripMenuItem")
        '
        'tabRKnot
        '
        resources.ApplyResources(Me.tabRKnot, "tabRKnot")
        Me.tabRKnot.Controls.Add(Me.TabPage1)
        Me.tabRKnot.Controls.Add(Me.TabPage2)
        Me.tabRKnot.Controls.Add(Me.TabPage3)
        Me.tabRKnot.Controls.Add(Me.TabPage4)
        Me.tabRKnot.Controls.Add(Me.TabPage5)
        Me.tabRKnot.Controls.Add(Me.tabDessin)
        Me.tabRKnot.Name = "tabRKnot"
        Me.tabRKnot.SelectedIndex = 0
        Me.tabRKnot.TabStop = False
        Me.tabRKnot.Tag = "0"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TabPage1.Controls.Add(Me.MainLayoutPanel)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.btnNiRowNiCol)
        Me.TabPage1.Controls.Add(Me.RKnotImage)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.txtCodeHP1)
        Me.TabPage1.Controls.Add(Me.lblSequence1)
        Me.TabPage1.Controls.Add(Me.txtPins1)
        Me.TabPage1.Controls.Add(Me.lblPins)
        Me.TabPage1.Controls.Add(Me.txtPins)
        Me.TabPage1.Controls.Add(Me.txtPGCD)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.btnFin)
        Me.TabPage1.Controls.Add(Me.btnRKnot)
        Me.TabPage1.Controls.Add(Me.txtPeriodique)
        Me.TabPage1.Controls.Add(Me.txtComplementaire)
        Me.TabPage1.Controls.Add(Me.lblPeriodique)
        Me.TabPage1.Controls.Add(Me.lblComplementaire)
        Me.TabPage1.Controls.Add(Me.txtBight)
        Me.TabPage1.Controls.Add(Me.lblBight)
        Me.TabPage1.Controls.Add(Me.lblLead)
        Me.TabPage1.Controls.Add(Me.txtLead)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Tag = "3"
        '
        'MainLayoutPanel
        '
        resources.ApplyResources(Me.MainLayoutPanel, "MainLayoutPanel")
        Me.MainLayoutPanel.BackColor = System.Drawing.Color.Transparent
        Me.MainLayoutPanel.Controls.Add(Me.TableLayoutPanel1, 1, 1)
        Me.MainLayoutPanel.Controls.Add(Me.Label18, 1, 0)
        Me.MainLayoutPanel.Name = "MainLayoutPanel"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.MainLayoutPanel.SetColumnSpan(Me.TableLayoutPanel1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label17, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label16, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'Label17
        '
        resources.ApplyResources(Me.Label17, "Label17")
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Name = "Label17"
        '
        'Label16
        '
        resources.ApplyResources(Me.Label16, "Label16")
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.SetColumnSpan(Me.Label16, 2)
        Me.Label16.ForeColor = System.Drawing.Color.Maroon
        Me.Label16.Name = "Label16"
        '
        'Label18
        '
        resources.ApplyResources(Me.Label18, "Label18")
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.MainLayoutPanel.SetColumnSpan(Me.Label18, 2)
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Name = "Label18"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnEnlargGauche)
        Me.GroupBox3.Controls.Add(Me.btnEnlargDroite)
        Me.GroupBox3.Controls.Add(Me.btnRacineTypeII)
        Me.GroupBox3.Controls.Add(Me.btnRacineTypeI)
        Me.GroupBox3.Controls.Add(Me.txtEnlargBightGauche)
        Me.GroupBox3.Controls.Add(Me.txtEnlargBightDroite)
        Me.GroupBox3.Controls.Add(Me.txtEnlargRootBightII)
        Me.GroupBox3.Controls.Add(Me.txtEnlargRootBightI)
        Me.GroupBox3.Controls.Add(Me.txtEnlargLeadGauche)
        Me.GroupBox3.Controls.Add(Me.txtEnlargLeadDroite)
        Me.GroupBox3.Controls.Add(Me.txtEnlargRootLeadII)
        Me.GroupBox3.Controls.Add(Me.txtEnlargRootLeadI)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.lblEnlarg1)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'btnEnlargGauche
        '
        resources.ApplyResources(Me.btnEnlargGauche, "btnEnlargGauche")
        Me.btnEnlargGauche.Name = "btnEnlargGauche"
        Me.btnEnlargGauche.Tag = "3"
        Me.btnEnlargGauche.UseVisualStyleBackColor = True
        '
        'btnEnlargDroite
        '
        resources.ApplyResources(Me.btnEnlargDroite, "btnEnlargDroite")
        Me.btnEnlargDroite.Name = "btnEnlargDroite"
        Me.btnEnlargDroite.Tag = "2"
        Me.btnEnlargDroite.UseVisualStyleBackColor = True
        '
        'btnRacineTypeII
        '
        resources.ApplyResources(Me.btnRacineTypeII, "btnRacineTypeII")
        Me.btnRacineTypeII.Name = "btnRacineTypeII"
        Me.btnRacineTypeII.Tag = "1"
        Me.btnRacineTypeII.UseVisualStyleBackColor = True
        '
        'btnRacineTypeI
        '
        resources.ApplyResources(Me.btnRacineTypeI, "btnRacineTypeI")
        Me.btnRacineTypeI.Name = "btnRacineTypeI"
        Me.btnRacineTypeI.Tag = "0"
        Me.btnRacineTypeI.UseVisualStyleBackColor = True
        '
        'txtEnlargBightGauche
        '
        resources.ApplyResources(Me.txtEnlargBightGauche, "txtEnlargBightGauche")
        Me.txtEnlargBightGauche.Name = "txtEnlargBightGauche"
        Me.txtEnlargBightGauche.ReadOnly = True
        '
        'txtEnlargBightDroite
        '
        resources.ApplyResources(Me.txtEnlargBightDroite, "txtEnlargBightDroite")
        Me.txtEnlargBightDroite.Name = "txtEnlargBightDroite"
        Me.txtEnlargBightDroite.ReadOnly = True
        '
        'txtEnlargRootBightII
        '
        resources.ApplyResources(Me.txtEnlargRootBightII, "txtEnlargRootBightII")
        Me.txtEnlargRootBightII.Name = "txtEnlargRootBightII"
        Me.txtEnlargRootBightII.ReadOnly = True
        '
        'txtEnlargRootBightI
        '
        resources.ApplyResources(Me.txtEnlargRootBightI, "txtEnlargRootBightI")
        Me.txtEnlargRootBightI.Name = "txtEnlargRootBightI"
        Me.txtEnlargRootBightI.ReadOnly = True
        '
        'txtEnlargLeadGauche
        '
        resources.ApplyResources(Me.txtEnlargLeadGauche, "txtEnlargLeadGauche")
        Me.txtEnlargLeadGauche.Name = "txtEnlargLeadGauche"
        Me.txtEnlargLeadGauche.ReadOnly = True
        '
        'txtEnlargLeadDroite
        '
        resources.ApplyResources(Me.txtEnlargLeadDroite, "txtEnlargLeadDroite")
        Me.txtEnlargLeadDroite.Name = "txtEnlargLeadDroite"
        Me.txtEnlargLeadDroite.ReadOnly = True
        '
        'txtEnlargRootLeadII
        '
        resources.ApplyResources(Me.txtEnlargRootLeadII, "txtEnlargRootLeadII")
        Me.txtEnlargRootLeadII.Name = "txtEnlargRootLeadII"
        Me.txtEnlargRootLeadII.ReadOnly = True
        '
        'txtEnlargRootLeadI
        '
        resources.ApplyResources(Me.txtEnlargRootLeadI, "txtEnlargRootLeadI")
        Me.txtEnlargRootLeadI.Name = "txtEnlargRootLeadI"
        Me.txtEnlargRootLeadI.ReadOnly = True
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.ForeColor = System.Drawing.Color.Maroon
        Me.Label12.Name = "Label12"
        '
        'Label14
        '
        resources.ApplyResources(Me.Label14, "Label14")
        Me.Label14.ForeColor = System.Drawing.Color.Maroon
        Me.Label14.Name = "Label14"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.ForeColor = System.Drawing.Color.Maroon
        Me.Label11.Name = "Label11"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.Maroon
        Me.Label10.Name = "Label10"
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.ForeColor = System.Drawing.Color.Maroon
        Me.Label13.Name = "Label13"
        '
        'lblEnlarg1
        '
        resources.ApplyResources(Me.lblEnlarg1, "lblEnlarg1")
        Me.lblEnlarg1.ForeColor = System.Drawing.Color.Maroon
        Me.lblEnlarg1.Name = "lblEnlarg1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtPinStep2)
        Me.GroupBox2.Controls.Add(Me.txtPinStep1)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtCodeC)
        Me.GroupBox2.Controls.Add(Me.txtDeltaP)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.lblDeltaP)
        Me.GroupBox2.Controls.Add(Me.txtDeltaC)
        Me.GroupBox2.Controls.Add(Me.lblDeltaC)
        Me.GroupBox2.Controls.Add(Me.lblMod)
        Me.GroupBox2.Controls.Add(Me.txtMod)
        Me.GroupBox2.Controls.Add(Me.lblModN)
        Me.GroupBox2.Controls.Add(Me.txtModN)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtNbOver)
        Me.GroupBox2.Controls.Add(Me.txtNbUnder)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'txtPinStep2
        '
        resources.ApplyResources(Me.txtPinStep2, "txtPinStep2")
        Me.txtPinStep2.Name = "txtPinStep2"
        Me.txtPinStep2.ReadOnly = True
        Me.txtPinStep2.TabStop = False
        '
        'txtPinStep1
        '
        resources.ApplyResources(Me.txtPinStep1, "txtPinStep1")
        Me.txtPinStep1.Name = "txtPinStep1"
        Me.txtPinStep1.ReadOnly = True
        Me.txtPinStep1.TabStop = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Name = "Label1"
        '
        'txtCodeC
        '
        resources.ApplyResources(Me.txtCodeC, "txtCodeC")
        Me.txtCodeC.Name = "txtCodeC"
        Me.txtCodeC.ReadOnly = True
        Me.txtCodeC.TabStop = False
        '
        'txtDeltaP
        '
        resources.ApplyResources(Me.txtDeltaP, "txtDeltaP")
        Me.txtDeltaP.Name = "txtDeltaP"
        Me.txtDeltaP.ReadOnly = True
        Me.txtDeltaP.TabStop = False
        '
        'Label15
        '
        resources.ApplyResources(Me.Label15, "Label15")
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Maroon
        Me.Label15.Name = "Label15"
        '
        'lblDeltaP
        '
        resources.ApplyResources(Me.lblDeltaP, "lblDeltaP")
        Me.lblDeltaP.BackColor = System.Drawing.Color.Transparent
        Me.lblDeltaP.ForeColor = System.Drawing.Color.Maroon
        Me.lblDeltaP.Name = "lblDeltaP"
        '
        'txtDeltaC
        '
        resources.ApplyResources(Me.txtDeltaC, "txtDeltaC")
        Me.txtDeltaC.Name = "txtDeltaC"
        Me.txtDeltaC.ReadOnly = True
        Me.txtDeltaC.TabStop = False
        '
        'lblDeltaC
        '
        resources.ApplyResources(Me.lblDeltaC, "lblDeltaC")
        Me.lblDeltaC.BackColor = System.Drawing.Color.Transparent
        Me.lblDeltaC.ForeColor = System.Drawing.Color.Maroon
        Me.lblDeltaC.Name = "lblDeltaC"
        '
        'lblMod
        '
        resources.ApplyResources(Me.lblMod, "lblMod")
        Me.lblMod.BackColor = System.Drawing.Color.Transparent
        Me.lblMod.ForeColor = System.Drawing.Color.Maroon
        Me.lblMod.Name = "lblMod"
        '
        'txtMod
        '
        resources.ApplyResources(Me.txtMod, "txtMod")
        Me.txtMod.Name = "txtMod"
        Me.txtMod.ReadOnly = True
        Me.txtMod.TabStop = False
        '
        'lblModN
        '
        resources.ApplyResources(Me.lblModN, "lblModN")
        Me.lblModN.BackColor = System.Drawing.Color.Transparent
        Me.lblModN.ForeColor = System.Drawing.Color.Maroon
        Me.lblModN.Name = "lblModN"
        '
        'txtModN
        '
        resources.ApplyResources(Me.txtModN, "txtModN")
        Me.txtModN.Name = "txtModN"
        Me.txtModN.ReadOnly = True
        Me.txtModN.TabStop = False
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.Maroon
        Me.Label3.Name = "Label3"
        '
        'txtNbOver
        '
        resources.ApplyResources(Me.txtNbOver, "txtNbOver")
        Me.txtNbOver.Name = "txtNbOver"
        Me.txtNbOver.ReadOnly = True
        Me.txtNbOver.TabStop = False
        '
        'txtNbUnder
        '
        resources.ApplyResources(Me.txtNbUnder, "txtNbUnder")
        Me.txtNbUnder.Name = "txtNbUnder"
        Me.txtNbUnder.ReadOnly = True
        Me.txtNbUnder.TabStop = False
        '
        'btnNiRowNiCol
        '
        Me.btnNiRowNiCol.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        resources.ApplyResources(Me.btnNiRowNiCol, "btnNiRowNiCol")
        Me.btnNiRowNiCol.Name = "btnNiRowNiCol"
        Me.btnNiRowNiCol.UseVisualStyleBackColor = False
        '
        'RKnotImage
        '
        resources.ApplyResources(Me.RKnotImage, "RKnotImage")
        Me.RKnotImage.ContextMenuStrip = Me.RknotResultatContextMenu
        Me.RKnotImage.DataBindings.Add(New System.Windows.Forms.Binding("Tag", My.MySettings.Default, "RKnotImage", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.RKnotImage.Name = "RKnotImage"
        Me.RKnotImage.TabStop = False
        Me.RKnotImage.Tag = 0
        '
        'RknotResultatContextMenu
        '
        Me.RknotResultatContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopierToolStripMenuItem1, Me.ToolStripSeparator6, Me.PoliceToolStripMenuItem, Me.ToolStripSeparator7, Me.EditionToolStripMenuItem1, Me.DonnéesToolStripMenuItem})
        Me.RknotResultatContextMenu.Name = "RknotContextMenu"
        resources.ApplyResources(Me.RknotResultatContextMenu, "RknotResultatContextMenu")
        '
        'CopierToolStripMenuItem1
        '
        Me.CopierToolStripMenuItem1.Name = "CopierToolStripMenuItem1"
        resources.ApplyResources(Me.CopierToolStripMenuItem1, "CopierToolStripMenuItem1")
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'PoliceToolStripMenuItem
        '
        Me.PoliceToolStripMenuItem.Image = My.Resources.Resources.font
        Me.PoliceToolStripMenuItem.Name = "PoliceToolStripMenuItem"
        resources.ApplyResources(Me.PoliceToolStripMenuItem, "PoliceToolStripMenuItem")
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'EditionToolStripMenuItem1
        '
        Me.EditionToolStripMenuItem1.Name = "EditionToolStripMenuItem1"
        resources.ApplyResources(Me.EditionToolStripMenuItem1, "EditionToolStripMenuItem1")
        '
        'DonnéesToolStripMenuItem
        '
        Me.DonnéesToolStripMenuItem.Name = "DonnéesToolStripMenuItem"
        resources.ApplyResources(Me.DonnéesToolStripMenuItem, "DonnéesToolStripMenuItem")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radRKnot4)
        Me.GroupBox1.Controls.Add(Me.radRKnot3)
        Me.GroupBox1.Controls.Add(Me.radRKnot2)
        Me.GroupBox1.Controls.Add(Me.radRKnot1)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'radRKnot4
        '
        resources.ApplyResources(Me.radRKnot4, "radRKnot4")
        Me.radRKnot4.Name = "radRKnot4"
        Me.radRKnot4.Tag = "3"
        Me.radRKnot4.UseVisualStyleBackColor = True
        '
        'radRKnot3
        '
        resources.ApplyResources(Me.radRKnot3, "radRKnot3")
        Me.radRKnot3.Name = "radRKnot3"
        Me.radRKnot3.Tag = "2"
        Me.radRKnot3.UseVisualStyleBackColor = True
        '
        'radRKnot2
        '
        resources.ApplyResources(Me.radRKnot2, "radRKnot2")
        Me.radRKnot2.Name = "radRKnot2"
        Me.radRKnot2.Tag = "1"
        Me.radRKnot2.UseVisualStyleBackColor = True
        '
        'radRKnot1
        '
        resources.ApplyResources(Me.radRKnot1, "radRKnot1")
        Me.radRKnot1.Checked = True
        Me.radRKnot1.Name = "radRKnot1"
        Me.radRKnot1.TabStop = True
        Me.radRKnot1.UseVisualStyleBackColor = True
        '
        'txtCodeHP1
        '
        resources.ApplyResources(Me.txtCodeHP1, "txtCodeHP1")
        Me.txtCodeHP1.Name = "txtCodeHP1"
        Me.THToolTip.SetToolTip(Me.txtCodeHP1, resources.GetString("txtCodeHP1.ToolTip"))
        '
        'lblSequence1
        '
        resources.ApplyResources(Me.lblSequence1, "lblSequence1")
        Me.lblSequence1.ForeColor = System.Drawing.Color.Maroon
        Me.lblSequence1.Name = "lblSequence1"
        '
        'txtPins1
        '
        resources.ApplyResources(Me.txtPins1, "txtPins1")
        Me.txtPins1.Name = "txtPins1"
        Me.txtPins1.ReadOnly = True
        Me.txtPins1.TabStop = False
        '
        'lblPins
        '
        resources.ApplyResources(Me.lblPins, "lblPins")
        Me.lblPins.ForeColor = System.Drawing.Color.Maroon
        Me.lblPins.Name = "lblPins"
        '
        'txtPins
        '
        resources.ApplyResources(Me.txtPins, "txtPins")
        Me.txtPins.Name = "txtPins"
        Me.txtPins.ReadOnly = True
        Me.txtPins.TabStop = False
        '
        'txtPGCD
        '
        resources.ApplyResources(Me.txtPGCD, "txtPGCD")
        Me.txtPGCD.Name = "txtPGCD"
        Me.txtPGCD.ReadOnly = True
        Me.txtPGCD.TabStop = False
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.Name = "Label4"
        '
        'btnFin
        '
        resources.ApplyResources(Me.btnFin, "btnFin")
        Me.btnFin.Name = "btnFin"
        Me.btnFin.UseVisualStyleBackColor = True
        '
        'btnRKnot
        '
        resources.ApplyResources(Me.btnRKnot, "btnRKnot")
        Me.btnRKnot.Name = "btnRKnot"
        Me.btnRKnot.UseVisualStyleBackColor = True
        '
        'txtPeriodique
        '
        resources.ApplyResources(Me.txtPeriodique, "txtPeriodique")
        Me.txtPeriodique.Name = "txtPeriodique"
        Me.txtPeriodique.ReadOnly = True
        Me.txtPeriodique.TabStop = False
        '
        'txtComplementaire
        '
        resources.ApplyResources(Me.txtComplementaire, "txtComplementaire")
        Me.txtComplementaire.Name = "txtComplementaire"
        Me.txtComplementaire.ReadOnly = True
        Me.txtComplementaire.TabStop = False
        '
        'lblPeriodique
        '
        resources.ApplyResources(Me.lblPeriodique, "lblPeriodique")
        Me.lblPeriodique.BackColor = System.Drawing.Color.Transparent
        Me.lblPeriodique.ForeColor = System.Drawing.Color.Maroon
        Me.lblPeriodique.Name = "lblPeriodique"
        '
        'lblComplementaire
        '
        resources.ApplyResources(Me.lblComplementaire, "lblComplementaire")
        Me.lblComplementaire.BackColor = System.Drawing.Color.Transparent
        Me.lblComplementaire.ForeColor = System.Drawing.Color.Maroon
        Me.lblComplementaire.Name = "lblComplementaire"
        '
        'txtBight
        '
        resources.ApplyResources(Me.txtBight, "txtBight")
        Me.txtBight.Name = "txtBight"
        Me.THToolTip.SetToolTip(Me.txtBight, resources.GetString("txtBight.ToolTip"))
        '
        'lblBight
        '
        resources.ApplyResources(Me.lblBight, "lblBight")
        Me.lblBight.BackColor = System.Drawing.Color.Transparent
        Me.lblBight.ForeColor = System.Drawing.Color.Maroon
        Me.lblBight.Name = "lblBight"
        '
        'lblLead
        '
        resources.ApplyResources(Me.lblLead, "lblLead")
        Me.lblLead.BackColor = System.Drawing.Color.Transparent
        Me.lblLead.ForeColor = System.Drawing.Color.Maroon
        Me.lblLead.Name = "lblLead"
        '
        'txtLead
        '
        resources.ApplyResources(Me.txtLead, "txtLead")
        Me.txtLead.Name = "txtLead"
        Me.THToolTip.SetToolTip(Me.txtLead, resources.GetString("txtLead.ToolTip"))
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.btnInverse)
        Me.TabPage2.Controls.Add(Me.txtResultat)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Tag = "3"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'btnInverse
        '
        resources.ApplyResources(Me.btnInverse, "btnInverse")
        Me.btnInverse.Name = "btnInverse"
        Me.btnInverse.UseVisualStyleBackColor = True
        '
        'txtResultat
        '
        Me.txtResultat.AutoWordSelection = True
        Me.txtResultat.ContextMenuStrip = Me.RknotResultatContextMenu
        resources.ApplyResources(Me.txtResultat, "txtResultat")
        Me.txtResultat.EnableAutoDragDrop = True
        Me.txtResultat.Name = "txtResultat"
        Me.txtResultat.ReadOnly = True
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.Controls.Add(Me.btnInversionResultat)
        Me.TabPage3.Controls.Add(Me.lstResultat)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Tag = "3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnInversionResultat
        '
        resources.ApplyResources(Me.btnInversionResultat, "btnInversionResultat")
        Me.btnInversionResultat.Name = "btnInversionResultat"
        Me.btnInversionResultat.UseVisualStyleBackColor = True
        '
        'lstResultat
        '
        Me.lstResultat.AllowColumnReorder = True
        Me.lstResultat.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lstResultat.CheckBoxes = True
        Me.lstResultat.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lstResultat.ContextMenuStrip = Me.RknotResultatContextMenu
        resources.ApplyResources(Me.lstResultat, "lstResultat")
        Me.lstResultat.FullRowSelect = True
        Me.lstResultat.HideSelection = False
        Me.lstResultat.MultiSelect = False
        Me.lstResultat.Name = "lstResultat"
        Me.lstResultat.ShowGroups = False
        Me.lstResultat.TabStop = False
        Me.lstResultat.UseCompatibleStateImageBehavior = False
        Me.lstResultat.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ColumnHeader2
        '
        resources.ApplyResources(Me.ColumnHeader2, "ColumnHeader2")
        '
        'ColumnHeader3
        '
        resources.ApplyResources(Me.ColumnHeader3, "ColumnHeader3")
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.btnEditionPrecedent)
        Me.TabPage4.Controls.Add(Me.btnEditionSuivant)
        Me.TabPage4.Controls.Add(Me.txtEditionPINSuivH)
        Me.TabPage4.Controls.Add(Me.txtEditionPINSuivB)
        Me.TabPage4.Controls.Add(Me.txtEditionPINH)
        Me.TabPage4.Controls.Add(Me.txtEditionPINB)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.Label7)
        Me.TabPage4.Controls.Add(Me.txtEditionNomRKnot)
        Me.TabPage4.Controls.Add(Me.Label6)
        Me.TabPage4.Controls.Add(Me.txtEditionHP)
        Me.TabPage4.Controls.Add(Me.txtEditionPINPrecH)
        Me.TabPage4.Controls.Add(Me.txtEditionPINPrecB)
        Me.TabPage4.Controls.Add(Me.Label5)
        Me.TabPage4.Controls.Add(Me.txtEdition)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Tag = "3"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'btnEditionPrecedent
        '
        resources.ApplyResources(Me.btnEditionPrecedent, "btnEditionPrecedent")
        Me.btnEditionPrecedent.Name = "btnEditionPrecedent"
        Me.btnEditionPrecedent.UseVisualStyleBackColor = True
        '
        'btnEditionSuivant
        '
        resources.ApplyResources(Me.btnEditionSuivant, "btnEditionSuivant")
        Me.btnEditionSuivant.Name = "btnEditionSuivant"
        Me.btnEditionSuivant.UseVisualStyleBackColor = True
        '
        'txtEditionPINSuivH
        '
        resources.ApplyResources(Me.txtEditionPINSuivH, "txtEditionPINSuivH")
        Me.txtEditionPINSuivH.ForeColor = System.Drawing.Color.Green
        Me.txtEditionPINSuivH.Name = "txtEditionPINSuivH"
        Me.txtEditionPINSuivH.ReadOnly = True
        '
        'txtEditionPINSuivB
        '
        resources.ApplyResources(Me.txtEditionPINSuivB, "txtEditionPINSuivB")
        Me.txtEditionPINSuivB.ForeColor = System.Drawing.Color.Green
        Me.txtEditionPINSuivB.Name = "txtEditionPINSuivB"
        Me.txtEditionPINSuivB.ReadOnly = True
        '
        'txtEditionPINH
        '
        Me.txtEditionPINH.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtEditionPINH, "txtEditionPINH")
        Me.txtEditionPINH.ForeColor = System.Drawing.Color.Red
        Me.txtEditionPINH.Name = "txtEditionPINH"
        Me.txtEditionPINH.ReadOnly = True
        '
        'txtEditionPINB
        '
        Me.txtEditionPINB.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtEditionPINB, "txtEditionPINB")
        Me.txtEditionPINB.ForeColor = System.Drawing.Color.Red
        Me.txtEditionPINB.Name = "txtEditionPINB"
        Me.txtEditionPINB.ReadOnly = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.Maroon
        Me.Label7.Name = "Label7"
        '
        'txtEditionNomRKnot
        '
        resources.ApplyResources(Me.txtEditionNomRKnot, "txtEditionNomRKnot")
        Me.txtEditionNomRKnot.Name = "txtEditionNomRKnot"
        Me.txtEditionNomRKnot.ReadOnly = True
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Maroon
        Me.Label6.Name = "Label6"
        '
        'txtEditionHP
        '
        Me.txtEditionHP.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtEditionHP, "txtEditionHP")
        Me.txtEditionHP.ForeColor = System.Drawing.Color.Red
        Me.txtEditionHP.Name = "txtEditionHP"
        Me.txtEditionHP.ReadOnly = True
        '
        'txtEditionPINPrecH
        '
        resources.ApplyResources(Me.txtEditionPINPrecH, "txtEditionPINPrecH")
        Me.txtEditionPINPrecH.ForeColor = System.Drawing.Color.Green
        Me.txtEditionPINPrecH.Name = "txtEditionPINPrecH"
        Me.txtEditionPINPrecH.ReadOnly = True
        '
        'txtEditionPINPrecB
        '
        resources.ApplyResources(Me.txtEditionPINPrecB, "txtEditionPINPrecB")
        Me.txtEditionPINPrecB.ForeColor = System.Drawing.Color.Green
        Me.txtEditionPINPrecB.Name = "txtEditionPINPrecB"
        Me.txtEditionPINPrecB.ReadOnly = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.Maroon
        Me.Label5.Name = "Label5"
        '
        'txtEdition
        '
        resources.ApplyResources(Me.txtEdition, "txtEdition")
        Me.txtEdition.AutoWordSelection = True
        Me.txtEdition.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.txtEdition.ContextMenuStrip = Me.RknotResultatContextMenu
        Me.txtEdition.Name = "txtEdition"
        Me.txtEdition.ReadOnly = True
        '
        'TabPage5
        '
        resources.ApplyResources(Me.TabPage5, "TabPage5")
        Me.TabPage5.Controls.Add(Me.Cont1)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Tag = "1"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'tabDessin
        '
        Me.tabDessin.Controls.Add(Me.PictureBox)
        resources.ApplyResources(Me.tabDessin, "tabDessin")
        Me.tabDessin.Name = "tabDessin"
        Me.tabDessin.UseVisualStyleBackColor = True
        '
        'PictureBox
        '
        Me.PictureBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(199, Byte), Integer))
        Me.PictureBox.ContextMenuStrip = Me.DessinContextMenu
        resources.ApplyResources(Me.PictureBox, "PictureBox")
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.TabStop = False
        '
        'DessinContextMenu
        '
        Me.DessinContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CouleurDefautMenuItem, Me.CouleurFondToolStripMenuItem, Me.CouleurTraitToolStripMenuItem, Me.CouleurOver1, Me.CouleurUnder1, Me.CouleurOver2, Me.CouleurUnder2, Me.ToolStripSeparator12, Me.Taille30, Me.LongueurCroisement, Me.LongueurCroisementFini, Me.EpaisseurCroisement, Me.EpaisseurTrait, Me.ToolStripSeparator10, Me.QuadrillageToolStripMenuItem, Me.SansCroisementToolStripMenuItem, Me.ToolStripSeparator13, Me.NoeudFini, Me.ToolStripSeparator11, Me.CopierDessinItem, Me.ToolStripSeparator4, Me.Zoom})
        Me.DessinContextMenu.Name = "DessinContextMenu"
        resources.ApplyResources(Me.DessinContextMenu, "DessinContextMenu")
        '
        'CouleurDefautMenuItem
        '
        Me.CouleurDefautMenuItem.Name = "CouleurDefautMenuItem"
        resources.ApplyResources(Me.CouleurDefautMenuItem, "CouleurDefautMenuItem")
        Me.CouleurDefautMenuItem.Tag = "1"
        '
        'CouleurFondToolStripMenuItem
        '
        Me.CouleurFondToolStripMenuItem.Name = "CouleurFondToolStripMenuItem"
        resources.ApplyResources(Me.CouleurFondToolStripMenuItem, "CouleurFondToolStripMenuItem")
        Me.CouleurFondToolStripMenuItem.Tag = "2"
        '
        'CouleurTraitToolStripMenuItem
        '
        Me.CouleurTraitToolStripMenuItem.Name = "CouleurTraitToolStripMenuItem"
        resources.ApplyResources(Me.CouleurTraitToolStripMenuItem, "CouleurTraitToolStripMenuItem")
        Me.CouleurTraitToolStripMenuItem.Tag = "3"
        '
        'CouleurOver1
        '
        Me.CouleurOver1.Name = "CouleurOver1"
        resources.ApplyResources(Me.CouleurOver1, "CouleurOver1")
        Me.CouleurOver1.Tag = "4"
        '
        'CouleurUnder1
        '
        Me.CouleurUnder1.Name = "CouleurUnder1"
        resources.ApplyResources(Me.CouleurUnder1, "CouleurUnder1")
        Me.CouleurUnder1.Tag = "5"
        '
        'CouleurOver2
        '
        Me.CouleurOver2.Name = "CouleurOver2"
        resources.ApplyResources(Me.CouleurOver2, "CouleurOver2")
        Me.CouleurOver2.Tag = "6"
        '
        'CouleurUnder2
        '
        Me.CouleurUnder2.Name = "CouleurUnder2"
        resources.ApplyResources(Me.CouleurUnder2, "CouleurUnder2")
        Me.CouleurUnder2.Tag = "7"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        resources.ApplyResources(Me.ToolStripSeparator12, "ToolStripSeparator12")
        '
        'Taille30
        '
        Me.Taille30.Name = "Taille30"
        resources.ApplyResources(Me.Taille30, "Taille30")
        Me.Taille30.Tag = "30"
        '
        'LongueurCroisement
        '
        Me.LongueurCroisement.Name = "LongueurCroisement"
        resources.ApplyResources(Me.LongueurCroisement, "LongueurCroisement")
        '
        'LongueurCroisementFini
        '
        Me.LongueurCroisementFini.Checked = True
        Me.LongueurCroisementFini.CheckOnClick = True
        Me.LongueurCroisementFini.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LongueurCroisementFini.Name = "LongueurCroisementFini"
        resources.ApplyResources(Me.LongueurCroisementFini, "LongueurCroisementFini")
        '
        'EpaisseurCroisement
        '
        Me.EpaisseurCroisement.Name = "EpaisseurCroisement"
        resources.ApplyResources(Me.EpaisseurCroisement, "EpaisseurCroisement")
        '
        'EpaisseurTrait
        '
        Me.EpaisseurTrait.Name = "EpaisseurTrait"
        resources.ApplyResources(Me.EpaisseurTrait, "EpaisseurTrait")
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        'QuadrillageToolStripMenuItem
        '
        Me.QuadrillageToolStripMenuItem.Checked = True
        Me.QuadrillageToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.QuadrillageToolStripMenuItem.Name = "QuadrillageToolStripMenuItem"
        resources.ApplyResources(Me.QuadrillageToolStripMenuItem, "QuadrillageToolStripMenuItem")
        Me.QuadrillageToolStripMenuItem.Tag = "8"
        '
        'SansCroisementToolStripMenuItem
        '
        Me.SansCroisementToolStripMenuItem.Checked = True
        Me.SansCroisementToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SansCroisementToolStripMenuItem.Name = "SansCroisementToolStripMenuItem"
        resources.ApplyResources(Me.SansCroisementToolStripMenuItem, "SansCroisementToolStripMenuItem")
        Me.SansCroisementToolStripMenuItem.Tag = "9"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        resources.ApplyResources(Me.ToolStripSeparator13, "ToolStripSeparator13")
        '
        'NoeudFini
        '
        Me.NoeudFini.Name = "NoeudFini"
        resources.ApplyResources(Me.NoeudFini, "NoeudFini")
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        resources.ApplyResources(Me.ToolStripSeparator11, "ToolStripSeparator11")
        '
        'CopierDessinItem
        '
        Me.CopierDessinItem.Name = "CopierDessinItem"
        resources.ApplyResources(Me.CopierDessinItem, "CopierDessinItem")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'Zoom
        '
        Me.Zoom.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.ToolStripMenuItem7, Me.ToolStripMenuItem6, Me.ToolStripMenuItem9, Me.ToolStripMenuItem10, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem5, Me.ToolStripMenuItem4})
        Me.Zoom.Name = "Zoom"
        resources.ApplyResources(Me.Zoom, "Zoom")
        Me.Zoom.Tag = "1"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        resources.ApplyResources(Me.ToolStripMenuItem8, "ToolStripMenuItem8")
        Me.ToolStripMenuItem8.Tag = "8"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        resources.ApplyResources(Me.ToolStripMenuItem7, "ToolStripMenuItem7")
        Me.ToolStripMenuItem7.Tag = "12"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        resources.ApplyResources(Me.ToolStripMenuItem6, "ToolStripMenuItem6")
        Me.ToolStripMenuItem6.Tag = "18"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        resources.ApplyResources(Me.ToolStripMenuItem9, "ToolStripMenuItem9")
        Me.ToolStripMenuItem9.Tag = "24"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        resources.ApplyResources(Me.ToolStripMenuItem10, "ToolStripMenuItem10")
        Me.ToolStripMenuItem10.Tag = "27"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        Me.ToolStripMenuItem2.Tag = "30"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        Me.ToolStripMenuItem3.Tag = "48"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        resources.ApplyResources(Me.ToolStripMenuItem5, "ToolStripMenuItem5")
        Me.ToolStripMenuItem5.Tag = "72"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        resources.ApplyResources(Me.ToolStripMenuItem4, "ToolStripMenuItem4")
        Me.ToolStripMenuItem4.Tag = "96"
        '
        'THToolTip
        '
        Me.THToolTip.AutoPopDelay = 10000
        Me.THToolTip.InitialDelay = 50
        Me.THToolTip.ReshowDelay = 100
        Me.THToolTip.ToolTipTitle = "Informations RKnot Builder"
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NouveauToolStripButton, Me.OuvrirToolStripButton, Me.EnregistrerToolStripButton, Me.ToolStripButton3, Me.toolStripSeparator, Me.CouperToolStripButton, Me.CopierToolStripButton, Me.CollerToolStripButton, Me.toolStripSeparator3, Me.ToolStripConf, Me.ToolStripSeparator2, Me.ToolStripButton})
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        '
        'NouveauToolStripButton
        '
        Me.NouveauToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.NouveauToolStripButton, "NouveauToolStripButton")
        Me.NouveauToolStripButton.Name = "NouveauToolStripButton"
        '
        'OuvrirToolStripButton
        '
        Me.OuvrirToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.OuvrirToolStripButton, "OuvrirToolStripButton")
        Me.OuvrirToolStripButton.Name = "OuvrirToolStripButton"
        '
        'EnregistrerToolStripButton
        '
        Me.EnregistrerToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.EnregistrerToolStripButton, "EnregistrerToolStripButton")
        Me.EnregistrerToolStripButton.Name = "EnregistrerToolStripButton"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = My.Resources.Resources.Acrobat
        resources.ApplyResources(Me.ToolStripButton3, "ToolStripButton3")
        Me.ToolStripButton3.Name = "ToolStripButton3"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        resources.ApplyResources(Me.toolStripSeparator, "toolStripSeparator")
        '
        'CouperToolStripButton
        '
        Me.CouperToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.CouperToolStripButton, "CouperToolStripButton")
        Me.CouperToolStripButton.Name = "CouperToolStripButton"
        '
        'CopierToolStripButton
        '
        Me.CopierToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.CopierToolStripButton, "CopierToolStripButton")
        Me.CopierToolStripButton.Name = "CopierToolStripButton"
        '
        'CollerToolStripButton
        '
        Me.CollerToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.CollerToolStripButton, "CollerToolStripButton")
        Me.CollerToolStripButton.Name = "CollerToolStripButton"
        '
        'toolStripSeparator3
        '
        Me.toolStripSeparator3.Name = "toolStripSeparator3"
        resources.ApplyResources(Me.toolStripSeparator3, "toolStripSeparator3")
        '
        'ToolStripConf
        '
        Me.ToolStripConf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripConf, "ToolStripConf")
        Me.ToolStripConf.Name = "ToolStripConf"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'ToolStripButton
        '
        Me.ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton, "ToolStripButton")
        Me.ToolStripButton.Name = "ToolStripButton"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.CausesValidation = False
        Me.Label9.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Label9.ForeColor = System.Drawing.Color.Maroon
        Me.Label9.Name = "Label9"
        Me.Label9.Tag = "Version d'évaluation ----> Bight et Lead > 50"
        '
        'DetailsLayoutPanel
        '
        resources.ApplyResources(Me.DetailsLayoutPanel, "DetailsLayoutPanel")
        Me.DetailsLayoutPanel.BackColor = System.Drawing.Color.Transparent
        Me.DetailsLayoutPanel.Controls.Add(Me.Version, 0, 0)
        Me.DetailsLayoutPanel.Controls.Add(Me.Copyright, 0, 1)
        Me.DetailsLayoutPanel.Name = "DetailsLayoutPanel"
        '
        'Version
        '
        resources.ApplyResources(Me.Version, "Version")
        Me.Version.BackColor = System.Drawing.Color.Transparent
        Me.Version.Name = "Version"
        '
        'Copyright
        '
        resources.ApplyResources(Me.Copyright, "Copyright")
        Me.Copyright.BackColor = System.Drawing.Color.Transparent
        Me.Copyright.Name = "Copyright"
        '
        'ApplicationTitle
        '
        resources.ApplyResources(Me.ApplicationTitle, "ApplicationTitle")
        Me.ApplicationTitle.BackColor = System.Drawing.Color.Transparent
        Me.ApplicationTitle.Name = "ApplicationTitle"
        '
        'OutilsDessin
        '
        resources.ApplyResources(Me.OutilsDessin, "OutilsDessin")
        Me.OutilsDessin.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnDessinLibre, Me.btnReprise, Me.ToolStripSeparator16, Me.btnQuadrillage, Me.btnNoeudFini, Me.btnDessinInversion, Me.ToolStripSeparator17, Me.ToolStripLabel1, Me.txtHPDessin, Me.ToolStripButton2, Me.ToolStripButton1, Me.ToolStripSeparator18, Me.btnPostIt})
        Me.OutilsDessin.Name = "OutilsDessin"
        '
        'btnDessinLibre
        '
        Me.btnDessinLibre.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.btnDessinLibre, "btnDessinLibre")
        Me.btnDessinLibre.Name = "btnDessinLibre"
        Me.btnDessinLibre.Tag = "0"
        '
        'btnReprise
        '
        Me.btnReprise.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnReprise, "btnReprise")
        Me.btnReprise.Name = "btnReprise"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        resources.ApplyResources(Me.ToolStripSeparator16, "ToolStripSeparator16")
        '
        'btnQuadrillage
        '
        Me.btnQuadrillage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnQuadrillage, "btnQuadrillage")
        Me.btnQuadrillage.Name = "btnQuadrillage"
        Me.btnQuadrillage.Tag = "8"
        '
        'btnNoeudFini
        '
        Me.btnNoeudFini.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnNoeudFini, "btnNoeudFini")
        Me.btnNoeudFini.Name = "btnNoeudFini"
        '
        'btnDessinInversion
        '
        Me.btnDessinInversion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnDessinInversion, "btnDessinInversion")
        Me.btnDessinInversion.Name = "btnDessinInversion"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        resources.ApplyResources(Me.ToolStripSeparator17, "ToolStripSeparator17")
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        resources.ApplyResources(Me.ToolStripLabel1, "ToolStripLabel1")
        '
        'txtHPDessin
        '
        Me.txtHPDessin.AcceptsReturn = True
        resources.ApplyResources(Me.txtHPDessin, "txtHPDessin")
        Me.txtHPDessin.Name = "txtHPDessin"
        Me.txtHPDessin.ShortcutsEnabled = False
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.ForeColor = System.Drawing.Color.Maroon
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.Edit_UndoHS
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Tag = "-1"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        resources.ApplyResources(Me.ToolStripSeparator18, "ToolStripSeparator18")
        '
        'btnPostIt
        '
        Me.btnPostIt.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnPostIt, "btnPostIt")
        Me.btnPostIt.Name = "btnPostIt"
        '
        'OutilsDessinLibre
        '
        resources.ApplyResources(Me.OutilsDessinLibre, "OutilsDessinLibre")
        Me.OutilsDessinLibre.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnPasAPas, Me.ToolStripSeparator15, Me.btnQuadrillage1, Me.ToolStripSeparator19, Me.ToolStripOver, Me.ToolStripUnder, Me.ToolStripOverSi, Me.ToolStripUnderSi, Me.ToolStripSeparator20, Me.ToolStripLabel2, Me.ToolStriptxtSauv})
        Me.OutilsDessinLibre.Name = "OutilsDessinLibre"
        '
        'btnPasAPas
        '
        resources.ApplyResources(Me.btnPasAPas, "btnPasAPas")
        Me.btnPasAPas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnPasAPas.Name = "btnPasAPas"
        Me.btnPasAPas.Tag = "1"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        resources.ApplyResources(Me.ToolStripSeparator15, "ToolStripSeparator15")
        '
        'btnQuadrillage1
        '
        Me.btnQuadrillage1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.btnQuadrillage1, "btnQuadrillage1")
        Me.btnQuadrillage1.Name = "btnQuadrillage1"
        Me.btnQuadrillage1.Tag = "8"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        resources.ApplyResources(Me.ToolStripSeparator19, "ToolStripSeparator19")
        '
        'ToolStripOver
        '
        Me.ToolStripOver.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripOver.Image = My.Resources.Resources.Over
        resources.ApplyResources(Me.ToolStripOver, "ToolStripOver")
        Me.ToolStripOver.Name = "ToolStripOver"
        Me.ToolStripOver.Tag = "0"
        '
        'ToolStripUnder
        '
        Me.ToolStripUnder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripUnder.Image = My.Resources.Resources.Under
        resources.ApplyResources(Me.ToolStripUnder, "ToolStripUnder")
        Me.ToolStripUnder.Name = "ToolStripUnder"
        Me.ToolStripUnder.Tag = "1"
        '
        'ToolStripOverSi
        '
        Me.ToolStripOverSi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripOverSi.Image = My.Resources.Resources.OverSi
        resources.ApplyResources(Me.ToolStripOverSi, "ToolStripOverSi")
        Me.ToolStripOverSi.Name = "ToolStripOverSi"
        Me.ToolStripOverSi.Tag = "2"
        '
        'ToolStripUnderSi
        '
        Me.ToolStripUnderSi.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripUnderSi.Image = My.Resources.Resources.UnderSi
        resources.ApplyResources(Me.ToolStripUnderSi, "ToolStripUnderSi")
        Me.ToolStripUnderSi.Name = "ToolStripUnderSi"
        Me.ToolStripUnderSi.Tag = "3"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        resources.ApplyResources(Me.ToolStripSeparator20, "ToolStripSeparator20")
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        resources.ApplyResources(Me.ToolStripLabel2, "ToolStripLabel2")
        '
        'ToolStriptxtSauv
        '
        Me.ToolStriptxtSauv.Name = "ToolStriptxtSauv"
        resources.ApplyResources(Me.ToolStriptxtSauv, "ToolStriptxtSauv")
        '
        'lblWarning
        '
        resources.ApplyResources(Me.lblWarning, "lblWarning")
        Me.lblWarning.Name = "lblWarning"
        '
        'RKnotOuvrir
        '
        Me.RKnotOuvrir.FileName = "*.Rkb"
        resources.ApplyResources(Me.RKnotOuvrir, "RKnotOuvrir")
        '
        'Timer
        '
        Me.Timer.Interval = 3000
        '
        'Timer1
        '
        Me.Timer1.Interval = 6000
        '
        'Warning
        '
        Me.Warning.ContainerControl = Me
        '
        'frmRKnot
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.OutilsDessinLibre)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.tabRKnot)
        Me.Controls.Add(Me.OutilsDessin)
        Me.DataBindings.Add(New System.Windows.Forms.Binding("Location", My.MySettings.Default, "PositionFrmRKnot", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmRKnot"
        Me.Cont1.Panel1.ResumeLayout(False)
        Me.Cont1.Panel2.ResumeLayout(False)
        Me.Cont1.ResumeLayout(False)
        Me.Cont3.Panel1.ResumeLayout(False)
        Me.Cont3.Panel2.ResumeLayout(False)
        Me.Cont3.ResumeLayout(False)
        Me.Cont4.Panel1.ResumeLayout(False)
        Me.Cont4.Panel2.ResumeLayout(False)
        Me.Cont4.Panel2.PerformLayout()
        Me.Cont4.ResumeLayout(False)
        Me.Cont2.Panel1.ResumeLayout(False)
        Me.Cont2.Panel1.PerformLayout()
        Me.Cont2.ResumeLayout(False)
        Me.RKnotEditionContextMenu.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tabRKnot.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.MainLayoutPanel.ResumeLayout(False)
        Me.MainLayoutPanel.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.RKnotImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RknotResultatContextMenu.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.tabDessin.ResumeLayout(False)
        Me.tabDessin.PerformLayout()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DessinContextMenu.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.DetailsLayoutPanel.ResumeLayout(False)
        Me.OutilsDessin.ResumeLayout(False)
        Me.OutilsDessin.PerformLayout()
        Me.OutilsDessinLibre.ResumeLayout(False)
        Me.OutilsDessinLibre.PerformLayout()
        CType(Me.Warning, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FichierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabRKnot As System.Windows.Forms.TabControl
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents AProposDeRKnotBuilderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents THToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtModN As System.Windows.Forms.TextBox
    Friend WithEvents lblModN As System.Windows.Forms.Label
    Friend WithEvents txtMod As System.Windows.Forms.TextBox
    Friend WithEvents lblMod As System.Windows.Forms.Label
    Friend WithEvents btnFin As System.Windows.Forms.Button
    Friend WithEvents btnRKnot As System.Windows.Forms.Button
    Friend WithEvents txtPeriodique As System.Windows.Forms.TextBox
    Friend WithEvents txtComplementaire As System.Windows.Forms.TextBox
    Friend WithEvents lblPeriodique As System.Windows.Forms.Label
    Friend WithEvents lblComplementaire As System.Windows.Forms.Label
    Friend WithEvents txtBight As System.Windows.Forms.TextBox
    Friend WithEvents lblBight As System.Windows.Forms.Label
    Friend WithEvents lblLead As System.Windows.Forms.Label
    Friend WithEvents txtLead As System.Windows.Forms.TextBox
    Friend WithEvents EnregistrerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QuitterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lstResultat As System.Windows.Forms.ListView
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents txtNbOver As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNbUnder As System.Windows.Forms.TextBox
    Friend WithEvents txtResultat As System.Windows.Forms.RichTextBox
    Friend WithEvents txtPGCD As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents OutilsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TailleFontToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblPins As System.Windows.Forms.Label
    Friend WithEvents txtPins As System.Windows.Forms.TextBox
    Friend WithEvents btnInverse As System.Windows.Forms.Button
    Friend WithEvents btnInversionResultat As System.Windows.Forms.Button
    Friend WithEvents txtPins1 As System.Windows.Forms.TextBox
    Friend WithEvents txtEdition As System.Windows.Forms.RichTextBox
    Friend WithEvents RknotResultatContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents EditionToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtEditionHP As System.Windows.Forms.TextBox
    Friend WithEvents txtEditionNomRKnot As System.Windows.Forms.TextBox
    Friend WithEvents btnEditionSuivant As System.Windows.Forms.Button
    Friend WithEvents btnEditionPrecedent As System.Windows.Forms.Button
    Friend WithEvents txtEditionPINSuivH As System.Windows.Forms.TextBox
    Friend WithEvents txtEditionPINSuivB As System.Windows.Forms.TextBox
    Friend WithEvents txtEditionPINH As System.Windows.Forms.TextBox
    Friend WithEvents txtEditionPINB As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtEditionPINPrecH As System.Windows.Forms.TextBox
    Friend WithEvents txtEditionPINPrecB As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCodeHP1 As System.Windows.Forms.TextBox
    Friend WithEvents lblSequence1 As System.Windows.Forms.Label
    Friend WithEvents RKnotEditionContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FaitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents radRKnot1 As System.Windows.Forms.RadioButton
    Friend WithEvents radRKnot4 As System.Windows.Forms.RadioButton
    Friend WithEvents radRKnot3 As System.Windows.Forms.RadioButton
    Friend WithEvents radRKnot2 As System.Windows.Forms.RadioButton
    Friend WithEvents RKnotSauvegarde As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OuvrirToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoeudsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RKnotOuvrir As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RKnotImage As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents NouveauToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OuvrirToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents EnregistrerToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CouperToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CopierToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents CollerToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ConfigurationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblEnlarg1 As System.Windows.Forms.Label
    Friend WithEvents txtPinStep2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPinStep1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDeltaP As System.Windows.Forms.TextBox
    Friend WithEvents lblDeltaP As System.Windows.Forms.Label
    Friend WithEvents txtDeltaC As System.Windows.Forms.TextBox
    Friend WithEvents lblDeltaC As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtEnlargBightGauche As System.Windows.Forms.TextBox
    Friend WithEvents txtEnlargBightDroite As System.Windows.Forms.TextBox
    Friend WithEvents txtEnlargRootBightII As System.Windows.Forms.TextBox
    Friend WithEvents txtEnlargRootBightI As System.Windows.Forms.TextBox
    Friend WithEvents txtEnlargLeadGauche As System.Windows.Forms.TextBox
    Friend WithEvents txtEnlargLeadDroite As System.Windows.Forms.TextBox
    Friend WithEvents txtEnlargRootLeadII As System.Windows.Forms.TextBox
    Friend WithEvents txtEnlargRootLeadI As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtCodeC As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents btnNiRowNiCol As System.Windows.Forms.Button
    Friend WithEvents THKToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K01 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K02 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K03 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K04 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CodageColonneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CodageRangToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NiRangNiColonneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K16 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K17 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K18 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K19 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K20 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K21 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K24 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K25 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K26 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K27 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K28 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K29 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K05 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K06 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K07 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K08 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K47 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K44 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K45 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K48 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K40 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K46 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K41 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K42 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K43 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Cont1 As System.Windows.Forms.SplitContainer
    Friend WithEvents lstRowCol As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cont3 As System.Windows.Forms.SplitContainer
    Friend WithEvents Cont4 As System.Windows.Forms.SplitContainer
    Friend WithEvents Cont2 As System.Windows.Forms.SplitContainer
    Friend WithEvents txtRang As System.Windows.Forms.TextBox
    Friend WithEvents btnRowCol As System.Windows.Forms.Button
    Friend WithEvents lblRowCol As System.Windows.Forms.Label
    Friend WithEvents CopierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CollerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripConf As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Manuel1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DemandeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DetailsLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Version As System.Windows.Forms.Label
    Friend WithEvents Copyright As System.Windows.Forms.Label
    Friend WithEvents ApplicationTitle As System.Windows.Forms.Label
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Warning As System.Windows.Forms.ErrorProvider
    Friend WithEvents EditionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PoliceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents CopierToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DonnéesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DémoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K60 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K61 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K62 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents K63 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tabDessin As System.Windows.Forms.TabPage
    Friend WithEvents PictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents DessinContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CouleurDefautMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CouleurFondToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents QuadrillageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DessinCouleur As System.Windows.Forms.ColorDialog
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NoeudFini As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CouleurTraitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CouleurOver1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CouleurOver2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopierDessinItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CouleurUnder2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LongueurCroisement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EpaisseurTrait As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Manuel2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Taille30 As System.Windows.Forms.ToolStripMenuItem

End Class
