' Remplaçant du bouton rotatif GabSoftware.Controls.GabKnob : dessine un bouton, tourne à la
' souris entre KnobValeurMin et KnobValeurMax et signale KnobValueChanged. Les autres
' propriétés que le concepteur règle sont seulement conservées.
Imports System.Drawing.Drawing2D

Namespace GabSoftware.Controls.Sources
    Public Class GabKnobSource
        Public Enum eKnobBorderType
            Transparent_pas_de_bord
        End Enum
        Public Enum eKnobDisplayValeurType
            brute
        End Enum
        Public Enum eKnobMoveSens
            Sens_anti_horaire
        End Enum
        Public Enum eKnobMoveType
            Adaptative
        End Enum
        Public Enum eKnobPositionType
            Line
        End Enum
        Public Enum eKnobType
            Roue
        End Enum
    End Class
End Namespace

Namespace GabSoftware.Controls
    Public Class GabKnob
        Inherits UserControl

        Public Event KnobValueChanged(ByVal KnobValue As Integer)

        Private valeur As Integer
        Public Property KnobValeurMin As Integer
        Public Property KnobValeurMax As Integer = 100
        Public Property KnobAngle As Integer
        Public Property KnobAngleMax As Integer
        Public Property KnobAngleMin As Integer
        Public Property KnobBorderColor As Color
        Public Property KnobBorderSize As Integer
        Public Property KnobBorderType As Sources.GabKnobSource.eKnobBorderType
        Public Property KnobColor1 As Color = Color.DarkBlue
        Public Property KnobColor2 As Color = Color.CornflowerBlue
        Public Property KnobDiameter As Integer
        Public Property KnobDisplayFont As Font
        Public Property KnobDisplayPosition As Point
        Public Property KnobDisplayTextColor As Color
        Public Property KnobDisplayTextSuffixe As String
        Public Property KnobDisplayValeur As Boolean
        Public Property KnobDisplayValeurType As Sources.GabKnobSource.eKnobDisplayValeurType
        Public Property KnobMoveSens As Sources.GabKnobSource.eKnobMoveSens
        Public Property KnobMoveType As Sources.GabKnobSource.eKnobMoveType
        Public Property KnobPositionColor As Color = Color.Red
        Public Property KnobPositionDistance As Integer
        Public Property KnobPositionHeight As Integer
        Public Property KnobPositionType As Sources.GabKnobSource.eKnobPositionType
        Public Property KnobPositionWidth As Integer = 3
        Public Property KnobSize As Size
        Public Property KnobType As Sources.GabKnobSource.eKnobType
        Public Property Test As Integer

        Public Sub New()
            DoubleBuffered = True
        End Sub

        Public Property KnobValeur As Integer
            Get
                Return valeur
            End Get
            Set(ByVal value As Integer)
                If value = valeur Then Return
                valeur = value
                Invalidate()
                RaiseEvent KnobValueChanged(valeur)
            End Set
        End Property

        ' Angle du repère, en degrés depuis le haut : -135 au minimum, +135 au maximum.
        Private Function AngleRepere() As Double
            If KnobValeurMax = KnobValeurMin Then Return 0
            Return -135 + 270 * (valeur - KnobValeurMin) / (KnobValeurMax - KnobValeurMin)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim cadre As New Rectangle(2, 2, Width - 5, Height - 5)
            If cadre.Width <= 0 OrElse cadre.Height <= 0 Then Return
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            Using fond As New LinearGradientBrush(cadre, KnobColor1, KnobColor2, 45.0F)
                e.Graphics.FillEllipse(fond, cadre)
            End Using
            Dim a As Double = AngleRepere() * Math.PI / 180
            Dim cx As Single = cadre.X + cadre.Width / 2.0F, cy As Single = cadre.Y + cadre.Height / 2.0F
            Dim r As Single = Math.Min(cadre.Width, cadre.Height) / 2.0F
            Using trait As New Pen(KnobPositionColor, KnobPositionWidth)
                e.Graphics.DrawLine(trait, cx + CSng(0.3 * r * Math.Sin(a)), cy - CSng(0.3 * r * Math.Cos(a)), cx + CSng(r * Math.Sin(a)), cy - CSng(r * Math.Cos(a)))
            End Using
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Tourne(e.Location)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If e.Button = MouseButtons.Left Then Tourne(e.Location)
        End Sub

        ' La valeur suit l'angle de la souris autour du centre, bornée par Min et Max.
        Private Sub Tourne(ByVal p As Point)
            Dim angle As Double = Math.Atan2(p.X - Width / 2.0, Height / 2.0 - p.Y) * 180 / Math.PI
            angle = Math.Max(-135, Math.Min(135, angle))
            KnobValeur = KnobValeurMin + CInt(Math.Round((angle + 135) / 270 * (KnobValeurMax - KnobValeurMin)))
        End Sub
    End Class
End Namespace
