Imports System.IO
Imports System.Security.Cryptography

''' <summary>
''' Each test builds its own temp tree with a.txt holding abc, an empty vacio.txt, b.dll, sub/c.txt
''' and sub/hondo/d.exe. It then points the folder tab at that tree, and Dispose deletes the whole
''' tree recursively.
''' </summary>
Public Class CarpetaTests
    Implements IDisposable

    ''' <summary>
    ''' A GUID in N format, 32 hex digits with no dashes, keeps the folders of different tests
    ''' apart.
    ''' </summary>
    Private ReadOnly raiz As String = Path.Combine(Path.GetTempPath(), "fct-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly form As FrmPrincipal = AbrirFormulario()

    Public Sub New()
        Directory.CreateDirectory(Path.Combine(raiz, "sub", "hondo"))
        File.WriteAllText(Path.Combine(raiz, "a.txt"), "abc")
        File.WriteAllText(Path.Combine(raiz, "vacio.txt"), "")
        File.WriteAllText(Path.Combine(raiz, "b.dll"), "dll")
        File.WriteAllText(Path.Combine(raiz, "sub", "c.txt"), "hola")
        File.WriteAllText(Path.Combine(raiz, "sub", "hondo", "d.exe"), "exe")
        form.TabControl1.SelectedTab = form.TabGenerarChecksumsCarpeta
        form.TxtCarpetaGCAEC.Text = raiz
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        Directory.Delete(raiz, True)
    End Sub

    Private Function Escanear() As String
        form.BtnEscanearGCAC.PerformClick()
        ' The scan button is disabled while scanning and enabled again at the end, so this returns
        ' only the finished results.
        Esperar(Function() form.BtnEscanearGCAC.Enabled)
        Return form.TxtResultadosGCAC.Text
    End Function

    ''' <summary>The names of the files whose block the scan wrote, sorted.</summary>
    Private Function Listados() As String()
        ' Each processed file has a line of the form Actualmente procesando: [path]. Trimming the
        ' bracket, keeping the file name and sorting makes the result independent of scan order;
        ' for example, [raiz/sub/c.txt] gives c.txt.
        Return Escanear().Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).
            Where(Function(l) l.StartsWith("Actualmente procesando: [")).
            Select(Function(l) Path.GetFileName(l.TrimEnd("]"c))).OrderBy(Function(n) n).ToArray()
    End Function

    Private Shared Function Hash(ByVal algoritmo As String, ByVal archivo As String) As String
        ' The reference digests come from .NET's own algorithms, shaped like the form's output.
        ' BitConverter gives dash-separated upper-case pairs, which become plain lower-case hex
        ' here.
        Return BitConverter.ToString(HashAlgorithm.Create(algoritmo).ComputeHash(File.ReadAllBytes(archivo))).Replace("-", "").ToLower()
    End Function

    <Fact>
    Public Sub GenerarChecksumsListaCadaArchivoConSusHashes()
        ' GBOpcionesGCAC is disabled for the scan and enabled after it, so the changes are
        ' recorded as False and then True.
        Dim cambios As List(Of String) = RegistrarCambios(form.GBOpcionesGCAC)
        Dim resultados As String = Escanear()
        Assert.Equal({"False", "True"}, cambios)
        ' Five files exist, but only four are expected in the output, because the empty vacio.txt
        ' is skipped under the default options.
        Assert.Equal(5, Directory.GetFiles(raiz, "*", SearchOption.AllDirectories).Length)
        For Each archivo In {"a.txt", "b.dll", Path.Combine("sub", "c.txt"), Path.Combine("sub", "hondo", "d.exe")}
            Dim ruta As String = Path.Combine(raiz, archivo)
            Assert.Contains("Actualmente procesando: [" & ruta & "]", resultados)
            For Each algoritmo In {"MD5", "SHA1", "SHA256", "SHA384", "SHA512"}
                Assert.Contains(algoritmo & ": " & Hash(algoritmo, ruta), resultados)
            Next
        Next
        Assert.Contains("MD5: 900150983cd24fb0d6963f7d28e17f72", resultados)
        Assert.DoesNotContain("vacio.txt", resultados)
        Assert.False(form.BtnDetenerGCAC.Enabled)
        Assert.False(form.PBVacioGCAC.Visible)

        form.ChkEscanearRecursivamente.Checked = False
        ' With recursion off, the expected list keeps sub's c.txt but not d.exe in sub/hondo.
        Assert.Equal({"a.txt", "b.dll", "c.txt"}, Listados())
    End Sub

    <Fact>
    Public Sub ExportarResultadosEscribeElArchivoElegido()
        Escanear()
        Dim destino As String = Path.Combine(raiz, "exportado.txt")
        ' The destination lies inside raiz, so Dispose removes it along with the tree.
        GuardarComo(form.SaveFileDialog1, destino)
        form.BtnExportarGCAC.PerformClick()
        Dim texto As String = File.ReadAllText(destino)
        Assert.StartsWith("=== RESULTADOS EXTRAIDOS DE FILECHECKSUMTOOL ===", texto)
        Assert.Contains("Actualmente procesando: [" & Path.Combine(raiz, "a.txt") & "]", texto)
        Assert.Contains("MD5: 900150983cd24fb0d6963f7d28e17f72", texto)
    End Sub

    <Fact>
    Public Sub LaMascaraYSoloPEEligenLosArchivos()
        ' The mask keeps only .txt names, and vacio.txt stays out by the zero-byte rule.
        form.TxtMascaraGCAC.Text = "*.txt"
        Assert.Equal({"a.txt", "c.txt"}, Listados())

        ' Marking Solo PE disables the mask, and the list becomes the .dll and .exe files instead.
        form.ChkSoloArchivosPE.Checked = True
        Assert.False(form.TxtMascaraGCAC.Enabled)
        Assert.Equal({"b.dll", "d.exe"}, Listados())
    End Sub

    <Fact>
    Public Sub LasOpcionesDeTamañoOmitenArchivosEnAmbosSentidos()
        ' New Byte(1024 * 1024) gives the upper bound, so the file has 1,048,577 bytes, one past
        ' 1024 * 1024.
        File.WriteAllBytes(Path.Combine(raiz, "grande.bin"), New Byte(1024 * 1024) {})
        ' With the upper limit at 1, grande.bin must be skipped while the 3-byte a.txt stays.
        form.NUDTamañoSuperior.Value = 1
        Dim listados As String() = Me.Listados()
        Assert.DoesNotContain("grande.bin", listados)
        Assert.DoesNotContain("vacio.txt", listados)
        Assert.Contains("a.txt", listados)

        ' Clearing both options lets the large file and the empty file through.
        form.ChkOmitirTamañoSuperior.Checked = False
        form.ChkOmitirArchivos0Bytes.Checked = False
        listados = Me.Listados()
        Assert.Contains("grande.bin", listados)
        Assert.Contains("vacio.txt", listados)
    End Sub

    <Fact>
    Public Sub UnaCarpetaQueNoSeEncuentraSeInformaEnLosResultados()
        Dim cambios As List(Of String) = RegistrarCambios(form.TxtResultadosGCAC)
        ' An empty path is tried too, and the message then quotes it as ''.
        For Each ruta In {Path.Combine(raiz, "no-existe"), ""}
            form.TxtCarpetaGCAEC.Text = ruta
            Assert.Contains("El archivo o directorio '" & ruta & "' no ha sido encontrado.", Escanear())
        Next
        Assert.DoesNotContain("otro hilo", cambios)
    End Sub

    <Fact>
    Public Sub DetenerParaElEscaneoYBorraLosResultados()
        ' The 3000 extra files keep the scan running long enough for Detener to be clicked
        ' mid-way.
        For i As Integer = 1 To 3000
            File.WriteAllText(Path.Combine(raiz, "sub", i & ".txt"), i.ToString())
        Next
        form.BtnEscanearGCAC.PerformClick()
        Esperar(Function() form.TxtResultadosGCAC.TextLength > 0)
        form.BtnDetenerGCAC.PerformClick()
        ' Detener clears the results and swaps the buttons back before PerformClick returns, with
        ' no waiting.
        Assert.Equal("", form.TxtResultadosGCAC.Text)
        Assert.True(form.BtnEscanearGCAC.Enabled)
        Assert.False(form.BtnDetenerGCAC.Enabled)
        ' Pumping messages for a second delivers anything the stopped scan had already handed to
        ' the form's thread, and the box must stay empty.
        Dim limite As DateTime = DateTime.Now.AddSeconds(1)
        While DateTime.Now < limite
            Application.DoEvents()
        End While
        Assert.Equal("", form.TxtResultadosGCAC.Text)
    End Sub

End Class
