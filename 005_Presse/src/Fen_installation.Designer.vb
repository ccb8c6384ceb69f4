<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fen_installation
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PwdTxtBox = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.UserTxtBox = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label_licence = New System.Windows.Forms.Label()
        Me.Button_new = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.PwdTxtBox)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.UserTxtBox)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label_licence)
        Me.Panel1.Controls.Add(Me.Button_new)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(619, 459)
        Me.Panel1.TabIndex = 16
        '
        'PwdTxtBox
        '
        Me.PwdTxtBox.Location = New System.Drawing.Point(232, 136)
        Me.PwdTxtBox.Name = "PwdTxtBox"
        Me.PwdTxtBox.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.PwdTxtBox.Size = New System.Drawing.Size(211, 20)
        Me.PwdTxtBox.TabIndex = 15
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(139, 136)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Password"
        '
        'UserTxtBox
        '
        Me.UserTxtBox.Location = New System.Drawing.Point(232, 90)
        Me.UserTxtBox.Name = "UserTxtBox"
        Me.UserTxtBox.Size = New System.Drawing.Size(211, 20)
        Me.UserTxtBox.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(139, 90)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Username"
        '
        'Label_licence
        '
        Me.Label_licence.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_licence.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label_licence.Location = New System.Drawing.Point(46, 149)
        Me.Label_licence.Name = "Label_licence"
        Me.Label_licence.Size = New System.Drawing.Size(518, 13)
        Me.Label_licence.TabIndex = 11
        Me.Label_licence.Text = "    "
        '
        'Button_new
        '
        Me.Button_new.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_new.Location = New System.Drawing.Point(216, 215)
        Me.Button_new.Name = "Button_new"
        Me.Button_new.Size = New System.Drawing.Size(175, 28)
        Me.Button_new.TabIndex = 10
        Me.Button_new.Text = "Installation Licence"
        Me.Button_new.UseVisualStyleBackColor = True
        '
        'Fen_installation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(619, 459)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "Fen_installation"
        Me.Text = "Initialisation de SIMDI"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel1 As Panel
    Friend WithEvents PwdTxtBox As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents UserTxtBox As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label_licence As Label
    Friend WithEvents Button_new As Button
End Class
