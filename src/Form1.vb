Public Class Form1
    ' Colours read by cella: border and digital fill, off fill, analog fill.
    Public Shared ReadOnly Color_FR_DarkGreen As Color = Color.DarkGreen
    Public Shared ReadOnly Color_FR_Gray As Color = Color.Gray
    Public Shared ReadOnly Color_FR_azzurro As Color = Color.LightSkyBlue

    ''' <summary>
    ''' The models offered by SceltaModello, found again by Name.
    ''' </summary>
    Friend Modelli() As Configuration_s = { _
        New Configuration_s(1, "4 cells, 1 UHF input", 4, 1, True, False, True, False, True), _
        New Configuration_s(2, "6 cells, 2 UHF inputs", 6, 2, False, True, False, True, False), _
        New Configuration_s(3, "8 cells, 3 UHF inputs", 8, 3, True, True, True, True, True)}
    Friend Modello As Configuration_s

    ' Board grid: channel 21 starts at MinX, each channel is SizeX wide, each gain step SizeY
    ' high, over a label band of blSizeY whose bottom is MinY.
    Private Const MinX As Integer = 10
    Private Const MinY As Integer = 320
    Private Const SizeX As Integer = 12
    Private Const SizeY As Integer = 12
    Private Const blSizeY As Integer = 40

    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ScegliModello()
    End Sub

    Private Sub ModelloMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ModelloMenu.Click
        ScegliModello()
    End Sub

    Private Sub UHFMenu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UHFMenu.Click
        ' The default instance keeps its values between openings.
        UHFInput.GUHF3.Visible = (Modello.NumOfUHF = 3)
        UHFInput.ShowDialog(Me)
    End Sub

    ''' <summary>
    ''' Asks for the model and lays out the one whose Name is the text picked or typed; any other
    ''' text leaves the board as it was.
    ''' </summary>
    Private Sub ScegliModello()
        Dim s As SceltaModello = SceltaModello
        If s.Modello.Items.Count = 0 Then
            For Each c As Configuration_s In Modelli
                s.Modello.Items.Add(c)
            Next
        End If
        If s.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        For Each c As Configuration_s In Modelli
            If c.Name = s.Modello.Text Then
                Disponi(c)
                Exit Sub
            End If
        Next
        MsgBox("No model is named """ & s.Modello.Text & """.", MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Replaces the board with the model's channel cells, spread over the band, and one bar for
    ''' each input it has.
    ''' </summary>
    Private Sub Disponi(ByVal m As Configuration_s)
        Modello = m
        Me.Text = "BelmeTra - " & m.Name
        Do While Tavola.Controls.Count > 0
            Tavola.Controls(0).Dispose()
        Loop
        Dim passo As Integer = 49 \ m.NumOfCells
        For i As Integer = 0 To m.NumOfCells - 1
            Dim c As cella = NuovaCella(CStr(i + 1), MinX, SizeX)
            c.CanMove = True
            c.ShowChannel = True
            c.NumOfCfgUHF = m.NumOfUHF
            For k As Integer = 0 To m.NumOfUHF - 1
                c(k) = True
            Next
            ' End first, so the width is never negative while the start is set.
            c.CanaleFine = 21 + i * passo + Math.Min(passo, 6) - 1
            c.CanaleInizio = 21 + i * passo
        Next
        Dim ingressi() As Boolean = {m.SAT, m.FM, m.VHF, m.AUX, m.MasterLevel}
        Dim nomi() As String = {"SAT", "FM", "VHF", "AUX", "Master"}
        Dim x As Integer = MinX + 49 * SizeX + 20
        For i As Integer = 0 To 4
            If ingressi(i) Then
                NuovaCella(nomi(i), x, 50).CanTilt = (i = 0)
                x += 60
            End If
        Next
    End Sub

    Private Function NuovaCella(ByVal nome As String, ByVal x As Integer, ByVal larghezza As Integer) As cella
        Dim c As New cella
        c.MinX = x
        c.MinY = MinY
        c.SizeX = larghezza
        c.SizeY = SizeY
        c.blSizeY = blSizeY
        c.Nome = nome
        Tavola.Controls.Add(c)
        c.Gain = 10
        Return c
    End Function
End Class
