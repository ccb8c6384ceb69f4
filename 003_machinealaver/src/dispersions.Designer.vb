<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dispersions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dispersions))
        Me.Command1 = New System.Windows.Forms.Button()
        Me.Disp1 = New System.Windows.Forms.RadioButton()
        Me.Disp2 = New System.Windows.Forms.RadioButton()
        Me.Disp3 = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'Command1
        '
        Me.Command1.BackColor = System.Drawing.SystemColors.Control
        Me.Command1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Command1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Command1.Location = New System.Drawing.Point(218, 102)
        Me.Command1.Name = "Command1"
        Me.Command1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Command1.Size = New System.Drawing.Size(59, 39)
        Me.Command1.TabIndex = 7
        Me.Command1.Text = "OK"
        Me.Command1.UseVisualStyleBackColor = False
        '
        'Disp1
        '
        Me.Disp1.BackColor = System.Drawing.SystemColors.Control
        Me.Disp1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Disp1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Disp1.Location = New System.Drawing.Point(12, 24)
        Me.Disp1.Name = "Disp1"
        Me.Disp1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Disp1.Size = New System.Drawing.Size(256, 25)
        Me.Disp1.TabIndex = 6
        Me.Disp1.Text = "Faible dispersion sur la réponse"
        Me.Disp1.UseVisualStyleBackColor = False
        '
        'Disp2
        '
        Me.Disp2.BackColor = System.Drawing.SystemColors.Control
        Me.Disp2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Disp2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Disp2.Location = New System.Drawing.Point(12, 48)
        Me.Disp2.Name = "Disp2"
        Me.Disp2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Disp2.Size = New System.Drawing.Size(220, 25)
        Me.Disp2.TabIndex = 5
        Me.Disp2.Text = "Dispersion normale sur la réponse"
        Me.Disp2.UseVisualStyleBackColor = False
        '
        'Disp3
        '
        Me.Disp3.BackColor = System.Drawing.SystemColors.Control
        Me.Disp3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Disp3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Disp3.Location = New System.Drawing.Point(12, 72)
        Me.Disp3.Name = "Disp3"
        Me.Disp3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Disp3.Size = New System.Drawing.Size(277, 25)
        Me.Disp3.TabIndex = 4
        Me.Disp3.Text = "Dispersion forte sur la réponse"
        Me.Disp3.UseVisualStyleBackColor = False
        '
        'dispersions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(292, 159)
        Me.Controls.Add(Me.Command1)
        Me.Controls.Add(Me.Disp1)
        Me.Controls.Add(Me.Disp2)
        Me.Controls.Add(Me.Disp3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "dispersions"
        Me.Text = "dispersions"
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Command1 As System.Windows.Forms.Button
    Public WithEvents Disp1 As System.Windows.Forms.RadioButton
    Public WithEvents Disp2 As System.Windows.Forms.RadioButton
    Public WithEvents Disp3 As System.Windows.Forms.RadioButton
End Class
