' Remplaçant des grilles SourceGrid et des alignements DevAge.Drawing : une grille qui dessine
' ses cellules, laisse saisir un nombre dans une cellule munie d'un éditeur TextBoxNumeric et
' signale alors EditEnded à ses contrôleurs CustomEvents. Seuls les membres appelés par la partie
' 002_Bateau ; les valeurs que le concepteur règle sont seulement conservées.
Imports System.Globalization

Namespace DevAge.Drawing
    Public Enum ContentAlignment
        MiddleLeft
        MiddleCenter
    End Enum
End Namespace

Namespace SourceGrid
    Public Enum GridSelectionMode
        Cell
        Row
    End Enum

    Public Enum CellOptimizeMode
        ForRows
    End Enum

    Public Structure Position
        Public ReadOnly Row As Integer
        Public ReadOnly Column As Integer
        Public Sub New(ByVal row As Integer, ByVal column As Integer)
            Me.Row = row
            Me.Column = column
        End Sub
    End Structure

    ' La cellule dont l'édition vient de finir.
    Public Class CellContext
        Public ReadOnly Grid As Grid
        Public ReadOnly Position As Position
        Public Sub New(ByVal grid As Grid, ByVal position As Position)
            Me.Grid = grid
            Me.Position = position
        End Sub
        Public ReadOnly Property Value As Object
            Get
                Return Grid(Position.Row, Position.Column).Value
            End Get
        End Property
    End Class

    Public Class Selection
        Private ReadOnly grille As Grid
        Friend Sub New(ByVal grille As Grid)
            Me.grille = grille
        End Sub
        ''' <summary>
        ''' The resetSelection argument is ignored in this stub, which keeps no selection beyond the
        ''' single focused cell, whereas SourceGrid clears the previously selected cells when it is
        ''' true.
        ''' </summary>
        Public Sub Focus(ByVal position As Position, ByVal resetSelection As Boolean)
            grille.Focalise(position)
        End Sub
    End Class

    Public Class Colonne
        Public Property Width As Integer = 80
    End Class

    Public Class Grid
        Inherits UserControl
        Private Const HauteurLigne As Integer = 20
        Private cellules(-1, -1) As Cells.Cell
        Private focalisee As New Position(-1, -1)
        Private editeur As TextBox
        Public ReadOnly Property Columns As New List(Of Colonne)
        Public ReadOnly Property Selection As Selection
        ''' <summary>
        ''' Only stored in this stub: every row scrolls and is drawn alike, while SourceGrid keeps
        ''' the first FixedRows rows fixed at the top as headers.
        ''' </summary>
        Public Property FixedRows As Integer
        Public Property OptimizeMode As CellOptimizeMode
        ''' <summary>
        ''' Only stored in this stub: a click always focuses a single cell whatever the mode,
        ''' whereas SourceGrid set to Row selects the whole row.
        ''' </summary>
        Public Property SelectionMode As GridSelectionMode
        Public Property ToolTipText As String

        Public Sub New()
            Selection = New Selection(Me)
            AutoScroll = True
            DoubleBuffered = True
            BackColor = Color.White
        End Sub

        Public ReadOnly Property RowsCount As Integer
            Get
                Return cellules.GetLength(0)
            End Get
        End Property

        Default Public Property Item(ByVal row As Integer, ByVal col As Integer) As Cells.Cell
            Get
                Return cellules(row, col)
            End Get
            Set(ByVal value As Cells.Cell)
                cellules(row, col) = value
                If value IsNot Nothing Then value.Grille = Me
                Invalidate()
            End Set
        End Property

        Public Sub [Redim](ByVal rows As Integer, ByVal cols As Integer)
            Dim anciennes = cellules
            cellules = New Cells.Cell(rows - 1, cols - 1) {}
            For r As Integer = 0 To Math.Min(rows, anciennes.GetLength(0)) - 1
                For c As Integer = 0 To Math.Min(cols, anciennes.GetLength(1)) - 1
                    cellules(r, c) = anciennes(r, c)
                Next
            Next
            Do While Columns.Count < cols
                Columns.Add(New Colonne)
            Loop
            Invalidate()
        End Sub

        Private Function Cadre(ByVal p As Position) As Rectangle
            Dim x As Integer = AutoScrollPosition.X
            For c As Integer = 0 To p.Column - 1
                x += Columns(c).Width
            Next
            Return New Rectangle(x, AutoScrollPosition.Y + p.Row * HauteurLigne, Columns(p.Column).Width, HauteurLigne)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            AutoScrollMinSize = New Size(Columns.Take(cellules.GetLength(1)).Sum(Function(c) c.Width), RowsCount * HauteurLigne)
            For r As Integer = 0 To RowsCount - 1
                For c As Integer = 0 To cellules.GetLength(1) - 1
                    Dim cadreCellule As Rectangle = Cadre(New Position(r, c))
                    Dim cellule As Cells.Cell = cellules(r, c)
                    If cellule IsNot Nothing Then
                        Using fond As New SolidBrush(cellule.View.BackColor)
                            e.Graphics.FillRectangle(fond, cadreCellule)
                        End Using
                        Dim format As New StringFormat With {.LineAlignment = StringAlignment.Center, .Alignment = If(cellule.View.TextAlignment = DevAge.Drawing.ContentAlignment.MiddleCenter, StringAlignment.Center, StringAlignment.Near)}
                        e.Graphics.DrawString(cellule.Texte, Font, Brushes.Black, cadreCellule, format)
                    End If
                    e.Graphics.DrawRectangle(If(focalisee.Row = r AndAlso focalisee.Column = c, Pens.Blue, Pens.Gray), cadreCellule)
                Next
            Next
        End Sub

        Friend Sub Focalise(ByVal p As Position)
            focalisee = p
            Invalidate()
        End Sub

        Private Function CelluleFocalisee() As Cells.Cell
            If focalisee.Row < 0 OrElse focalisee.Row >= RowsCount OrElse focalisee.Column >= cellules.GetLength(1) Then Return Nothing
            Return cellules(focalisee.Row, focalisee.Column)
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            For r As Integer = 0 To RowsCount - 1
                For c As Integer = 0 To cellules.GetLength(1) - 1
                    If Cadre(New Position(r, c)).Contains(e.Location) Then
                        Focalise(New Position(r, c))
                        Dim cellule As Cells.Cell = CelluleFocalisee()
                        If cellule IsNot Nothing AndAlso cellule.Editor IsNot Nothing Then CommenceEdition(cellule.Texte)
                        Return
                    End If
                Next
            Next
        End Sub

        ' Une touche tapée sur une cellule éditable ouvre sa saisie avec ce caractère.
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            Dim cellule As Cells.Cell = CelluleFocalisee()
            If editeur Is Nothing AndAlso cellule IsNot Nothing AndAlso cellule.Editor IsNot Nothing AndAlso Not Char.IsControl(e.KeyChar) Then
                CommenceEdition(e.KeyChar)
                editeur.SelectionStart = editeur.Text.Length
            End If
        End Sub

        Private Sub CommenceEdition(ByVal texte As String)
            editeur = New TextBox With {.Bounds = Cadre(focalisee), .Text = texte}
            AddHandler editeur.KeyDown, AddressOf Editeur_KeyDown
            AddHandler editeur.Leave, Sub() TermineEdition(True)
            Controls.Add(editeur)
            editeur.Focus()
        End Sub

        Private Sub Editeur_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            If e.KeyCode = Keys.Enter Then TermineEdition(True)
            If e.KeyCode = Keys.Escape Then TermineEdition(False)
        End Sub

        ' Un texte qui n'est pas un nombre laisse la cellule inchangée, sans signaler de fin d'édition.
        Private Sub TermineEdition(ByVal valider As Boolean)
            If editeur Is Nothing Then Return
            Dim boite As TextBox = editeur, p As Position = focalisee
            editeur = Nothing
            Controls.Remove(boite)
            Focus()
            Dim cellule As Cells.Cell = cellules(p.Row, p.Column)
            Dim valeur As Object = cellule.Editor.Convertit(boite.Text)
            If Not valider OrElse valeur Is Nothing Then Return
            cellule.Value = valeur
            Invalidate()
            For Each controleur In cellule.Controleurs
                controleur.SignaleFinEdition(New CellContext(Me, p))
            Next
        End Sub
    End Class
End Namespace

Namespace SourceGrid.Cells
    Public Class Cell
        Private valeur As Object
        Friend Grille As Grid
        Public Property View As New Views.Cell
        Public Property Editor As Editors.TextBoxNumeric
        Friend ReadOnly Controleurs As New List(Of Controllers.CustomEvents)

        Public Sub New(ByVal value As Object)
            Me.Value = value
        End Sub

        ' Une nouvelle valeur redessine la grille qui porte la cellule.
        Public Property Value As Object
            Get
                Return valeur
            End Get
            Set(ByVal v As Object)
                valeur = v
                If Grille IsNot Nothing Then Grille.Invalidate()
            End Set
        End Property

        Public Sub AddController(ByVal controleur As Controllers.CustomEvents)
            Controleurs.Add(controleur)
        End Sub

        Friend ReadOnly Property Texte As String
            Get
                Return If(Value Is Nothing, "", Value.ToString())
            End Get
        End Property
    End Class

    Public Class ColumnHeader
        Inherits Cell
        Public Sub New(ByVal value As Object)
            MyBase.New(value)
            View.BackColor = SystemColors.Control
        End Sub
    End Class
End Namespace

Namespace SourceGrid.Cells.Views
    Public Class Cell
        Public Property BackColor As Color = Color.White
        Public Property TextAlignment As DevAge.Drawing.ContentAlignment
    End Class
End Namespace

Namespace SourceGrid.Cells.Editors
    Public Class TextBoxNumeric
        Private ReadOnly typeValeur As Type

        Public Sub New(ByVal typeValeur As Type)
            Me.typeValeur = typeValeur
        End Sub

        ' Le nombre tapé, au format local ou avec un point décimal, dans le type de l'éditeur.
        Friend Function Convertit(ByVal texte As String) As Object
            Dim v As Double
            If Double.TryParse(texte, NumberStyles.Float, CultureInfo.CurrentCulture, v) OrElse Double.TryParse(texte, NumberStyles.Float, CultureInfo.InvariantCulture, v) Then
                Return Convert.ChangeType(v, typeValeur)
            End If
            Return Nothing
        End Function
    End Class
End Namespace

Namespace SourceGrid.Cells.Controllers
    Public Class CustomEvents
        Public Event EditEnded(ByVal sender As CellContext, ByVal e As EventArgs)

        Friend Sub SignaleFinEdition(ByVal contexte As CellContext)
            RaiseEvent EditEnded(contexte, EventArgs.Empty)
        End Sub
    End Class
End Namespace
