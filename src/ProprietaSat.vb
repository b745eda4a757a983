''' <summary>
''' Dialog that pairs the Tilt and Gain sliders with text boxes that mirror each other. Moving a
''' slider writes its value into its text box, and typing a number moves the slider when the number
''' lies within the slider's limits. OK or Cancel sets the matching DialogResult and closes the
''' form.
''' </summary>
Public Class ProprietaSat

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Tilt_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tilt.Scroll
        ' Writing the text also raises Tilt_t.TextChanged, which sets the same value back on the
        ' slider, so nothing changes.
        Tilt_t.Text = CStr(Tilt.Value)
    End Sub

    Private Sub Gain_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gain.Scroll
        Gain_t.Text = CStr(Gain.Value)
    End Sub

    Private Sub Tilt_t_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tilt_t.TextChanged
        ' Val gives 0 for non-numeric text, and values outside Minimum..Maximum (0..20) are
        ' skipped so the slider keeps its last value.
        If Val(Tilt_t.Text) >= Tilt.Minimum AndAlso Val(Tilt_t.Text) <= Tilt.Maximum Then
            ' CInt rounds half to even, so typed 2.5 becomes 2 and 3.5 becomes 4; Val reads
            ' leading digits, so "12abc" gives 12.
            Tilt.Value = CInt(Val(Tilt_t.Text))
        End If
    End Sub

    Private Sub Gain_t_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gain_t.TextChanged
        ' Same check as Tilt, against Gain's own Minimum and Maximum.
        If Val(Gain_t.Text) >= Gain.Minimum AndAlso Val(Gain_t.Text) <= Gain.Maximum Then
            Gain.Value = CInt(Val(Gain_t.Text))
        End If
    End Sub

    Private Sub ProprietaSat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
