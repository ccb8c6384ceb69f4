<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class principale
    Inherits System.Windows.Forms.Form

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

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(principale))
        Me.pos6 = New System.Windows.Forms.PictureBox()
        Me.pos3 = New System.Windows.Forms.PictureBox()
        Me.pos4 = New System.Windows.Forms.PictureBox()
        Me.pos5 = New System.Windows.Forms.PictureBox()
        Me.pos8 = New System.Windows.Forms.PictureBox()
        Me.pos9 = New System.Windows.Forms.PictureBox()
        Me.pos10 = New System.Windows.Forms.PictureBox()
        Me.Shape3 = New System.Windows.Forms.Label()
        Me.pos1 = New System.Windows.Forms.PictureBox()
        Me.pos2 = New System.Windows.Forms.PictureBox()
        Me.pos7 = New System.Windows.Forms.PictureBox()
        Me.Marche = New System.Windows.Forms.Button()
        Me.cmd_magnetisme = New System.Windows.Forms.HScrollBar()
        Me.cmd_matiere = New System.Windows.Forms.HScrollBar()
        Me.Cmd_conc_grais = New System.Windows.Forms.HScrollBar()
        Me.Cmd_rangement = New System.Windows.Forms.HScrollBar()
        Me.Cmd_agitation = New System.Windows.Forms.HScrollBar()
        Me.Cmd_rotation = New System.Windows.Forms.HScrollBar()
        Me.Cmd_temps1 = New System.Windows.Forms.HScrollBar()
        Me.Cmd_temps2 = New System.Windows.Forms.HScrollBar()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.résidus = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ec_magnetisme = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ec_matiere = New System.Windows.Forms.Label()
        Me.Cout = New System.Windows.Forms.Label()
        Me.Nb_essai = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Ec_conc_grais = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Ec_rangement = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Ec_agitation = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Ec_rotation = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Image1 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Ec_temps1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Ec_temps2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.horloge = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParamètresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DispersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModèleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EllipseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiseEnSituationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InstallerLicenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupprimerLicenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AProposToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.pos6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pos3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pos4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pos5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pos8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pos9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pos10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pos1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pos2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pos7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pos6
        '
        Me.pos6.BackColor = System.Drawing.Color.Transparent
        Me.pos6.Cursor = System.Windows.Forms.Cursors.Default
        Me.pos6.Image = CType(resources.GetObject("pos6.Image"), System.Drawing.Image)
        Me.pos6.Location = New System.Drawing.Point(286, 76)
        Me.pos6.Name = "pos6"
        Me.pos6.Size = New System.Drawing.Size(77, 63)
        Me.pos6.TabIndex = 52
        Me.pos6.TabStop = False
        Me.pos6.Visible = False
        '
        'pos3
        '
        Me.pos3.BackColor = System.Drawing.Color.Transparent
        Me.pos3.Cursor = System.Windows.Forms.Cursors.Default
        Me.pos3.Image = CType(resources.GetObject("pos3.Image"), System.Drawing.Image)
        Me.pos3.Location = New System.Drawing.Point(180, 76)
        Me.pos3.Name = "pos3"
        Me.pos3.Size = New System.Drawing.Size(77, 85)
        Me.pos3.TabIndex = 49
        Me.pos3.TabStop = False
        Me.pos3.Visible = False
        '
        'pos4
        '
        Me.pos4.BackColor = System.Drawing.Color.Transparent
        Me.pos4.Cursor = System.Windows.Forms.Cursors.Default
        Me.pos4.Image = CType(resources.GetObject("pos4.Image"), System.Drawing.Image)
        Me.pos4.Location = New System.Drawing.Point(180, 76)
        Me.pos4.Name = "pos4"
        Me.pos4.Size = New System.Drawing.Size(77, 128)
        Me.pos4.TabIndex = 44
        Me.pos4.TabStop = False
        Me.pos4.Visible = False
        '
        'pos5
        '
        Me.pos5.BackColor = System.Drawing.Color.Transparent
        Me.pos5.Cursor = System.Windows.Forms.Cursors.Default
        Me.pos5.Image = CType(resources.GetObject("pos5.Image"), System.Drawing.Image)
        Me.pos5.Location = New System.Drawing.Point(180, 76)
        Me.pos5.Name = "pos5"
        Me.pos5.Size = New System.Drawing.Size(77, 170)
        Me.pos5.TabIndex = 45
        Me.pos5.TabStop = False
        Me.pos5.Visible = False
        '
        'pos8
        '
        Me.pos8.BackColor = System.Drawing.Color.Transparent
        Me.pos8.Cursor = System.Windows.Forms.Cursors.Default
        Me.pos8.Image = CType(resources.GetObject("pos8.Image"), System.Drawing.Image)
        Me.pos8.Location = New System.Drawing.Point(372, 76)
        Me.pos8.Name = "pos8"
        Me.pos8.Size = New System.Drawing.Size(77, 85)
        Me.pos8.TabIndex = 46
        Me.pos8.TabStop = False
        Me.pos8.Visible = False
        '
        'pos9
        '
        Me.pos9.BackColor = System.Drawing.Color.Transparent
        Me.pos9.Cursor = System.Windows.Forms.Cursors.Default
        Me.pos9.Image = CType(resources.GetObject("pos9.Image"), System.Drawing.Image)
        Me.pos9.Location = New System.Drawing.Point(372, 76)
        Me.pos9.Name = "pos9"
        Me.pos9.Size = New System.Drawing.Size(77, 128)
        Me.pos9.TabIndex = 47
        Me.pos9.TabStop = False
        Me.pos9.Visible = False
        '
        'pos10
        '
        Me.pos10.BackColor = System.Drawing.Color.Transparent
        Me.pos10.Cursor = System.Windows.Forms.Cursors.Default
        Me.pos10.Image = CType(resources.GetObject("pos10.Image"), System.Drawing.Image)
        Me.pos10.Location = New System.Drawing.Point(372, 76)
        Me.pos10.Name = "pos10"
        Me.pos10.Size = New System.Drawing.Size(77, 170)
        Me.pos10.TabIndex = 48
        Me.pos10.TabStop = False
        Me.pos10.Visible = False
        '
        'Shape3
        '
        Me.Shape3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Shape3.Location = New System.Drawing.Point(130, 58)
        Me.Shape3.Name = "Shape3"
        Me.Shape3.Size = New System.Drawing.Size(374, 17)
        Me.Shape3.TabIndex = 50
        '
        'pos1
        '
        Me.pos1.BackColor = System.Drawing.Color.Transparent
        Me.pos1.Cursor = System.Windows.Forms.Cursors.Default
        Me.pos1.Image = CType(resources.GetObject("pos1.Image"), System.Drawing.Image)
        Me.pos1.Location = New System.Drawing.Point(123, 76)
        Me.pos1.Name = "pos1"
        Me.pos1.Size = New System.Drawing.Size(77, 63)
        Me.pos1.TabIndex = 51
        Me.pos1.TabStop = False
        '
        'pos2
        '
        Me.pos2.BackColor = System.Drawing.Color.Transparent
        Me.pos2.Cursor = System.Windows.Forms.Cursors.Default
        Me.pos2.ForeColor = System.Drawing.Color.Red
        Me.pos2.Image = CType(resources.GetObject("pos2.Image"), System.Drawing.Image)
        Me.pos2.Location = New System.Drawing.Point(180, 76)
        Me.pos2.Name = "pos2"
        Me.pos2.Size = New System.Drawing.Size(77, 63)
        Me.pos2.TabIndex = 53
        Me.pos2.TabStop = False
        Me.pos2.Visible = False
        '
        'pos7
        '
        Me.pos7.BackColor = System.Drawing.Color.Transparent
        Me.pos7.Cursor = System.Windows.Forms.Cursors.Default
        Me.pos7.Image = CType(resources.GetObject("pos7.Image"), System.Drawing.Image)
        Me.pos7.Location = New System.Drawing.Point(372, 76)
        Me.pos7.Name = "pos7"
        Me.pos7.Size = New System.Drawing.Size(77, 63)
        Me.pos7.TabIndex = 54
        Me.pos7.TabStop = False
        Me.pos7.Visible = False
        '
        'Marche
        '
        Me.Marche.BackColor = System.Drawing.SystemColors.Control
        Me.Marche.Cursor = System.Windows.Forms.Cursors.Default
        Me.Marche.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Marche.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Marche.Image = CType(resources.GetObject("Marche.Image"), System.Drawing.Image)
        Me.Marche.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Marche.Location = New System.Drawing.Point(517, 258)
        Me.Marche.Name = "Marche"
        Me.Marche.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Marche.Size = New System.Drawing.Size(104, 71)
        Me.Marche.TabIndex = 87
        Me.Marche.Text = "Marche"
        Me.Marche.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Marche.UseVisualStyleBackColor = False
        '
        'cmd_magnetisme
        '
        Me.cmd_magnetisme.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_magnetisme.ForeColor = System.Drawing.Color.Red
        Me.cmd_magnetisme.LargeChange = 40
        Me.cmd_magnetisme.Location = New System.Drawing.Point(522, 192)
        Me.cmd_magnetisme.Maximum = 79
        Me.cmd_magnetisme.Name = "cmd_magnetisme"
        Me.cmd_magnetisme.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_magnetisme.Size = New System.Drawing.Size(97, 17)
        Me.cmd_magnetisme.TabIndex = 74
        Me.cmd_magnetisme.TabStop = True
        Me.cmd_magnetisme.Value = 20
        '
        'cmd_matiere
        '
        Me.cmd_matiere.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmd_matiere.LargeChange = 3
        Me.cmd_matiere.Location = New System.Drawing.Point(522, 136)
        Me.cmd_matiere.Maximum = 4
        Me.cmd_matiere.Minimum = 1
        Me.cmd_matiere.Name = "cmd_matiere"
        Me.cmd_matiere.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmd_matiere.Size = New System.Drawing.Size(97, 17)
        Me.cmd_matiere.TabIndex = 83
        Me.cmd_matiere.TabStop = True
        Me.cmd_matiere.Value = 2
        '
        'Cmd_conc_grais
        '
        Me.Cmd_conc_grais.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_conc_grais.LargeChange = 5
        Me.Cmd_conc_grais.Location = New System.Drawing.Point(522, 80)
        Me.Cmd_conc_grais.Maximum = 9
        Me.Cmd_conc_grais.Minimum = 1
        Me.Cmd_conc_grais.Name = "Cmd_conc_grais"
        Me.Cmd_conc_grais.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_conc_grais.Size = New System.Drawing.Size(97, 17)
        Me.Cmd_conc_grais.TabIndex = 71
        Me.Cmd_conc_grais.TabStop = True
        Me.Cmd_conc_grais.Value = 3
        '
        'Cmd_rangement
        '
        Me.Cmd_rangement.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_rangement.LargeChange = 90
        Me.Cmd_rangement.Location = New System.Drawing.Point(10, 200)
        Me.Cmd_rangement.Maximum = 179
        Me.Cmd_rangement.Name = "Cmd_rangement"
        Me.Cmd_rangement.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_rangement.Size = New System.Drawing.Size(97, 17)
        Me.Cmd_rangement.SmallChange = 90
        Me.Cmd_rangement.TabIndex = 68
        Me.Cmd_rangement.TabStop = True
        '
        'Cmd_agitation
        '
        Me.Cmd_agitation.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_agitation.LargeChange = 2
        Me.Cmd_agitation.Location = New System.Drawing.Point(10, 88)
        Me.Cmd_agitation.Maximum = 4
        Me.Cmd_agitation.Minimum = 1
        Me.Cmd_agitation.Name = "Cmd_agitation"
        Me.Cmd_agitation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_agitation.Size = New System.Drawing.Size(97, 17)
        Me.Cmd_agitation.TabIndex = 65
        Me.Cmd_agitation.TabStop = True
        Me.Cmd_agitation.Value = 2
        '
        'Cmd_rotation
        '
        Me.Cmd_rotation.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_rotation.LargeChange = 2
        Me.Cmd_rotation.Location = New System.Drawing.Point(10, 144)
        Me.Cmd_rotation.Maximum = 4
        Me.Cmd_rotation.Minimum = 1
        Me.Cmd_rotation.Name = "Cmd_rotation"
        Me.Cmd_rotation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_rotation.Size = New System.Drawing.Size(97, 17)
        Me.Cmd_rotation.TabIndex = 62
        Me.Cmd_rotation.TabStop = True
        Me.Cmd_rotation.Value = 2
        '
        'Cmd_temps1
        '
        Me.Cmd_temps1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_temps1.LargeChange = 40
        Me.Cmd_temps1.Location = New System.Drawing.Point(10, 256)
        Me.Cmd_temps1.Maximum = 99
        Me.Cmd_temps1.Minimum = 20
        Me.Cmd_temps1.Name = "Cmd_temps1"
        Me.Cmd_temps1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_temps1.Size = New System.Drawing.Size(97, 17)
        Me.Cmd_temps1.TabIndex = 55
        Me.Cmd_temps1.TabStop = True
        Me.Cmd_temps1.Value = 40
        '
        'Cmd_temps2
        '
        Me.Cmd_temps2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cmd_temps2.LargeChange = 40
        Me.Cmd_temps2.Location = New System.Drawing.Point(10, 312)
        Me.Cmd_temps2.Maximum = 99
        Me.Cmd_temps2.Minimum = 20
        Me.Cmd_temps2.Name = "Cmd_temps2"
        Me.Cmd_temps2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cmd_temps2.Size = New System.Drawing.Size(97, 17)
        Me.Cmd_temps2.TabIndex = 60
        Me.Cmd_temps2.TabStop = True
        Me.Cmd_temps2.Value = 40
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(522, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(97, 17)
        Me.Label9.TabIndex = 86
        Me.Label9.Text = "Facteurs bruits"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(10, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(97, 33)
        Me.Label5.TabIndex = 85
        Me.Label5.Text = "Facteurs principaux"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'résidus
        '
        Me.résidus.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.résidus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.résidus.Cursor = System.Windows.Forms.Cursors.Default
        Me.résidus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.résidus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.résidus.Location = New System.Drawing.Point(450, 368)
        Me.résidus.Name = "résidus"
        Me.résidus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.résidus.Size = New System.Drawing.Size(137, 25)
        Me.résidus.TabIndex = 75
        Me.résidus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label14.Location = New System.Drawing.Point(522, 208)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(97, 19)
        Me.Label14.TabIndex = 76
        Me.Label14.Text = "Magnétisme"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ec_magnetisme
        '
        Me.ec_magnetisme.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ec_magnetisme.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ec_magnetisme.Cursor = System.Windows.Forms.Cursors.Default
        Me.ec_magnetisme.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ec_magnetisme.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ec_magnetisme.Location = New System.Drawing.Point(522, 176)
        Me.ec_magnetisme.Name = "ec_magnetisme"
        Me.ec_magnetisme.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ec_magnetisme.Size = New System.Drawing.Size(97, 17)
        Me.ec_magnetisme.TabIndex = 77
        Me.ec_magnetisme.Text = "20"
        Me.ec_magnetisme.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(522, 152)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(97, 19)
        Me.Label12.TabIndex = 78
        Me.Label12.Text = "Fournisseur"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ec_matiere
        '
        Me.ec_matiere.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ec_matiere.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ec_matiere.Cursor = System.Windows.Forms.Cursors.Default
        Me.ec_matiere.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ec_matiere.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ec_matiere.Location = New System.Drawing.Point(522, 120)
        Me.ec_matiere.Name = "ec_matiere"
        Me.ec_matiere.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ec_matiere.Size = New System.Drawing.Size(97, 17)
        Me.ec_matiere.TabIndex = 84
        Me.ec_matiere.Text = "2"
        Me.ec_matiere.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Cout
        '
        Me.Cout.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Cout.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Cout.Cursor = System.Windows.Forms.Cursors.Default
        Me.Cout.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Cout.Location = New System.Drawing.Point(306, 368)
        Me.Cout.Name = "Cout"
        Me.Cout.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Cout.Size = New System.Drawing.Size(105, 25)
        Me.Cout.TabIndex = 81
        Me.Cout.Text = "0"
        Me.Cout.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Nb_essai
        '
        Me.Nb_essai.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Nb_essai.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Nb_essai.Cursor = System.Windows.Forms.Cursors.Default
        Me.Nb_essai.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nb_essai.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Nb_essai.Location = New System.Drawing.Point(180, 368)
        Me.Nb_essai.Name = "Nb_essai"
        Me.Nb_essai.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Nb_essai.Size = New System.Drawing.Size(111, 25)
        Me.Nb_essai.TabIndex = 79
        Me.Nb_essai.Text = "0"
        Me.Nb_essai.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(306, 352)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(105, 17)
        Me.Label11.TabIndex = 82
        Me.Label11.Text = "Coût des essais"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(180, 352)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(111, 17)
        Me.Label7.TabIndex = 80
        Me.Label7.Text = "Nombre d'essais"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Ec_conc_grais
        '
        Me.Ec_conc_grais.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ec_conc_grais.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ec_conc_grais.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ec_conc_grais.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ec_conc_grais.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ec_conc_grais.Location = New System.Drawing.Point(522, 64)
        Me.Ec_conc_grais.Name = "Ec_conc_grais"
        Me.Ec_conc_grais.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ec_conc_grais.Size = New System.Drawing.Size(97, 17)
        Me.Ec_conc_grais.TabIndex = 73
        Me.Ec_conc_grais.Text = "3"
        Me.Ec_conc_grais.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label10.Location = New System.Drawing.Point(522, 96)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(97, 19)
        Me.Label10.TabIndex = 72
        Me.Label10.Text = "Conc Graisse"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Ec_rangement
        '
        Me.Ec_rangement.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ec_rangement.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ec_rangement.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ec_rangement.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ec_rangement.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ec_rangement.Location = New System.Drawing.Point(10, 184)
        Me.Ec_rangement.Name = "Ec_rangement"
        Me.Ec_rangement.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ec_rangement.Size = New System.Drawing.Size(97, 17)
        Me.Ec_rangement.TabIndex = 70
        Me.Ec_rangement.Text = "Horizontal"
        Me.Ec_rangement.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(10, 216)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(97, 19)
        Me.Label8.TabIndex = 69
        Me.Label8.Text = "Rangement"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Ec_agitation
        '
        Me.Ec_agitation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ec_agitation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ec_agitation.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ec_agitation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ec_agitation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ec_agitation.Location = New System.Drawing.Point(10, 72)
        Me.Ec_agitation.Name = "Ec_agitation"
        Me.Ec_agitation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ec_agitation.Size = New System.Drawing.Size(97, 17)
        Me.Ec_agitation.TabIndex = 67
        Me.Ec_agitation.Text = "2"
        Me.Ec_agitation.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(10, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(97, 19)
        Me.Label6.TabIndex = 66
        Me.Label6.Text = "Vit Agitation"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Ec_rotation
        '
        Me.Ec_rotation.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ec_rotation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ec_rotation.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ec_rotation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ec_rotation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ec_rotation.Location = New System.Drawing.Point(10, 128)
        Me.Ec_rotation.Name = "Ec_rotation"
        Me.Ec_rotation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ec_rotation.Size = New System.Drawing.Size(97, 17)
        Me.Ec_rotation.TabIndex = 64
        Me.Ec_rotation.Text = "2"
        Me.Ec_rotation.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(10, 160)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(97, 19)
        Me.Label3.TabIndex = 63
        Me.Label3.Text = "Vit rotation"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(450, 352)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(137, 17)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "résidus en nombre"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Image1
        '
        Me.Image1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image1.Image = CType(resources.GetObject("Image1.Image"), System.Drawing.Image)
        Me.Image1.Location = New System.Drawing.Point(2, 72)
        Me.Image1.Name = "Image1"
        Me.Image1.Size = New System.Drawing.Size(1, 1)
        Me.Image1.TabIndex = 88
        Me.Image1.TabStop = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(10, 272)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(97, 19)
        Me.Label4.TabIndex = 56
        Me.Label4.Text = "Temps bain1"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Ec_temps1
        '
        Me.Ec_temps1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ec_temps1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ec_temps1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ec_temps1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ec_temps1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ec_temps1.Location = New System.Drawing.Point(10, 240)
        Me.Ec_temps1.Name = "Ec_temps1"
        Me.Ec_temps1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ec_temps1.Size = New System.Drawing.Size(97, 17)
        Me.Ec_temps1.TabIndex = 57
        Me.Ec_temps1.Text = "40"
        Me.Ec_temps1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(10, 328)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(97, 19)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "Temps bain2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Ec_temps2
        '
        Me.Ec_temps2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Ec_temps2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Ec_temps2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Ec_temps2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ec_temps2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Ec_temps2.Location = New System.Drawing.Point(10, 296)
        Me.Ec_temps2.Name = "Ec_temps2"
        Me.Ec_temps2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Ec_temps2.Size = New System.Drawing.Size(97, 17)
        Me.Ec_temps2.TabIndex = 59
        Me.Ec_temps2.Text = "40"
        Me.Ec_temps2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ParamètresToolStripMenuItem, Me.EllipseToolStripMenuItem, Me.MiseEnSituationToolStripMenuItem, Me.LicenceToolStripMenuItem, Me.AProposToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(634, 24)
        Me.MenuStrip1.TabIndex = 89
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(56, 20)
        Me.ToolStripMenuItem1.Text = "Quitter"
        '
        'ParamètresToolStripMenuItem
        '
        Me.ParamètresToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DispersionToolStripMenuItem, Me.ModèleToolStripMenuItem})
        Me.ParamètresToolStripMenuItem.Name = "ParamètresToolStripMenuItem"
        Me.ParamètresToolStripMenuItem.Size = New System.Drawing.Size(78, 20)
        Me.ParamètresToolStripMenuItem.Text = "Paramètres"
        '
        'DispersionToolStripMenuItem
        '
        Me.DispersionToolStripMenuItem.Name = "DispersionToolStripMenuItem"
        Me.DispersionToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.DispersionToolStripMenuItem.Text = "Dispersion"
        '
        'ModèleToolStripMenuItem
        '
        Me.ModèleToolStripMenuItem.Name = "ModèleToolStripMenuItem"
        Me.ModèleToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.ModèleToolStripMenuItem.Text = "Modèle"
        '
        'EllipseToolStripMenuItem
        '
        Me.EllipseToolStripMenuItem.Name = "EllipseToolStripMenuItem"
        Me.EllipseToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.EllipseToolStripMenuItem.Text = "Ixsato"
        '
        'MiseEnSituationToolStripMenuItem
        '
        Me.MiseEnSituationToolStripMenuItem.Name = "MiseEnSituationToolStripMenuItem"
        Me.MiseEnSituationToolStripMenuItem.Size = New System.Drawing.Size(109, 20)
        Me.MiseEnSituationToolStripMenuItem.Text = "Mise en situation"
        '
        'LicenceToolStripMenuItem
        '
        Me.LicenceToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InstallerLicenceToolStripMenuItem, Me.SupprimerLicenceToolStripMenuItem})
        Me.LicenceToolStripMenuItem.Name = "LicenceToolStripMenuItem"
        Me.LicenceToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.LicenceToolStripMenuItem.Text = "Licence"
        '
        'InstallerLicenceToolStripMenuItem
        '
        Me.InstallerLicenceToolStripMenuItem.Name = "InstallerLicenceToolStripMenuItem"
        Me.InstallerLicenceToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.InstallerLicenceToolStripMenuItem.Text = "Installer licence"
        '
        'SupprimerLicenceToolStripMenuItem
        '
        Me.SupprimerLicenceToolStripMenuItem.Name = "SupprimerLicenceToolStripMenuItem"
        Me.SupprimerLicenceToolStripMenuItem.Size = New System.Drawing.Size(169, 22)
        Me.SupprimerLicenceToolStripMenuItem.Text = "Supprimer licence"
        '
        'AProposToolStripMenuItem
        '
        Me.AProposToolStripMenuItem.Name = "AProposToolStripMenuItem"
        Me.AProposToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.AProposToolStripMenuItem.Text = "A propos"
        '
        'principale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Fond2
        Me.ClientSize = New System.Drawing.Size(634, 402)
        Me.Controls.Add(Me.Marche)
        Me.Controls.Add(Me.cmd_magnetisme)
        Me.Controls.Add(Me.cmd_matiere)
        Me.Controls.Add(Me.Cmd_conc_grais)
        Me.Controls.Add(Me.Cmd_rangement)
        Me.Controls.Add(Me.Cmd_agitation)
        Me.Controls.Add(Me.Cmd_rotation)
        Me.Controls.Add(Me.Cmd_temps1)
        Me.Controls.Add(Me.Cmd_temps2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.résidus)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.ec_magnetisme)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.ec_matiere)
        Me.Controls.Add(Me.Cout)
        Me.Controls.Add(Me.Nb_essai)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Ec_conc_grais)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Ec_rangement)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Ec_agitation)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Ec_rotation)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Image1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Ec_temps1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Ec_temps2)
        Me.Controls.Add(Me.pos6)
        Me.Controls.Add(Me.pos3)
        Me.Controls.Add(Me.pos4)
        Me.Controls.Add(Me.pos5)
        Me.Controls.Add(Me.pos8)
        Me.Controls.Add(Me.pos9)
        Me.Controls.Add(Me.pos10)
        Me.Controls.Add(Me.Shape3)
        Me.Controls.Add(Me.pos1)
        Me.Controls.Add(Me.pos2)
        Me.Controls.Add(Me.pos7)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "principale"
        Me.Text = "Form1"
        CType(Me.pos6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pos3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pos4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pos5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pos8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pos9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pos10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pos1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pos2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pos7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents pos6 As System.Windows.Forms.PictureBox
    Public WithEvents pos3 As System.Windows.Forms.PictureBox
    Public WithEvents pos4 As System.Windows.Forms.PictureBox
    Public WithEvents pos5 As System.Windows.Forms.PictureBox
    Public WithEvents pos8 As System.Windows.Forms.PictureBox
    Public WithEvents pos9 As System.Windows.Forms.PictureBox
    Public WithEvents pos10 As System.Windows.Forms.PictureBox
    Public WithEvents Shape3 As System.Windows.Forms.Label
    Public WithEvents pos1 As System.Windows.Forms.PictureBox
    Public WithEvents pos2 As System.Windows.Forms.PictureBox
    Public WithEvents pos7 As System.Windows.Forms.PictureBox
    Public WithEvents Marche As System.Windows.Forms.Button
    Public WithEvents cmd_magnetisme As System.Windows.Forms.HScrollBar
    Public WithEvents cmd_matiere As System.Windows.Forms.HScrollBar
    Public WithEvents Cmd_conc_grais As System.Windows.Forms.HScrollBar
    Public WithEvents Cmd_rangement As System.Windows.Forms.HScrollBar
    Public WithEvents Cmd_agitation As System.Windows.Forms.HScrollBar
    Public WithEvents Cmd_rotation As System.Windows.Forms.HScrollBar
    Public WithEvents Cmd_temps1 As System.Windows.Forms.HScrollBar
    Public WithEvents Cmd_temps2 As System.Windows.Forms.HScrollBar
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents résidus As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents ec_magnetisme As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents ec_matiere As System.Windows.Forms.Label
    Public WithEvents Cout As System.Windows.Forms.Label
    Public WithEvents Nb_essai As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Ec_conc_grais As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Ec_rangement As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Ec_agitation As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Ec_rotation As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Image1 As System.Windows.Forms.PictureBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Ec_temps1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Ec_temps2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents horloge As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParamètresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DispersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ModèleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EllipseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MiseEnSituationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AProposToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstallerLicenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupprimerLicenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
