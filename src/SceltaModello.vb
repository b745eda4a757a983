''' <summary>
''' Dialog for choosing a Modello value, returning OK or Cancel through DialogResult.
''' </summary>
Public Class SceltaModello

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub SceltaModello_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Gives Modello the focus when the dialog opens, so the user can start typing there at
        ' once.
        Modello.Select()
    End Sub

End Class
