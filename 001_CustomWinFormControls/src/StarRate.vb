''' <summary>
''' Contrôle de notation : StarCount étoiles, dorées jusqu'à Value et grises au-delà. Un clic sur
''' l'étoile i donne la note i, sauf en DisplayOnly.
''' </summary>
Public Class StarRate
    Inherits Control

    ''' <summary>
    ''' Étoile de la bibliothèque et sa copie grisée, utilisées quand StarGold ou StarGray vaut Nothing.
    ''' </summary>
    Private Shared ReadOnly _etoileOr As Image = My.Resources.star_xxl
    Private Shared ReadOnly _etoileGrise As Image = ToolStripRenderer.CreateDisabledImage(_etoileOr)

    ''' <summary>
    ''' Levé à chaque changement de Value ; la liaison de données (Binding) s'y abonne par son nom.
    ''' </summary>
    Public Event ValueChanged As EventHandler

    ''' <summary>
    ''' Une note vide (DBNull, par exemple sur une nouvelle ligne) s'affiche comme 0. Sans cela le
    ''' Binding ne sait pas convertir DBNull en Integer : .NET garde l'ancienne note et Mono lève
    ''' une exception.
    ''' </summary>
    Public Sub New()
        AddHandler DataBindings.CollectionChanged, Sub(sender, e) If e.Action = ComponentModel.CollectionChangeAction.Add Then AddHandler CType(e.Element, Binding).Format, AddressOf VideVautZéro
    End Sub

    Private Sub VideVautZéro(sender As Object, e As ConvertEventArgs)
        If IsDBNull(e.Value) Then e.Value = 0
    End Sub

    Private _value As Integer
    Public Property Value() As Integer
        Get
            Return _value
        End Get
        Set(ByVal value As Integer)
            If value <> _value Then
                _value = value
                Invalidate()
                RaiseEvent ValueChanged(Me, EventArgs.Empty)
            End If
        End Set
    End Property

    Public Property DisplayOnly As Boolean
    Public Property StarCount As Integer = 5
    Public Property StarGold As Image
    Public Property StarGray As Image
    Public Property StarHeight As Integer = 20
    Public Property StarWidth As Integer = 20

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        DataGridViewStarRateCell.DrawStars(e.Graphics, If(StarGold, _etoileOr), ClientRectangle, 0, 0, 0, 1, _value, StarWidth, StarHeight)
        DataGridViewStarRateCell.DrawStars(e.Graphics, If(StarGray, _etoileGrise), ClientRectangle, 0, 0, 0, _value + 1, StarCount, StarWidth, StarHeight)
    End Sub

    ''' <summary>
    ''' Le focus est pris avant de changer la note, pour que GotFocus précède ValueChanged.
    ''' </summary>
    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        If DisplayOnly Then Return
        Focus()
        Dim etoile As Integer = e.X \ StarWidth + 1
        If etoile <= StarCount Then Value = etoile
    End Sub

End Class
