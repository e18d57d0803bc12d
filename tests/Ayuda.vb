<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shows the program's own main form and waits for its worker threads, pumping its messages as
''' Application.Run would, since the folder scan hands its results to the form's thread.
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

    ''' <summary>
    ''' Records each change of the controls' Enabled or Text: the new Enabled value, or "otro hilo"
    ''' where the change came from another thread than the form's.
    ''' </summary>
    Function RegistrarCambios(ByVal ParamArray controles As Control()) As List(Of String)
        Dim lista As New List(Of String)
        For Each control In controles
            Dim registrar As EventHandler = Sub() lista.Add(If(control.InvokeRequired, "otro hilo", control.Enabled.ToString()))
            AddHandler control.EnabledChanged, registrar
            AddHandler control.TextChanged, registrar
        Next
        Return lista
    End Function

    ''' <summary>Once a form that esElDialogo picks is open, as a modal dialog is, runs accion on it.</summary>
    Sub CuandoSeAbra(ByVal esElDialogo As Func(Of Form, Boolean), ByVal accion As Action(Of Form))
        Dim timer As New Timer() With {.Interval = 200}
        AddHandler timer.Tick, Sub()
                                   Dim dialogo As Form = Application.OpenForms.Cast(Of Form)().FirstOrDefault(esElDialogo)
                                   If dialogo IsNot Nothing Then
                                       timer.Dispose()
                                       accion(dialogo)
                                   End If
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Answers the form's dialogo (Mono's own window) with ruta, from ruta's folder:
    ''' Mono reopens the folder it last used, and refuses to save while that folder is gone.
    ''' </summary>
    Sub GuardarComo(ByVal dialogo As SaveFileDialog, ByVal ruta As String)
        dialogo.InitialDirectory = IO.Path.GetDirectoryName(ruta)
        CuandoSeAbra(Function(f) f.Text = dialogo.Title,
                     Sub(ventana)
                         Dim controles = ventana.Controls.Cast(Of Control)()
                         controles.First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown).Text = ruta
                         controles.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                     End Sub)
    End Sub

End Module
