' Draws a Windows Forms cell as a transparent bar whose height follows a gain of 0 to 20 and whose
' horizontal span follows a channel range of 21 to 69, or as a tilted input block that shows LNB
' power in its tooltip. Most state-changing setters clamp their value, store it in a field and
' call Cella_refresh. Cella_refresh rebuilds position, size, colours, labels and tooltip from
' those fields, and the Paint handler then draws from the rectangle and colours it left behind.
' The layout fields MinX, MinY, SizeX, SizeY and blSizeY have to be set before the first refresh,
' since every geometry step multiplies or offsets by them. Double-clicking opens a modal dialog
' whose results are written straight into the fields and then refreshed.
Imports System.Runtime.InteropServices
Imports System.Drawing


Public Class cella
    '3 livelli
    Private sNome As String
    ''' <summary>
    ''' Text drawn on the cell, rebuilt by Cella_refresh: the channel range label and the gain
    ''' value, or "X" when the cell is off.
    ''' </summary>
    Private Lcanali As String
    Private Lgain As String
    ''' <summary>
    ''' Channel bounds, kept within 21..69 by the CanaleInizio and CanaleFine setters. They set the
    ''' cell's left edge and width when it can move.
    ''' </summary>
    Private CH_inizio As Decimal
    Private CH_fine As Decimal
    Private iGain As Decimal
    Private bCanMove As Boolean
    Private bCanTilt As Boolean
    Private bShowChannel As Boolean
    Private bSelected As Boolean
    Private bInErrore As Boolean
    Private bOff As Boolean
    Private bDigitale As Boolean
    ''' <summary>
    ''' Layout origin and unit sizes in pixels: MinX is the x of channel 21, MinY is the bottom edge
    ''' the bar grows up from, SizeX is the width per channel and SizeY is the height per gain step.
    ''' </summary>
    Private iMinX As Double
    Private iMinY As Double
    Private iSizeX As Double
    Private iSizeY As Double
    ''' <summary>
    ''' Height of the fixed label band at the bottom of the cell, which holds the name, gain and
    ''' channels and is added on top of the gain-scaled height.
    ''' </summary>
    Private iblSizeY As Integer 'non e' piu' proporzionale
    Private iUHF As Integer

    Public Sub New()
        InitializeComponent()
        ' Opaque skips background painting, so with the transparent window style below whatever
        ' lies behind shows through. SupportsTransparentBackColor has to be set before BackColor
        ' becomes Transparent, or WinForms rejects that colour.
        Me.SetStyle(ControlStyles.Opaque, True)
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer, False)
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        Me.BackColor = Color.Transparent
        bSelected = False
        bShowChannel = False
        bCanMove = False
        bCanTilt = False
        bInErrore = False
        iUHF = 1
        ' The double-click timestamp starts at construction; tilt level and LNB power start at 0,
        ' which is "OFF".
        iTimedblClick = Date.Now
        iTiltLevel = 0
        iPower = 0
    End Sub
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim ret As CreateParams = MyBase.CreateParams
            ' 0x20 is the Win32 WS_EX_TRANSPARENT extended style, which makes the window paint
            ' after its siblings so cells behind it stay visible.
            ret.ExStyle = ret.ExStyle Or &H20
            Return ret
        End Get
    End Property
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        MyBase.OnMouseDown(e)
    End Sub
    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        MyBase.OnMouseUp(e)
    End Sub
    Protected Overrides Sub OnMouseMove(ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseMove(e)
    End Sub
    Private Sub cella_mousedown1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
    End Sub
    Private Sub cella_mouseUp1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseUp(e)
    End Sub
    Private Sub cella_MouseMove1(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        MyBase.OnMouseMove(e)
    End Sub
    Private Sub cella_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
    End Sub
    Private Sub cella_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
    End Sub
    Private Sub cella_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
    End Sub
    Private Sub cella_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' Keeps the drawing rectangle one pixel smaller than the control so the right and bottom
        ' border lines fall inside the client area.
        Rettangolo.Width = Me.Width - 1
        Rettangolo.Height = Me.Height - 1
    End Sub

    Public Property Nome() As String
        Get
            Nome = sNome
        End Get
        Set(ByVal value As String)
            sNome = value
        End Set
    End Property
    Private iPower As Integer
    Public Property Power() As Integer
        Get
            Power = iPower
        End Get
        Set(ByVal value As Integer)
            iPower = value
        End Set
    End Property
    Public Property CanaleInizio() As Decimal
        Get
            CanaleInizio = CH_inizio
        End Get

        Set(ByVal value As Decimal)
            ' Out-of-range channels are clamped rather than rejected: 15 becomes 21 and 80 becomes
            ' 69. The value is stored, then the cell is relaid out at once.
            If (value < 21) Then
                CH_inizio = 21
            ElseIf (value > 69) Then
                CH_inizio = 69
            Else
                CH_inizio = value
            End If
            Cella_refresh(True)
        End Set
    End Property
    Public Property CanaleFine() As Decimal
        Get
            CanaleFine = CH_fine
        End Get
        Set(ByVal value As Decimal)
            If (value < 21) Then
                CH_fine = 21
            ElseIf (value > 69) Then
                CH_fine = 69
            Else
                CH_fine = value
            End If
            Cella_refresh(True)
        End Set
    End Property
    ''' <summary>
    ''' These properties are untyped, so values are late-bound Objects converted on assignment to
    ''' the Boolean or Double fields.
    ''' </summary>
    Public Property CanTilt()
        Get
            CanTilt = bCanTilt
        End Get
        Set(ByVal value)
            bCanTilt = value
        End Set
    End Property
    Public Property CanMove()
        Get
            CanMove = bCanMove
        End Get
        Set(ByVal value)
            bCanMove = value
        End Set
    End Property
    Public Property ShowChannel()
        Get
            ShowChannel = bShowChannel
        End Get
        Set(ByVal value)
            bShowChannel = value
        End Set
    End Property
    Public Property Selected()
        Get
            Selected = bSelected
        End Get
        Set(ByVal value)
            ' The Selected setter repaints immediately with Refresh because the border colour and
            ' thickness change, drawn 3 pixels wide when selected.
            bSelected = value
            Cella_refresh(True)
            Me.Refresh()
        End Set
    End Property
    Public Property InErrore()
        Get
            InErrore = bInErrore
        End Get
        Set(ByVal value)
            bInErrore = value
            Cella_refresh(True)
        End Set
    End Property
    Public Property MinX()
        Get
            MinX = iMinX
        End Get
        Set(ByVal value)
            iMinX = value
        End Set
    End Property
    Public Property MinY()
        Get
            MinY = iMinY
        End Get
        Set(ByVal value)
            iMinY = value
        End Set
    End Property
    Public Property SizeX()
        Get
            SizeX = iSizeX
        End Get
        Set(ByVal value)
            iSizeX = value
        End Set
    End Property
    Public Property SizeY()
        Get
            SizeY = iSizeY
        End Get
        Set(ByVal value)
            iSizeY = value
        End Set
    End Property
    Public Property blSizeY()
        Get
            blSizeY = iblSizeY
        End Get
        Set(ByVal value)
            iblSizeY = value
        End Set
    End Property
    ''' <summary>
    ''' Gain is clamped to 0..20, so 25 becomes 20 and -3 becomes 0. Setting it also clears Off,
    ''' which turns the cell back on.
    ''' </summary>
    Public Property Gain()
        Get
            Gain = iGain
        End Get
        Set(ByVal value)
            If value < 0 Then
                value = 0
            End If
            If value > 20 Then
                value = 20
            End If
            iGain = value
            bOff = False
            Cella_refresh(True)
        End Set
    End Property
    Public Property UHF()
        Get
            UHF = iUHF
        End Get
        Set(ByVal value)
            iUHF = value
        End Set
    End Property
    Public Property Off()
        Get
            Off = bOff
        End Get
        Set(ByVal value)
            bOff = value
            Cella_refresh(True)
        End Set
    End Property
    Public Property Digitale()
        Get
            Digitale = bDigitale
        End Get
        Set(ByVal value)
            bDigitale = value
        End Set
    End Property
    Private iTiltLevel As Integer
    ''' <summary>
    ''' Tilt is clamped to 0..20 and relays out the cell. Tilt_noupdate below applies the same clamp
    ''' without refreshing, so several values can be changed before one refresh.
    ''' </summary>
    Public Property Tilt()
        Get
            Tilt = iTiltLevel
        End Get
        Set(ByVal value)
            If value < 0 Then
                value = 0
            End If
            If value > 20 Then
                value = 20
            End If
            iTiltLevel = value
            Cella_refresh(True)
        End Set
    End Property
    Public Property Tilt_noupdate()
        Get
            Tilt_noupdate = iTiltLevel
        End Get
        Set(ByVal value)
            If value < 0 Then
                value = 0
            End If
            If value > 20 Then
                value = 20
            End If
            iTiltLevel = value
        End Set
    End Property
    Private iNumOfCfgUHF As Integer
    Public Property NumOfCfgUHF()
        Get
            NumOfCfgUHF = iNumOfCfgUHF
        End Get
        Set(ByVal value)
            iNumOfCfgUHF = value
        End Set
    End Property
    ''' <summary>
    ''' Four flags, indexes 0..3, exposed through the default indexer. ShowProperties reads indexes
    ''' 0 to 2 to enable the three UHF input choices.
    ''' </summary>
    Private bAllowedUHF(3) As Boolean
    Default Public Property AllowedUHF(ByVal i As Integer)
        Get
            AllowedUHF = bAllowedUHF(i)
        End Get
        Set(ByVal value)
            bAllowedUHF(i) = value
        End Set
    End Property
    ''' <summary>
    ''' Recomputes every visual attribute from the fields in a fixed order: border colour, labels,
    ''' vertical geometry, horizontal geometry, fill colours, drawing rectangle and tooltip. The
    ''' rectangle is sized only after Me.Height and Me.Width are final.
    ''' </summary>
    Public Sub Cella_refresh(ByVal update_tooltip As Boolean) 'normal refresh
        If bSelected Then
            Rettangolo_BorderColor = Color.Red
        Else
            Rettangolo_BorderColor = Form1.Color_FR_DarkGreen
        End If
        If bShowChannel Then
            ' Str puts a leading space before positive numbers, so channels 25 to 30 give " 25
            ' 30". When ShowChannel is false the label keeps whatever value it had before.
            If CH_inizio <> CH_fine Then
                Lcanali = Str(CH_inizio) & " " & Str(CH_fine)
            Else
                Lcanali = Str(CH_inizio)
            End If
        End If

        If bOff Then
            Lgain = "X"
        Else
            Lgain = iGain
        End If
        ' The bottom edge stays at MinY while the height changes. With MinY=300, SizeY=10, gain 5
        ' and blSizeY=40 the height is 90 and Top is 210. When off, only the 40-pixel band is
        ' kept, with Top at 260.
        If bOff Then 'per evitare che venga "sbrisk a metá"
            Me.Top = iMinY - iblSizeY
            Me.Height = iblSizeY
        Else
            Me.Top = iMinY - iSizeY * iGain - iblSizeY
            Me.Height = iSizeY * iGain + iblSizeY
        End If
        ' A movable cell spans its channel range. With MinX=50, SizeX=8 and channels 25..30, Left
        ' = 50+(25-21)*8 = 82 and Width = (30-25+1)*8 = 48. A fixed cell is one unit wide at MinX.
        If bCanMove Then
            Me.Left = iMinX + (CH_inizio - 21) * iSizeX
            Me.Width = (CH_fine - CH_inizio + 1) * iSizeX
        Else
            Me.Left = iMinX
            Me.Width = iSizeX
        End If
        ' Fill priority is error (red), then off (gray), then digital (dark green), then analog.
        ' Each fades vertically to white.
        If bInErrore Then
            Rettangolo_FillColor = Color.Red
            Rettangolo_FillGradientColor = Color.White
        Else
            If bOff Then
                Rettangolo_FillColor = Form1.Color_FR_Gray
                Rettangolo_FillGradientColor = Color.White
            Else
                If bDigitale Then
                    Rettangolo_FillColor = Form1.Color_FR_DarkGreen
                    Rettangolo_FillGradientColor = Color.White
                Else
                    Rettangolo_FillColor = Form1.Color_FR_azzurro
                    Rettangolo_FillGradientColor = Color.White
                End If

            End If
        End If


        Rettangolo.Width = Me.Width - 1
        Rettangolo.Height = Me.Height - 1
        If update_tooltip Then
            If bCanMove Then

                ToolTip1.ToolTipTitle = "Cell " & Nome()
                ToolTip1.SetToolTip(Me, "Channel Start " + CH_inizio.ToString + vbCrLf + "Channel End " + CH_fine.ToString + vbCrLf + "Gain " + iGain.ToString + vbCrLf + "UHF Input " + UHF.ToString + vbCrLf + IIf(bDigitale, "Digital", "Analog") + IIf(bOff, vbCrLf + "OFF", ""))
            Else
                ' The tilt tooltip maps the power code as 0 OFF, 1 14V/0KHz, 2 18V/0KHz, 3
                ' 14V/22KHz and 4 18V/22KHz. Any other code leaves the LNB text empty.
                If (bCanTilt) Then
                    Dim s As String
                    s = ""
                    Select Case iPower
                        Case 0
                            s = "OFF"
                        Case 1
                            s = "14V - 0KHz"
                        Case 3
                            s = "14V - 22KHz"
                        Case 2
                            s = "18V - 0KHz"
                        Case 4
                            s = "18V - 22KHz"
                    End Select
                    ToolTip1.ToolTipTitle = "Input " + Nome()
                    ToolTip1.SetToolTip(Me, "Gain " + iGain.ToString + IIf(bOff, vbCrLf + "OFF", "") + vbCrLf + "Tilt " + iTiltLevel.ToString + vbCrLf + "LNB " + s)
                Else
                    ToolTip1.ToolTipTitle = "Input " + Nome()
                    ToolTip1.SetToolTip(Me, "Gain " + iGain.ToString + IIf(bOff, vbCrLf + "OFF", ""))

                End If
            End If
        End If


    End Sub
    ''' <summary>
    ''' Opens the dialog that matches the cell type, seeds it from the fields and, on OK, copies the
    ''' results back. Both paths end with a refresh of the cell and its parent.
    ''' </summary>
    Public Sub ShowProperties()
        If bCanTilt Then
            ' Uses the project's default instance of the dialog form rather than creating a new
            ' one.
            Dim p As ProprietaSat = ProprietaSat
            p.Gain_t.Text = iGain
            p.Gain.Value = iGain
            p.Tilt_t.Text = iTiltLevel
            p.Tilt.Value = iTiltLevel

            Select Case iPower
                Case 0
                    p.P_OFF.Checked = True
                Case 1
                    p.P_14_0.Checked = True
                Case 3
                    p.P_14_22.Checked = True
                Case 2
                    p.P_18_0.Checked = True
                Case 4
                    p.P_18_22.Checked = True
            End Select
            ' The radio buttons are tested in sequence and each checked one overwrites iPower, so
            ' the last checked one wins.
            If p.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                iGain = p.Gain.Value
                iTiltLevel = p.Tilt.Value
                If p.P_OFF.Checked Then
                    iPower = 0
                End If
                If p.P_14_0.Checked Then
                    iPower = 1
                End If
                If p.P_14_22.Checked Then
                    iPower = 3
                End If
                If p.P_18_0.Checked Then
                    iPower = 2
                End If
                If p.P_18_22.Checked Then
                    iPower = 4
                End If

            End If
            p = Nothing
        Else
            ' Val returns 0 for names that do not start with a nonzero number, such as "abc", so
            ' those cells open no dialog.
            If Val(sNome) = 0 Then Exit Sub
            Dim p As ProprietaCella = ProprietaCella
            p.Text = "Cell Properties " & sNome
            p.CHInizio_.Value = CH_inizio
            p.CHFine_.Value = CH_fine
            p.Gain_.Value = iGain
            p.UHF1.Visible = True
            p.UHF2.Visible = True
            p.UHF3.Visible = True
            ' The third UHF input is shown only when three inputs are configured. Its enabled
            ' state is then taken from AllowedUHF(2) either way.
            If iNumOfCfgUHF = 3 Then
                p.UHF3.Enabled = True
            Else
                p.UHF3.Visible = False
            End If
            p.UHF1.Enabled = bAllowedUHF(0)
            p.UHF2.Enabled = bAllowedUHF(1)
            p.UHF3.Enabled = bAllowedUHF(2)
            Select Case (iUHF)
                Case 1
                    ProprietaCella.UHF1.Checked = True
                Case 2
                    ProprietaCella.UHF2.Checked = True
                Case 3
                    ProprietaCella.UHF3.Checked = True
            End Select
            If bOff Then
                ProprietaCella.TOff.Checked = True
            Else
                If bDigitale Then
                    ProprietaCella.TDigitale.Checked = True
                Else
                    ProprietaCella.TAnalogico.Checked = True
                End If
            End If
            ' Results are read through Val and assigned straight to the fields, so the clamping in
            ' the property setters does not run here and non-numeric text becomes 0.
            If p.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                CH_inizio = Val(p.CHInizio.Text)
                CH_fine = Val(p.CHFine.Text)
                iGain = Val(p.Gain.Text)
                Cella_refresh(True)
                If p.UHF1.Checked Then
                    iUHF = 1
                End If
                If p.UHF2.Checked Then
                    iUHF = 2
                End If
                If p.UHF3.Checked Then
                    iUHF = 3
                End If
                ' TOff is applied before and after the analog and digital checks, so a checked
                ' TOff always leaves the cell off, while analog or digital alone turns it on.
                If p.TOff.Checked Then
                    bOff = True 'OK
                End If
                If p.TAnalogico.Checked Then
                    bDigitale = False
                    bOff = False 'OK
                End If
                If p.TDigitale.Checked Then
                    bDigitale = True
                    bOff = False 'OK
                End If
                If p.TOff.Checked Then
                    bOff = True 'OK
                End If
            End If
            p = Nothing
        End If
        ' This final refresh picks up the UHF input and the off, digital or analog choice made
        ' after the refresh inside the dialog branch. Refreshing the parent repaints the cells
        ' behind this transparent one.
        Cella_refresh(True)
        Me.Parent.Refresh()
    End Sub
    Private Sub Rettangolo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
    End Sub
    Private Sub Rettangolo_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        ShowProperties()
    End Sub
#Region "tilt"

    Private iTimedblClick As Date
#End Region
    Private Sub Cella_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint

        Dim p As System.Drawing.Pen
        Dim s As Font
        Dim m As Font
        Dim fbrush As SolidBrush
        Dim PolyBrush As System.Drawing.Drawing2D.LinearGradientBrush
        Dim stringFormat As StringFormat

        If bSelected Then
            p = New Pen(Rettangolo_BorderColor, 3) 'bordo piu' spesso se è selezionato
        Else
            p = New Pen(Rettangolo_BorderColor, 1)
        End If
        fbrush = New SolidBrush(Form1.Color_FR_DarkGreen) 'colore carattere cella
        ' Font sizes fit the smaller of the two unit sizes. With SizeY=10 and SizeX=8 the label
        ' font is min(7.5, 4) = 4 points and the bold name font is min(9, 5.33) ≈ 5.33 points.
        s = New Font("arial", Math.Min(CSng(iSizeY / 4 * 3), CSng(iSizeX / 2)), FontStyle.Regular)
        m = New Font("arial", Math.Min(CSng(iSizeY * 0.9), CSng(iSizeX / 6 * 4)), FontStyle.Bold)
        ' The gradient runs vertically across the drawing rectangle, from the fill colour set by
        ' Cella_refresh down to the gradient colour.
        PolyBrush = New System.Drawing.Drawing2D.LinearGradientBrush(Rettangolo, Rettangolo_FillColor, Rettangolo_FillGradientColor, System.Drawing.Drawing2D.LinearGradientMode.Vertical)

        stringFormat = New StringFormat()
        stringFormat.LineAlignment = StringAlignment.Center
        stringFormat.Alignment = StringAlignment.Center

        If bCanTilt Then
            ' The top-left corner is lowered by (20 - tilt) * SizeY, so tilt 20 gives a full
            ' rectangle and lower tilt values slope the top edge down toward the left.
            Dim pt1 As New Point(Rettangolo.Left, _
                                          Rettangolo.Top + (20 - iTiltLevel) * iSizeY)
            Dim pt2 As New Point(Rettangolo.Left + Rettangolo.Width, _
                                          Rettangolo.Top)
            Dim pt3 As New Point(Rettangolo.Left + Rettangolo.Width, _
                                          Rettangolo.Top + Rettangolo.Height)
            Dim pt4 As New Point(Rettangolo.Left, _
                                          Rettangolo.Top + Rettangolo.Height)
            Dim pts As Point() = {pt1, pt2, pt3, pt4}

            ' Draw the polygon.
            e.Graphics.FillPolygon(PolyBrush, pts)
            e.Graphics.DrawPolygon(p, pts)
        Else

            GradientPanel.FillRoundedRectangle(e.Graphics, Rettangolo, 10, PolyBrush, 3)
            GradientPanel.DrawRoundedRectangle(e.Graphics, Rettangolo, 10, p, 3)

        End If
        ' Text is centered in the bottom band: the name at three quarters of its height, channels
        ' at one quarter and gain at one half, measured from the band's top.
        e.Graphics.DrawString(sNome, m, fbrush, Rettangolo.Width / 2, Rettangolo.Height - iblSizeY + iblSizeY / 4 * 3, stringFormat)
        If bShowChannel Then
            e.Graphics.DrawString(Lcanali, s, Brushes.Black, Rettangolo.Width / 2, Rettangolo.Height - iblSizeY + iblSizeY / 4, stringFormat)
        End If
        e.Graphics.DrawString(Lgain, s, Brushes.Black, Rettangolo.Width / 2, Rettangolo.Height - iblSizeY + iblSizeY / 2, stringFormat)
        ' Every pen, font, brush and format made in this handler is disposed here because a new
        ' set is created on each paint.
        p.Dispose()
        s.Dispose()
        m.Dispose()
        fbrush.Dispose()
        PolyBrush.Dispose()
        stringFormat.Dispose()

    End Sub
#Region "API" 'bigger & better capture
    Private Declare Function GetCapture Lib "user32" () As IntPtr
    Private Declare Function SetCapture Lib "user32" (ByVal hWnd As IntPtr) As IntPtr
    Private Declare Function ReleaseCapture Lib "user32" () As Boolean
    Private Sub cella_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Private Declare Function GetDoubleClickTime Lib "user32" () As Integer
#End Region
    ''' <summary>
    ''' Drawing rectangle and colours shared between Cella_refresh, which sets them, and the Paint
    ''' handler, which reads them.
    ''' </summary>
    Private Rettangolo As Rectangle
    Private Rettangolo_BorderColor As Color
    Private Rettangolo_FillColor As Color
    Private Rettangolo_FillGradientColor As Color
End Class
