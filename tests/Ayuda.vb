<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shows the program's own main form and pumps its messages while a worker thread runs.
''' </summary>
Module Ayuda

    Function AbrirFormulario() As FrmPrincipal
        Dim form As New FrmPrincipal()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    Sub Esperar(ByVal condicion As Func(Of Boolean), Optional ByVal segundos As Integer = 30)
        Dim limite As DateTime = DateTime.Now.AddSeconds(segundos)
        While Not condicion()
            If DateTime.Now > limite Then Throw New TimeoutException()
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

End Module
