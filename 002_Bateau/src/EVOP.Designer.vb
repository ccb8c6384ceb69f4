<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EVOP
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents génération As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents classique As System.Windows.Forms.Button
    Friend WithEvents Validation As System.Windows.Forms.Button
    Friend WithEvents autre_pts As System.Windows.Forms.Button
    Friend WithEvents Grid2 As SourceGrid.Grid
    Friend WithEvents Grid3 As SourceGrid.Grid
    Friend WithEvents Grid1 As System.Windows.Forms.DataGridView
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EVOP))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Grid1 = New System.Windows.Forms.DataGridView()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.génération = New System.Windows.Forms.Button()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Grid2 = New SourceGrid.Grid()
        Me.classique = New System.Windows.Forms.Button()
        Me.autre_pts = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Grid3 = New SourceGrid.Grid()
        Me.Validation = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Grid1)
        Me.GroupBox1.Controls.Add(Me.RadioButton1)
        Me.GroupBox1.Controls.Add(Me.génération)
        Me.GroupBox1.Controls.Add(Me.RadioButton2)
        Me.GroupBox1.Location = New System.Drawing.Point(26, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(301, 148)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Donnée de construction"
        '
        'Grid1
        '
        Me.Grid1.AllowUserToAddRows = False
        Me.Grid1.AllowUserToDeleteRows = False
        Me.Grid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Grid1.Location = New System.Drawing.Point(9, 16)
        Me.Grid1.Name = "Grid1"
        Me.Grid1.Size = New System.Drawing.Size(287, 81)
        Me.Grid1.TabIndex = 3
        '
        'RadioButton1
        '
        Me.RadioButton1.Location = New System.Drawing.Point(27, 96)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(108, 18)
        Me.RadioButton1.TabIndex = 2
        Me.RadioButton1.Text = "Minimiser"
        Me.ToolTip1.SetToolTip(Me.RadioButton1, "On cherche l'endroit qui a le fond le plus faible")
        '
        'génération
        '
        Me.génération.BackColor = System.Drawing.SystemColors.Control
        Me.génération.Location = New System.Drawing.Point(72, 117)
        Me.génération.Name = "génération"
        Me.génération.Size = New System.Drawing.Size(155, 23)
        Me.génération.TabIndex = 1
        Me.génération.Text = "Génération du simplexe"
        Me.ToolTip1.SetToolTip(Me.génération, "Génère le simplexe à partir des données de construction")
        Me.génération.UseVisualStyleBackColor = False
        '
        'RadioButton2
        '
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Location = New System.Drawing.Point(172, 97)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(108, 18)
        Me.RadioButton2.TabIndex = 2
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "Maximiser"
        Me.ToolTip1.SetToolTip(Me.RadioButton2, "On cherche l'endroit qui a le fond le plus profond")
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Grid2)
        Me.GroupBox2.Controls.Add(Me.classique)
        Me.GroupBox2.Controls.Add(Me.autre_pts)
        Me.GroupBox2.Location = New System.Drawing.Point(23, 159)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(305, 186)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Plan factoriel 2²"
        '
        'Grid2
        '
        Me.Grid2.Location = New System.Drawing.Point(6, 18)
        Me.Grid2.Name = "Grid2"
        Me.Grid2.OptimizeMode = SourceGrid.CellOptimizeMode.ForRows
        Me.Grid2.SelectionMode = SourceGrid.GridSelectionMode.Row
        Me.Grid2.Size = New System.Drawing.Size(293, 122)
        Me.Grid2.TabIndex = 2
        Me.Grid2.TabStop = True
        Me.Grid2.ToolTipText = ""
        '
        'classique
        '
        Me.classique.BackColor = System.Drawing.SystemColors.Control
        Me.classique.Location = New System.Drawing.Point(12, 151)
        Me.classique.Name = "classique"
        Me.classique.Size = New System.Drawing.Size(118, 26)
        Me.classique.TabIndex = 1
        Me.classique.Text = "Evolution classique"
        Me.ToolTip1.SetToolTip(Me.classique, "Le prochain point calculé sera l'image du plus mauvais point (W) par rapport au 2" &
        " meilleurs")
        Me.classique.UseVisualStyleBackColor = False
        '
        'autre_pts
        '
        Me.autre_pts.BackColor = System.Drawing.SystemColors.Control
        Me.autre_pts.Location = New System.Drawing.Point(144, 151)
        Me.autre_pts.Name = "autre_pts"
        Me.autre_pts.Size = New System.Drawing.Size(151, 26)
        Me.autre_pts.TabIndex = 1
        Me.autre_pts.Text = "Entourer le meilleur"
        Me.ToolTip1.SetToolTip(Me.autre_pts, "Le prochain point calculé sera l'image du second plus mauvais point (N) par rappor" &
        "t aux 2 autres points (B et W)")
        Me.autre_pts.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Grid3)
        Me.GroupBox3.Controls.Add(Me.Validation)
        Me.GroupBox3.Location = New System.Drawing.Point(23, 350)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(307, 177)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Proposition du prochain plan"
        '
        'Grid3
        '
        Me.Grid3.Location = New System.Drawing.Point(12, 17)
        Me.Grid3.Name = "Grid3"
        Me.Grid3.OptimizeMode = SourceGrid.CellOptimizeMode.ForRows
        Me.Grid3.SelectionMode = SourceGrid.GridSelectionMode.Row
        Me.Grid3.Size = New System.Drawing.Size(283, 124)
        Me.Grid3.TabIndex = 2
        Me.Grid3.TabStop = True
        Me.Grid3.ToolTipText = ""
        '
        'Validation
        '
        Me.Validation.BackColor = System.Drawing.SystemColors.Control
        Me.Validation.Location = New System.Drawing.Point(66, 148)
        Me.Validation.Name = "Validation"
        Me.Validation.Size = New System.Drawing.Size(176, 23)
        Me.Validation.TabIndex = 1
        Me.Validation.Text = "validation"
        Me.ToolTip1.SetToolTip(Me.Validation, "Valide ce choix en le mettant comme prochain simplexe")
        Me.Validation.UseVisualStyleBackColor = False
        '
        'EVOP
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(374, 532)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EVOP"
        Me.Text = "Assistance à la contruction des plans EVOP"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Grid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Controllerperso As New SourceGrid.Cells.Controllers.CustomEvents
End Class
