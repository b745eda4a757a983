<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal dialogs that the program opens, one after another, as a user would.
''' </summary>
Friend Module Dialoghi
    ''' <summary>
    ''' Runs avvia; each modal dialog that shows is handed to the next answer, which must close
    ''' it. Waits at most five seconds and returns how many dialogs were answered.
    ''' </summary>
    Function Rispondi(ByVal avvia As Action, ByVal ParamArray risposte() As Action(Of Form)) As Integer
        Dim n As Integer = 0
        Dim ultimo As Form = Nothing
        Dim t As New Timer With {.Interval = 20}
        AddHandler t.Tick, Sub()
                               If n = risposte.Length OrElse (ultimo IsNot Nothing AndAlso ultimo.Visible) Then Exit Sub
                               ultimo = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                               If ultimo Is Nothing Then Exit Sub
                               n += 1
                               risposte(n - 1)(ultimo)
                           End Sub
        t.Start()
        avvia()
        Dim limite As Date = Date.Now.AddSeconds(5)
        Do Until n = risposte.Length AndAlso Not ultimo.Visible OrElse Date.Now > limite
            Application.DoEvents()
        Loop
        t.Dispose()
        Return n
    End Function

    Sub Scegli(ByVal d As SceltaModello, ByVal nome As String)
        d.Modello.Text = nome
        d.OK_Button.PerformClick()
    End Sub

    ''' <summary>
    ''' The board's cells by name, in order; a bar's name ends in | and the tilting one's in ^.
    ''' </summary>
    Function Tavola(ByVal f As Form1) As String
        Return String.Join(" ", f.Tavola.Controls.Cast(Of cella)().Select(Function(c) c.Nome & If(c.CanMove, "", If(c.CanTilt, "^", "|"))))
    End Function
End Module
