Partial Class Animation
#Region "Windows Form Designer generated code "
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Private components As System.ComponentModel.IContainer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Animation))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ec_retrait = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label11 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Horloge = New System.Windows.Forms.Timer(components)
		Me.Vis2b = New System.Windows.Forms.PictureBox
		Me.AffG = New System.Windows.Forms.Label
		Me.AffF = New System.Windows.Forms.Label
		Me.AffE = New System.Windows.Forms.Label
		Me.AffD = New System.Windows.Forms.Label
		Me.AffC = New System.Windows.Forms.Label
		Me.AffB = New System.Windows.Forms.Label
		Me.AffA = New System.Windows.Forms.Label
		Me.Cout = New System.Windows.Forms.Label
		Me.NB_essai = New System.Windows.Forms.Label
		Me.vis4 = New System.Windows.Forms.PictureBox
		Me.vis3b = New System.Windows.Forms.PictureBox
		Me.vis3 = New System.Windows.Forms.PictureBox
		Me.Vis1b = New System.Windows.Forms.PictureBox
		Me.Vis1 = New System.Windows.Forms.PictureBox
		Me.Vis2 = New System.Windows.Forms.PictureBox
		Me.Moule3 = New System.Windows.Forms.PictureBox
		Me.Moule1 = New System.Windows.Forms.PictureBox
		Me.Moule2 = New System.Windows.Forms.PictureBox
		Me.Pressedessin = New System.Windows.Forms.PictureBox
		Me.MainMenu1 = New System.Windows.Forms.MainMenu(components)
		Me.Fichiers = New System.Windows.Forms.MenuItem
		Me.paramètrage = New System.Windows.Forms.MenuItem
		Me.modèle = New System.Windows.Forms.MenuItem
		Me.fixe_dispersion = New System.Windows.Forms.MenuItem
		Me.situation = New System.Windows.Forms.MenuItem
		Me.MenuItem1 = New System.Windows.Forms.MenuItem
		Me.MenuItem2 = New System.Windows.Forms.MenuItem
		Me.MenuItem3 = New System.Windows.Forms.MenuItem
		Me.ellipse = New System.Windows.Forms.MenuItem
		Me.info = New System.Windows.Forms.MenuItem
		Me.apropos = New System.Windows.Forms.MenuItem
		Me.Marche = New System.Windows.Forms.Button
		Me.CmDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Button1 = New System.Windows.Forms.Button
		Me.CmdG = New System.Windows.Forms.HScrollBar
		Me.CmdF = New System.Windows.Forms.HScrollBar
		Me.cmdE = New System.Windows.Forms.HScrollBar
		Me.CmdD = New System.Windows.Forms.HScrollBar
		Me.CmdC = New System.Windows.Forms.HScrollBar
		Me.cmdB = New System.Windows.Forms.HScrollBar
		Me.CmdA = New System.Windows.Forms.HScrollBar
		Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
		Me.Label5 = New System.Windows.Forms.Label
		Me.NumericEdit = New System.Windows.Forms.NumericUpDown
		CType(Me.Vis2b, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.vis4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.vis3b, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.vis3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Vis1b, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Vis1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Vis2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Moule3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Moule1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Moule2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Pressedessin, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.NumericEdit, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ec_retrait
		'
		Me.ec_retrait.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ec_retrait.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.ec_retrait.Cursor = System.Windows.Forms.Cursors.Default
		Me.ec_retrait.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ec_retrait.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ec_retrait.Location = New System.Drawing.Point(54, 369)
		Me.ec_retrait.Name = "ec_retrait"
		Me.ec_retrait.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ec_retrait.Size = New System.Drawing.Size(109, 35)
		Me.ec_retrait.TabIndex = 27
		Me.ec_retrait.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.ec_retrait, "Affichage du pourcentage de retrait obtenue")
		'
		'Label19
		'
		Me.Label19.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label19.Location = New System.Drawing.Point(436, 319)
		Me.Label19.Name = "Label19"
		Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label19.Size = New System.Drawing.Size(122, 17)
		Me.Label19.TabIndex = 19
		Me.Label19.Text = "G Type commutation"
		Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.Label19, "paramètre qui déclenche la commutation de l'asservissement en vitesse vers l'asse" & _
		"rvissement en pression")
		'
		'Label16
		'
		Me.Label16.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label16.Location = New System.Drawing.Point(192, 321)
		Me.Label16.Name = "Label16"
		Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label16.Size = New System.Drawing.Size(105, 17)
		Me.Label16.TabIndex = 17
		Me.Label16.Text = "E Tempé réfrigérant"
		Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.Label16, "Température du liquide de refroidissement")
		'
		'Label14
		'
		Me.Label14.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label14.Location = New System.Drawing.Point(313, 320)
		Me.Label14.Name = "Label14"
		Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label14.Size = New System.Drawing.Size(105, 17)
		Me.Label14.TabIndex = 15
		Me.Label14.Text = "F Débit réfrigérant"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.Label14, "Débit du liquide de refroidissement")
		'
		'Label13
		'
		Me.Label13.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(69, 320)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(105, 17)
		Me.Label13.TabIndex = 14
		Me.Label13.Text = "D Tps refroidissement "
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.Label13, "Temps de refroidissement dans le moule")
		'
		'Label12
		'
		Me.Label12.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label12.Location = New System.Drawing.Point(379, 95)
		Me.Label12.Name = "Label12"
		Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label12.Size = New System.Drawing.Size(105, 17)
		Me.Label12.TabIndex = 13
		Me.Label12.Text = "C Temps injection"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.Label12, "Temps d'injection (vitesse de sortie du verin)")
		'
		'Label11
		'
		Me.Label11.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label11.Location = New System.Drawing.Point(250, 93)
		Me.Label11.Name = "Label11"
		Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label11.Size = New System.Drawing.Size(105, 17)
		Me.Label11.TabIndex = 12
		Me.Label11.Text = "B Tempér polymère"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.Label11, "Température de polymérisation")
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(122, 95)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(105, 17)
		Me.Label4.TabIndex = 7
		Me.Label4.Text = "A Pression maintien"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.ToolTip1.SetToolTip(Me.Label4, "Pression de maintien en fin de cycle d'injection")
		'
		'Horloge
		'
		Me.Horloge.Interval = 1
		'
		'Vis2b
		'
		Me.Vis2b.BackColor = System.Drawing.Color.Blue
		Me.Vis2b.Cursor = System.Windows.Forms.Cursors.Default
		Me.Vis2b.Image = CType(resources.GetObject("Vis2b.Image"), System.Drawing.Image)
		Me.Vis2b.Location = New System.Drawing.Point(328, 167)
		Me.Vis2b.Name = "Vis2b"
		Me.Vis2b.Size = New System.Drawing.Size(71, 15)
		Me.Vis2b.TabIndex = 28
		Me.Vis2b.TabStop = False
		Me.Vis2b.Visible = False
		'
		'AffG
		'
		Me.AffG.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.AffG.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.AffG.Cursor = System.Windows.Forms.Cursors.Default
		Me.AffG.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AffG.Location = New System.Drawing.Point(436, 285)
		Me.AffG.Name = "AffG"
		Me.AffG.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AffG.Size = New System.Drawing.Size(123, 17)
		Me.AffG.TabIndex = 18
		Me.AffG.Text = "Pression hydraulique"
		Me.AffG.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'AffF
		'
		Me.AffF.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.AffF.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.AffF.Cursor = System.Windows.Forms.Cursors.Default
		Me.AffF.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AffF.Location = New System.Drawing.Point(313, 286)
		Me.AffF.Name = "AffF"
		Me.AffF.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AffF.Size = New System.Drawing.Size(105, 17)
		Me.AffF.TabIndex = 16
		Me.AffF.Text = "12"
		Me.AffF.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'AffE
		'
		Me.AffE.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.AffE.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.AffE.Cursor = System.Windows.Forms.Cursors.Default
		Me.AffE.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AffE.Location = New System.Drawing.Point(192, 287)
		Me.AffE.Name = "AffE"
		Me.AffE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AffE.Size = New System.Drawing.Size(105, 17)
		Me.AffE.TabIndex = 11
		Me.AffE.Text = "35"
		Me.AffE.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'AffD
		'
		Me.AffD.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.AffD.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.AffD.Cursor = System.Windows.Forms.Cursors.Default
		Me.AffD.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AffD.Location = New System.Drawing.Point(69, 286)
		Me.AffD.Name = "AffD"
		Me.AffD.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AffD.Size = New System.Drawing.Size(105, 17)
		Me.AffD.TabIndex = 10
		Me.AffD.Text = "32"
		Me.AffD.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'AffC
		'
		Me.AffC.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.AffC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.AffC.Cursor = System.Windows.Forms.Cursors.Default
		Me.AffC.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AffC.Location = New System.Drawing.Point(379, 61)
		Me.AffC.Name = "AffC"
		Me.AffC.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AffC.Size = New System.Drawing.Size(105, 17)
		Me.AffC.TabIndex = 9
		Me.AffC.Text = "2.2"
		Me.AffC.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'AffB
		'
		Me.AffB.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.AffB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.AffB.Cursor = System.Windows.Forms.Cursors.Default
		Me.AffB.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AffB.Location = New System.Drawing.Point(250, 59)
		Me.AffB.Name = "AffB"
		Me.AffB.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AffB.Size = New System.Drawing.Size(105, 17)
		Me.AffB.TabIndex = 8
		Me.AffB.Text = "225"
		Me.AffB.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'AffA
		'
		Me.AffA.BackColor = System.Drawing.Color.FromARGB(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.AffA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.AffA.Cursor = System.Windows.Forms.Cursors.Default
		Me.AffA.ForeColor = System.Drawing.SystemColors.ControlText
		Me.AffA.Location = New System.Drawing.Point(122, 61)
		Me.AffA.Name = "AffA"
		Me.AffA.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.AffA.Size = New System.Drawing.Size(105, 17)
		Me.AffA.TabIndex = 6
		Me.AffA.Text = "400"
		Me.AffA.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'Cout
		'
		Me.Cout.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Cout.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Cout.Cursor = System.Windows.Forms.Cursors.Default
		Me.Cout.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Cout.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Cout.Location = New System.Drawing.Point(361, 6)
		Me.Cout.Name = "Cout"
		Me.Cout.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Cout.Size = New System.Drawing.Size(113, 25)
		Me.Cout.TabIndex = 3
		Me.Cout.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'NB_essai
		'
		Me.NB_essai.BackColor = System.Drawing.Color.FromARGB(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.NB_essai.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.NB_essai.Cursor = System.Windows.Forms.Cursors.Default
		Me.NB_essai.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.NB_essai.ForeColor = System.Drawing.SystemColors.ControlText
		Me.NB_essai.Location = New System.Drawing.Point(209, 6)
		Me.NB_essai.Name = "NB_essai"
		Me.NB_essai.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.NB_essai.Size = New System.Drawing.Size(113, 25)
		Me.NB_essai.TabIndex = 2
		Me.NB_essai.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'vis4
		'
		Me.vis4.BackColor = System.Drawing.Color.Blue
		Me.vis4.Cursor = System.Windows.Forms.Cursors.Default
		Me.vis4.Image = CType(resources.GetObject("vis4.Image"), System.Drawing.Image)
		Me.vis4.Location = New System.Drawing.Point(328, 167)
		Me.vis4.Name = "vis4"
		Me.vis4.Size = New System.Drawing.Size(70, 15)
		Me.vis4.TabIndex = 29
		Me.vis4.TabStop = False
		Me.vis4.Visible = False
		'
		'vis3b
		'
		Me.vis3b.BackColor = System.Drawing.Color.Blue
		Me.vis3b.Cursor = System.Windows.Forms.Cursors.Default
		Me.vis3b.Image = CType(resources.GetObject("vis3b.Image"), System.Drawing.Image)
		Me.vis3b.Location = New System.Drawing.Point(328, 167)
		Me.vis3b.Name = "vis3b"
		Me.vis3b.Size = New System.Drawing.Size(70, 15)
		Me.vis3b.TabIndex = 30
		Me.vis3b.TabStop = False
		Me.vis3b.Visible = False
		'
		'vis3
		'
		Me.vis3.BackColor = System.Drawing.Color.Blue
		Me.vis3.Cursor = System.Windows.Forms.Cursors.Default
		Me.vis3.Image = CType(resources.GetObject("vis3.Image"), System.Drawing.Image)
		Me.vis3.Location = New System.Drawing.Point(328, 167)
		Me.vis3.Name = "vis3"
		Me.vis3.Size = New System.Drawing.Size(70, 15)
		Me.vis3.TabIndex = 31
		Me.vis3.TabStop = False
		Me.vis3.Visible = False
		'
		'Vis1b
		'
		Me.Vis1b.BackColor = System.Drawing.Color.Blue
		Me.Vis1b.Cursor = System.Windows.Forms.Cursors.Default
		Me.Vis1b.Image = CType(resources.GetObject("Vis1b.Image"), System.Drawing.Image)
		Me.Vis1b.Location = New System.Drawing.Point(328, 167)
		Me.Vis1b.Name = "Vis1b"
		Me.Vis1b.Size = New System.Drawing.Size(70, 15)
		Me.Vis1b.TabIndex = 32
		Me.Vis1b.TabStop = False
		Me.Vis1b.Visible = False
		'
		'Vis1
		'
		Me.Vis1.BackColor = System.Drawing.Color.Blue
		Me.Vis1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Vis1.Image = CType(resources.GetObject("Vis1.Image"), System.Drawing.Image)
		Me.Vis1.Location = New System.Drawing.Point(328, 167)
		Me.Vis1.Name = "Vis1"
		Me.Vis1.Size = New System.Drawing.Size(70, 15)
		Me.Vis1.TabIndex = 33
		Me.Vis1.TabStop = False
		'
		'Vis2
		'
		Me.Vis2.BackColor = System.Drawing.Color.Blue
		Me.Vis2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Vis2.Image = CType(resources.GetObject("Vis2.Image"), System.Drawing.Image)
		Me.Vis2.Location = New System.Drawing.Point(328, 167)
		Me.Vis2.Name = "Vis2"
		Me.Vis2.Size = New System.Drawing.Size(70, 15)
		Me.Vis2.TabIndex = 34
		Me.Vis2.TabStop = False
		Me.Vis2.Visible = False
		'
		'Moule3
		'
		Me.Moule3.BackColor = System.Drawing.Color.FromARGB(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(180, Byte), Integer))
		Me.Moule3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Moule3.Image = CType(resources.GetObject("Moule3.Image"), System.Drawing.Image)
		Me.Moule3.Location = New System.Drawing.Point(175, 143)
		Me.Moule3.Name = "Moule3"
		Me.Moule3.Size = New System.Drawing.Size(123, 68)
		Me.Moule3.TabIndex = 35
		Me.Moule3.TabStop = False
		Me.Moule3.Visible = False
		'
		'Moule1
		'
		Me.Moule1.BackColor = System.Drawing.Color.FromARGB(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(180, Byte), Integer))
		Me.Moule1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Moule1.Image = CType(resources.GetObject("Moule1.Image"), System.Drawing.Image)
		Me.Moule1.Location = New System.Drawing.Point(175, 143)
		Me.Moule1.Name = "Moule1"
		Me.Moule1.Size = New System.Drawing.Size(123, 68)
		Me.Moule1.TabIndex = 36
		Me.Moule1.TabStop = False
		'
		'Moule2
		'
		Me.Moule2.BackColor = System.Drawing.Color.FromARGB(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(180, Byte), Integer))
		Me.Moule2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Moule2.Image = CType(resources.GetObject("Moule2.Image"), System.Drawing.Image)
		Me.Moule2.Location = New System.Drawing.Point(175, 143)
		Me.Moule2.Name = "Moule2"
		Me.Moule2.Size = New System.Drawing.Size(123, 68)
		Me.Moule2.TabIndex = 37
		Me.Moule2.TabStop = False
		Me.Moule2.Visible = False
		'
		'Pressedessin
		'
		Me.Pressedessin.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Pressedessin.Cursor = System.Windows.Forms.Cursors.Default
		Me.Pressedessin.Image = CType(resources.GetObject("Pressedessin.Image"), System.Drawing.Image)
		Me.Pressedessin.Location = New System.Drawing.Point(30, 54)
		Me.Pressedessin.Name = "Pressedessin"
		Me.Pressedessin.Size = New System.Drawing.Size(570, 297)
		Me.Pressedessin.TabIndex = 38
		Me.Pressedessin.TabStop = False
		'
		'MainMenu1
		'
		Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Fichiers, Me.paramètrage, Me.situation, Me.MenuItem1, Me.ellipse, Me.info})
		'
		'Fichiers
		'
		Me.Fichiers.Index = 0
		Me.Fichiers.Text = "Quitter"
		'
		'paramètrage
		'
		Me.paramètrage.Index = 1
		Me.paramètrage.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.modèle, Me.fixe_dispersion})
		Me.paramètrage.Text = "Paramétrage"
		'
		'modèle
		'
		Me.modèle.Index = 0
		Me.modèle.Text = "modèle"
		'
		'fixe_dispersion
		'
		Me.fixe_dispersion.Index = 1
		Me.fixe_dispersion.Text = "dispersion"
		'
		'situation
		'
		Me.situation.Index = 2
		Me.situation.Text = "Mise en situation"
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
		Me.MenuItem3.Text = "Supprimer Licence"
		'
		'ellipse
		'
		Me.ellipse.Index = 4
		Me.ellipse.Text = "Ixsato"
		'
		'info
		'
		Me.info.Index = 5
		Me.info.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.apropos})
		Me.info.Text = "?"
		'
		'apropos
		'
		Me.apropos.Index = 0
		Me.apropos.Text = "A propos"
		'
		'Marche
		'
		Me.Marche.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Marche.ForeColor = System.Drawing.Color.Black
		Me.Marche.Image = CType(resources.GetObject("Marche.Image"), System.Drawing.Image)
		Me.Marche.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Marche.Location = New System.Drawing.Point(525, 367)
		Me.Marche.Name = "Marche"
		Me.Marche.Size = New System.Drawing.Size(86, 66)
		Me.Marche.TabIndex = 39
		Me.Marche.Text = "Injection"
		Me.Marche.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'Label2
		'
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Black
		Me.Label2.Location = New System.Drawing.Point(56, 413)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(108, 20)
		Me.Label2.TabIndex = 40
		Me.Label2.Text = "Retrait Moyen"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label1
		'
		Me.Label1.ForeColor = System.Drawing.SystemColors.MenuText
		Me.Label1.Location = New System.Drawing.Point(361, 32)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(115, 17)
		Me.Label1.TabIndex = 41
		Me.Label1.Text = "Coût des essais"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label3
		'
		Me.Label3.ForeColor = System.Drawing.SystemColors.MenuText
		Me.Label3.Location = New System.Drawing.Point(207, 35)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(115, 17)
		Me.Label3.TabIndex = 41
		Me.Label3.Text = "Nombre de cycles"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Button1
		'
		Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Button1.ForeColor = System.Drawing.Color.Black
		Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
		Me.Button1.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Button1.Location = New System.Drawing.Point(309, 371)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(86, 66)
		Me.Button1.TabIndex = 42
		Me.Button1.Text = "Mesure"
		Me.Button1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
		'
		'CmdG
		'
		Me.CmdG.LargeChange = 1
		Me.CmdG.Location = New System.Drawing.Point(436, 302)
		Me.CmdG.Maximum = 1
		Me.CmdG.Name = "CmdG"
		Me.CmdG.Size = New System.Drawing.Size(122, 17)
		Me.CmdG.TabIndex = 43
		Me.CmdG.Value = 1
		'
		'CmdF
		'
		Me.CmdF.LargeChange = 4
		Me.CmdF.Location = New System.Drawing.Point(313, 303)
		Me.CmdF.Maximum = 19
		Me.CmdF.Minimum = 8
		Me.CmdF.Name = "CmdF"
		Me.CmdF.Size = New System.Drawing.Size(105, 17)
		Me.CmdF.TabIndex = 44
		Me.CmdF.Value = 12
		'
		'cmdE
		'
		Me.cmdE.Location = New System.Drawing.Point(192, 304)
		Me.cmdE.Maximum = 54
		Me.cmdE.Minimum = 25
		Me.cmdE.Name = "cmdE"
		Me.cmdE.Size = New System.Drawing.Size(105, 17)
		Me.cmdE.TabIndex = 45
		Me.cmdE.Value = 35
		'
		'CmdD
		'
		Me.CmdD.LargeChange = 8
		Me.CmdD.Location = New System.Drawing.Point(69, 303)
		Me.CmdD.Maximum = 47
		Me.CmdD.Minimum = 24
		Me.CmdD.Name = "CmdD"
		Me.CmdD.Size = New System.Drawing.Size(105, 17)
		Me.CmdD.TabIndex = 46
		Me.CmdD.Value = 32
		'
		'CmdC
		'
		Me.CmdC.LargeChange = 8
		Me.CmdC.Location = New System.Drawing.Point(379, 78)
		Me.CmdC.Maximum = 37
		Me.CmdC.Minimum = 14
		Me.CmdC.Name = "CmdC"
		Me.CmdC.Size = New System.Drawing.Size(105, 17)
		Me.CmdC.TabIndex = 47
		Me.CmdC.Value = 22
		'
		'cmdB
		'
		Me.cmdB.LargeChange = 15
		Me.cmdB.Location = New System.Drawing.Point(250, 76)
		Me.cmdB.Maximum = 254
		Me.cmdB.Minimum = 210
		Me.cmdB.Name = "cmdB"
		Me.cmdB.Size = New System.Drawing.Size(105, 17)
		Me.cmdB.TabIndex = 47
		Me.cmdB.Value = 225
		'
		'CmdA
		'
		Me.CmdA.LargeChange = 100
		Me.CmdA.Location = New System.Drawing.Point(122, 78)
		Me.CmdA.Maximum = 599
		Me.CmdA.Minimum = 300
		Me.CmdA.Name = "CmdA"
		Me.CmdA.Size = New System.Drawing.Size(105, 17)
		Me.CmdA.SmallChange = 10
		Me.CmdA.TabIndex = 48
		Me.CmdA.Value = 400
		'
		'Label5
		'
		Me.Label5.ForeColor = System.Drawing.SystemColors.InfoText
		Me.Label5.Location = New System.Drawing.Point(414, 421)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(100, 23)
		Me.Label5.TabIndex = 50
		Me.Label5.Text = "Nb de cycles"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'NumericEdit
		'
		Me.NumericEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.NumericEdit.Location = New System.Drawing.Point(434, 382)
		Me.NumericEdit.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
		Me.NumericEdit.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
		Me.NumericEdit.Name = "NumericEdit"
		Me.NumericEdit.Size = New System.Drawing.Size(80, 26)
		Me.NumericEdit.TabIndex = 51
		Me.NumericEdit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
		Me.NumericEdit.Value = New Decimal(New Integer() {1, 0, 0, 0})
		'
		'Animation
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(637, 453)
		Me.Controls.Add(Me.NumericEdit)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.CmdA)
		Me.Controls.Add(Me.cmdB)
		Me.Controls.Add(Me.CmdC)
		Me.Controls.Add(Me.CmdD)
		Me.Controls.Add(Me.cmdE)
		Me.Controls.Add(Me.CmdF)
		Me.Controls.Add(Me.CmdG)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Marche)
		Me.Controls.Add(Me.ec_retrait)
		Me.Controls.Add(Me.Vis2b)
		Me.Controls.Add(Me.Label19)
		Me.Controls.Add(Me.AffG)
		Me.Controls.Add(Me.Label16)
		Me.Controls.Add(Me.AffF)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.AffE)
		Me.Controls.Add(Me.AffD)
		Me.Controls.Add(Me.AffC)
		Me.Controls.Add(Me.AffB)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.AffA)
		Me.Controls.Add(Me.Cout)
		Me.Controls.Add(Me.NB_essai)
		Me.Controls.Add(Me.vis4)
		Me.Controls.Add(Me.vis3b)
		Me.Controls.Add(Me.vis3)
		Me.Controls.Add(Me.Vis1b)
		Me.Controls.Add(Me.Vis1)
		Me.Controls.Add(Me.Vis2)
		Me.Controls.Add(Me.Moule3)
		Me.Controls.Add(Me.Moule1)
		Me.Controls.Add(Me.Moule2)
		Me.Controls.Add(Me.Pressedessin)
		Me.Controls.Add(Me.Label3)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.ForeColor = System.Drawing.Color.White
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 41)
		Me.MaximizeBox = False
		Me.Menu = Me.MainMenu1
		Me.MinimizeBox = False
		Me.Name = "Animation"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "SIMDI - Presse à injecter"
		CType(Me.Vis2b, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.vis4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.vis3b, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.vis3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Vis1b, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Vis1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Vis2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Moule3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Moule1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Moule2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Pressedessin, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.NumericEdit, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Horloge As System.Windows.Forms.Timer
	Public WithEvents ec_retrait As System.Windows.Forms.Label
	Public WithEvents Vis2b As System.Windows.Forms.PictureBox
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents AffG As System.Windows.Forms.Label
	Public WithEvents Label16 As System.Windows.Forms.Label
	Public WithEvents AffF As System.Windows.Forms.Label
	Public WithEvents Label14 As System.Windows.Forms.Label
	Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Label12 As System.Windows.Forms.Label
	Public WithEvents Label11 As System.Windows.Forms.Label
	Public WithEvents AffE As System.Windows.Forms.Label
	Public WithEvents AffD As System.Windows.Forms.Label
	Public WithEvents AffC As System.Windows.Forms.Label
	Public WithEvents AffB As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents AffA As System.Windows.Forms.Label
	Public WithEvents Cout As System.Windows.Forms.Label
	Public WithEvents NB_essai As System.Windows.Forms.Label
	Public WithEvents vis4 As System.Windows.Forms.PictureBox
	Public WithEvents vis3b As System.Windows.Forms.PictureBox
	Public WithEvents vis3 As System.Windows.Forms.PictureBox
	Public WithEvents Vis1b As System.Windows.Forms.PictureBox
	Public WithEvents Vis1 As System.Windows.Forms.PictureBox
	Public WithEvents Vis2 As System.Windows.Forms.PictureBox
	Public WithEvents Moule3 As System.Windows.Forms.PictureBox
	Public WithEvents Moule1 As System.Windows.Forms.PictureBox
	Public WithEvents Moule2 As System.Windows.Forms.PictureBox
	Public WithEvents Pressedessin As System.Windows.Forms.PictureBox
	Public WithEvents Fichiers As System.Windows.Forms.MenuItem
	Public WithEvents modèle As System.Windows.Forms.MenuItem
	Public WithEvents fixe_dispersion As System.Windows.Forms.MenuItem
	Public WithEvents paramètrage As System.Windows.Forms.MenuItem
	Public WithEvents situation As System.Windows.Forms.MenuItem
	Public WithEvents ellipse As System.Windows.Forms.MenuItem
	Public WithEvents apropos As System.Windows.Forms.MenuItem
	Public WithEvents info As System.Windows.Forms.MenuItem
	Public MainMenu1 As System.Windows.Forms.MainMenu
	Friend WithEvents Marche As System.Windows.Forms.Button
	Friend WithEvents CmDialog1 As System.Windows.Forms.OpenFileDialog
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Button1 As System.Windows.Forms.Button
	Friend WithEvents CmdG As System.Windows.Forms.HScrollBar
	Friend WithEvents CmdF As System.Windows.Forms.HScrollBar
	Friend WithEvents cmdE As System.Windows.Forms.HScrollBar
	Friend WithEvents CmdD As System.Windows.Forms.HScrollBar
	Friend WithEvents CmdC As System.Windows.Forms.HScrollBar
	Friend WithEvents cmdB As System.Windows.Forms.HScrollBar
	Friend WithEvents CmdA As System.Windows.Forms.HScrollBar
	Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
	Friend WithEvents NumericEdit As System.Windows.Forms.NumericUpDown
	Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
	Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
	Friend WithEvents Label5 As System.Windows.Forms.Label
	
End Class
