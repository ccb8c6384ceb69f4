Partial Class Situation
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents Texte As System.Windows.Forms.RichTextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Quitter As System.Windows.Forms.MenuItem
    Friend WithEvents générale As System.Windows.Forms.MenuItem
    Friend WithEvents description As System.Windows.Forms.MenuItem
    Friend WithEvents mission As System.Windows.Forms.MenuItem
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Situation))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.Quitter = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.générale = New System.Windows.Forms.MenuItem
        Me.description = New System.Windows.Forms.MenuItem
        Me.mission = New System.Windows.Forms.MenuItem
        Me.Texte = New System.Windows.Forms.RichTextBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Quitter, Me.MenuItem2})
        '
        'Quitter
        '
        Me.Quitter.Index = 0
        Me.Quitter.Text = "Quitter"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.générale, Me.description, Me.mission})
        Me.MenuItem2.Text = "Rubrique"
        '
        'générale
        '
        Me.générale.Index = 0
        Me.générale.Text = "Présentation générale"
        '
        'description
        '
        Me.description.Index = 1
        Me.description.Text = "Description de l'installation"
        '
        'mission
        '
        Me.mission.Index = 2
        Me.mission.Text = "Votre Mission"
        '
        'Texte
        '
        Me.Texte.Location = New System.Drawing.Point(9, 9)
        Me.Texte.Name = "Texte"
        Me.Texte.Size = New System.Drawing.Size(588, 452)
        Me.Texte.TabIndex = 0
        Me.Texte.Text = ""
        '
        'Situation
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(608, 473)
        Me.Controls.Add(Me.Texte)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.MainMenu1
        Me.Name = "Situation"
        Me.Text = "Situation"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
