''' <summary>
''' Checks how two dialogs couple paired controls: the start and end channel boxes of
''' ProprietaCella, and the dynamic-range boxes and sliders of UHFInput.
''' </summary>
Public Class DialoghiTests
    <Fact>
    Sub TheEndChannelStaysWithinStartAndStartPlusFive()
        Using p As New ProprietaCella
            ' An end of 40 pulls the start up to 35, five below it.
            p.CHFine.Value = 40
            Assert.Equal(35D, p.CHInizio.Value)
            p.CHInizio.Value = 50
            Assert.Equal(50D, p.CHFine.Value)
            ' A start of 30 cuts the end from 50 down to 35.
            p.CHInizio.Value = 30
            Assert.Equal(35D, p.CHFine.Value)
            p.CHFine.Value = 25
            Assert.Equal(25D, p.CHInizio.Value)
            Assert.Equal(25, p.CHInizio_.Value)
        End Using
    End Sub

    <Fact>
    Sub ADynamicBoxMovesItsSliderUpTo20AndTheSliderWritesTheBox()
        Using u As New UHFInput
            u.UHF3_Dinamica_t.Text = "14"
            Assert.Equal(14, u.UHF3_dinamica.Value)
            ' Typed, not yet checked against the box's own maximum.
            u.UHF3_Dinamica_t.Controls.OfType(Of TextBox)().First().Text = "25"
            Assert.Equal(14, u.UHF3_dinamica.Value)
            ' A negative number typed into any box leaves its slider.
            For Each b As NumericUpDown In {u.UHF1_Dinamica_t, u.UHF2_Dinamica_t, u.UHF3_Dinamica_t}
                b.Controls.OfType(Of TextBox)().First().Text = "-2"
            Next
            ' The UHF3 slider keeps the 14 typed earlier.
            Assert.Equal({0, 0, 14}, {u.UHF1_dinamica.Value, u.UHF2_dinamica.Value, u.UHF3_dinamica.Value})
            u.UHF2_dinamica.Value = 6
            ' OnScroll is called directly because setting Value alone does not raise Scroll; the
            ' slider then writes 6 into its box.
            GetType(TrackBar).GetMethod("OnScroll", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(u.UHF2_dinamica, {EventArgs.Empty})
            Assert.Equal("6", u.UHF2_Dinamica_t.Text)
        End Using
    End Sub
End Class
