' Holds a configuration record and a few WinForms controls that paint their own shapes.
' GradientPanel and RoundLabel each paint in OnPaint in the same order: they fill a rounded
' rectangle from corner pie slices plus three horizontal bands, then outline it with arcs and
' straight lines, then call the base OnPaint so handlers and text draw on top. GradientPanel picks
' which corners to round with a bit mask, while RoundLabel always rounds all four.
' TransparentPanel turns on a transparent window style and skips erasing its background, and
' MyLabel draws a solid border over the base label. Each control reads only its own fields at
' paint time, and none of the setters repaint, so a change appears on the next paint.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Design
Imports System.Drawing.Text
Imports System.ComponentModel

''' <summary>
''' Field-for-field record of one configuration. The second constructor copies every field from
''' another instance.
''' </summary>
Friend Structure Configuration_s

    Public ID As Integer
    Public Name As String
    Public NumOfCells As Integer
    Public NumOfUHF As Integer
    Public SAT As Boolean
    Public FM As Boolean
    Public VHF As Boolean
    Public AUX As Boolean
    Public MasterLevel As Boolean

    Public Sub New(ByVal id As Integer, ByVal Name As String, ByVal NumOfCells As Integer, ByVal NumOfUHF As Integer, ByVal SAT As Boolean, ByVal FM As Boolean, ByVal VHF As Boolean, ByVal AUX As Boolean, ByVal MasterLevel As Boolean)
        Me.ID = id
        Me.Name = Name
        Me.NumOfCells = NumOfCells
        Me.NumOfUHF = NumOfUHF
        Me.SAT = SAT
        Me.FM = FM
        Me.VHF = VHF
        Me.AUX = AUX
        Me.MasterLevel = MasterLevel
    End Sub

    Public Sub New(ByVal c As Configuration_s)
        Me.ID = c.ID
        Me.Name = c.Name
        Me.NumOfCells = c.NumOfCells
        Me.NumOfUHF = c.NumOfUHF
        Me.SAT = c.SAT
        Me.FM = c.FM
        Me.VHF = c.VHF
        Me.AUX = c.AUX
        Me.MasterLevel = c.MasterLevel
    End Sub

    ''' <summary>
    ''' List and combo controls show an item through ToString, so an instance appears there as its
    ''' Name.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return Name
    End Function
End Structure

''' <summary>
''' Modified , GradientPanel draws a panel with a gradient interior
''' </summary>
Friend Class GradientPanel
    Inherits Panel

    Private mStartColor As Color = Color.White
    Private mEndColor As Color = Color.LightGray
    Private mGradientMode As LinearGradientMode = LinearGradientMode.Horizontal
    Private mBorderColor As Color = Color.Black
    Private RoundDiametro As Integer = 10
    ''' <summary>
    ''' Corner bit mask used by both helpers: 2 is top-left, 1 is top-right, 8 is bottom-left and 4
    ''' is bottom-right. The default 3 rounds only the two top corners.
    ''' </summary>
    Private _RoundType As Integer = 3


    Public Property RoundDiameter() 'DIAMETRO ESQUINAS REDONDEADAS
        Get
            Return RoundDiametro
        End Get
        Set(ByVal value)
            RoundDiametro = value
        End Set
    End Property

    Public Property RoundType() 'TIPO ESQUINAS REDONDEADAS
        Get
            Return _RoundType
        End Get
        Set(ByVal value)
            _RoundType = value
        End Set
    End Property


    ''' <summary>
    ''' DefaultValue only tells the designer what counts as the default for serialization and reset.
    ''' The White here matches the field initializer.
    ''' </summary>
    <Browsable(True), DefaultValue(GetType(System.Drawing.Color), "White"), NotifyParentProperty(True), EditorBrowsable(EditorBrowsableState.Always)> Public Property GradientStartColor()
        Get
            Return mStartColor
        End Get
        Set(ByVal Value)
            mStartColor = Value
        End Set
    End Property

    <Browsable(True), DefaultValue(GetType(System.Drawing.Color), "White"), NotifyParentProperty(True), EditorBrowsable(EditorBrowsableState.Always)> Public Property GradientMode()
        Get
            Return mGradientMode
        End Get
        Set(ByVal Value)
            mGradientMode = Value
        End Set
    End Property


    <Browsable(True), DefaultValue(GetType(System.Drawing.Color), "LightGray"), NotifyParentProperty(True), EditorBrowsable(EditorBrowsableState.Always)> Public Property GradientEndColor()
        Get
            Return mEndColor
        End Get
        Set(ByVal Value)
            mEndColor = Value
        End Set
    End Property

    Public Property BorderColor()
        Get
            Return mBorderColor
        End Get
        Set(ByVal Value)
            mBorderColor = Value
        End Set
    End Property

    ''' <summary>
    ''' Fills a rounded shape without a path. Each rounded corner is a quarter pie of diameter d. A
    ''' top band and a bottom band, each d/2 tall, are inset by d/2 only on their rounded ends, and
    ''' a middle band covers the rest. Example: r=(0,0,99,49), d=10, Roundtype=3 gives a top band at
    ''' x=5 with width 89 and a full-width bottom band at y=44, so the bottom corners stay square.
    ''' </summary>
    Friend Shared Sub FillRoundedRectangle(ByVal g As Graphics, ByVal r As Rectangle, ByVal d As Integer, ByVal b As Brush, ByVal Roundtype As Integer)
        Dim sm As SmoothingMode = g.SmoothingMode
        ' HighSpeed keeps the fill from antialiasing the seams between pies and bands. The
        ' caller's mode is saved first and restored at the end.
        g.SmoothingMode = SmoothingMode.HighSpeed
        If (Roundtype And 2) <> 0 Then
            g.FillPie(b, r.X, r.Y, d, d, 180, 90) 'Esquina superior Izquierda
        End If
        If (Roundtype And 1) <> 0 Then
            g.FillPie(b, r.X + r.Width - d, r.Y, d, d, 270, 90) 'Esquina superior derecha
        End If
        If (Roundtype And 8) <> 0 Then
            g.FillPie(b, r.X, r.Y + r.Height - d, d, d, 90, 90) 'Esquina inferior izquierda
        End If
        If (Roundtype And 4) <> 0 Then
            g.FillPie(b, r.X + r.Width - d, r.Y + r.Height - d, d, d, 0, 90) 'Esquina inferior derecha
        End If
        ' CInt of d/2 uses banker's rounding, so d=11 gives 6 and d=9 gives 4. An odd diameter can
        ' therefore make the bands and the pies differ by a pixel.
        g.FillRectangle(b, IIf((Roundtype And 2) <> 0, CInt(r.X + d / 2), r.X), r.Y, r.Width - IIf((Roundtype And 2) <> 0, CInt(d / 2), 0) - IIf((Roundtype And 1) <> 0, CInt(d / 2), 0), CInt(d / 2)) 'rectangulo superior: punto superior izquierda(x;y) tamaño (x;y)
        g.FillRectangle(b, r.X, CInt(r.Y + d / 2), r.Width, r.Height - d) 'rectangulo medio: punto superior izquierda(x;y) tamaño (x;y)
        g.FillRectangle(b, IIf((Roundtype And 8) <> 0, CInt(r.X + d / 2), r.X), CInt(r.Y + r.Height - d / 2), r.Width - IIf((Roundtype And 8) <> 0, CInt(d / 2), 0) - IIf((Roundtype And 4) <> 0, CInt(d / 2), 0), CInt(d / 2))
        g.SmoothingMode = sm
    End Sub

    ''' <summary>
    ''' Walks clockwise from top-left to top-right, bottom-right and bottom-left. Each step moves
    ''' only one coordinate of the arc box, so the order of the assignments below matters. Each
    ''' straight edge is shortened by half the diameter at any rounded end, so it meets the end of
    ''' the arc.
    ''' </summary>
    Friend Shared Sub DrawRoundedRectangle(ByVal objGraphics As Graphics, ByVal r As Rectangle, ByVal m_diameter As Integer, ByVal p As Pen, ByVal Roundtype As Integer)
        Dim arcRectangleWidthHeigh As New RectangleF(r.Left, r.Top, r.Width, r.Height)
        Dim diameter As New SizeF(m_diameter, m_diameter)
        Dim arcRectangle As New RectangleF(arcRectangleWidthHeigh.Location, diameter)

        If (Roundtype And 2) <> 0 Then
            objGraphics.DrawArc(p, arcRectangle, 180, 90)
        End If
        objGraphics.DrawLine(p, r.Left + IIf((Roundtype And 2) <> 0, CInt(m_diameter / 2), 0), r.Top, r.Left + r.Width - IIf((Roundtype And 1) <> 0, CInt(m_diameter / 2), 0), r.Top) 'superior

        ' The arc box is moved to the top-right corner, keeping its Y from the top.
        arcRectangle.X = arcRectangleWidthHeigh.Right - m_diameter
        If (Roundtype And 1) <> 0 Then
            objGraphics.DrawArc(p, arcRectangle, 270, 90)
        End If
        objGraphics.DrawLine(p, r.Left + r.Width, r.Top + IIf((Roundtype And 1) <> 0, CInt(m_diameter / 2), 0), r.Left + r.Width, r.Top + r.Height - IIf((Roundtype And 4) <> 0, CInt(m_diameter / 2), 0)) 'derecha

        ' Keeping the X from the previous step, this puts the arc box at the bottom-right corner.
        arcRectangle.Y = arcRectangleWidthHeigh.Bottom - m_diameter
        If (Roundtype And 4) <> 0 Then
            objGraphics.DrawArc(p, arcRectangle, 0, 90)
        End If
        objGraphics.DrawLine(p, r.Left + IIf((Roundtype And 8) <> 0, CInt(m_diameter / 2), 0), r.Top + r.Height, r.Left + r.Width - IIf((Roundtype And 4) <> 0, CInt(m_diameter / 2), 0), r.Top + r.Height) 'inferior

        arcRectangle.X = arcRectangleWidthHeigh.Left
        If (Roundtype And 8) <> 0 Then
            objGraphics.DrawArc(p, arcRectangle, 90, 90)
        End If
        objGraphics.DrawLine(p, r.Left, r.Top + IIf((Roundtype And 2) <> 0, CInt(m_diameter / 2), 0), r.Left, r.Top + r.Height - IIf((Roundtype And 8) <> 0, CInt(m_diameter / 2), 0)) 'izquierda
    End Sub

    ''' <summary>
    ''' The fill comes before the outline so the border stays visible. The base OnPaint runs last so
    ''' Paint handlers and child drawing land on top.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        ' Width and height are reduced by one so the right and bottom outline lines fall on the
        ' last visible pixel instead of outside the client area.
        Dim r As Rectangle = New Rectangle(0, 0, Width - 1, Height - 1)
        Dim p As Pen = New Pen(mBorderColor)
        ' LinearGradientBrush rejects a zero-size rectangle, so this paint needs the panel to be
        ' at least 2 pixels wide and tall.
        Dim b As LinearGradientBrush = New LinearGradientBrush(r, mStartColor, mEndColor, mGradientMode)
        FillRoundedRectangle(g, r, RoundDiametro, b, _RoundType)
        DrawRoundedRectangle(g, r, RoundDiametro, p, _RoundType)
        p.Dispose()
        b.Dispose()
        MyBase.OnPaint(e)
    End Sub
End Class

''' <summary>
''' Panel meant to let whatever lies beneath it show through.
''' </summary>
Friend Class TransparentPanel
    Inherits Panel

    Public Sub New()

    End Sub

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim cp As CreateParams = MyBase.CreateParams
            ' Adds the well-known WS_EX_TRANSPARENT extended style (&H20). Windows then paints
            ' siblings underneath before this window.
            cp.ExStyle = (cp.ExStyle Or &H20I)
            Return cp
        End Get
    End Property

    ''' <summary>
    ''' Left empty so the panel never erases its area with BackColor, leaving the underlying pixels
    ''' in place.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal pevent As PaintEventArgs)
    End Sub
End Class

'With 10 diameter
Friend Class RoundLabel
    Inherits Label
    Private mBorderColor As Color = Color.Black
    Private mFillColor As Color = Color.White
    Private mBorderWidth As Integer = 1
    ''' <summary>
    ''' The rounding diameter in pixels, used for all four corners.
    ''' </summary>
    Private mRoundPixel As Integer = 10

    Public Sub New()
    End Sub

    Public Property BorderColor()
        Get
            Return mBorderColor
        End Get
        Set(ByVal Value)
            mBorderColor = Value
        End Set
    End Property

    Public Property BorderWidth()
        Get
            Return mBorderWidth
        End Get
        Set(ByVal Value)
            ' The untyped value is converted to Integer on assignment, so a non-numeric value
            ' fails when set rather than at paint.
            mBorderWidth = Value
        End Set
    End Property


    Public Property RoundPixel()
        Get
            Return mRoundPixel
        End Get
        Set(ByVal Value)
            mRoundPixel = Value
        End Set
    End Property

    Public Property FillColor()
        Get
            Return mFillColor
        End Get
        Set(ByVal Value)
            mFillColor = Value
        End Set
    End Property


    ''' <summary>
    ''' Same banded fill as the panel's version, but always with four rounded corners. The top and
    ''' bottom bands are inset by d/2 on both sides. Example: r=(0,0,79,29), d=10 gives a top band
    ''' at x=5 with width 69, a middle band from y=5 with height 19, and a bottom band at y=24.
    ''' </summary>
    Friend Shared Sub FillRoundedRectangle(ByVal g As Graphics, ByVal r As Rectangle, ByVal d As Integer, ByVal b As Brush)
        Dim sm As SmoothingMode = g.SmoothingMode
        g.SmoothingMode = SmoothingMode.HighSpeed
        g.FillPie(b, r.X, r.Y, d, d, 180, 90) 'Esquina superior Izquierda
        g.FillPie(b, r.X + r.Width - d, r.Y, d, d, 270, 90) 'Esquina superior derecha
        g.FillPie(b, r.X, r.Y + r.Height - d, d, d, 90, 90) 'Esquina inferior izquierda
        g.FillPie(b, r.X + r.Width - d, r.Y + r.Height - d, d, d, 0, 90) 'Esquina inferior derecha
        g.FillRectangle(b, CInt(r.X + d / 2), r.Y, r.Width - d, CInt(d / 2)) 'rectangulo superior: punto superior izquierda(x;y) tamaño (x;y)
        g.FillRectangle(b, r.X, CInt(r.Y + d / 2), r.Width, r.Height - d) 'rectangulo medio: punto superior izquierda(x;y) tamaño (x;y)
        g.FillRectangle(b, CInt(r.X + d / 2), CInt(r.Y + r.Height - d / 2), r.Width - d, CInt(d / 2))
        g.SmoothingMode = sm
    End Sub

    ''' <summary>
    ''' Draws the outline with four arcs and four edges in a fixed clockwise order, using the same
    ''' one-coordinate moves of the arc box as the panel's version.
    ''' </summary>
    Friend Shared Sub DrawRoundedRectangle(ByVal objGraphics As Graphics, ByVal r As Rectangle, ByVal m_diameter As Integer, ByVal p As Pen)
        Dim arcRectangleWidthHeigh As New RectangleF(r.Left, r.Top, r.Width, r.Height)
        Dim diameter As New SizeF(m_diameter, m_diameter)
        Dim arcRectangle As New RectangleF(arcRectangleWidthHeigh.Location, diameter)

        objGraphics.DrawArc(p, arcRectangle, 180, 90) '// arc Superior izquierda
        objGraphics.DrawLine(p, CInt(r.Left + m_diameter / 2), r.Top, CInt(r.Left + r.Width - m_diameter / 2), r.Top) '// Superior

        arcRectangle.X = arcRectangleWidthHeigh.Right - m_diameter
        objGraphics.DrawArc(p, arcRectangle, 270, 90) '// arc Superior derecha
        objGraphics.DrawLine(p, r.Left + r.Width, CInt(r.Top + m_diameter / 2), r.Left + r.Width, CInt(r.Top + r.Height - m_diameter / 2)) '// derecha

        arcRectangle.Y = arcRectangleWidthHeigh.Bottom - m_diameter
        objGraphics.DrawArc(p, arcRectangle, 0, 90) '// arc inferior derecha
        objGraphics.DrawLine(p, CInt(r.Left + m_diameter / 2), r.Top + r.Height, CInt(r.Left + r.Width - m_diameter / 2), r.Top + r.Height) '// inferior

        arcRectangle.X = arcRectangleWidthHeigh.Left
        objGraphics.DrawArc(p, arcRectangle, 90, 90) '// arc inferior izquierda
        objGraphics.DrawLine(p, r.Left, CInt(r.Top + m_diameter / 2), r.Left, CInt(r.Top + r.Height - m_diameter / 2)) '// izquierda
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Dim g As Graphics = e.Graphics
        Dim r As Rectangle = New Rectangle(0, 0, Width - 1, Height - 1)
        ' The pen is centred on the shape's edge, so for widths above 1 half the stroke on the
        ' right and bottom edges falls outside the client area and is clipped.
        Dim p As Pen = New Pen(mBorderColor, mBorderWidth)
        Dim b As Brush = New SolidBrush(mFillColor)
        FillRoundedRectangle(g, r, mRoundPixel, b)
        DrawRoundedRectangle(g, r, mRoundPixel, p)
        p.Dispose()
        b.Dispose()
        ' The label's background has already been painted with BackColor before OnPaint, so the
        ' area outside the rounded corners shows BackColor. The text is drawn here, over the fill.
        MyBase.OnPaint(e)
    End Sub

End Class

''' <summary>
''' Class with border capabilities 
''' </summary>
Public Class MyLabel
    Inherits Label
    Private cBorderColor As Color
    Private iBorderWidth As Integer

    Public Property BorderColor()
        Get
            Return cBorderColor
        End Get
        Set(ByVal Value)
            cBorderColor = Value
        End Set
    End Property

    Public Property BorderWidth()
        Get
            Return iBorderWidth
        End Get
        Set(ByVal Value)
            iBorderWidth = Value
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' The base label paints its text first, so the border drawn next sits on top of any text
        ' near the edges.
        MyBase.OnPaint(e)
        ' Draws all four sides of the full client rectangle with the same color, width and solid
        ' style.
        ControlPaint.DrawBorder(e.Graphics, Me.ClientRectangle, Me.cBorderColor, iBorderWidth, ButtonBorderStyle.Solid, Me.cBorderColor, iBorderWidth, ButtonBorderStyle.Solid, Me.cBorderColor, iBorderWidth, ButtonBorderStyle.Solid, Me.cBorderColor, iBorderWidth, ButtonBorderStyle.Solid)
    End Sub


End Class
