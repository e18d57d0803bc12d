Imports System.IO
Imports System.Threading

Partial Public Class FrmPrincipal
    Inherits System.Windows.Forms.Form
    Private ThreadGCAC As Thread
    Private GAC_Maximo As Long

    'Requerido por el Diseñador de Windows Forms

#Region " Funciones Privadas "
    ''' <summary>
    ''' Returns False on any exception raised while creating the marker file, not only on access
    ''' errors.
    ''' </summary>
    Private Function ChecarPermisos(ByVal Ruta As String) As Boolean
        Try
            ' The marker is created inside the folder Ruta, with or without a trailing separator,
            ' and is deleted when it is closed, so the scan leaves no file behind.
            File.Create(Path.Combine(Ruta, "PDTGKSeIloDL5lSR.exist"), 1, FileOptions.DeleteOnClose).Close()
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub GenerarChecksums(ByVal Mask As String, ByVal Option_Level As Integer)
        'GCAC: GenerarChecksumsArchivosCarpeta
        Dim GCAC_RutaVirtual As String = TxtCarpetaGCAEC.Text
        ' GCAC_RutaVirtual follows the folder in progress so messages name it, while GCAC_RutaReal
        ' stays the chosen root.
        Dim GCAC_RutaReal As String = TxtCarpetaGCAEC.Text

        Try

            'Primero comprobar que si haber si existen carpetas en el target
            Dim Subfolders As String() = Directory.GetDirectories(GCAC_RutaReal, "*", SearchOption.TopDirectoryOnly)

            ' With subfolders, the root is read at top level only and each subfolder is then
            ' searched with Option_Level. Without subfolders, only the root's own files are read.
            If Subfolders.Length > 0 Then

                'Proceso: Carpeta Principal... ¿Sus archivos coinciden con la mascara?

                'Checksum la carpeta principal, esto siempre va a suceder...
                Dim GCAC_Archivos As String() = Directory.GetFiles(GCAC_RutaReal, Mask, SearchOption.TopDirectoryOnly)

                For Each GCAC_Archivo As String In GCAC_Archivos
                    'Cehcar si el archi vo sobrepasa el limite establecido
                    Dim GCAC_Archivo_Detalle As New FileInfo(GCAC_Archivo)

                    ' A file is kept only when its length is at most GAC_Maximo and, while
                    ' ChkOmitirArchivos0Bytes is checked, above 0. In the ElseIf, Checked = 0 is
                    ' true when the box is unchecked.
                    If (ChkOmitirArchivos0Bytes.Checked And (GCAC_Archivo_Detalle.Length <= GAC_Maximo)) = True Then
                        If GCAC_Archivo_Detalle.Length > 0 Then
                            listarArchivos(GCAC_Archivo)
                        End If
                    ElseIf (ChkOmitirArchivos0Bytes.Checked = 0 And (GCAC_Archivo_Detalle.Length <= GAC_Maximo)) = True Then
                        'Ahora si solo contar los archivos no mayores que Convert.ToInt32(NUDTamañoSuperior.Value * 1024 * 1024)
                        listarArchivos(GCAC_Archivo)
                    End If

                    'Proceso: Cada carpeta, sus archivos coinciden con la mascara
                Next

                'Proceso: Verificar cada archivo coincide con el tamaño

                'Luego generar chechsums a las carpetas de dentro
                For Each GCAC_Carpeta_De_Carpeta As String In Subfolders
                    GCAC_RutaVirtual = GCAC_Carpeta_De_Carpeta
                    ' A subfolder that fails the write test gets a message instead, and its files
                    ' are skipped.
                    If ChecarPermisos(GCAC_RutaVirtual) = True Then
                        ' Option_Level is passed where a SearchOption is expected. 0 is
                        ' TopDirectoryOnly and 1 is AllDirectories.
                        Dim GCAC_Archivos_de_Carpetas As String() = Directory.GetFiles(GCAC_Carpeta_De_Carpeta, Mask, Option_Level)

                        For Each GCAC_GCAC_Archivo As String In GCAC_Archivos_de_Carpetas

                            'Cehcar si el archi vo sobrepasa el limite establecido
                            Dim GCAC_Archivo_Detalle As New FileInfo(GCAC_GCAC_Archivo)

                            If (ChkOmitirArchivos0Bytes.Checked And (GCAC_Archivo_Detalle.Length <= GAC_Maximo)) = True Then
                                If GCAC_Archivo_Detalle.Length > 0 Then
                                    listarArchivos(GCAC_GCAC_Archivo)
                                End If
                            ElseIf ((ChkOmitirArchivos0Bytes.Checked) = 0 And (GCAC_Archivo_Detalle.Length <= GAC_Maximo)) = True Then
                                'Ahora si solo contar los archivos no mayores que Convert.ToInt32(NUDTamañoSuperior.Value * 1024 * 1024)
                                listarArchivos(GCAC_GCAC_Archivo)
                            End If


                            'Proceso: Cada carpeta, sus archivos coinciden con la mascara
                        Next
                    Else
                        AgregarResultadoGCAC("Imposible agregar Checksums en la carpeta '" & GCAC_RutaVirtual & "' por falta de permisos." & vbNewLine)
                    End If
                Next
            Else
                'Si no hay subcarpetas, hacha palante!
                Dim GCAC_Archivos_de_Carpetas As String() = Directory.GetFiles(GCAC_RutaReal, Mask, SearchOption.TopDirectoryOnly)

                For Each GCAC_Archivo As String In GCAC_Archivos_de_Carpetas

                    'Cehcar si el archi vo sobrepasa el limite establecido
                    Dim GCAC_Archivo_Detalle As New FileInfo(GCAC_Archivo)

                    If (ChkOmitirArchivos0Bytes.Checked And (GCAC_Archivo_Detalle.Length <= GAC_Maximo)) = True Then
                        If GCAC_Archivo_Detalle.Length > 0 Then
                            listarArchivos(GCAC_Archivo)
                        End If
                    ElseIf ((ChkOmitirArchivos0Bytes.Checked) = 0 And (GCAC_Archivo_Detalle.Length <= GAC_Maximo)) = True Then
                        'Ahora si solo contar los archivos no mayores que Convert.ToInt32(NUDTamañoSuperior.Value * 1024 * 1024)
                        listarArchivos(GCAC_Archivo)
                    End If

                Next
            End If

        Catch ex_NoExiste As Exception When TypeOf ex_NoExiste Is DirectoryNotFoundException OrElse TypeOf ex_NoExiste Is ArgumentException
            'Si el archivo especificado (carpeta actual) no se encuentra, no hay nada que hacer
            AgregarResultadoGCAC("El archivo o directorio '" & GCAC_RutaVirtual & "' no ha sido encontrado." & vbNewLine)
        Catch ex_SinPermisos As UnauthorizedAccessException
            'Una carpeta que no se puede leer detiene esta pasada, pero no el programa
            AgregarResultadoGCAC("Imposible agregar Checksums en la carpeta '" & GCAC_RutaVirtual & "' por falta de permisos." & vbNewLine)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the caret to the end so the newest lines are in view.
    ''' </summary>
    Private Sub ScrollTextBoxGCAC()
        TxtResultadosGCAC.Select(TxtResultadosGCAC.Text.Length, 0)
        TxtResultadosGCAC.ScrollToCaret()
    End Sub

    ''' <summary>
    ''' Appends texto to TxtResultadosGCAC on the form's own thread, to which the scan's thread
    ''' hands it: under Mono, writing to the box from another thread while it paints hangs the scan.
    ''' Detener disables itself before it clears the box, so a text still queued by the stopped
    ''' scan is dropped.
    ''' </summary>
    Private Sub AgregarResultadoGCAC(ByVal texto As String)
        If InvokeRequired Then
            EnElFormulario(Sub() AgregarResultadoGCAC(texto))
        ElseIf BtnDetenerGCAC.Enabled Then
            TxtResultadosGCAC.Text &= texto
        End If
    End Sub

    Private Sub AddLineasArchivoGCAC()
        AgregarResultadoGCAC(vbCrLf)
        EnElFormulario(AddressOf ScrollTextBoxGCAC)
    End Sub

    ''' <summary>
    ''' Runs accion on the form's thread for a worker thread, and waits for it. Once the form is
    ''' closed there is no control left to change, and the worker goes on without it.
    ''' </summary>
    Private Sub EnElFormulario(ByVal accion As MethodInvoker)
        Try
            Invoke(accion)
        Catch ex As InvalidOperationException When Not IsHandleCreated
        End Try
    End Sub
#End Region

#Region "Interfaz Grafica"
    Private Sub BtnDetenerGCAC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnDetenerGCAC.Click
        ThreadGCAC.Abort()
        BtnEscanearGCAC.Enabled = True
        BtnExaminarGCAC.Enabled = True
        GBChecksumsGCAC.Enabled = True
        GBOpcionesGCAC.Enabled = True
        PBContinuoGCAC.Visible = False
        PBVacioGCAC.Visible = False
        BtnDetenerGCAC.Enabled = False
        ' The results box is cleared below, so exporting after a stop writes only the header and
        ' footer lines.
        BtnExportarGCAC.Enabled = True

        'Codigo para limpiar los resultados de la pasada
        TxtResultadosGCAC.ResetText()
        ScrollTextBoxGCAC()
    End Sub

    Private Sub BtnEscanearGCAC_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnEscanearGCAC.Click
        BtnEscanearGCAC.Enabled = False
        BtnExaminarGCAC.Enabled = False

        'Checar si el valor en NUD principal no sobrepasa la ram soportada por el sistema
        'Esto esta basado en el numero de memoria de cada Byte... No tengo la capacidad
        'para soportar mas de un Sistema :/
        If NUDTamañoSuperior.Value > Integer.MaxValue Then
            ' Caps the value at Int32.MaxValue before it is converted below.
            NUDTamañoSuperior.Value = Integer.MaxValue
        End If

        If ChkOmitirTamañoSuperior.Checked = True Then
            ' The limit is in megabytes. For example, 5 becomes 5 * 1024 * 1024 = 5,242,880 bytes.
            ' When the box is unchecked, no length is above the limit.
            GAC_Maximo = CLng(NUDTamañoSuperior.Value * 1024 * 1024)
        Else
            GAC_Maximo = Long.MaxValue
        End If

        ' Clears the previous run's results before the new thread starts adding lines.
        TxtResultadosGCAC.Clear()
        'Thread como en el hashgenerator para evitar que traque el programa...
        ThreadGCAC = New Thread(AddressOf ThreadGenerarChecksumsArchivosCarpeta)
        ' The scan runs on its own thread so the form keeps responding. ThreadGCAC is kept so the stop
        ' button can reach it.
        ThreadGCAC.Start()

    End Sub

    Private Sub ChkSoloArchivosPE_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ChkSoloArchivosPE.CheckedChanged
        If ChkSoloArchivosPE.Checked = True Then
            ' The scan ignores the mask while ChkSoloArchivosPE is checked, so its box is disabled.
            TxtMascaraGCAC.Enabled = False
            Exit Sub
        End If
        TxtMascaraGCAC.Enabled = True
    End Sub

    ''' <summary>
    ''' End stops the process at once, without raising the form's closing events.
    ''' </summary>
    Private Sub SalirToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalirToolStripMenuItem.Click
        End
    End Sub

    Private Sub AcercaDeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcercaDeToolStripMenuItem.Click
        FrmAcercaDe.ShowDialog()
    End Sub

    Private Sub BtnExportarGCAC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExportarGCAC.Click
        'El nombre de archivo principal sera "HASHING_FileChecksumTool". Seguido del nombre de la carpeta donde se realizo la pasada
        SaveFileDialog1.FileName = "HASHING_FileChecksumTool" & Path.GetFileName(TxtCarpetaGCAEC.Text) & ".txt"
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            Dim Log As String = SaveFileDialog1.FileName
            ' The writer below opens in append mode. Without this delete, a new export would be
            ' added after the old file's contents.
            If IO.File.Exists(Log) Then
                Kill(Log)
            End If
            Dim logfile As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(Log, True)
            logfile.WriteLine("=== RESULTADOS EXTRAIDOS DE FILECHECKSUMTOOL ===")
            logfile.WriteLine("")
            logfile.WriteLine(TxtResultadosGCAC.Text)
            logfile.WriteLine("")
            logfile.WriteLine("=============================================")
            logfile.WriteLine("Resultados exportados desde " & Me.Text & " el ")
            logfile.WriteLine("Simplemente una herramienta utilizada para checar la integridad de archivos mediante checksums")
            logfile.WriteLine("Creado por DorvoRa")
            logfile.Close()
        End If
    End Sub

#End Region

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
