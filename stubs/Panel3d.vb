' Remplaçant du panneau de rendu 3D Panel3d : il dessine une simple projection en fil de fer de la
' surface qu'on lui donne (land(i, j, 0..2) = X, Y, profondeur), les noms des axes et, texture
' active, des couleurs selon la profondeur.
Public Class Panel3d
    Inherits Panel
    Private land(,,) As Single
    Private noms() As String = {"", "", ""}
    Private texture As Boolean

    Public Sub New()
        DoubleBuffered = True
        BackColor = Color.White
    End Sub

    Public Sub setLand(ByVal land(,,) As Single)
        Me.land = land
        Invalidate()
    End Sub

    Public Sub setName(ByVal x As String, ByVal y As String, ByVal z As String)
        noms = {x, y, z}
        Invalidate()
    End Sub

    Public Sub changeTexture(ByVal active As Boolean)
        texture = active
        Invalidate()
    End Sub

    ' Projection cavalière : X vers la droite, Y en biais vers le haut, la profondeur vers le bas.
    Private Function Projette(ByVal i As Integer, ByVal j As Integer, ByVal mini() As Single, ByVal etendue() As Single) As PointF
        Dim u As Single = (land(i, j, 0) - mini(0)) / etendue(0)
        Dim v As Single = (land(i, j, 1) - mini(1)) / etendue(1)
        Dim w As Single = (land(i, j, 2) - mini(2)) / etendue(2)
        Return New PointF(Width * (0.1F + 0.55F * u + 0.3F * v), Height * (0.45F - 0.3F * v + 0.45F * w))
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        e.Graphics.DrawString(noms(0) & " → , " & noms(1) & " ↗ , " & noms(2) & " ↓", Font, Brushes.Black, 4, 4)
        If land Is Nothing Then Return
        Dim mini(2), etendue(2) As Single
        For k As Integer = 0 To 2
            Dim valeurs = (From i In Enumerable.Range(0, land.GetLength(0)) From j In Enumerable.Range(0, land.GetLength(1)) Select land(i, j, k)).ToList()
            mini(k) = valeurs.Min()
            etendue(k) = Math.Max(valeurs.Max() - mini(k), 0.001F)
        Next
        For i As Integer = 0 To land.GetLength(0) - 1
            For j As Integer = 0 To land.GetLength(1) - 1
                Dim p As PointF = Projette(i, j, mini, etendue)
                Dim teinte As Integer = CInt(200 * (land(i, j, 2) - mini(2)) / etendue(2))
                Using trait As New Pen(If(texture, Color.FromArgb(0, 200 - teinte, 55 + teinte), Color.DimGray))
                    If i > 0 Then e.Graphics.DrawLine(trait, Projette(i - 1, j, mini, etendue), p)
                    If j > 0 Then e.Graphics.DrawLine(trait, Projette(i, j - 1, mini, etendue), p)
                End Using
            Next
        Next
    End Sub
End Class
