Namespace My.Resources
    ''' <summary>
    ''' Ressources de la partie : l'image de fond de la fenêtre principale.
    ''' </summary>
    Friend Module Resources
        Private ReadOnly gestionnaire As New System.Resources.ResourceManager("machine_a_laver.Resources", GetType(Resources).Assembly)

        Friend ReadOnly Property Fond2() As System.Drawing.Bitmap
            Get
                Return CType(gestionnaire.GetObject("Fond2"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
