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
    Public Sub AcercaDeAbreElDialogoYAceptarLoCierra()
        Using form As FrmPrincipal = AbrirFormulario()
            Dim titulo As String = Nothing
            Dim timer As New Timer() With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       For Each abierto As Form In Application.OpenForms
                                           If TypeOf abierto Is FrmAcercaDe Then
                                               timer.Stop()
                                               titulo = abierto.Text
                                               CType(abierto, FrmAcercaDe).BtnAceptar.PerformClick()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            form.AcercaDeToolStripMenuItem.PerformClick()
            timer.Dispose()
            Assert.Equal("Acerca de", titulo)
        End Using
    End Sub

End Class
