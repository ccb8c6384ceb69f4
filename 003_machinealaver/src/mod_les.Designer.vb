<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class modèles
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(modèles))
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.P1 = New System.Windows.Forms.RadioButton()
        Me.P2 = New System.Windows.Forms.RadioButton()
        Me.Frame2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(216, 96)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(59, 39)
        Me.Command1.TabIndex = 5
        Me.Command1.Text = "OK"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.P1)
        Me.Frame2.Controls.Add(Me.P2)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(13, 10)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(260, 81)
        Me.Frame2.TabIndex = 4
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Choix du type de modèle pour la réponse"
        '
        'P1
        '
        Me.P1.BackColor = System.Drawing.SystemColors.Control
        Me.P1.Cursor = System.Windows.Forms.Cursors.Default
        Me.P1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P1.Location = New System.Drawing.Point(8, 24)
        Me.P1.Name = "P1"
        Me.P1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.P1.Size = New System.Drawing.Size(234, 17)
        Me.P1.TabIndex = 0
        Me.P1.Text = "Modèle sans interaction"
        Me.P1.UseVisualStyleBackColor = False
        '
        'P2
        '
        Me.P2.BackColor = System.Drawing.SystemColors.Control
        Me.P2.Cursor = System.Windows.Forms.Cursors.Default
        Me.P2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.P2.Location = New System.Drawing.Point(8, 56)
        Me.P2.Name = "P2"
        Me.P2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.P2.Size = New System.Drawing.Size(216, 17)
        Me.P2.TabIndex = 2
        Me.P2.Text = "Modèle avec interaction"
        Me.P2.UseVisualStyleBackColor = False
        '
        'modèles
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(289, 145)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Frame2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "modèles"
        Me.Text = "modèles"
        Me.Frame2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents P1 As System.Windows.Forms.RadioButton
    Public WithEvents P2 As System.Windows.Forms.RadioButton
End Class
