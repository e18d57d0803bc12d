Imports System.IO
Imports System.Threading
Imports System.Security.Cryptography
Imports Microsoft.Win32
Partial Public Class FrmPrincipal
    Inherits System.Windows.Forms.Form

    Private Sub BtnVerificar_Click(sender As Object, e As EventArgs) Handles BtnVerificar.Click
        '0 Quitar mensaje
        '2 Deshabilitar combobox
        '4 Deshabilitar textbox checksum
        '5 Deshabilitar combo algoritmo checksum
        LblMensajeVer.Text = ""
        ' Both inputs are disabled while the entry is checked. The Else branch enables them again,
        ' and on the valid path the worker does it.
        TxtChecksumVer.Enabled = False
        CmbChecksumsVer.Enabled = False

        '7 Iniciar thread generar
        Dim ThreadVerificarChecksum As New Thread(AddressOf ThreadVerificarChecksumsArchivoSeleccionado)
        '00 Depuremos el checksum
        'Si

        'sha1
        '40 caracteres, ok
        '39 caracteres, error
        '41 caracteres, error

        'sha256
        '64 caracteres, ok
        '63 caracteres, error
        '65 caracteres, error

        'sha384
        '96 caracteres, ok
        '95 caracteres, error
        '97 caracteres, error

        'sha512
        '128 caracteres, ok
        '127 caracteres, error
        '129 caracteres, error

        If (CmbChecksumsVer.Text = MD5 And TxtChecksumVer.TextLength = 32) Or
            (CmbChecksumsVer.Text = SHA1 And TxtChecksumVer.TextLength = 40) Or
            (CmbChecksumsVer.Text = SHA256 And TxtChecksumVer.TextLength = 64) Or
            (CmbChecksumsVer.Text = SHA384 And TxtChecksumVer.TextLength = 96) Or
            (CmbChecksumsVer.Text = SHA512 And TxtChecksumVer.TextLength = 128) Then
            ' The thread starts only when the entered text has the hex length of the chosen
            ' digest, which is bits divided by 4. For example, SHA256 gives 256 / 4 = 64
            ' characters and MD5 gives 128 / 4 = 32. Only the length is checked here, not which
            ' characters are used.
            ThreadVerificarChecksum.Start()
        Else 'No
            ' If the combo text matches none of the five names, no message is shown, but the
            ' fields below are still reset and enabled again.
            If CmbChecksumsVer.Text = MD5 Then
                Dim MyMsgBox As MsgBoxResult
                MyMsgBox = MsgBox(MsgCheckumNoValidoMD5, MsgBoxStyle.Information,
                                       Me.Text)

            ElseIf CmbChecksumsVer.Text = SHA1 Then
                Dim MyMsgBox As MsgBoxResult
                MyMsgBox = MsgBox(MsgCheckumNoValidoSHA1, MsgBoxStyle.Information,
                                       Me.Text)

            ElseIf CmbChecksumsVer.Text = SHA256 Then
                Dim MyMsgBox As MsgBoxResult
                MyMsgBox = MsgBox(MsgCheckumNoValidoSHA256, MsgBoxStyle.Information,
                                       Me.Text)

            ElseIf CmbChecksumsVer.Text = SHA384 Then
                Dim MyMsgBox As MsgBoxResult
                MyMsgBox = MsgBox(MsgCheckumNoValidoSHA384, MsgBoxStyle.Information,
                                       Me.Text)
            ElseIf CmbChecksumsVer.Text = SHA512 Then
                Dim MyMsgBox As MsgBoxResult
                MyMsgBox = MsgBox(MsgCheckumNoValidoSHA512, MsgBoxStyle.Information,
                                       Me.Text)
            End If

            '02 Habilitar combobox
            '04 Quitar mensaje
            '05 Habilitar textbox checksum
            '06 Habilitar combo algoritmo checksum
            LblMensajeVer.Text = ""
            ' The rejected entry is replaced by the default text. TxtChecksumVer_Click clears that
            ' text on the next click.
            TxtChecksumVer.Text = TxtChecksumVer_DefaultText
            TxtChecksumVer.Enabled = True
            CmbChecksumsVer.Enabled = True

        End If
    End Sub
    Private Sub ThreadVerificarChecksumsArchivoSeleccionado()
        ' This worker thread hands every change to a control to the form's thread. The inputs
        ' stay disabled until the result is shown, so the checksum compared is the one validated
        ' and a second verification can't start meanwhile.
        '00 Deshabilitamos las opciones necesaarias
        '01 Deshabilitar botón examinar
        '03 Deshabilitar botón Verificar
        '05 Deshabilitar textbox checksum
        '08 Mostrar progres bar
        EnElFormulario(Sub()
            BtnExaminarVer.Enabled = False
            BtnPegarVer.Enabled = False
            TxtChecksumVer.Enabled = False
            BtnVerificar.Enabled = False
            ' The progress bars stay visible while obtenerhash reads the file. They are hidden again
            ' at the end of this method.
            PBChecksumVacioVer.Visible = True
            PBChecksumContinuoVer.Visible = True
        End Sub)

        '01 Obtenemos el checksum del archivo
        Dim ChecksumArchivoVer As String = obtenerhash(CmbChecksumsVer.Text, TxtRutaArchivoVer.Text)

        '02 Comprobamos los checksum
        Dim ChecksumIntroducidoVer As String = TxtChecksumVer.Text
        ' Case is ignored, as BytesAHex returns lower case and checksums are often published
        ' in upper case. Any other difference, including an empty result, is reported as an
        ' incorrect checksum.
        EnElFormulario(Sub()
            If String.Equals(ChecksumArchivoVer, ChecksumIntroducidoVer, StringComparison.OrdinalIgnoreCase) Then
                LblMensajeVer.ForeColor = Color.Green
                LblMensajeVer.Text = MsgChecksumCorrecto
            Else
                LblMensajeVer.ForeColor = Color.Red
                LblMensajeVer.Text = MsgChecksumIncorrecto
            End If
            '03 Habilitamos o deshabilitamos las opciones necesaarias
            '01 Habilitar botón examinar
            '02 Habilitar botón Pegar
            '03 Habilitar textbox checksum
            '04 Habilitar botón verificar
            '06 Habilitar combobox
            '09 Ocultar progres bar
            BtnExaminarVer.Enabled = True
            BtnPegarVer.Enabled = True
            TxtChecksumVer.Enabled = True
            BtnVerificar.Enabled = True
            PBChecksumVacioVer.Visible = False
            PBChecksumContinuoVer.Visible = False
            ' The click handler disabled the algorithm combo, and this is where it is enabled again
            ' once the result is shown.
            CmbChecksumsVer.Enabled = True
        End Sub)
    End Sub
    Private Sub ThreadCompararArchivos()
        ' Both hashes are computed one after the other on this same thread, using the algorithm
        ' selected in the combo.
        ' The combo stays disabled meanwhile with the buttons, and every change to a control is
        ' handed to the form's thread.
        '00 Deshabilitamos las opciones necesaarias
        '01 Deshabilitar botón examinar Archivo 1
        '02 Deshabilitar botón examinar Archivo 2
        '03 Deshabilitar combo algoritmo checksum
        '04 Deshabilitar botón comparar
        '08 Mostrar progres bar
        EnElFormulario(Sub()
            BtnExaminar1CMP.Enabled = False
            BtnExaminar2CMP.Enabled = False
            CmbChecksumCMP.Enabled = False
            BtnCompararArchivos.Enabled = False
            ' The bars stay visible while both files are hashed and are hidden at the end of this
            ' method.
            PBContinuoComparar.Visible = True
            PBVacioComparar.Visible = True
        End Sub)


        '01 Obtenemos el checksum del archivo1
        Dim checksumArchivo1CMP As String = obtenerhash(CmbChecksumCMP.Text, TxtArchivo1CMP.Text)

        '02 Obtenemos el checksum del archivo2
        Dim checksumArchivo2CMP As String = obtenerhash(CmbChecksumCMP.Text, TxtArchivo2CMP.Text)

        '03 Comparamos los dos hash para verificar que son iguales
        ' Only hex digests prove the files equal: the text for a file that can't be read, or
        ' True for an algorithm that obtenerhash doesn't know, is the same for any two files.
        EnElFormulario(Sub()
            If checksumArchivo1CMP = checksumArchivo2CMP And Not checksumArchivo1CMP Like "*[!0-9a-f]*" Then
                LblMensajeCMP.ForeColor = Color.Green
                LblMensajeCMP.Text = MsgCompararChecksumCorrecto
            Else

                LblMensajeCMP.ForeColor = Color.Red
                LblMensajeCMP.Text = MsgCompararChecksumIncorrecto
            End If

            '04 Habilitamos o deshabilitamos las opciones necesaarias
            '01 Habilitar botón examinar Archivo 1
            '02 Habilitar botón examinar Archivo 2
            '03 Habilitar combo algoritmo checksum
            '04 Habilitar botón comparar
            '08 Ocultar progres bar
            BtnExaminar1CMP.Enabled = True
            BtnExaminar2CMP.Enabled = True
            CmbChecksumCMP.Enabled = True
            BtnCompararArchivos.Enabled = True
            PBContinuoComparar.Visible = False
            PBVacioComparar.Visible = False
        End Sub)
    End Sub

    Private Sub TxtChecksumVer_Click(sender As Object, e As EventArgs) Handles TxtChecksumVer.Click
        ' The text is cleared only while it still equals the default, so a checksum the user typed
        ' is kept.
        If TxtChecksumVer.Text = TxtChecksumVer_DefaultText Then
            TxtChecksumVer.Text = ""
        End If
    End Sub

    Private Sub BtnExaminar1CMP_Click(sender As Object, e As EventArgs) Handles BtnExaminar1CMP.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TxtArchivo1CMP.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub BtnExaminar2CMP_Click(sender As Object, e As EventArgs) Handles BtnExaminar2CMP.Click
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TxtArchivo2CMP.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub BtnCompararArchivos_Click(sender As Object, e As EventArgs) Handles BtnCompararArchivos.Click

        '0 Quitar mensaje
        LblMensajeCMP.Text = ""
        If TxtArchivo1CMP.Text <> "" And TxtArchivo2CMP.Text <> "" Then
            ' If both paths are filled in but either file does not exist, no thread starts and no
            ' message is shown. The result label just stays empty.
            If File.Exists(TxtArchivo1CMP.Text) And File.Exists(TxtArchivo2CMP.Text) Then
                '7 Iniciar thread generar
                Dim Threadcomparar As New Thread(AddressOf ThreadCompararArchivos)
                Threadcomparar.Start()
            End If
        Else
            Dim MyMsgBox As MsgBoxResult
            MyMsgBox = MsgBox(MsgSelecionarDosArchivosComparar, MsgBoxStyle.Information,
                                  Me.Text)
        End If
    End Sub

#Region "GenerarChecksumsArchivosCarpeta"

    Private Sub BtnExaminarGCAC_Click(sender As Object, e As EventArgs) Handles BtnExaminarGCAC.Click
        If FolderBrowserDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            TxtCarpetaGCAEC.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub
    Public Sub ThreadGenerarChecksumsArchivosCarpeta()
        ' Every change to a control is handed to the form's thread. The folder and the options
        ' stay disabled until the scan ends or Detener is clicked.
        '00 Habilitamos o deshabilitamos las opciones necesaarias
        'Deshabilitamos botón examinar
        'Deshabilitamos grupo checksums
        'Deshabilitamos grupo opciones
        'Mostramos progres bar
        'Habilitamos botón detener
        'Habilitamos botón exportar
        EnElFormulario(Sub()
            BtnExaminarGCAC.Enabled = False
            GBChecksumsGCAC.Enabled = False
            GBOpcionesGCAC.Enabled = False
            PBContinuoGCAC.Visible = True
            PBVacioGCAC.Visible = True
            BtnDetenerGCAC.Enabled = True
            BtnExportarGCAC.Enabled = True
        End Sub)

        ' opcion holds the System.IO.SearchOption value as an Integer, and that value is passed on
        ' to every GenerarChecksums call below.
        Dim opcion As Integer
        If ChkEscanearRecursivamente.Checked = True Then
            opcion = SearchOption.AllDirectories
        Else
            opcion = SearchOption.TopDirectoryOnly
        End If

        If ChkSoloArchivosPE.Checked = True Then

            ' With the PE-only option, GetFiles runs once per extension. Results are appended
            ' grouped by extension in this order, ending with .exe, and the mask text box is not
            ' used.
            GenerarChecksums("*.acm", opcion)
            GenerarChecksums("*.ax", opcion)
            GenerarChecksums("*.cpl", opcion)
            GenerarChecksums("*.dll", opcion)
            GenerarChecksums("*.drv", opcion)
            GenerarChecksums("*.efi", opcion)
            GenerarChecksums("*.exe", opcion)
        Else
            ' Without the PE-only option, the mask text is passed exactly as typed.
            GenerarChecksums(TxtMascaraGCAC.Text, opcion)

        End If

        'Habilitamos botón examinar
        'Habilitamos grupo checksums
        'Habilitamos grupo opciones
        'Ocultamos progres bar
        'Deshabilitamos botón detener
        'Habilitamos botón exportar
        'Habilitamos botón generar checksums
        EnElFormulario(Sub()
            BtnExaminarGCAC.Enabled = True
            GBChecksumsGCAC.Enabled = True
            GBOpcionesGCAC.Enabled = True
            PBContinuoGCAC.Visible = False
            PBVacioGCAC.Visible = False
            BtnDetenerGCAC.Enabled = False
            BtnExportarGCAC.Enabled = True
            BtnEscanearGCAC.Enabled = True
        End Sub)
    End Sub
    ''' <summary>
    ''' Appends one block per file: a header with the full path, then one line for each checked
    ''' algorithm in the fixed order MD5, SHA1, SHA256, SHA384, SHA512. Each of those lines is
    ''' followed by a blank line. If no box is checked, only the header is written.
    ''' </summary>
    Private Sub listarArchivos(ByVal _fichero As String)


        '-Muestra el fichero
        AgregarResultadoGCAC(MsgActualmenteProcesando & Path.GetFullPath(_fichero) & "]")

        'MD5
        '-Saltamos de línea
        AddLineasArchivoGCAC()

        'Seleccionamos el checksum MD5.
        If ChkMD5GCAC.Checked = True Then
            ' obtenerhash is called once for every checked algorithm, so each algorithm handles
            ' the file separately. Each append goes through AgregarResultadoGCAC.
            AgregarResultadoGCAC(EtiquetaMD5 & obtenerhash(MD5, _fichero) & vbCrLf & vbCrLf)

            '-Saltamos de línea
            AddLineasArchivoGCAC()
        End If

        'SHA1
        'Seleccionamos el checksum SHA1.
        If ChkSHA1GCAC.Checked = True Then
            AgregarResultadoGCAC(EtiquetaSHA1 & obtenerhash(SHA1, _fichero) & vbCrLf & vbCrLf)

            '-Saltamos de línea
            AddLineasArchivoGCAC()
        End If

        'SHA256
        'Seleccionamos el checksum SHA256.
        If ChkSHA256GCAC.Checked = True Then
            AgregarResultadoGCAC(EtiquetaSHA256 & obtenerhash(SHA256, _fichero) & vbCrLf & vbCrLf)

            '-Saltamos de línea
            AddLineasArchivoGCAC()
        End If

        'SHA384
        'Seleccionamos el checksum SHA384.
        If ChkSHA384GCAC.Checked = True Then
            AgregarResultadoGCAC(EtiquetaSHA384 & obtenerhash(SHA384, _fichero) & vbCrLf & vbCrLf)

            '-Saltamos de línea
            AddLineasArchivoGCAC()
        End If
        'SHA512
        'Seleccionamos el checksum SHA512.
        If ChkSHA512GCAC.Checked = True Then
            AgregarResultadoGCAC(EtiquetaSHA512 & obtenerhash(SHA512, _fichero) & vbCrLf & vbCrLf)

            '-Saltamos de línea
            AddLineasArchivoGCAC()
        End If
        '-Saltamos de línea
        AgregarResultadoGCAC(vbCrLf)
        ' This extra blank line separates this file's block from the next one.
        AddLineasArchivoGCAC()
    End Sub
#End Region

End Class
