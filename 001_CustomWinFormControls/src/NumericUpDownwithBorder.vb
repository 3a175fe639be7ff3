' Paints a custom colored border over a NumericUpDown that has a single-line native frame. After
' the base control handles each WM_PAINT, WndProc calls an OnPaint overload. That overload draws a
' rectangle with the active color and width straight onto the window device context. The focus and
' mouse handlers switch _currentcolor and _currentpenwidth among the normal, focus and hover
' settings. They draw at once through the same overload and then invalidate. Focus takes
' precedence over hover through _gotfocus.
Imports System.ComponentModel

Public Class NumericUpDownwithBorder
    Inherits NumericUpDown

    Dim _bordercolor As Color = Color.Black
    Dim _bordercolorwhenfocus As Color = Color.Red
    Dim _bordercolorwhenmouseenter As Color = Color.Blue

    Dim _penWidth As SByte = 1
    Dim _penWidthwhenfocus As SByte = 2
    Dim _penWidthwhenmouseenter As SByte = 1

    Dim _gotfocus As Boolean
    Dim _currentcolor As Color = _bordercolor
    ''' <summary>
    ''' Initializers run in declaration order, so the current pair starts as the normal color and
    ''' width. Every paint uses this pair.
    ''' </summary>
    Dim _currentpenwidth As SByte = _penWidth


#Region "Declaration "

    Const WM_PAINT As Integer = 15

    Private Declare Function GetWindowDC Lib "user32.dll" (ByVal hwnd As Integer) As IntPtr

    Private Declare Function ReleaseDC Lib "user32.dll" (ByVal hwnd As IntPtr, ByVal hdc As IntPtr) As Integer

#End Region

    Sub New()
        ' FixedSingle gives a thin native frame that the custom pen is drawn over.
        BorderStyle = Windows.Forms.BorderStyle.FixedSingle
    End Sub

    <Description("Couleur de la bordure du contrôle"), Category("Apparence")> _
Public Property BorderColor As Color
        Get
            Return _bordercolor
        End Get
        Set(ByVal value As Color)
            _bordercolor = value
            ' Also replaces the active color, so the change shows at once even while focused or
            ' hovered.
            _currentcolor = value

            Invalidate()
        End Set
    End Property

    <Description("Epaisseur du trait de bordure (valeur de 1 à 4)"), Category("Apparence")> _
Public Property BorderWidth As SByte
        Get
            Return _penWidth
        End Get
        Set(value As SByte)
            ' Only values below 5 are stored; larger ones are ignored, but the control still
            ' repaints.
            If value < 5 Then
                _penWidth = value
                _currentpenwidth = value
            End If

            Invalidate()
        End Set
    End Property

    <Description("Epaisseur du trait de bordure lorsque le contrôle a le focus (valeur de 1 à 4)"), Category("Apparence")> _
Public Property BorderWidthOnFocus As SByte
        Get
            Return _penWidthwhenfocus
        End Get
        Set(value As SByte)
            If value < 5 Then
                _penWidthwhenfocus = value
            End If

            Invalidate()
        End Set
    End Property

    <Description("Couleur de la bordure du contrôle lorsque celui-ci a le focus"), Category("Apparence")> _
Public Property BorderColorOnFocus As Color
        Get
            Return _bordercolorwhenfocus
        End Get
        Set(ByVal value As Color)
            _bordercolorwhenfocus = value
            Invalidate()
        End Set
    End Property

    <Description("Epaisseur du trait de bordure lorsque la souris survole le contrôle (valeur de 1 à 4)"), Category("Apparence")> _
Public Property BorderWidthOnMouseEnter As SByte
        Get
            Return _penWidthwhenmouseenter
        End Get
        Set(value As SByte)
            If value < 5 Then
                _penWidthwhenmouseenter = value
            End If
            Invalidate()
        End Set
    End Property

    <Description("Couleur de la bordure du contrôle lors du survol du pointeur de la souris"), Category("Apparence")> _
Public Property BorderColorOnMouseEnter As Color
        Get
            Return _bordercolorwhenmouseenter
        End Get
        Set(ByVal value As Color)
            _bordercolorwhenmouseenter = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub WndProc(ByRef m As Message)

            Select Case m.Msg
            Case WM_PAINT
                ' Base painting runs first; the border drawn afterwards ends up on top of it.
                MyBase.WndProc(m)
                OnPaint(_currentcolor, _currentpenwidth)
            Case Else
                MyBase.WndProc(m)
        End Select

    End Sub

    ''' <summary>
    ''' Takes a color and width rather than paint event arguments. Within this class it runs after
    ''' each WM_PAINT and from the four state handlers. Each call fetches and releases its own
    ''' window DC.
    ''' </summary>
    Protected Sub OnPaint(ByVal mycolor As Color, ByVal mypenwidth As SByte)
        Dim mypenwidth1 As SByte
        Dim mypenwidth2 As SByte
        ' Offsets by width: 1 gives (0,0,W-1,H-1), 2 gives (1,1,W-2,H-2), 3 gives (1,1,W-3,H-3)
        ' and 4 gives (2,2,W-4,H-4).
        Select Case mypenwidth
            Case Is < 3
                mypenwidth1 = 1
                mypenwidth2 = mypenwidth
            Case Else
                mypenwidth1 = 2
                mypenwidth2 = mypenwidth
        End Select
        Dim Myborder As Rectangle = _
            New Rectangle(mypenwidth - mypenwidth1, mypenwidth - mypenwidth1, Width - mypenwidth2, Height - mypenwidth2)
        ' The window DC includes the non-client frame, so a rectangle at (0,0) lands on the outer
        ' edge over the native border.
        Dim hdc As IntPtr = GetWindowDC(Me.Handle)
        Dim g As Graphics = Graphics.FromHdc(hdc)
        Dim _Mypen As New Pen(mycolor, mypenwidth)
        g.DrawRectangle(_Mypen, Myborder)

        _Mypen.Dispose()
        g.Dispose()
        ReleaseDC(Me.Handle, hdc)
    End Sub


#Region "Fonctions de focus lors de survol de la souris"

    Private Sub NumericUpDownwithBorder_GotFocus(sender As Object, e As EventArgs) Handles MyBase.GotFocus
        _currentcolor = _bordercolorwhenfocus
        _currentpenwidth = _penWidthwhenfocus
        OnPaint(_currentcolor, _currentpenwidth)
        Me.Invalidate()
        ' Set after painting; while true, hover changes are skipped.
        _gotfocus = True
    End Sub

    Private Sub NumericUpDownwithBorder_LostFocus(sender As Object, e As EventArgs) Handles MyBase.LostFocus
        _currentcolor = _bordercolor
        _currentpenwidth = _penWidth
        OnPaint(_currentcolor, _currentpenwidth)
        Me.Invalidate()
        _gotfocus = False
    End Sub

    Private Sub NumericUpDownwithBorder_MouseEnter(sender As Object, e As EventArgs) Handles MyBase.MouseEnter
        ' Hover styling applies only without focus, so a focused control keeps its focus border.
        If _gotfocus = False Then
            _currentcolor = _bordercolorwhenmouseenter
            _currentpenwidth = _penWidthwhenmouseenter
            OnPaint(_currentcolor, _currentpenwidth)
            Me.Invalidate()
        End If
    End Sub

    Private Sub NumericUpDownwithBorder_MouseLeave(sender As Object, e As EventArgs) Handles MyBase.MouseLeave
        ' On leave the normal look returns only when not focused; otherwise the focus border
        ' stays.
        If _gotfocus = False Then
            _currentcolor = _bordercolor
            _currentpenwidth = _penWidth
            OnPaint(_currentcolor, _currentpenwidth)
            Me.Invalidate()
        End If
    End Sub

#End Region

End Class
