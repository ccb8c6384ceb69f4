<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Simplexe
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Simplexe))
        Me.AscenH = New System.Windows.Forms.TrackBar()
        Me.ascenV = New System.Windows.Forms.TrackBar()
        Me.TextV = New System.Windows.Forms.TextBox()
        Me.TextH = New System.Windows.Forms.TextBox()
        Me.zone = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Mesure = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Prof = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.Bateau1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.Menu_ouvrir = New System.Windows.Forms.MenuItem()
        Me.Menu_enregistrer = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.Menu_quitter = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.Menu_effacer = New System.Windows.Forms.MenuItem()
        Me.Menu_Historique = New System.Windows.Forms.MenuItem()
        Me.Vue_3D_explor = New System.Windows.Forms.MenuItem()
        Me.Menu_Vue_3D = New System.Windows.Forms.MenuItem()
        Me.Menu_Génération = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.Bateau2 = New System.Windows.Forms.PictureBox()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        CType(Me.AscenH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ascenV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Bateau1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Bateau2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AscenH
        '
        Me.AscenH.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AscenH.Location = New System.Drawing.Point(43, 504)
        Me.AscenH.Maximum = 100
        Me.AscenH.Name = "AscenH"
        Me.AscenH.Size = New System.Drawing.Size(610, 45)
        Me.AscenH.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.AscenH, "Déplace le bateau en position horizontale")
        Me.AscenH.Value = 50
        '
        'ascenV
        '
        Me.ascenV.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ascenV.Location = New System.Drawing.Point(637, 28)
        Me.ascenV.Maximum = 100
        Me.ascenV.Name = "ascenV"
        Me.ascenV.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.ascenV.Size = New System.Drawing.Size(45, 482)
        Me.ascenV.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.ascenV, "Déplace le bateau en position verticale")
        Me.ascenV.Value = 50
        '
        'TextV
        '
        Me.TextV.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextV.BackColor = System.Drawing.Color.Azure
        Me.TextV.Location = New System.Drawing.Point(630, 6)
        Me.TextV.Name = "TextV"
        Me.TextV.Size = New System.Drawing.Size(41, 20)
        Me.TextV.TabIndex = 4
        Me.TextV.Text = "50"
        Me.TextV.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextV, "Saisir la valeur pour positionner le bateau")
        '
        'TextH
        '
        Me.TextH.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextH.BackColor = System.Drawing.Color.Azure
        Me.TextH.Location = New System.Drawing.Point(9, 478)
        Me.TextH.Name = "TextH"
        Me.TextH.Size = New System.Drawing.Size(41, 20)
        Me.TextH.TabIndex = 4
        Me.TextH.Text = "50"
        Me.TextH.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TextH, "Saisir la valeur pour positionner le bateau")
        '
        'zone
        '
        Me.zone.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.zone.BackColor = System.Drawing.Color.Transparent
        Me.zone.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.zone.Location = New System.Drawing.Point(61, 42)
        Me.zone.Name = "zone"
        Me.zone.Size = New System.Drawing.Size(576, 466)
        Me.zone.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.zone.TabIndex = 5
        Me.zone.TabStop = False
        Me.ToolTip1.SetToolTip(Me.zone, "La position peut être modifiée par glisser/déplasser, par les curseurs ou en sasissant la position du bateau")
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(455, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 22)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Profondeur :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Mesure
        '
        Me.Mesure.BackColor = System.Drawing.Color.Azure
        Me.Mesure.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Mesure.Location = New System.Drawing.Point(334, 6)
        Me.Mesure.Name = "Mesure"
        Me.Mesure.Size = New System.Drawing.Size(112, 25)
        Me.Mesure.TabIndex = 7
        Me.Mesure.Text = "Mesure"
        Me.ToolTip1.SetToolTip(Me.Mesure, "Donne la hauteur du fond au droit du bateau")
        Me.Mesure.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Prof
        '
        Me.Prof.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Prof.ForeColor = System.Drawing.Color.Red
        Me.Prof.Location = New System.Drawing.Point(552, 6)
        Me.Prof.Name = "Prof"
        Me.Prof.Size = New System.Drawing.Size(39, 25)
        Me.Prof.TabIndex = 8
        Me.Prof.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Controls.Add(Me.RadioButton3)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 63)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(58, 122)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fonds"
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(6, 28)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(39, 24)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "1"
        Me.ToolTip1.SetToolTip(Me.RadioButton1, "Fond par défaut n°1")
        '
        'RadioButton2
        '
        Me.RadioButton2.Location = New System.Drawing.Point(5, 60)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(39, 24)
        Me.RadioButton2.TabIndex = 0
        Me.RadioButton2.Text = "2"
        Me.ToolTip1.SetToolTip(Me.RadioButton2, "Fond par défaut n°2")
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(5, 92)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(51, 24)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.Text = "Autre"
        Me.ToolTip1.SetToolTip(Me.RadioButton3, "Si actif, le fond en cours est un fond personnalisé")
        '
        'Bateau1
        '
        Me.Bateau1.BackColor = System.Drawing.Color.Transparent
        Me.Bateau1.Image = CType(resources.GetObject("Bateau1.Image"), System.Drawing.Image)
        Me.Bateau1.Location = New System.Drawing.Point(82, 238)
        Me.Bateau1.Name = "Bateau1"
        Me.Bateau1.Size = New System.Drawing.Size(80, 65)
        Me.Bateau1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Bateau1.TabIndex = 12
        Me.Bateau1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Bateau1, "La position peut être modifiée par glisser/déplasser, par les curseurs ou en sasissant la position du bateau")
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(688, 554)
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem7, Me.Menu_Génération, Me.MenuItem4, Me.MenuItem8})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.Menu_ouvrir, Me.Menu_enregistrer, Me.MenuItem3, Me.Menu_quitter})
        Me.MenuItem1.Text = "Fichier"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "Créer/Modifier"
        '
        'Menu_ouvrir
        '
        Me.Menu_ouvrir.Index = 1
        Me.Menu_ouvrir.Text = "Ouvrir"
        '
        'Menu_enregistrer
        '
        Me.Menu_enregistrer.Index = 2
        Me.Menu_enregistrer.Text = "Enregistrer"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 3
        Me.MenuItem3.Text = "Paramètres"
        '
        'Menu_quitter
        '
        Me.Menu_quitter.Index = 4
        Me.Menu_quitter.Text = "Quitter"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 1
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Menu_effacer, Me.Menu_Historique, Me.Vue_3D_explor, Me.Menu_Vue_3D})
        Me.MenuItem7.Text = "Affichage"
        '
        'Menu_effacer
        '
        Me.Menu_effacer.Index = 0
        Me.Menu_effacer.Text = "Effacer points"
        '
        'Menu_Historique
        '
        Me.Menu_Historique.Index = 1
        Me.Menu_Historique.Text = "Historique des mesures"
        '
        'Vue_3D_explor
        '
        Me.Vue_3D_explor.Index = 2
        Me.Vue_3D_explor.Text = "Vue 3D de la surface explorée"
        '
        'Menu_Vue_3D
        '
        Me.Menu_Vue_3D.Index = 3
        Me.Menu_Vue_3D.Text = "Vue 3D du fond (Correction)"
        '
        'Menu_Génération
        '
        Me.Menu_Génération.Index = 2
        Me.Menu_Génération.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem5, Me.MenuItem6})
        Me.Menu_Génération.Text = "Optimisation"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 0
        Me.MenuItem5.Text = "Evolutionary Operation (EVOP)"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 1
        Me.MenuItem6.Text = "Simplex"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "A Propos"
        '
        'FontDialog1
        '
        Me.FontDialog1.Color = System.Drawing.SystemColors.ControlText
        '
        'Bateau2
        '
        Me.Bateau2.BackColor = System.Drawing.Color.Transparent
        Me.Bateau2.Image = CType(resources.GetObject("Bateau2.Image"), System.Drawing.Image)
        Me.Bateau2.Location = New System.Drawing.Point(187, 155)
        Me.Bateau2.Name = "Bateau2"
        Me.Bateau2.Size = New System.Drawing.Size(80, 65)
        Me.Bateau2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Bateau2.TabIndex = 12
        Me.Bateau2.TabStop = False
        Me.Bateau2.Visible = False
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 4
        Me.MenuItem8.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem9, Me.MenuItem10})
        Me.MenuItem8.Text = "Licence"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 0
        Me.MenuItem9.Text = "Installer licence"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 1
        Me.MenuItem10.Text = "Supprimer Licence"
        '
        'Simplexe
        '
        Me.AccessibleRole = System.Windows.Forms.AccessibleRole.RadioButton
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(685, 552)
        Me.Controls.Add(Me.Bateau2)
        Me.Controls.Add(Me.Bateau1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Prof)
        Me.Controls.Add(Me.Mesure)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextV)
        Me.Controls.Add(Me.ascenV)
        Me.Controls.Add(Me.AscenH)
        Me.Controls.Add(Me.TextH)
        Me.Controls.Add(Me.zone)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "Simplexe"
        Me.Text = "Méthode du Simplex"
        CType(Me.AscenH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ascenV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Bateau1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Bateau2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents zone As System.Windows.Forms.PictureBox
    Friend WithEvents AscenH As System.Windows.Forms.TrackBar
    Public WithEvents ascenV As System.Windows.Forms.TrackBar
    Friend WithEvents TextV As System.Windows.Forms.TextBox
    Friend WithEvents TextH As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Mesure As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Prof As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents Bateau1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    Friend WithEvents Menu_ouvrir As System.Windows.Forms.MenuItem
    Friend WithEvents Menu_enregistrer As System.Windows.Forms.MenuItem
    Friend WithEvents Menu_quitter As System.Windows.Forms.MenuItem
    Friend WithEvents Menu_effacer As System.Windows.Forms.MenuItem
    Friend WithEvents Menu_Historique As System.Windows.Forms.MenuItem
    Friend WithEvents Menu_Vue_3D As System.Windows.Forms.MenuItem
    Friend WithEvents Menu_Génération As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents Bateau2 As System.Windows.Forms.PictureBox
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents Vue_3D_explor As System.Windows.Forms.MenuItem
End Class
