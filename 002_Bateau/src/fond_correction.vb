''' <summary>
''' Builds a 51x51 surface by sampling calcul every 2 units from 0 to 100 on both axes, storing x, y
''' and noisy depth in land. It then hands this surface to Panel3D1 when the form loads. Each load
''' samples again, so the noise differs each time.
''' </summary>
Public Class fond_correction
    Dim land(,,) As Single  'tableau 3D contenant les coordonnées des carreaux 
    Private Sub InitializeLand()
        Dim sizex, sizey As Integer
        sizex = 50
        sizey = 50
        ReDim land(sizex, sizey, 2)
        Dim i, j As Integer
        For i = 0 To sizex
            For j = 0 To sizey
                land(i, j, 0) = 2 * i
                land(i, j, 1) = 2 * j
                land(i, j, 2) = calcul(2 * i, 2 * j)
            Next
        Next
    End Sub
    Private Sub fond_correction_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitializeLand()
        Panel3D1.setLand(land)
        Panel3D1.setName("X", "Y", "Profondeur")
        Panel3D1.BackColor = Color.Aquamarine

        Panel3D1.changeTexture(True)
        Panel3D1.Refresh()
    End Sub


End Class
