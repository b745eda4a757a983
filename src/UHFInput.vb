''' <summary>
''' Modal dialog that returns OK or Cancel and keeps three text boxes, each paired with a slider, in
''' step. Moving a slider writes its value into its box. Typing in a box moves the slider only when
''' the number lies within the slider's range; otherwise the slider keeps its last value.
''' </summary>
Public Class UHFInput

    ''' <summary>
    ''' ShowDialog returns the DialogResult set before closing, so the caller can tell OK from
    ''' Cancel; the Cancel handler mirrors this.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub UHF3_Dinamica_t_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UHF3_Dinamica_t.TextChanged
        ' Guards the slider, whose Value throws outside its Minimum..Maximum of 0..20 while typed
        ' text is not yet clamped. Val reads empty text as 0.
        If Val(UHF3_Dinamica_t.Text) >= UHF3_dinamica.Minimum AndAlso Val(UHF3_Dinamica_t.Text) <= UHF3_dinamica.Maximum Then
            UHF3_dinamica.Value = Val(UHF3_Dinamica_t.Text)
        End If
    End Sub
    Private Sub UHF1_Dinamica_t_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UHF1_Dinamica_t.TextChanged
        ' This uses the same guard as the UHF3 handler. Val takes the leading number, so "7x"
        ' moves the slider to 7, and 2.5 is rounded to 2 on assignment.
        If Val(UHF1_Dinamica_t.Text) >= UHF1_dinamica.Minimum AndAlso Val(UHF1_Dinamica_t.Text) <= UHF1_dinamica.Maximum Then
            UHF1_dinamica.Value = Val(UHF1_Dinamica_t.Text)
        End If
    End Sub
    Private Sub UHF2_Dinamica_t_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UHF2_Dinamica_t.TextChanged
        If Val(UHF2_Dinamica_t.Text) >= UHF2_dinamica.Minimum AndAlso Val(UHF2_Dinamica_t.Text) <= UHF2_dinamica.Maximum Then
            UHF2_dinamica.Value = Val(UHF2_Dinamica_t.Text)
        End If
    End Sub

    ''' <summary>
    ''' The assignment fires the box's TextChanged handler, which sets the same value back, so the
    ''' pair stays in step without looping.
    ''' </summary>
    Private Sub UHF1_dinamica_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UHF1_dinamica.Scroll
        UHF1_Dinamica_t.Text = UHF1_dinamica.Value
    End Sub

    Private Sub UHF2_dinamica_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UHF2_dinamica.Scroll
        UHF2_Dinamica_t.Text = UHF2_dinamica.Value
    End Sub

    Private Sub UHF3_dinamica_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UHF3_dinamica.Scroll
        UHF3_Dinamica_t.Text = UHF3_dinamica.Value
    End Sub
End Class
