' Paints a grid cell's integer value as a row of star images instead of text. The cell keeps star
' size, alignment and image as its own state and copies them in Clone, so cells the grid makes by
' cloning a template keep them. Paint works out where the star row starts inside the cell and lets
' the base text-box painting draw the background, plus a "..." marker when the stars are wider
' than the cell. The shared DrawStars routine then draws the stars on top.
Imports System.Windows.Forms

''' <summary>
''' Implements a DataGridViewCell that consists of an image which is considered as a star rate.
''' </summary>
''' <remarks>The star width and height should be moddified according to the image to paint</remarks>
Public Class DataGridViewStarRateCell
    Inherits DataGridViewTextBoxCell

    ''' <summary>
    ''' Lower bound for StarWidth and StarHeight. Their setters raise any smaller value to it, so
    ''' setting 3 stores 5, and a zero or negative star size never reaches DrawStars, where the star
    ''' width and height are divisors.
    ''' </summary>
    Private Const KminValue As Integer = 5

    ''' <summary>
    ''' Width of the star
    ''' </summary>
    Private _starwidth As Integer = 20
    Public Property StarWidth() As Integer
        Get
            Return _starwidth
        End Get
        Set(ByVal value As Integer)
            If value < KminValue Then
                _starwidth = KminValue
            Else
                _starwidth = value
            End If
        End Set
    End Property

    ''' <summary>
    ''' Height of the star
    ''' </summary>
    Private _starheight As Integer = 20
    Public Property StarHeight() As Integer
        Get
            Return _starheight
        End Get
        Set(ByVal value As Integer)
            If value < KminValue Then
                _starheight = KminValue
            Else
                _starheight = value
            End If

        End Set
    End Property

    ''' <summary>
    ''' Aligment of the stars in the cell
    ''' </summary>
    Private _staralignment As DataGridViewContentAlignment = DataGridViewContentAlignment.TopLeft
    ''' <summary>
    ''' NotSet is accepted and Paint places the stars for it exactly as for TopLeft.
    ''' </summary>
    Public Property StarAlignment() As DataGridViewContentAlignment
        Get
            Return _staralignment
        End Get
        Set(ByVal value As DataGridViewContentAlignment)
            _staralignment = value
        End Set
    End Property

    ''' <summary>
    ''' Image of the star
    ''' </summary>
    Private _image As Image = My.Resources.star_xxl
    ''' <summary>
    ''' Defaults to the star_xxl project resource; DrawStars scales whatever image is set here to
    ''' the star width and height in pixels.
    ''' </summary>
    Public Property StarImage() As Image
        Get
            Return _image
        End Get
        Set(ByVal value As Image)
            _image = value
        End Set
    End Property


    ''' <summary>
    ''' The base Clone knows nothing of the star fields, so each is copied here. StarImage is a
    ''' reference, so the clone shares the same Image object. The clamped values are already at
    ''' least 5, so the setters keep them unchanged.
    ''' </summary>
    Public Overrides Function Clone() As Object
        Dim dataGridViewCell As DataGridViewStarRateCell = CType(MyBase.Clone(), DataGridViewStarRateCell)
        dataGridViewCell.StarWidth = StarWidth
        dataGridViewCell.StarHeight = StarHeight
        dataGridViewCell.StarAlignment = StarAlignment
        dataGridViewCell.StarImage = StarImage
        Return dataGridViewCell
    End Function

    Protected Overrides Sub Paint(graphics As System.Drawing.Graphics, clipBounds As System.Drawing.Rectangle, cellBounds As System.Drawing.Rectangle, rowIndex As Integer, elementState As System.Windows.Forms.DataGridViewElementStates, value As Object, formattedValue As Object, errorText As String, cellStyle As System.Windows.Forms.DataGridViewCellStyle, advancedBorderStyle As System.Windows.Forms.DataGridViewAdvancedBorderStyle, paintParts As System.Windows.Forms.DataGridViewPaintParts)
        Dim x0 As Integer
        Dim y0 As Integer

        ' An empty value (Nothing, or DBNull from a bound null field) gives 0 and negative values
        ' give no stars. Fractions round to even, so 2.5 gives 2 and 3.5 gives 4.
        Dim stars As Integer = If(IsDBNull(value), 0, CInt(value))
        ' Measured only so that the width of the "..." marker, in the cell font, can be reserved
        ' on the right when the stars overflow.
        Dim ellipssize As SizeF = graphics.MeasureString("...", cellStyle.Font)

        Dim alignment As DataGridViewContentAlignment
        ' x0 and y0 are the star row's offsets from the cell's top-left corner. Center cases use
        ' half the spare space and right or bottom cases all of it, while Math.Max keeps them at 0
        ' when the row or a star does not fit. For a cell 100 wide with 3 stars of 20 the spare
        ' width is 40, so x0 is 20 when centered and 40 when right-aligned. The chosen alignment
        ' is always the Right variant of the same vertical band, used to place the "...".
        Select Case _staralignment
            Case DataGridViewContentAlignment.BottomCenter
                ' "/" is floating-point division, and the Double result is rounded to Integer on
                ' assignment, so a spare width of 41 gives 20.5, which rounds to 20.
                x0 = Math.Max(0.0, (cellBounds.Width - stars * _starwidth) / 2)
                y0 = Math.Max(0, (cellBounds.Height - _starheight))
                alignment = DataGridViewContentAlignment.BottomRight
            Case DataGridViewContentAlignment.BottomLeft
                x0 = 0
                y0 = Math.Max(0, (cellBounds.Height - _starheight))
                alignment = DataGridViewContentAlignment.BottomRight
            Case DataGridViewContentAlignment.BottomRight
                x0 = Math.Max(0, (cellBounds.Width - stars * _starwidth))
                y0 = Math.Max(0, (cellBounds.Height - _starheight))
                alignment = DataGridViewContentAlignment.BottomRight
            Case DataGridViewContentAlignment.MiddleCenter
                x0 = Math.Max(0.0, (cellBounds.Width - stars * _starwidth) / 2)
                y0 = Math.Max(0.0, (cellBounds.Height - _starheight) / 2)
                alignment = DataGridViewContentAlignment.MiddleRight
            Case DataGridViewContentAlignment.MiddleLeft
                x0 = 0
                y0 = Math.Max(0.0, (cellBounds.Height - _starheight) / 2)
                alignment = DataGridViewContentAlignment.MiddleRight
            Case DataGridViewContentAlignment.MiddleRight
                x0 = Math.Max(0, (cellBounds.Width - stars * _starwidth))
                y0 = Math.Max(0.0, (cellBounds.Height - _starheight) / 2)
                alignment = DataGridViewContentAlignment.MiddleRight
            Case DataGridViewContentAlignment.TopCenter
                x0 = Math.Max(0.0, (cellBounds.Width - stars * _starwidth) / 2)
                y0 = 0
                alignment = DataGridViewContentAlignment.TopRight
            Case DataGridViewContentAlignment.TopLeft, DataGridViewContentAlignment.NotSet
                x0 = 0
                y0 = 0
                alignment = DataGridViewContentAlignment.TopRight
            Case DataGridViewContentAlignment.TopRight
                x0 = Math.Max(0, (cellBounds.Width - stars * _starwidth))
                y0 = 0
                alignment = DataGridViewContentAlignment.TopRight
        End Select
        Dim offset As Single
        ' Overflow case: 6 stars of 20 in a 100-pixel cell need 120. Every alignment has then
        ' clamped x0 to 0, so DrawStars can measure the room left from the cell's left edge. The
        ' alignment is written into the cellStyle given to the base paint, which draws "..." at
        ' the right, and offset reserves its width plus 3 pixels so the stars stop before it.
        If (_starwidth * stars) > cellBounds.Width Then
            cellStyle.Alignment = alignment
            offset = ellipssize.Width + 3.0F
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, "...", "...", errorText, cellStyle, advancedBorderStyle, paintParts)
        Else
            offset = 0
            ' Passing Nothing as both value and formatted value makes the base paint draw
            ' background and borders, as paintParts asks, without any text.
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, Nothing, Nothing, errorText, cellStyle, advancedBorderStyle, paintParts)
        End If

        ' Drawn after the base paint so the stars lie over its background; with 0 or fewer stars
        ' the loop in DrawStars runs no times.
        DrawStars(graphics, _image, cellBounds, x0, y0, offset, 1, stars, _starwidth, _starheight)
    End Sub

    ''' <summary>
    ''' Draws the stars first to last of a row that starts at x0, y0 inside cellBounds, cut before
    ''' offset pixels on the right. Shared with StarRate, which draws its gold and gray stars with it.
    ''' </summary>
    Friend Shared Sub DrawStars(graphics As Graphics, image As Image, cellBounds As Rectangle, x0 As Integer, y0 As Integer, offset As Single, first As Integer, last As Integer, starwidth As Integer, starheight As Integer)
        ' The mode is set on the caller's Graphics and stays in effect after this returns.
        graphics.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic 'Important for the resizing

        Dim imageH As Integer = image.Height
        Dim imageW As Integer = image.Width

        For i = first To last
            ' Star i starts i - 1 star widths right of x0, so with width 20 stars 1 and 2 start at
            ' x0 and x0 + 20. A first above 1 draws later stars at the same positions they would
            ' have in the full row.
            Dim destX As Integer = cellBounds.X + x0 + ((i - 1) * starwidth)
            Dim destY As Integer = cellBounds.Y + y0
            ' Width is the full star or what is left of the cell before the reserved offset,
            ' whichever is smaller, less 1 pixel of gap. With a 100-pixel cell, width 20 and
            ' offset 15, star 4 is 19 wide and star 5 gets min(20, 5) - 1 = 4. The room left is
            ' counted from the cell's left edge, not from x0.
            Dim destWidth As Integer = Math.Min(starwidth, cellBounds.Width - ((i - 1) * starwidth) - CInt(offset)) - 1
            Dim destHeight As Integer = Math.Min(cellBounds.Height, starheight) - 1

            ' The source is cut in the same proportion as the destination, so a shortened star
            ' shows the left part of the image at full-star scale rather than a squeezed whole
            ' image; a full star of width 20 drawn 19 wide takes 19/20 of the image width.
            Dim srcWidth As Integer = CInt((imageW / starwidth) * destWidth)
            ' When the cell is shorter than the star, only the top share of the image is used: a
            ' 10-pixel cell with 20-pixel stars takes the top half and draws it 9 pixels high.
            Dim srcHeight As Integer = CInt(imageH * Math.Min(cellBounds.Height / starheight, 1.0))

            Dim destinationRectangle As New Rectangle(destX, destY, destWidth, destHeight)
            Dim sourceRectangle As New Rectangle(0, 0, srcWidth, srcHeight)

            graphics.DrawImage(image, destinationRectangle, sourceRectangle, GraphicsUnit.Pixel)
        Next
    End Sub

End Class
