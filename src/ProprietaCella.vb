''' <summary>
''' Keeps a channel start/end pair and a gain in step between numeric boxes and the sliders named
''' like them with a trailing underscore, copying each change to the partner control. Every channel
''' change then runs CheckCH, which corrects the other end of the range by moving its slider, and
''' that slider's ValueChanged carries the correction back to its box. OK and Cancel only set
''' DialogResult and close.
''' </summary>
Public Class ProprietaCella
    ' Mono raises ValueChanged while InitializeComponent sets the boxes' ranges, before the sliders
    ' have theirs, so the boxes move the sliders only once the form is made.
    Private Pronto As Boolean

    Public Sub New()
        InitializeComponent()
        Pronto = True
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub CHInizio__Scroll(ByVal sender As Object, ByVal e As System.EventArgs) _
                            Handles CHInizio_.Scroll, CHInizio_.ValueChanged
        CHInizio.Value = CHInizio_.Value
        CheckCH(True)
    End Sub
    Private Sub Gain_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gain.ValueChanged
        ' The slider takes whole numbers, so CInt rounds any fraction the box holds.
        Gain_.Value = CInt(Gain.Value)
    End Sub

    Private Sub CHFine_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHFine.ValueChanged
        If Not Pronto Then Exit Sub
        CHFine_.Value = CInt(CHFine.Value)
        CheckCH(False)
    End Sub
    Private Sub Gain__Scroll(ByVal sender As Object, ByVal e As System.EventArgs) _
                            Handles Gain_.Scroll, Gain_.ValueChanged
        Gain.Value = Gain_.Value
    End Sub

    Private Sub CHInizio_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHInizio.ValueChanged
        If Not Pronto Then Exit Sub
        CHInizio_.Value = CInt(CHInizio.Value)
        CheckCH(True)
    End Sub

    Private Sub CHFine__Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHFine_.Scroll, CHFine_.ValueChanged
        CHFine.Value = CHFine_.Value
        CheckCH(False)
    End Sub
    ''' <summary>
    ''' Inizio tells which end changed; only the other end is moved. Example: start 10 and end moved
    ''' to 20 gives a width of 10 &gt; 5, so the start slider goes to 15, which updates the start
    ''' box and reruns this check, now passing.
    ''' </summary>
    Private Sub CheckCH(ByVal Inizio As Boolean)
        If CHFine.Value - CHInizio.Value > 5 Then
            If Inizio Then
                CHFine_.Value = CInt(CHInizio.Value + 5)
            Else
                CHInizio_.Value = CInt(CHFine.Value - 5)
            End If
        End If
        ' The end must not fall below the start: with start raised to 12 and end 8, the end is
        ' pulled up to 12.
        If Inizio Then
            If CHFine.Value < CHInizio.Value Then
                CHFine_.Value = CInt(CHInizio.Value)
            End If
        Else
            If CHInizio.Value > CHFine.Value Then
                CHInizio_.Value = CInt(CHFine.Value)
            End If
        End If
    End Sub

End Class
