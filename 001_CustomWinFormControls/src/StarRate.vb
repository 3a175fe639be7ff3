''' <summary>
''' A rating control: StarCount stars, gold up to Value and gray beyond. A click on star i sets
''' the rating to i, unless DisplayOnly.
''' </summary>
Public Class StarRate
    Inherits Control

    ''' <summary>
    ''' The library's star and its grayed copy, used when StarGold or StarGray is Nothing.
    ''' </summary>
    Private Shared ReadOnly _goldStar As Image = My.Resources.star_xxl
    Private Shared ReadOnly _grayStar As Image = ToolStripRenderer.CreateDisabledImage(_goldStar)

    ''' <summary>
    ''' Raised on each change of Value; data binding (Binding) subscribes to it by its name.
    ''' </summary>
    Public Event ValueChanged As EventHandler

    ''' <summary>
    ''' An empty rating (DBNull, e.g. on a new row) shows as 0. Otherwise the Binding cannot
    ''' convert DBNull to Integer: .NET keeps the old rating and Mono throws.
    ''' </summary>
    Public Sub New()
        AddHandler DataBindings.CollectionChanged, Sub(sender, e) If e.Action = ComponentModel.CollectionChangeAction.Add Then AddHandler CType(e.Element, Binding).Format, AddressOf EmptyIsZero
    End Sub

    Private Sub EmptyIsZero(sender As Object, e As ConvertEventArgs)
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
        DataGridViewStarRateCell.DrawStars(e.Graphics, If(StarGold, _goldStar), ClientRectangle, 0, 0, 0, 1, _value, StarWidth, StarHeight)
        DataGridViewStarRateCell.DrawStars(e.Graphics, If(StarGray, _grayStar), ClientRectangle, 0, 0, 0, _value + 1, StarCount, StarWidth, StarHeight)
    End Sub

    ''' <summary>
    ''' Focus is taken before the rating changes, so that GotFocus comes before ValueChanged.
    ''' </summary>
    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        If DisplayOnly Then Return
        Focus()
        Dim star As Integer = e.X \ StarWidth + 1
        If star <= StarCount Then Value = star
    End Sub

End Class
