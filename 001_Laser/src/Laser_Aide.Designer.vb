Partial Friend Class Laser_Aide
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		InitializeComponent()
	End Sub
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Laser_Aide))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.MainMenu1 = New System.Windows.Forms.MainMenu()
        Me.Quitter = New System.Windows.Forms.MenuItem()
        Me.rub = New System.Windows.Forms.MenuItem()
        Me.fichier1 = New System.Windows.Forms.MenuItem()
        Me.fichier2 = New System.Windows.Forms.MenuItem()
        Me.fichier3 = New System.Windows.Forms.MenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Texte = New System.Windows.Forms.RichTextBox()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Quitter, Me.rub})
        '
        'Quitter
        '
        Me.Quitter.Index = 0
        Me.Quitter.Text = "Quitter"
        '
        'rub
        '
        Me.rub.Enabled = False
        Me.rub.Index = 1
        Me.rub.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.fichier1, Me.fichier2, Me.fichier3})
        Me.rub.Text = "Rubrique"
        Me.rub.Visible = False
        '
        'fichier1
        '
        Me.fichier1.Index = 0
        Me.fichier1.Text = "Présentation générale"
        '
        'fichier2
        '
        Me.fichier2.Index = 1
        Me.fichier2.Text = "Description de l'installation"
        '
        'fichier3
        '
        Me.fichier3.Index = 2
        Me.fichier3.Text = "Votre mission"
        '
        'Texte
        '
        Me.Texte.Location = New System.Drawing.Point(6, 4)
        Me.Texte.Name = "Texte"
        Me.Texte.Size = New System.Drawing.Size(598, 397)
        Me.Texte.TabIndex = 0
        Me.Texte.Text = ""
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(610, 407)
		Me.Controls.Add(Texte)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(16, 41)
		Me.MaximizeBox = False
		Me.Menu = Me.MainMenu1
		Me.MinimizeBox = False
		Me.Name = "Laser_Aide"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		Me.Text = "Description de l'installation Laser"
		Me.ResumeLayout(False)

	End Sub
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents Quitter As System.Windows.Forms.MenuItem
	Public WithEvents fichier1 As System.Windows.Forms.MenuItem
	Public WithEvents fichier2 As System.Windows.Forms.MenuItem
	Public WithEvents fichier3 As System.Windows.Forms.MenuItem
	Public WithEvents rub As System.Windows.Forms.MenuItem
    Public MainMenu1 As System.Windows.Forms.MainMenu
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Texte As System.Windows.Forms.RichTextBox
#End Region 
End Class
