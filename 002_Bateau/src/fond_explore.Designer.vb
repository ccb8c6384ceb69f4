<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fond_explore
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel3D1 As Panel3d

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fond_explore))
        Me.Panel3D1 = New Panel3d
        Me.SuspendLayout()
        '
        'Panel3D1
        '
        Me.Panel3D1.Location = New System.Drawing.Point(5, 6)
        Me.Panel3D1.Name = "Panel3D1"
        Me.Panel3D1.Size = New System.Drawing.Size(531, 432)
        Me.Panel3D1.TabIndex = 0
        '
        'fond_explore
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(542, 443)
        Me.Controls.Add(Me.Panel3D1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "fond_explore"
        Me.Text = "Visualisation des points explorés"
        Me.ResumeLayout(False)

    End Sub
End Class
