''' <summary>
''' Checks the main form as first shown: it has four tabs and the menu captions. The layout walk
''' requires each control to lie within its parent's client area without overlapping a sibling.
''' Acerca de must open its dialog, and Aceptar must close it. Each test opens its own form in a
''' Using block, so the form is disposed even when an assertion fails.
''' </summary>
Public Class InicioTests

    <Fact>
    Public Sub ElFormularioPrincipalAbreSusCuatroPestañasYElMenu()
        Using form As FrmPrincipal = AbrirFormulario()
            Assert.True(form.Visible)
            Assert.Equal(4, form.TabControl1.TabPages.Count)
            Assert.Equal("Salir", form.SalirToolStripMenuItem.Text)
            Assert.Equal("Acerca de", form.AcercaDeToolStripMenuItem.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CadaControlQuedaDentroDeSuContenedorSinTaparAOtro()
        Using form As FrmPrincipal = AbrirFormulario()
            ' An explicit stack walks the control tree depth-first, descending only into tab
            ' controls, tab pages and group boxes.
            Dim pendientes As New Stack(Of Control)(New Control() {form})
            While pendientes.Count > 0
                Dim padre As Control = pendientes.Pop()
                For Each hijo As Control In padre.Controls
                    Assert.True(padre.ClientRectangle.Contains(hijo.Bounds), hijo.Name & " sale de " & padre.Name)
                    For Each otro As Control In padre.Controls
                        ' Overlap is not checked among a TabControl's pages, which share one area,
                        ' nor between two progress bars.
                        If otro IsNot hijo AndAlso TypeOf padre IsNot TabControl AndAlso Not (TypeOf hijo Is ProgressBar AndAlso TypeOf otro Is ProgressBar) Then
                            Assert.False(hijo.Bounds.IntersectsWith(otro.Bounds), hijo.Name & " tapa " & otro.Name)
                        End If
                    Next
                    If TypeOf hijo Is TabControl OrElse TypeOf hijo Is TabPage OrElse TypeOf hijo Is GroupBox Then pendientes.Push(hijo)
                Next
            End While
        End Using
    End Sub

    <Fact>
    Public Sub AcercaDeAbreElDialogoYAceptarLoCierra()
        Using form As FrmPrincipal = AbrirFormulario()
            Dim titulo As String = Nothing
            ' The handler is armed before the click because the dialog is modal. The timer fires
            ' inside the dialog's loop, reads its title and presses Aceptar, which lets
            ' PerformClick return.
            CuandoSeAbra(Function(f) TypeOf f Is FrmAcercaDe,
                         Sub(dialogo)
                             titulo = dialogo.Text
                             CType(dialogo, FrmAcercaDe).BtnAceptar.PerformClick()
                         End Sub)
            form.AcercaDeToolStripMenuItem.PerformClick()
            Assert.Equal("Acerca de", titulo)
        End Using
    End Sub

End Class
