<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Animation1
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cout As System.Windows.Forms.Label
    Friend WithEvents Ec_aspect As System.Windows.Forms.Label
    Friend WithEvents En_Marche As System.Windows.Forms.Button
    Friend WithEvents NB_essai As System.Windows.Forms.Label
    Friend WithEvents ec_profondeur As System.Windows.Forms.Label
    Public WithEvents Picture1 As System.Windows.Forms.Panel
    Public WithEvents Picture2 As System.Windows.Forms.Panel
    Public WithEvents faisceau As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Horloge As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents Fichier As System.Windows.Forms.MenuItem
    Friend WithEvents par As System.Windows.Forms.MenuItem
    Friend WithEvents dispersion1 As System.Windows.Forms.MenuItem
    Friend WithEvents situation As System.Windows.Forms.MenuItem
    Friend WithEvents Ellipse As System.Windows.Forms.MenuItem
    Friend WithEvents GabKnob1 As GabSoftware.Controls.GabKnob
    Friend WithEvents aff_vit As System.Windows.Forms.Label
    Friend WithEvents GabKnob2 As GabSoftware.Controls.GabKnob
    Friend WithEvents Aff_pui As System.Windows.Forms.Label
    Friend WithEvents GabKnob3 As GabSoftware.Controls.GabKnob
    Friend WithEvents Aff_def As System.Windows.Forms.Label
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents Aff_spot As System.Windows.Forms.Label
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents Apropos As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Animation1))
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cout = New System.Windows.Forms.Label()
        Me.Ec_aspect = New System.Windows.Forms.Label()
        Me.En_Marche = New System.Windows.Forms.Button()
        Me.NB_essai = New System.Windows.Forms.Label()
        Me.ec_profondeur = New System.Windows.Forms.Label()
        Me.Picture1 = New System.Windows.Forms.Panel()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.Aff_spot = New System.Windows.Forms.Label()
        Me.Aff_def = New System.Windows.Forms.Label()
        Me.aff_vit = New System.Windows.Forms.Label()
        Me.Aff_pui = New System.Windows.Forms.Label()
        Me.GabKnob1 = New GabSoftware.Controls.GabKnob()
        Me.GabKnob3 = New GabSoftware.Controls.GabKnob()
        Me.Picture2 = New System.Windows.Forms.Panel()
        Me.faisceau = New System.Windows.Forms.PictureBox()
        Me.GabKnob2 = New GabSoftware.Controls.GabKnob()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Horloge = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.Fichier = New System.Windows.Forms.MenuItem()
        Me.par = New System.Windows.Forms.MenuItem()
        Me.dispersion1 = New System.Windows.Forms.MenuItem()
        Me.situation = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.Ellipse = New System.Windows.Forms.MenuItem()
        Me.Apropos = New System.Windows.Forms.MenuItem()
        Me.Picture1.SuspendLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Picture2.SuspendLayout()
        CType(Me.faisceau, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(303, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(104, 16)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Coût des essais"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(139, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(111, 16)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Nombre d'essais"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(24, 432)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(162, 16)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Aspect (note) à maximiser"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(309, 432)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(220, 16)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Profondeur de soudure à maximiser"
        '
        'cout
        '
        Me.cout.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cout.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.cout.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cout.Location = New System.Drawing.Point(296, 8)
        Me.cout.Name = "cout"
        Me.cout.Size = New System.Drawing.Size(121, 27)
        Me.cout.TabIndex = 36
        Me.cout.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ec_aspect
        '
        Me.Ec_aspect.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Ec_aspect.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Ec_aspect.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ec_aspect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Ec_aspect.Location = New System.Drawing.Point(32, 392)
        Me.Ec_aspect.Name = "Ec_aspect"
        Me.Ec_aspect.Size = New System.Drawing.Size(144, 36)
        Me.Ec_aspect.TabIndex = 33
        Me.Ec_aspect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'En_Marche
        '
        Me.En_Marche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.En_Marche.Image = CType(resources.GetObject("En_Marche.Image"), System.Drawing.Image)
        Me.En_Marche.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.En_Marche.Location = New System.Drawing.Point(553, 386)
        Me.En_Marche.Name = "En_Marche"
        Me.En_Marche.Size = New System.Drawing.Size(83, 65)
        Me.En_Marche.TabIndex = 32
        Me.En_Marche.Text = "Soudage"
        Me.En_Marche.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'NB_essai
        '
        Me.NB_essai.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.NB_essai.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.NB_essai.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NB_essai.ForeColor = System.Drawing.SystemColors.ControlText
        Me.NB_essai.Location = New System.Drawing.Point(144, 8)
        Me.NB_essai.Name = "NB_essai"
        Me.NB_essai.Size = New System.Drawing.Size(100, 27)
        Me.NB_essai.TabIndex = 35
        Me.NB_essai.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ec_profondeur
        '
        Me.ec_profondeur.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ec_profondeur.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ec_profondeur.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ec_profondeur.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ec_profondeur.Location = New System.Drawing.Point(342, 392)
        Me.ec_profondeur.Name = "ec_profondeur"
        Me.ec_profondeur.Size = New System.Drawing.Size(144, 36)
        Me.ec_profondeur.TabIndex = 34
        Me.ec_profondeur.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Picture1
        '
        Me.Picture1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Picture1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture1.Controls.Add(Me.TrackBar1)
        Me.Picture1.Controls.Add(Me.Aff_spot)
        Me.Picture1.Controls.Add(Me.Aff_def)
        Me.Picture1.Controls.Add(Me.aff_vit)
        Me.Picture1.Controls.Add(Me.Aff_pui)
        Me.Picture1.Controls.Add(Me.GabKnob1)
        Me.Picture1.Controls.Add(Me.GabKnob3)
        Me.Picture1.Controls.Add(Me.Picture2)
        Me.Picture1.Controls.Add(Me.GabKnob2)
        Me.Picture1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture1.Location = New System.Drawing.Point(8, 56)
        Me.Picture1.Name = "Picture1"
        Me.Picture1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture1.Size = New System.Drawing.Size(528, 325)
        Me.Picture1.TabIndex = 37
        Me.Picture1.TabStop = True
        '
        'TrackBar1
        '
        Me.TrackBar1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TrackBar1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TrackBar1.Location = New System.Drawing.Point(400, 278)
        Me.TrackBar1.Maximum = 3
        Me.TrackBar1.Minimum = 1
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(114, 45)
        Me.TrackBar1.TabIndex = 3
        Me.TrackBar1.Value = 2
        '
        'Aff_spot
        '
        Me.Aff_spot.AutoSize = True
        Me.Aff_spot.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Aff_spot.Location = New System.Drawing.Point(391, 254)
        Me.Aff_spot.Name = "Aff_spot"
        Me.Aff_spot.Size = New System.Drawing.Size(122, 13)
        Me.Aff_spot.TabIndex = 39
        Me.Aff_spot.Text = "Type de spot (Spo) = S2"
        Me.Aff_spot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Aff_def
        '
        Me.Aff_def.AutoSize = True
        Me.Aff_def.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Aff_def.Location = New System.Drawing.Point(390, 170)
        Me.Aff_def.Name = "Aff_def"
        Me.Aff_def.Size = New System.Drawing.Size(124, 13)
        Me.Aff_def.TabIndex = 39
        Me.Aff_def.Text = "Défocalisation (Def) = 25"
        Me.Aff_def.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'aff_vit
        '
        Me.aff_vit.AutoSize = True
        Me.aff_vit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.aff_vit.Location = New System.Drawing.Point(409, 2)
        Me.aff_vit.Name = "aff_vit"
        Me.aff_vit.Size = New System.Drawing.Size(86, 13)
        Me.aff_vit.TabIndex = 39
        Me.aff_vit.Text = "Vitesse (Vit) = 50"
        Me.aff_vit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Aff_pui
        '
        Me.Aff_pui.AutoSize = True
        Me.Aff_pui.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Aff_pui.Location = New System.Drawing.Point(397, 86)
        Me.Aff_pui.Name = "Aff_pui"
        Me.Aff_pui.Size = New System.Drawing.Size(110, 13)
        Me.Aff_pui.TabIndex = 39
        Me.Aff_pui.Text = "Puissance (Pui) = 500"
        Me.Aff_pui.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GabKnob1
        '
        Me.GabKnob1.BackColor = System.Drawing.Color.Transparent
        Me.GabKnob1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GabKnob1.KnobAngle = 170
        Me.GabKnob1.KnobAngleMax = 270
        Me.GabKnob1.KnobAngleMin = 90
        Me.GabKnob1.KnobBorderColor = System.Drawing.Color.Black
        Me.GabKnob1.KnobBorderSize = 12
        Me.GabKnob1.KnobBorderType = GabSoftware.Controls.Sources.GabKnobSource.eKnobBorderType.Transparent_pas_de_bord
        Me.GabKnob1.KnobColor1 = System.Drawing.Color.DarkBlue
        Me.GabKnob1.KnobColor2 = System.Drawing.Color.CornflowerBlue
        Me.GabKnob1.KnobDiameter = 0
        Me.GabKnob1.KnobDisplayFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GabKnob1.KnobDisplayPosition = New System.Drawing.Point(0, 0)
        Me.GabKnob1.KnobDisplayTextColor = System.Drawing.SystemColors.ControlText
        Me.GabKnob1.KnobDisplayTextSuffixe = "W"
        Me.GabKnob1.KnobDisplayValeur = False
        Me.GabKnob1.KnobDisplayValeurType = GabSoftware.Controls.Sources.GabKnobSource.eKnobDisplayValeurType.brute
        Me.GabKnob1.KnobMoveSens = GabSoftware.Controls.Sources.GabKnobSource.eKnobMoveSens.Sens_anti_horaire
        Me.GabKnob1.KnobMoveType = GabSoftware.Controls.Sources.GabKnobSource.eKnobMoveType.Adaptative
        Me.GabKnob1.KnobPositionColor = System.Drawing.Color.Red
        Me.GabKnob1.KnobPositionDistance = 1
        Me.GabKnob1.KnobPositionHeight = 20
        Me.GabKnob1.KnobPositionType = GabSoftware.Controls.Sources.GabKnobSource.eKnobPositionType.Line
        Me.GabKnob1.KnobPositionWidth = 3
        Me.GabKnob1.KnobSize = New System.Drawing.Size(65, 65)
        Me.GabKnob1.KnobType = GabSoftware.Controls.Sources.GabKnobSource.eKnobType.Roue
        Me.GabKnob1.KnobValeur = 10
        Me.GabKnob1.KnobValeurMax = 20
        Me.GabKnob1.KnobValeurMin = 2
        Me.GabKnob1.Location = New System.Drawing.Point(425, 18)
        Me.GabKnob1.Name = "GabKnob1"
        Me.GabKnob1.Size = New System.Drawing.Size(65, 65)
        Me.GabKnob1.TabIndex = 38
        Me.GabKnob1.Test = 0
        '
        'GabKnob3
        '
        Me.GabKnob3.BackColor = System.Drawing.Color.Transparent
        Me.GabKnob3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GabKnob3.KnobAngle = 180
        Me.GabKnob3.KnobAngleMax = 270
        Me.GabKnob3.KnobAngleMin = 90
        Me.GabKnob3.KnobBorderColor = System.Drawing.Color.Black
        Me.GabKnob3.KnobBorderSize = 12
        Me.GabKnob3.KnobBorderType = GabSoftware.Controls.Sources.GabKnobSource.eKnobBorderType.Transparent_pas_de_bord
        Me.GabKnob3.KnobColor1 = System.Drawing.Color.DarkBlue
        Me.GabKnob3.KnobColor2 = System.Drawing.Color.CornflowerBlue
        Me.GabKnob3.KnobDiameter = 0
        Me.GabKnob3.KnobDisplayFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GabKnob3.KnobDisplayPosition = New System.Drawing.Point(0, 0)
        Me.GabKnob3.KnobDisplayTextColor = System.Drawing.SystemColors.ControlText
        Me.GabKnob3.KnobDisplayTextSuffixe = "W"
        Me.GabKnob3.KnobDisplayValeur = False
        Me.GabKnob3.KnobDisplayValeurType = GabSoftware.Controls.Sources.GabKnobSource.eKnobDisplayValeurType.brute
        Me.GabKnob3.KnobMoveSens = GabSoftware.Controls.Sources.GabKnobSource.eKnobMoveSens.Sens_anti_horaire
        Me.GabKnob3.KnobMoveType = GabSoftware.Controls.Sources.GabKnobSource.eKnobMoveType.Adaptative
        Me.GabKnob3.KnobPositionColor = System.Drawing.Color.Red
        Me.GabKnob3.KnobPositionDistance = 1
        Me.GabKnob3.KnobPositionHeight = 20
        Me.GabKnob3.KnobPositionType = GabSoftware.Controls.Sources.GabKnobSource.eKnobPositionType.Line
        Me.GabKnob3.KnobPositionWidth = 3
        Me.GabKnob3.KnobSize = New System.Drawing.Size(65, 65)
        Me.GabKnob3.KnobType = GabSoftware.Controls.Sources.GabKnobSource.eKnobType.Roue
        Me.GabKnob3.KnobValeur = 25
        Me.GabKnob3.KnobValeurMax = 40
        Me.GabKnob3.KnobValeurMin = 10
        Me.GabKnob3.Location = New System.Drawing.Point(425, 186)
        Me.GabKnob3.Name = "GabKnob3"
        Me.GabKnob3.Size = New System.Drawing.Size(65, 65)
        Me.GabKnob3.TabIndex = 38
        Me.GabKnob3.Test = 0
        '
        'Picture2
        '
        Me.Picture2.BackColor = System.Drawing.SystemColors.Control
        Me.Picture2.BackgroundImage = CType(resources.GetObject("Picture2.BackgroundImage"), System.Drawing.Image)
        Me.Picture2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Picture2.Controls.Add(Me.faisceau)
        Me.Picture2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Picture2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Picture2.Location = New System.Drawing.Point(8, 8)
        Me.Picture2.Name = "Picture2"
        Me.Picture2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Picture2.Size = New System.Drawing.Size(377, 305)
        Me.Picture2.TabIndex = 22
        Me.Picture2.TabStop = True
        '
        'faisceau
        '
        Me.faisceau.Cursor = System.Windows.Forms.Cursors.Default
        Me.faisceau.Image = CType(resources.GetObject("faisceau.Image"), System.Drawing.Image)
        Me.faisceau.Location = New System.Drawing.Point(104, 104)
        Me.faisceau.Name = "faisceau"
        Me.faisceau.Size = New System.Drawing.Size(54, 37)
        Me.faisceau.TabIndex = 0
        Me.faisceau.TabStop = False
        Me.faisceau.Visible = False
        '
        'GabKnob2
        '
        Me.GabKnob2.BackColor = System.Drawing.Color.Transparent
        Me.GabKnob2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GabKnob2.KnobAngle = 193
        Me.GabKnob2.KnobAngleMax = 270
        Me.GabKnob2.KnobAngleMin = 90
        Me.GabKnob2.KnobBorderColor = System.Drawing.Color.Black
        Me.GabKnob2.KnobBorderSize = 12
        Me.GabKnob2.KnobBorderType = GabSoftware.Controls.Sources.GabKnobSource.eKnobBorderType.Transparent_pas_de_bord
        Me.GabKnob2.KnobColor1 = System.Drawing.Color.DarkBlue
        Me.GabKnob2.KnobColor2 = System.Drawing.Color.CornflowerBlue
        Me.GabKnob2.KnobDiameter = 0
        Me.GabKnob2.KnobDisplayFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GabKnob2.KnobDisplayPosition = New System.Drawing.Point(0, 0)
        Me.GabKnob2.KnobDisplayTextColor = System.Drawing.SystemColors.ControlText
        Me.GabKnob2.KnobDisplayTextSuffixe = "W"
        Me.GabKnob2.KnobDisplayValeur = False
        Me.GabKnob2.KnobDisplayValeurType = GabSoftware.Controls.Sources.GabKnobSource.eKnobDisplayValeurType.brute
        Me.GabKnob2.KnobMoveSens = GabSoftware.Controls.Sources.GabKnobSource.eKnobMoveSens.Sens_anti_horaire
        Me.GabKnob2.KnobMoveType = GabSoftware.Controls.Sources.GabKnobSource.eKnobMoveType.Adaptative
        Me.GabKnob2.KnobPositionColor = System.Drawing.Color.Red
        Me.GabKnob2.KnobPositionDistance = 1
        Me.GabKnob2.KnobPositionHeight = 20
        Me.GabKnob2.KnobPositionType = GabSoftware.Controls.Sources.GabKnobSource.eKnobPositionType.Line
        Me.GabKnob2.KnobPositionWidth = 3
        Me.GabKnob2.KnobSize = New System.Drawing.Size(65, 65)
        Me.GabKnob2.KnobType = GabSoftware.Controls.Sources.GabKnobSource.eKnobType.Roue
        Me.GabKnob2.KnobValeur = 50
        Me.GabKnob2.KnobValeurMax = 80
        Me.GabKnob2.KnobValeurMin = 10
        Me.GabKnob2.Location = New System.Drawing.Point(425, 102)
        Me.GabKnob2.Name = "GabKnob2"
        Me.GabKnob2.Size = New System.Drawing.Size(65, 65)
        Me.GabKnob2.TabIndex = 38
        Me.GabKnob2.Test = 0
        '
        'Horloge
        '
        Me.Horloge.Interval = 10
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Fichier, Me.par, Me.situation, Me.MenuItem1, Me.Ellipse, Me.Apropos})
        '
        'Fichier
        '
        Me.Fichier.Index = 0
        Me.Fichier.Text = "Quitter"
        '
        'par
        '
        Me.par.Index = 1
        Me.par.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.dispersion1})
        Me.par.Text = "Paramétrage"
        '
        'dispersion1
        '
        Me.dispersion1.Index = 0
        Me.dispersion1.Text = "Dispersion"
        '
        'situation
        '
        Me.situation.Index = 2
        Me.situation.Text = "Mise en Situation"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 3
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem3})
        Me.MenuItem1.Text = "Licence"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "Installer licence"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "Supprimer licence"
        '
        'Ellipse
        '
        Me.Ellipse.Index = 4
        Me.Ellipse.Text = "Ixsato"
        '
        'Apropos
        '
        Me.Apropos.Index = 5
        Me.Apropos.Text = "?"
        '
        'Animation1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(648, 463)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cout)
        Me.Controls.Add(Me.Ec_aspect)
        Me.Controls.Add(Me.En_Marche)
        Me.Controls.Add(Me.NB_essai)
        Me.Controls.Add(Me.ec_profondeur)
        Me.Controls.Add(Me.Picture1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "Animation1"
        Me.Text = "SIMDI Soudage Laser"
        Me.Picture1.ResumeLayout(False)
        Me.Picture1.PerformLayout()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Picture2.ResumeLayout(False)
        CType(Me.faisceau, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
