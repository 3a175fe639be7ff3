' Draws a custom colored border over a DateTimePicker, plus a combo-style button when the calendar
' drop-down is in use. WndProc takes over WM_NCPAINT entirely: it has the control erase and paint
' itself, then draws the border. After each WM_PAINT it paints the button and border on top
' through the window device context. The focus and mouse handlers switch _currentcolor and
' _currentpenwidth among the normal, focus and hover settings, with focus taking precedence over
' hover through _gotfocus. Value changes, resizes and the first few cursor messages while the
' calendar is open all trigger repaints, so the overlay is redrawn after the native control
' changes its look.
Imports System.ComponentModel
Imports System.Runtime.InteropServices

Public Class FlatDateTimePickerWithBorder
    Inherits DateTimePicker

    Dim _bordercolor As Color = Color.Black
    Dim _bordercolorwhenfocus As Color = Color.Red
    Dim _bordercolorwhenmouseenter As Color = Color.Blue

    Dim _penWidth As SByte = 1
    Dim _penWidthwhenfocus As SByte = 2
    Dim _penWidthwhenmouseenter As SByte = 1

    Dim _gotfocus As Boolean
    ''' <summary>
    ''' Initializers run in declaration order, so this pair starts with the normal color and width.
    ''' All paint paths draw with this pair.
    ''' </summary>
    Dim _currentcolor As Color = _bordercolor
    Dim _currentpenwidth As SByte = _penWidth

#Region "Declaration "

    Const WM_ERASEBKGND As Integer = 20
    Const WM_PAINT As Integer = 15
    Const WM_NC_HITTEST As Integer = 132
    Const WM_NC_PAINT As Integer = 133
    Const WM_PRINTCLIENT As Integer = 792
    Const WM_SETCURSOR As Integer = 32

    Private Declare Function SendMessage Lib "user32.dll" _
    Alias "SendMessageA" (ByVal hwnd As Integer, _
    ByVal wMsg As Integer, _
    ByVal wParam As Integer, _
    ByVal lParam As Integer) As Integer

    Private Declare Function GetWindowDC Lib "user32.dll" (ByVal hwnd As Integer) As IntPtr
    Private Declare Function ReleaseDC Lib "user32.dll" (ByVal hwnd As Integer, ByVal hDC As Integer) As Integer

#End Region

    Sub New()
        MyBase.new()
        ' Double buffering, with all painting done in WM_PAINT, reduces flicker from the repeated
        ' repaints this control triggers.
        Me.SetStyle(ControlStyles.DoubleBuffer, True)
        Me.SetStyle(ControlStyles.AllPaintingInWmPaint, True)
    End Sub

    <Description("Couleur de la bordure du contrôle"), Category("Apparence")> _
Public Property BorderColor As Color
        Get
            Return _bordercolor
        End Get
        Set(ByVal value As Color)
            _bordercolor = value
            ' Also replaces the active color, so the new color shows at once even if the control
            ' is focused or hovered.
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
            ' Values of 5 or more are ignored; the repaint happens regardless.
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

    Protected Overloads Overrides Sub OnValueChanged(ByVal eventargs As EventArgs)
        MyBase.OnValueChanged(eventargs)
        ' A new value changes the text the base control draws, so the border and button overlay
        ' must be painted again over it.
        Invalidate()
    End Sub


    Protected Overrides Sub WndProc(ByRef m As Message)

        Dim hdc As IntPtr = IntPtr.Zero
        Dim g As Graphics = Nothing

        Select Case m.Msg
            Case WM_NC_PAINT
                ' The base handler is never called for this message, so the native frame is
                ' replaced by what this case draws.
                hdc = GetWindowDC(m.HWnd.ToInt32)
                g = Graphics.FromHdc(hdc)
                ' First an erase with the window DC, then a client print, then a forced WM_PAINT.
                ' That WM_PAINT comes back through this WndProc and draws the button and border
                ' once, before the border is drawn again just below.
                SendMessage(Me.Handle.ToInt32, WM_ERASEBKGND, hdc.ToInt32, 0)
                SendPrintClientMsg()
                SendMessage(Me.Handle.ToInt32, WM_PAINT, IntPtr.Zero.ToInt32(), 0)
                OverrideControlBorder(g, _currentcolor, _currentpenwidth)
                ' A result of 1 reports the non-client paint as handled.
                m.Result = New IntPtr(1)
                ReleaseDC(m.HWnd.ToInt32, hdc.ToInt32)
                g.Dispose()
            Case WM_PAINT
                ' Base painting runs first so the button and border land on top of it.
                MyBase.WndProc(m)

                hdc = GetWindowDC(m.HWnd.ToInt32)
                g = Graphics.FromHdc(hdc)

                OverrideDropDown(g)
                OverrideControlBorder(g, _currentcolor, _currentpenwidth)

                ReleaseDC(m.HWnd.ToInt32, hdc.ToInt32)
                g.Dispose()

            Case WM_SETCURSOR
                MyBase.WndProc(m)
                ' While the calendar is open, only the first three WM_SETCURSOR messages after
                ' each OnDropDown cause a repaint. Later ones are passed through untouched until
                ' the next drop-down resets the counter.
                If DroppedDown And InvalidateSince < 3 Then
                    Me.Invalidate()          'workaround for the shadow appearing bug
                    InvalidateSince += 1
                End If

            Case Else
                MyBase.WndProc(m)
        End Select
    End Sub

#Region "Painting Functions"
    ''' <summary>
    ''' Takes a client-area HDC from a Graphics object and sends it with WM_PRINTCLIENT so the
    ''' control draws its client area into it. The HDC is released before the Graphics is disposed.
    ''' </summary>
    Private Sub SendPrintClientMsg()
        Dim g As Graphics = CreateGraphics()
        Dim ptr As IntPtr = g.GetHdc()
        SendMessage(Handle.ToInt32, WM_PRINTCLIENT, ptr.ToInt32(), 0)
        g.ReleaseHdc(ptr)
        g.Dispose()
    End Sub

    ''' <summary>
    ''' Paints only the border, immediately, through the window DC; the state handlers call this
    ''' before invalidating so the change shows without waiting for WM_PAINT.
    ''' </summary>
    Private Sub DrawCurrentBorder()
        Dim hdc As IntPtr = GetWindowDC(Me.Handle.ToInt32)
        Using g As Graphics = Graphics.FromHdc(hdc)
            OverrideControlBorder(g, _currentcolor, _currentpenwidth)
        End Using
        ReleaseDC(Me.Handle.ToInt32, hdc.ToInt32)
    End Sub

    ''' <summary>
    ''' Fixed button width in pixels, shared by all instances. It positions the button and shortens
    ''' the white frame.
    ''' </summary>
    Private Shared DropDownButtonWidth As Integer = 17

    Private Sub OverrideDropDown(ByVal g As Graphics)
        ' In up-down mode the control shows spin arrows instead of a calendar button, so no button
        ' is drawn.
        If ShowUpDown = False Then
            Dim dropdownbounds As New Rectangle(Width - DropDownButtonWidth, 0, DropDownButtonWidth, Height)
            ControlPaint.DrawComboButton(g, dropdownbounds, ButtonState.Normal)
        End If
    End Sub

    Private Sub OverrideControlBorder(ByVal g As Graphics, ByVal mycolor As Color, ByVal mypenwidth As SByte)
        ' A 1-pixel white frame at inset 1, stopping before the button area, covers the native
        ' inner edge before the colored border is drawn.
        Dim LeftWhiteArea As Rectangle = _
            New Rectangle(1, 1, Width - DropDownButtonWidth - 2, Height - 3)
        Using whitePen As New Pen(Color.White, 1)
            g.DrawRectangle(whitePen, LeftWhiteArea)
        End Using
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
        Dim _Mypen As New Pen(mycolor, mypenwidth)
        g.DrawRectangle(_Mypen, Myborder)
        _Mypen.Dispose()
    End Sub

    ''' <summary>
    ''' Set by OnDropDown and cleared by OnCloseUp; read by the WM_SETCURSOR case.
    ''' </summary>
    Dim DroppedDown As Boolean = False
    ''' <summary>
    ''' Counts repaints since the last drop-down opened; the WM_SETCURSOR case stops at 3.
    ''' </summary>
    Dim InvalidateSince As Integer = 0

    Protected Overloads Overrides Sub OnDropDown(ByVal eventargs As EventArgs)
        ' Reset before the base raises DropDown, so each opening gets its own three repaints.
        InvalidateSince = 0
        DroppedDown = True
        MyBase.OnDropDown(eventargs)
    End Sub

    Protected Overloads Overrides Sub OnCloseUp(ByVal eventargs As EventArgs)
        DroppedDown = False
        MyBase.OnCloseUp(eventargs)
    End Sub

    Protected Overloads Overrides Sub OnResize(ByVal e As EventArgs)
        MyBase.OnResize(e)
        ' Border and button geometry come from Width and Height, so a size change needs a full
        ' repaint.
        Invalidate()
    End Sub

#End Region

#Region "Fonctions de focus lors de survol de la souris"

    ''' <summary>
    '''   Retrieves information about the specified combo box.
    ''' </summary>
    Private Class ComboInfoHelper

        ''' <summary>
        ''' Sequential layout keeps the native field order that GetComboBoxInfo fills; reordering
        ''' the fields would break the marshalling.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential)>
        Private Structure ComboBoxInfo
            Public cbSize As Integer
            Public rcItem As Rect
            Public rcButton As Rect
            Public stateButton As IntPtr
            Public hwndCombo As IntPtr
            Public hwndEdit As IntPtr
            Public hwndList As IntPtr
        End Structure
        <StructLayout(LayoutKind.Sequential)>
        Private Structure Rect
            Public Left As Integer
            Public Top As Integer
            Public Right As Integer
            Public Bottom As Integer
        End Structure

        Private Declare Function GetComboBoxInfo Lib "user32.dll" (ByVal hwndCombo As Integer, ByRef info As ComboBoxInfo) As Boolean

        Public Shared Function GetComboDropDownWidth() As Integer
            ' Reading Handle forces the temporary combo's native window to exist, which
            ' GetComboBoxInfo needs. The combo is disposed once measured.
            Dim combo As New ComboBox()
            Dim width As Integer = GetComboDropDownWidth(combo.Handle)
            combo.Dispose()
            Return width
        End Function

        Public Shared Function GetComboDropDownWidth(handle As IntPtr) As Integer

            Dim info As New ComboBoxInfo()
            ' The native call reads cbSize to know the structure size, so it is set to the
            ' marshalled size before the call.
            info.cbSize = Marshal.SizeOf(info)

            ' Get info for the combo box at the specified handle
            GetComboBoxInfo(handle.ToInt32(), info)

            ' Calculate width of dropdown button on combo box
            Dim width As Integer = info.rcButton.Right - info.rcButton.Left
            ' The result of GetComboBoxInfo is not checked; if the call fails, rcButton stays
            ' zeroed and 0 is returned.
            Return width
        End Function

    End Class

    Private Sub FlatDateTimePickerWithBorder_GotFocus(sender As Object, e As EventArgs) Handles Me.GotFocus
        _currentcolor = _bordercolorwhenfocus
        _currentpenwidth = _penWidthwhenfocus
        DrawCurrentBorder()
        Me.Invalidate()

        ' Set after painting; until LostFocus, hover changes are skipped.
        _gotfocus = True
    End Sub

    Private Sub FlatDateTimePickerWithBorder_LostFocus(sender As Object, e As EventArgs) Handles Me.LostFocus
        _currentcolor = _bordercolor
        _currentpenwidth = _penWidth
        DrawCurrentBorder()
        Me.Invalidate()

        _gotfocus = False
    End Sub

    Private Sub FlatDateTimePickerWithBorder_MouseEnter(sender As Object, e As EventArgs) Handles Me.MouseEnter
        ' Hover styling applies only without focus, so a focused control keeps its focus border.
        If _gotfocus = False Then
            _currentcolor = _bordercolorwhenmouseenter
            _currentpenwidth = _penWidthwhenmouseenter
            DrawCurrentBorder()
            Me.Invalidate()
        End If
    End Sub

    Private Sub FlatDateTimePickerWithBorder_MouseLeave(sender As Object, e As EventArgs) Handles Me.MouseLeave
        If _gotfocus = False Then
            ' Restores the normal look on leave, again only when the control is not focused.
            _currentcolor = _bordercolor
            _currentpenwidth = _penWidth
            DrawCurrentBorder()
            Me.Invalidate()
        End If
    End Sub

#End Region

End Class
