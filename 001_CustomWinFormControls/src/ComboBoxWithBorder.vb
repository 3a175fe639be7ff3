' Draws a custom colored border and a flat drop-down button over a flat-style ComboBox. The base
' control handles each WM_PAINT first. WndProc then takes the whole window's device context and
' paints the button, then the border, on top, using the color and pen width held in _currentcolor
' and _currentpenwidth. The focus and mouse handlers switch those two fields among the normal,
' focus and hover settings. They paint the border at once and then invalidate, so the next
' WM_PAINT repaints with the same values. Focus wins over hover: while _gotfocus is set, mouse
' enter and leave change nothing.
Imports System.ComponentModel

Public Class ComboBoxWithBorder
    Inherits ComboBox

    Dim _bordercolor As Color = Color.Black
    Dim _bordercolorwhenfocus As Color = Color.Red
    Dim _bordercolorwhenmouseenter As Color = Color.Blue

    Dim _penWidth As SByte = 1
    Dim _penWidthwhenfocus As SByte = 2
    Dim _penWidthwhenmouseenter As SByte = 1

    Dim _gotfocus As Boolean
    ''' <summary>
    ''' Field initializers run in declaration order, so this pair picks up the normal color and
    ''' width declared above. Every paint path draws with this current pair, not with the configured
    ''' settings directly.
    ''' </summary>
    Dim _currentcolor As Color = _bordercolor
    Dim _currentpenwidth As SByte = _penWidth

#Region "Declaration "

    Const WM_PAINT As Integer = 15

    Private Declare Function GetWindowDC Lib "user32.dll" (ByVal hwnd As Integer) As IntPtr
    Private Declare Function ReleaseDC Lib "user32.dll" (ByVal hwnd As Integer, ByVal hDC As Integer) As Integer

#End Region

    Sub New()
        ' Flat style gives a plain native frame for the custom border and button to be painted
        ' over.
        FlatStyle = Windows.Forms.FlatStyle.Flat
    End Sub

    <Description("Couleur de la bordure du contrôle"), Category("Apparence")> _
    Public Property BorderColor As Color
        Get
            Return _bordercolor
        End Get
        Set(ByVal value As Color)
            _bordercolor = value
            ' Also replaces the active color, so the new color shows at once even while the
            ' control is focused or hovered, until the next focus or mouse change.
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
            ' Only values below 5 are stored; larger ones are dropped, but the control still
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

        Dim hdc As IntPtr
        Dim g As Graphics

        Select Case (m.Msg)
            Case WM_PAINT
                hdc = System.IntPtr.Zero
                g = Nothing
                ' The base control paints first; anything drawn before this call would be covered
                ' by the native painting.
                MyBase.WndProc(m)

                ' The window DC spans the whole window, including the non-client edge, so the
                ' border can be drawn on the outermost pixels.
                hdc = GetWindowDC(m.HWnd.ToInt32)
                g = Graphics.FromHdc(hdc)

                OverrideDropDown(g)
                OverrideControlBorder(g, _currentcolor, _currentpenwidth)

                ReleaseDC(m.HWnd.ToInt32, hdc.ToInt32)
                g.Dispose()

            Case Else
                MyBase.WndProc(m)
        End Select

    End Sub

#Region "Painting Functions"

    ''' <summary>
    ''' Fixed button width in pixels, shared by all instances. It places the button at the right
    ''' edge and stops the white frame short of it.
    ''' </summary>
    Private Shared DropDownButtonWidth As Integer = 17

    Private Sub OverrideDropDown(ByVal g As Graphics)
        Dim dropdownbounds As New Rectangle(Width - DropDownButtonWidth, 0, DropDownButtonWidth, Height)
        ControlPaint.DrawComboButton(g, dropdownbounds, ButtonState.Flat)
    End Sub

    Private Sub OverrideControlBorder(ByVal g As Graphics, ByVal mycolor As Color, ByVal mypenwidth As SByte)
        ' A 2-pixel white frame just inside the edge, left of the button, paints over what the
        ' native control drew there before the colored border goes on top.
        Dim LeftWhiteArea As Rectangle = _
            New Rectangle(2, 2, Width - DropDownButtonWidth - 3, Height - 4)
        Using whitePen As New Pen(Color.White, 2)
            g.DrawRectangle(whitePen, LeftWhiteArea)
        End Using
        Dim mypenwidth1 As SByte
        Dim mypenwidth2 As SByte
        ' The offset places the centered pen stroke near the edge: width 1 gives rectangle
        ' (0,0,W-1,H-1), width 2 gives (1,1,W-2,H-2), width 3 gives (1,1,W-3,H-3) and width 4
        ' gives (2,2,W-4,H-4).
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
        Dim _Mypen As New Pen(mycolor, mypenwidth)
        g.DrawRectangle(_Mypen, Myborder)
        _Mypen.Dispose()
    End Sub

    ''' <summary>
    ''' Paints only the border, right away and outside a WM_PAINT cycle. The state handlers use it
    ''' so the change shows before the queued repaint arrives.
    ''' </summary>
    Private Sub DrawCurrentBorder()
        Dim hdc As IntPtr = GetWindowDC(Me.Handle.ToInt32)
        Using g As Graphics = Graphics.FromHdc(hdc)
            OverrideControlBorder(g, _currentcolor, _currentpenwidth)
        End Using
        ReleaseDC(Me.Handle.ToInt32, hdc.ToInt32)
    End Sub

#End Region

#Region "Fonctions de focus lors de survol de la souris"

    Private Sub ComboBoxWithBorder_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        _currentcolor = _bordercolorwhenfocus
        _currentpenwidth = _penWidthwhenfocus
        DrawCurrentBorder()
        Me.Invalidate()

        ' Set after painting; while true, MouseEnter and MouseLeave leave the focus look alone.
        _gotfocus = True
    End Sub

    Private Sub ComboBoxWithBorder_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        _currentcolor = _bordercolor
        _currentpenwidth = _penWidth
        DrawCurrentBorder()
        Me.Invalidate()

        _gotfocus = False
    End Sub

    Private Sub ComboBoxWithBorder_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        ' Hover styling applies only without focus, so moving the mouse over a focused control
        ' keeps its focus border.
        If _gotfocus = False Then
            _currentcolor = _bordercolorwhenmouseenter
            _currentpenwidth = _penWidthwhenmouseenter
            DrawCurrentBorder()
            Me.Invalidate()
        End If
    End Sub

    Private Sub ComboBoxWithBorder_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        If _gotfocus = False Then
            _currentcolor = _bordercolor
            _currentpenwidth = _penWidth
            DrawCurrentBorder()
            Me.Invalidate()
        End If
    End Sub

#End Region

End Class
