' Holds part of the main drawing form. The constructor derives the grid spacing from a 30-degree
' tangent, builds the pens and an off-screen bitmap, reads the licence, and picks the UI culture
' before InitializeComponent builds the controls. AfficheLabel shows a message in two labels and
' restarts Timer1 with a given interval. The event handlers open the About form or pass the name
' of the clicked navigation button to TraitementSuivPrec.
Imports FonctionDiversC
Partial Public Class frmRKnot

    ''' <summary>
    ''' These controls are declared WithEvents so that handlers elsewhere in the partial class can
    ''' attach to them with Handles clauses.
    ''' </summary>
    Friend WithEvents EpaisseurCroisement As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Zoom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CouleurUnder1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LongueurCroisementFini As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OutilsDessin As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtHPDessin As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents btnQuadrillage As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnNoeudFini As System.Windows.Forms.ToolStripButton
    Friend WithEvents OutilsDessinLibre As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripOver As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripUnder As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripOverSi As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripUnderSi As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnQuadrillage1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDessinLibre As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPasAPas As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnReprise As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDessinInversion As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPostIt As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStriptxtSauv As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnRacineTypeI As System.Windows.Forms.Button
    Friend WithEvents btnRacineTypeII As System.Windows.Forms.Button
    Friend WithEvents btnEnlargGauche As System.Windows.Forms.Button
    Friend WithEvents btnEnlargDroite As System.Windows.Forms.Button
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents SansCroisementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Public Sub New()
        MessageRessource = New System.Resources.ResourceManager("RKnot_Builder.MessageDivers", GetType(frmRKnot).Assembly)
        GestionThread = New RKnotThread()
        Licence = New RKnotSerial()
        ' 0.5235987755982988 is π/6 radians (30°), so Tangente30 ≈ 0.57735.
        Tangente30 = Math.Tan(0.5235987755982988)
        InterColonne = 24
        ' The row spacing is the column spacing times tan 30°. With InterColonne = 24, InterRang ≈
        ' 13.856 and InterBight ≈ 27.713.
        InterRang = InterColonne * Tangente30
        InterBight = 2 * InterColonne * Tangente30
        Largeur = 2
        ' This is two thirds of the row spacing, about 9.238. HauteurMoinsDeuxTiers subtracts it
        ' from whatever Hauteur holds at this point and rounds the result to an Integer.
        DeuxInterRangDiv3 = 2 * InterRang / 3
        HauteurMoinsDeuxTiers = CInt(Hauteur - DeuxInterRangDiv3)
        ' The 1 / 3 here is floating-point division in VB, not integer division. For example,
        ' Bight = 5 gives 9 + 0.333 = 9.333. The value uses the Bight in ZTC at construction time
        ' and is not recomputed here if Bight changes later.
        DeuxBightMoinsUnTiers = (2 * RKnotBuilderGlobal.ZTC.Bight - 1) + 1 / 3
        NumeroHP = 0
        LongTrait = 15
        CroiseOver = New Pen(Color.Red, 2)
        CroiseUnder = New Pen(Color.Red, 2)
        Croise = New Pen(Color.Black, 4)
        Trait = New Pen(Color.Red, 1)
        ' The bitmap is sized to the primary screen, and NouveauDessin draws into it off-screen.
        MyBitMap = New Bitmap(Screen.PrimaryScreen.Bounds.Width, Screen.PrimaryScreen.Bounds.Height)
        NouveauDessin = Graphics.FromImage(MyBitMap)
        Try
            Licence.SerialLecture()
            ' A Langage index outside 0 to 6 leaves the current UI culture unchanged.
            Select Case RKnotBuilderGlobal.Information.Langage
                Case 0
                    System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("fr-FR")
                Case 1
                    System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("en-US")
                Case 2
                    System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("es-ES")
                Case 3
                    System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("de-DE")
                Case 4
                    System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("it-IT")
                Case 5
                    System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("pt-PT")
                Case 6
                    System.Threading.Thread.CurrentThread.CurrentUICulture = New System.Globalization.CultureInfo("nl-NL")
            End Select
        Catch E As Exception
            GestionErreur(E)
        End Try
        InitializeComponent()
        ' The VB array bound is the upper index, so Lecture gets 2 elements and Gestion gets 3.
        RKnotBuilderGlobal.ZTR.Lecture = New String(1) {}
        RKnotBuilderGlobal.ZTR.Gestion = New String(2) {}
    End Sub

    ''' <summary>
    ''' Info is the text to show in both labels. Indic is used as the timer interval in milliseconds
    ''' and also acts as a mode flag for the Demo menu entry.
    ''' </summary>
    Private Sub AfficheLabel(ByVal Info As String, ByVal Indic As Integer)
        Try

            Label9.Text = Info
            Label17.Text = Info
            ' Disabling and re-enabling the timer restarts its countdown, so the new interval is
            ' measured from this call and not from any earlier start.
            Timer1.Enabled = False
            Timer1.Interval = Indic
            Timer1.Enabled = True
            ' An interval of exactly 1000 hides the Demo menu item and its separator. Any other
            ' value shows them.
            If Indic = 1000 Then
                ToolStripSeparator9.Visible = False
                DémoToolStripMenuItem.Visible = False
            Else
                ToolStripSeparator9.Visible = True
                DémoToolStripMenuItem.Visible = True
            End If
        Catch E As Exception

            GestionErreur(E)
        End Try
    End Sub

    ''' <summary>
    ''' Both the menu item and the toolbar button open the same About form.
    ''' </summary>
    Private Sub AProposDeTHMakerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AProposDeRKnotBuilderToolStripMenuItem.Click, ToolStripButton.Click
        frmRKnotBuilderAPropos.Show()

    End Sub

    Private Sub btnEditionPrecedent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditionSuivant.Click, btnEditionPrecedent.Click
        ' sender.name is resolved late-bound, so it passes either "btnEditionSuivant" or
        ' "btnEditionPrecedent". TraitementSuivPrec tells the direction from that string, so
        ' renaming either button changes what it receives.
        TraitementSuivPrec(sender.name)
    End Sub
End Class
