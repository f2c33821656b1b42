'The flat dark skin that the borderless windows are built from: FormSkin paints and moves the window, the rest sit on it.
Public Class FormSkin
    Inherits ContainerControl

    ''' <summary>
    ''' The top 50 pixels form the header band: drags and double-clicks count only when Y &lt; 50,
    ''' and OnPaint draws the header fill, its accent strip and the title inside it.
    ''' </summary>
    Private Const HeaderHeight As Integer = 50
    ''' <summary>
    ''' The press point in this control's coordinates. Dragging stays set from a left press in the
    ''' header until the next mouse up.
    ''' </summary>
    Private DragStart As Point
    Private Dragging As Boolean

    Public Property BaseColor As Color
    Public Property BorderColor As Color
    Public Property FlatColor As Color
    Public Property HeaderColor As Color
    Public Property HeaderMaximize As Boolean

    Public Sub New()
        ' OptimizedDoubleBuffer stops flicker while the window is dragged, and ResizeRedraw
        ' repaints the whole control on resize so the header and border follow the new size.
        SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        MyBase.OnMouseDown(e)
        ' Worked out again on every press, so a right press or a press below the header clears any
        ' earlier drag.
        Dragging = e.Button = MouseButtons.Left AndAlso e.Y < HeaderHeight
        DragStart = e.Location
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        MyBase.OnMouseUp(e)
        Dragging = False
    End Sub

    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        MyBase.OnMouseMove(e)
        ' The offset is measured from the press point, not from the last move. Moving the form
        ' carries this control along, so the cursor's control coordinates return to DragStart and
        ' each move adds only the new motion: a press at (100,20) and a move at (130,45) shift the
        ' form by (30,25).
        If Dragging Then FindForm().Location += New Size(e.X - DragStart.X, e.Y - DragStart.Y)
    End Sub

    Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
        MyBase.OnMouseDoubleClick(e)
        ' Toggles between Maximized and Normal, but only with HeaderMaximize on and only inside
        ' the header.
        If HeaderMaximize AndAlso e.Y < HeaderHeight Then
            Dim Form As Form = FindForm()
            Form.WindowState = If(Form.WindowState = FormWindowState.Maximized, FormWindowState.Normal, FormWindowState.Maximized)
        End If
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim G As Graphics = e.Graphics
        G.Clear(BaseColor)
        Using Header As New SolidBrush(HeaderColor), Accent As New SolidBrush(FlatColor), Border As New Pen(BorderColor)
            G.FillRectangle(Header, 0, 0, Width, HeaderHeight)
            ' The 2-pixel accent covers rows 48 and 49, the bottom of the header itself.
            G.FillRectangle(Accent, 0, HeaderHeight - 2, Width, 2)
            ' With a 1-pixel pen, DrawRectangle reaches one pixel past the given size, so Width -
            ' 1 and Height - 1 keep the border on the last visible column and row.
            G.DrawRectangle(Border, 0, 0, Width - 1, Height - 1)
        End Using
        ' The title is always white, inset 16 pixels from each side and centred vertically in the
        ' header.
        TextRenderer.DrawText(G, Text, Font, New Rectangle(16, 0, Width - 32, HeaderHeight), Color.White, TextFormatFlags.VerticalCenter)
    End Sub
End Class

Public Class FlatClose
    Inherits Control

    Public Property BaseColor As Color
    Public Property TextColor As Color

    Protected Overrides Sub OnClick(e As EventArgs)
        MyBase.OnClick(e)
        ' Closes whichever form holds this control.
        FindForm().Close()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        e.Graphics.Clear(BaseColor)
        Using Mark As New Pen(TextColor, 2)
            ' Two diagonals with a 2-pixel pen, 4 pixels in from each corner, draw the cross.
            e.Graphics.DrawLine(Mark, 4, 4, Width - 5, Height - 5)
            e.Graphics.DrawLine(Mark, Width - 5, 4, 4, Height - 5)
        End Using
    End Sub
End Class

Public Class FlatMini
    Inherits Control

    Public Property BaseColor As Color
    Public Property TextColor As Color

    Protected Overrides Sub OnClick(e As EventArgs)
        MyBase.OnClick(e)
        FindForm().WindowState = FormWindowState.Minimized
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        e.Graphics.Clear(BaseColor)
        Using Mark As New SolidBrush(TextColor)
            ' A 2-pixel bar sits 5 pixels above the bottom edge, with 4-pixel margins on each
            ' side.
            e.Graphics.FillRectangle(Mark, 4, Height - 7, Width - 8, 2)
        End Using
    End Sub
End Class

Public Class FlatButton
    Inherits Control

    Public Property BaseColor As Color
    Public Property TextColor As Color
    Public Property Rounded As Boolean

    Public Sub New()
        ' Lets BackColor be Transparent, so the corners left outside the rounded path can show the
        ' parent.
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Using Base As New SolidBrush(BaseColor), Shape As New Drawing2D.GraphicsPath
            If Rounded Then
                ' Four 12x12 arcs go clockwise from the top left, and GraphicsPath joins them with
                ' straight edges to give 6-pixel corners. Width - 13 puts an arc's right edge at
                ' Width - 1: at Width 100 the right arcs span x 87 to 99.
                Shape.AddArc(0, 0, 12, 12, 180, 90)
                Shape.AddArc(Width - 13, 0, 12, 12, 270, 90)
                Shape.AddArc(Width - 13, Height - 13, 12, 12, 0, 90)
                Shape.AddArc(0, Height - 13, 12, 12, 90, 90)
            Else
                Shape.AddRectangle(ClientRectangle)
            End If
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            e.Graphics.FillPath(Base, Shape)
        End Using
        ' The text is centred both ways over the whole client area, on top of the filled shape.
        TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, TextColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
    End Sub
End Class

''' <summary>
''' Takes all of its behaviour from Label unchanged.
''' </summary>
Public Class FlatLabel
    Inherits Label
End Class

Public Class FlatTextBox
    Inherits Control

    ''' <summary>
    ''' A borderless inner TextBox does the actual editing. Its grey BackColor is also the colour
    ''' OnPaint uses for the wrapper.
    ''' </summary>
    Private Box As New TextBox With {.BorderStyle = BorderStyle.None, .BackColor = Color.FromArgb(70, 70, 70)}

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        ' With the wrapper not selectable, focus belongs to the inner box.
        SetStyle(ControlStyles.Selectable, False)
        Controls.Add(Box)
    End Sub

    ''' <summary>
    ''' This property and those below store nothing in the wrapper: each one reads and writes Box
    ''' directly.
    ''' </summary>
    Public Overrides Property Text As String
        Get
            Return Box.Text
        End Get
        Set(value As String)
            Box.Text = value
        End Set
    End Property

    Public Property MaxLength As Integer
        Get
            Return Box.MaxLength
        End Get
        Set(value As Integer)
            Box.MaxLength = value
        End Set
    End Property

    Public Property Multiline As Boolean
        Get
            Return Box.Multiline
        End Get
        Set(value As Boolean)
            Box.Multiline = value
        End Set
    End Property

    Public Property [ReadOnly] As Boolean
        Get
            Return Box.ReadOnly
        End Get
        Set(value As Boolean)
            Box.ReadOnly = value
        End Set
    End Property

    Public Property TextAlign As HorizontalAlignment
        Get
            Return Box.TextAlign
        End Get
        Set(value As HorizontalAlignment)
            Box.TextAlign = value
        End Set
    End Property

    Public Property TextColor As Color
        Get
            Return Box.ForeColor
        End Get
        Set(value As Color)
            Box.ForeColor = value
        End Set
    End Property

    Public Property UseSystemPasswordChar As Boolean
        Get
            Return Box.UseSystemPasswordChar
        End Get
        Set(value As Boolean)
            Box.UseSystemPasswordChar = value
        End Set
    End Property

    Protected Overrides Sub OnResize(e As EventArgs)
        MyBase.OnResize(e)
        ' Centres Box vertically with 8-pixel side margins, keeping its own height. At Height 30,
        ' Box.Height 20 and Width 200, it lands at (8,5) and is 184 wide.
        Box.SetBounds(8, (Height - Box.Height) \ 2, Width - 16, Box.Height)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' Fills the margins around Box with its colour, so the whole control looks like one field.
        e.Graphics.Clear(Box.BackColor)
    End Sub
End Class
