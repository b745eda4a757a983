''' <summary>
''' Checks how a channel cell turns channels, gain, input count and type into its bounds, tooltip
''' and colour, and how its properties dialogs apply or drop edits. Every test starts from the Cella
''' helper's fixed grid and reads its results from Bounds, the tooltip or a rendered bitmap.
''' </summary>
Public Class CellaTests
    ''' <summary>
    ''' A channel cell on a panel, with the grid of the example in Cella_refresh.
    ''' </summary>
    Private Function Cella(ByVal nome As String, ByVal uhf As Integer) As cella
        Dim c As New cella
        c.MinX = 10
        c.MinY = 400
        c.SizeX = 8
        c.SizeY = 5
        c.blSizeY = 30
        c.Nome = nome
        c.CanMove = True
        c.ShowChannel = True
        c.NumOfCfgUHF = uhf
        For k As Integer = 0 To uhf - 1
            c(k) = True
        Next
        ' Every bounds these tests expect ends at the grid's bottom of 400, inside this panel.
        Dim p As New GradientPanel With {.Size = New Size(500, 500)}
        p.Controls.Add(c)
        c.CanaleFine = 28
        c.CanaleInizio = 25
        c.Gain = 10
        Return c
    End Function

    ''' <summary>
    ''' How far the colour at the top of the drawn cell is from atteso; the fill fades to white
    ''' further down.
    ''' </summary>
    Private Function Distanza(ByVal c As cella, ByVal atteso As Color) As Integer
        Using b As New Bitmap(c.Width, c.Height)
            c.DrawToBitmap(b, New Rectangle(0, 0, c.Width, c.Height))
            ' Row 1, not row 0, keeps the cell's outermost pixel row out of the reading.
            Dim p As Color = b.GetPixel(c.Width \ 2, 1)
            ' This is the sum of the three channel differences; the tests accept up to 20.
            Return Math.Abs(CInt(p.R) - atteso.R) + Math.Abs(CInt(p.G) - atteso.G) + Math.Abs(CInt(p.B) - atteso.B)
        End Using
    End Function

    <Fact>
    Sub ChannelsAndGainSetTheCellsPlaceAndSize()
        Dim c As cella = Cella("1", 1)
        ' Left is 10 + (25 − 21) × 8 = 42, width 4 × 8 = 32, height 10 × 5 + 30 = 80, and top 400
        ' − 80 = 320.
        Assert.Equal(New Rectangle(42, 320, 32, 80), c.Bounds)
        c.CanMove = False
        c.Gain = 20
        ' Without CanMove the cell sits at MinX, one SizeX wide, and is 20 × 5 + 30 = 130 tall.
        Assert.Equal(New Rectangle(10, 270, 8, 130), c.Bounds)
    End Sub

    <Fact>
    Sub ChannelsStayIn21To69AndGainIn0To20()
        Dim c As cella = Cella("1", 1)
        c.CanaleInizio = 5
        c.CanaleFine = 80
        Assert.Equal(21D, c.CanaleInizio)
        Assert.Equal(69D, c.CanaleFine)
        c.Gain = 25
        Assert.Equal(20, CInt(c.Gain))
        c.Gain = -3
        Assert.Equal(0, CInt(c.Gain))
    End Sub

    <Fact>
    Sub OffLeavesOnlyTheLabelBandAndGainSwitchesItBackOn()
        Dim c As cella = Cella("1", 1)
        c.Off = True
        ' Off keeps only the 30-pixel band: the top becomes 400 − 30 = 370, while left and width
        ' are unchanged.
        Assert.Equal(New Rectangle(42, 370, 32, 30), c.Bounds)
        Assert.Contains("OFF", c.ToolTip1.GetToolTip(c))
        c.Gain = 4
        Assert.False(c.Off)
        ' Gain 4 gives 4 × 5 + 30 = 50.
        Assert.Equal(50, c.Height)
    End Sub

    <Fact>
    Sub TheColourFollowsTheType()
        Dim c As cella = Cella("1", 1)
        Assert.InRange(Distanza(c, Form1.Color_FR_azzurro), 0, 20)
        c.Digitale = True
        ' The test redraws explicitly after Digitale but not after Off.
        c.Cella_refresh(False)
        Assert.InRange(Distanza(c, Form1.Color_FR_DarkGreen), 0, 20)
        c.Off = True
        Assert.InRange(Distanza(c, Form1.Color_FR_Gray), 0, 20)
    End Sub

    <Fact>
    Sub EditingAChannelCellAppliesOnOKAndNothingOnCancel()
        Dim c As cella = Cella("3", 2)
        Dim terzo As Boolean = True, secondo As Boolean
        Rispondi(AddressOf c.ShowProperties,
                 Sub(d)
                     Dim p As ProprietaCella = d
                     terzo = p.UHF3.Visible
                     secondo = p.UHF2.Enabled
                     p.CHInizio.Value = 40
                     p.CHFine.Value = 43
                     p.Gain.Value = 15
                     p.UHF2.Checked = True
                     p.TDigitale.Checked = True
                     p.OK_Button.PerformClick()
                 End Sub)
        ' With two inputs the third choice is hidden and the second is usable.
        Assert.False(terzo)
        Assert.True(secondo)
        ' Channels 40 to 43 and gain 15 give left 162, top 295, width 32 and height 105.
        Assert.Equal(New Rectangle(10 + 19 * 8, 400 - 75 - 30, 4 * 8, 75 + 30), c.Bounds)
        Assert.Equal(2, CInt(c.UHF))
        Assert.True(c.Digitale)
        Assert.Equal("Channel Start 40" & vbCrLf & "Channel End 43" & vbCrLf & "Gain 15" & vbCrLf & "UHF Input 2" & vbCrLf & "Digital", c.ToolTip1.GetToolTip(c))

        Dim b As cella = Cella("4", 3)
        Rispondi(AddressOf b.ShowProperties,
                 Sub(d)
                     Dim p As ProprietaCella = d
                     terzo = p.UHF3.Visible
                     p.CHInizio.Value = 60
                     p.TOff.Checked = True
                     p.Cancel_Button.PerformClick()
                 End Sub)
        ' Three inputs show the third choice; Cancel keeps the helper's bounds and leaves Off
        ' unset.
        Assert.True(terzo)
        Assert.Equal(New Rectangle(42, 320, 32, 80), b.Bounds)
        Assert.False(b.Off)
    End Sub

    <Fact>
    Sub EditingTheSatInputAppliesOnOKAndNothingOnCancel()
        Dim c As cella = Cella("SAT", 1)
        c.CanMove = False
        c.CanTilt = True
        Rispondi(AddressOf c.ShowProperties,
                 Sub(d)
                     Dim p As ProprietaSat = d
                     p.Gain_t.Text = "18"
                     ' Of the tilts typed, 27 and −3 leave the earlier 7, and a gain of −3 leaves
                     ' 18.
                     p.Tilt_t.Text = "7"
                     p.Tilt_t.Text = "27"
                     p.Tilt_t.Text = "-3"
                     p.Gain_t.Text = "-3"
                     p.P_18_0.Checked = True
                     p.OK_Button.PerformClick()
                 End Sub)
        Assert.Equal(18, CInt(c.Gain))
        Assert.Equal(7, CInt(c.Tilt))
        ' P_18_0 is stored as Power 2, which the tooltip shows in its LNB line.
        Assert.Equal(2, c.Power)
        Assert.Equal("Gain 18" & vbCrLf & "Tilt 7" & vbCrLf & "LNB 18V - 0KHz", c.ToolTip1.GetToolTip(c))
        Rispondi(AddressOf c.ShowProperties,
                 Sub(d)
                     Dim p As ProprietaSat = d
                     p.Gain_t.Text = "3"
                     p.P_14_22.Checked = True
                     p.Cancel_Button.PerformClick()
                 End Sub)
        ' Cancel drops the gain of 3 and the P_14_22 choice.
        Assert.Equal(18, CInt(c.Gain))
        Assert.Equal(2, c.Power)
    End Sub

    <Fact>
    Sub TheNamedBarsOpenNoDialog()
        Dim c As cella = Cella("FM", 1)
        c.CanMove = False
        ' No dialog shows, so Rispondi waits out its five seconds and returns 0.
        Assert.Equal(0, Rispondi(AddressOf c.ShowProperties, Sub(d) d.Close()))
    End Sub
End Class
