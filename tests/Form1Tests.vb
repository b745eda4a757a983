''' <summary>
''' Drives Form1 through its model and UHF dialogs, answered by Rispondi and Scegli, and checks the
''' board through the name string from the Tavola helper.
''' </summary>
Public Class Form1Tests
    <Fact>
    Sub TheProgramStartsWithTheModelDialogAndShowsTheChosenBoard()
        Dim visto As String = Nothing
        Dim modelli As Integer
        ' Run blocks until the main window closes, which the timer in the answer does.
        Rispondi(Sub() Global.BelmeTra.My.Application.Run(New String() {}),
                 Sub(d)
                     modelli = CType(d, SceltaModello).Modello.Items.Count
                     Scegli(d, "4 cells, 1 UHF input")
                     ' Once the dialog is gone, read the board and close the main window.
                     Dim t As New Timer With {.Interval = 20, .Enabled = True}
                     AddHandler t.Tick, Sub()
                                            If d.Visible Then Exit Sub
                                            t.Dispose()
                                            ' d.Owner is the Form1 that passed itself to
                                            ' ShowDialog.
                                            visto = Tavola(d.Owner)
                                            d.Owner.Close()
                                        End Sub
                 End Sub)
        Assert.Equal(3, modelli)
        ' The first model's inputs are SAT, VHF and Master; SAT, the first of the five, is the one
        ' that tilts.
        Assert.Equal("1 2 3 4 SAT^ VHF| Master|", visto)
    End Sub

    <Fact>
    Sub AChosenModelLaysOutItsBoardAndANewOneReplacesIt()
        Using f As New Form1
            Rispondi(AddressOf f.Show, Sub(d) Scegli(d, "6 cells, 2 UHF inputs"))
            ' The second model has only FM and AUX.
            Assert.Equal("1 2 3 4 5 6 FM| AUX|", Tavola(f))
            Rispondi(AddressOf f.ModelloMenu.PerformClick, Sub(d) Scegli(d, "8 cells, 3 UHF inputs"))
            Assert.Equal("1 2 3 4 5 6 7 8 SAT^ FM| VHF| AUX| Master|", Tavola(f))
            Dim celle As cella() = f.Tavola.Controls.Cast(Of cella)().ToArray()
            For i As Integer = 0 To celle.Length - 1
                Assert.True(f.Tavola.ClientRectangle.Contains(celle(i).Bounds), celle(i).Nome)
                ' With 8 cells the step is 49 \ 8 = 6, so cell i spans channels 21 + 6i to 26 + 6i
                ' and ends exactly where the next begins; the eighth ends at 10 + 48 × 12 = 586,
                ' left of the bars at 618.
                If i > 0 Then Assert.True(celle(i).Left >= celle(i - 1).Right, celle(i).Nome)
            Next
            Assert.Equal(3, celle(7).NumOfCfgUHF)
            ' The eighth channel cell has all three inputs switched on, the last at index 2.
            Assert.True(celle(7)(2))
        End Using
    End Sub

    <Fact>
    Sub AnUnknownNameOrCancelLeavesTheBoardAsItWas()
        Using f As New Form1
            Rispondi(AddressOf f.Show, Sub(d) Scegli(d, "4 cells, 1 UHF input"))
            Dim messaggio As Form = Nothing
            ' No model is named "5 cells", so a message box follows the model dialog and the
            ' second answer closes it.
            Assert.Equal(2, Rispondi(AddressOf f.ModelloMenu.PerformClick,
                                     Sub(d) Scegli(d, "5 cells"),
                                     Sub(d)
                                         messaggio = d
                                         d.Close()
                                     End Sub))
            Assert.IsNotType(Of SceltaModello)(messaggio)
            ' An empty name matches no model either and gives the same message.
            Rispondi(AddressOf f.ModelloMenu.PerformClick, Sub(d) Scegli(d, ""), Sub(d) d.Close())
            Rispondi(AddressOf f.ModelloMenu.PerformClick,
                     Sub(d)
                         CType(d, SceltaModello).Modello.Text = "8 cells, 3 UHF inputs"
                         ' Cancel ends ScegliModello before the name is looked up, even though the
                         ' name is a valid one.
                         CType(d, SceltaModello).Cancel_Button.PerformClick()
                     End Sub)
            Assert.Equal("1 2 3 4 SAT^ VHF| Master|", Tavola(f))
        End Using
    End Sub

    <Fact>
    Sub TheUHFInputsCommandShowsTheThirdInputOnlyForThreeInputsAndKeepsValues()
        Using f As New Form1
            Dim terzo As Boolean
            Dim dinamica As Integer
            Rispondi(AddressOf f.Show, Sub(d) Scegli(d, "8 cells, 3 UHF inputs"))
            Rispondi(AddressOf f.UHFMenu.PerformClick,
                     Sub(d)
                         Dim u As UHFInput = d
                         terzo = u.GUHF3.Visible
                         u.UHF1_Dinamica_t.Text = "12"
                         u.OK_Button.PerformClick()
                     End Sub)
            Assert.True(terzo)
            Rispondi(AddressOf f.ModelloMenu.PerformClick, Sub(d) Scegli(d, "6 cells, 2 UHF inputs"))
            Rispondi(AddressOf f.UHFMenu.PerformClick,
                     Sub(d)
                         Dim u As UHFInput = d
                         terzo = u.GUHF3.Visible
                         ' The second opening still holds the 12 typed in the first.
                         dinamica = u.UHF1_dinamica.Value
                         u.Cancel_Button.PerformClick()
                     End Sub)
            ' Two inputs hide the third group.
            Assert.False(terzo)
            Assert.Equal(12, dinamica)
        End Using
    End Sub
End Class
