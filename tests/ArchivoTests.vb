Imports System.Globalization
Imports System.IO

''' <summary>
''' xUnit builds a new instance for each test, so every test gets its own shown form and its own
''' temp file holding abc. Dispose closes the form before deleting the file.
''' </summary>
Public Class ArchivoTests
    Implements IDisposable

    Private Const SHA256abc As String = "ba7816bf8f01cfea414140de5dae2223b00361a396177a9cb410ff61f20015ad"
    ''' <summary>
    ''' GetTempFileName creates an empty file on disk, and the constructor then overwrites it with
    ''' abc.
    ''' </summary>
    Private ReadOnly archivo As String = Path.GetTempFileName()
    Private ReadOnly form As FrmPrincipal = AbrirFormulario()

    Public Sub New()
        File.WriteAllText(archivo, "abc")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        File.Delete(archivo)
    End Sub

    ''' <summary>Picks archivo as BtnExaminarGen_Click would, then clicks Calcular checksums.</summary>
    Private Sub Calcular()
        form.TxtRutaArchivoGen.Text = archivo
        ' Enabled is set by hand, as BtnExaminarGen_Click would leave it, because PerformClick
        ' does not click a disabled button.
        form.BtnCalcularChecksums.Enabled = True
        form.BtnCalcularChecksums.PerformClick()
        ' The hashes are computed off the form's thread and the button comes back enabled at the
        ' end. Esperar pumps messages until then, or throws after 30 seconds.
        Esperar(Function() form.BtnCalcularChecksums.Enabled)
    End Sub

    <Fact>
    Public Sub CalcularChecksumsDaLosHashesDeLosAlgoritmosMarcados()
        ' With SHA384 unmarked, its box must stay empty while the other four algorithms are
        ' computed.
        form.ChkSHA384.Checked = False
        ' A change to ChkMD5 or TxtMD5 made from a worker thread is recorded as otro hilo, so the
        ' assertion below requires every update to reach the form's own thread.
        Dim cambios As List(Of String) = RegistrarCambios(form.ChkMD5, form.TxtMD5)
        Calcular()
        Assert.DoesNotContain("otro hilo", cambios)
        Assert.Equal("900150983cd24fb0d6963f7d28e17f72", form.TxtMD5.Text)
        Assert.Equal("a9993e364706816aba3e25717850c26c9cd0d89d", form.TxtSHA1.Text)
        Assert.Equal(SHA256abc, form.TxtSHA256.Text)
        Assert.Equal("", form.TxtSHA384.Text)
        Assert.Equal("ddaf35a193617abacc417349ae20413112e6fa4e89a97ea20a9eeee64b55d39a2192992a274fc1a836ba3c23a3feebbd454d4423643ce80e2a9ac94fa54ca49f", form.TxtSHA512.Text)
    End Sub

    <Fact>
    Public Sub ObtenerTamañoDaLaUnidadYLosBytes()
        Dim cultura As CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        ' The culture is pinned so the separators are fixed: 1536 bytes is 1536 / 1024 = 1.5 KB,
        ' followed by the exact count written as 1,536.
        Threading.Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        Try
            ' New Byte(1535) gives the upper bound, so the array holds 1536 zero bytes.
            File.WriteAllBytes(archivo, New Byte(1535) {})
            Assert.Equal("1.5 KB (1,536 bytes)", form.obtenertamaño(archivo))
        Finally
            ' The culture is restored in Finally, so a failed assertion does not leave it changed
            ' for later tests on this thread.
            Threading.Thread.CurrentThread.CurrentCulture = cultura
        End Try
    End Sub

    <Fact>
    Public Sub ObtenerHashDeUnArchivoQueNoExisteDaSuTextoFijo()
        ' Appending .no names a file that does not exist, and obtenerhash returns its fixed
        ' message instead of throwing.
        Assert.Equal("No se pudo calcular el hash", form.obtenerhash("MD5", archivo & ".no"))
    End Sub

    <Fact>
    Public Sub CopiarAPortapapelesLlevaLaCabeceraYCadaHash()
        Calcular()
        form.BtnExportarPortapapeles.PerformClick()
        Dim texto As String = Clipboard.GetText()
        Assert.StartsWith("Checksums de " & Path.GetFileName(archivo) & ":", texto)
        Assert.Contains("MD5: 900150983cd24fb0d6963f7d28e17f72", texto)
        Assert.Contains("SHA256: " & SHA256abc, texto)
        ' Only a prefix of the SHA512 digest is given, and Contains matches it whatever text
        ' follows.
        Assert.Contains("SHA512: ddaf35a193617abacc417349ae20413112e6fa4e89a97ea20a9eeee64b55d39a2", texto)
    End Sub

    <Fact>
    Public Sub ExportarAArchivoEscribeLosHashes()
        Calcular()
        Dim destino As String = archivo & ".txt"
        ' The dialog handler is armed before the click, because the dialog is modal. Its timer
        ' answers the dialog from within the dialog's own message loop.
        GuardarComo(form.SaveFileDialog1, destino)
        form.BtnExportarTxt.PerformClick()
        Dim texto As String = File.ReadAllText(destino)
        ' The export is deleted before the assertions, so a failure leaves no stray file; Dispose
        ' removes only archivo.
        File.Delete(destino)
        Assert.StartsWith("Checksums de " & Path.GetFileName(archivo), texto)
        Assert.Contains("SHA1: a9993e364706816aba3e25717850c26c9cd0d89d", texto)
        Assert.Contains("SHA384: cb00753f45a35e8bb5a03d699ac65007272c32ab0eded1631a8b605a43ff5bed", texto)
    End Sub

    ''' <summary>Picks archivo as BtnExaminarVer_Click would, enters checksum and clicks Verificar.</summary>
    Private Function Verificar(ByVal checksum As String) As String
        form.TabControl1.SelectedTab = form.TabVerChecksumArchivo
        form.TxtRutaArchivoVer.Text = archivo
        form.CmbChecksumsVer.Text = "SHA256"
        form.TxtChecksumVer.Text = checksum
        Dim cambios As List(Of String) = RegistrarCambios(form.BtnVerificar)
        form.BtnVerificar.PerformClick()
        ' The algorithm combo is enabled again when the check ends, so it marks the worker's
        ' finish.
        Esperar(Function() form.CmbChecksumsVer.Enabled)
        ' BtnVerificar must change exactly twice, off and then on, and both changes must come from
        ' the form's thread; a cross-thread change would be recorded as otro hilo.
        Assert.Equal({"False", "True"}, cambios)
        Return form.LblMensajeVer.Text
    End Function

    <Fact>
    Public Sub VerificarAceptaElChecksumEnMinusculasOMayusculasYRechazaOtro()
        Assert.Equal("El checksum es correcto", Verificar(SHA256abc))
        ' The upper-case digest must still match, so the comparison ignores case. Replacing every
        ' b with c gives a different digest, which must be rejected.
        Assert.Equal("El checksum es correcto", Verificar(SHA256abc.ToUpper()))
        Assert.Equal("El checksum no es correcto", Verificar(SHA256abc.Replace("b", "c")))
    End Sub

    <Fact>
    Public Sub PegarPoneElTextoDelPortapapeles()
        form.TabControl1.SelectedTab = form.TabVerChecksumArchivo
        ' This is enabled by hand for the same reason as in Calcular.
        form.BtnPegarVer.Enabled = True
        Clipboard.SetText(SHA256abc)
        form.BtnPegarVer.PerformClick()
        Assert.Equal(SHA256abc, form.TxtChecksumVer.Text)
    End Sub

    <Fact>
    Public Sub CompararArchivosDiceSiSonIgualesODiferentes()
        Dim otro As String = archivo & ".otro"
        form.TabControl1.SelectedTab = form.TabCompararArchivos
        form.TxtArchivo1CMP.Text = archivo
        form.TxtArchivo2CMP.Text = otro
        Try
            ' The content abc matches archivo and abd differs in one byte, so both outcomes are
            ' covered, each with a fresh recorder.
            For Each contenido In {"abc", "abd"}
                File.WriteAllText(otro, contenido)
                Dim cambios As List(Of String) = RegistrarCambios(form.BtnCompararArchivos)
                form.BtnCompararArchivos.PerformClick()
                ' The wait ends only when the message is set and PBVacioComparar is hidden again.
                Esperar(Function() form.LblMensajeCMP.Text <> "" AndAlso Not form.PBVacioComparar.Visible)
                Assert.Equal(If(contenido = "abc", "Los archivos son iguales", "Los archivos son diferentes"), form.LblMensajeCMP.Text)
                Assert.Equal({"False", "True"}, cambios)
            Next
            ' obtenerhash doesn't know "SHA-256", says so twice and gives both files the same text.
            form.CmbChecksumCMP.Text = "SHA-256"
            form.BtnCompararArchivos.PerformClick()
            Esperar(Function()
                        ' Every open form other than the main one is closed on each pass, so the
                        ' boxes raised for the unknown algorithm cannot block. Invoke runs Close
                        ' on the thread that owns each box.
                        For Each mensaje In Application.OpenForms.Cast(Of Form)().Where(Function(f) f IsNot form).ToArray()
                            mensaje.Invoke(New MethodInvoker(AddressOf mensaje.Close))
                        Next
                        Return form.LblMensajeCMP.Text <> ""
                    End Function)
            Assert.Equal("Los archivos son diferentes", form.LblMensajeCMP.Text)
        Finally
            ' The second file is deleted even when an assertion or Esperar's timeout throws.
            File.Delete(otro)
        End Try
    End Sub

End Class
