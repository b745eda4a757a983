''' <summary>
''' Renders the custom-drawn controls onto bitmaps and compares single pixels with the colours each
''' control should paint there.
''' </summary>
Public Class MyClassTests
    ''' <summary>
    ''' Draws c on a bitmap first filled with magenta, and returns the colour (ARGB) at each point.
    ''' </summary>
    Private Function Pixel(ByVal c As Control, ByVal ParamArray punti() As Point) As Integer()
        Using b As New Bitmap(c.Width, c.Height)
            ' Magenta marks any pixel the control leaves unpainted.
            Graphics.FromImage(b).Clear(Color.Magenta)
            c.DrawToBitmap(b, New Rectangle(0, 0, c.Width, c.Height))
            Return punti.Select(Function(p) b.GetPixel(p.X, p.Y).ToArgb()).ToArray()
        End Using
    End Function

    Private Function Argb(ByVal ParamArray colori() As Color) As Integer()
        Return colori.Select(Function(c) c.ToArgb()).ToArray()
    End Function

    <Fact>
    Sub GradientPanelRoundsOnlyTheCornersOfItsRoundType()
        ' Everything the panel draws is red, so blue shows only where its back colour is left, as
        ' in a rounded corner.
        Using p As New GradientPanel With {.Size = New Size(100, 40), .BackColor = Color.Blue}
            p.GradientStartColor = Color.Red
            p.GradientEndColor = Color.Red
            p.BorderColor = Color.Red
            Dim angoli() As Point = {New Point(0, 0), New Point(99, 0), New Point(0, 39), New Point(50, 20)}
            ' By default both top corners are rounded and the bottom-left one is square.
            Assert.Equal(Argb(Color.Blue, Color.Blue, Color.Red, Color.Red), Pixel(p, angoli))
            p.RoundType = 8
            ' RoundType 8 turns that over: the top corners are square and the bottom-left one is
            ' rounded.
            Assert.Equal(Argb(Color.Red, Color.Red, Color.Blue, Color.Red), Pixel(p, angoli))
        End Using
    End Sub

    <Fact>
    Sub TheLabelsDrawTheirBorderAndFill()
        Using l As New RoundLabel With {.Size = New Size(60, 30), .BackColor = Color.Blue}
            l.FillColor = Color.Yellow
            l.BorderColor = Color.Red
            ' The corner shows the back colour, the top edge the border, and the centre the fill.
            Assert.Equal(Argb(Color.Blue, Color.Red, Color.Yellow), Pixel(l, New Point(0, 0), New Point(30, 0), New Point(30, 15)))
        End Using
        Using l As New MyLabel With {.Size = New Size(60, 30), .BackColor = Color.Blue}
            l.BorderColor = Color.Green
            l.BorderWidth = 2
            ' A border width of 2 covers the first two columns.
            Assert.Equal(Argb(Color.Green, Color.Green, Color.Blue), Pixel(l, New Point(0, 15), New Point(1, 15), New Point(30, 15)))
            ' Repainting the right half alone draws no border line at that half's left edge.
            Using b As New Bitmap(60, 30), g As Graphics = Graphics.FromImage(b)
                GetType(MyLabel).GetMethod("OnPaint", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(l, {New PaintEventArgs(g, New Rectangle(30, 0, 30, 30))})
                ' A new bitmap starts fully transparent, ARGB 0, so 0 at column 30 means nothing
                ' was drawn there, while the right border still was.
                Assert.Equal({Color.Green.ToArgb(), 0}, {b.GetPixel(59, 15).ToArgb(), b.GetPixel(30, 15).ToArgb()})
            End Using
        End Using
    End Sub

    <Fact>
    Sub TransparentPanelPaintsNoBackground()
        Using p As New TransparentPanel With {.Size = New Size(20, 20), .BackColor = Color.Blue}
            ' Magenta survives despite the blue BackColor.
            Assert.Equal(Argb(Color.Magenta), Pixel(p, New Point(10, 10)))
        End Using
    End Sub
End Class
