' Remplaçant du programme compagnon Ellipse II : une fenêtre qui dit ce qu'elle est.
Module Ellipse
    Sub Main()
        Dim fenetre As New Form With {.Text = "Ellipse II", .Width = 420, .Height = 120}
        fenetre.Controls.Add(New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter,
            .Text = "Remplaçant du programme compagnon Ellipse II, lancé par le menu Ixsato."})
        Application.Run(fenetre)
    End Sub
End Module
