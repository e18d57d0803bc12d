' Handles the form's checksum-generation tab and the first steps of its verification tab. Picking
' a file fills in its path and size and enables the calculate button. Calculating clears the hash
' boxes, marks each selected algorithm as pending, and starts a background thread that writes each
' result back and re-enables the buttons at the end. The text-file export and the clipboard copy
' build the same report from whichever hash boxes are non-empty. On the verification side, the
' checksum box shows a placeholder that LostFocus restores when the box is empty and TextChanged
' treats as no input.
Imports System.IO

Partial Public Class FrmPrincipal
    Inherits System.Windows.Forms.Form

    Private Sub BtnExportarTxt_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnExportarTxt.Click
        ' The report lists only the algorithms whose boxes hold text, so if nothing has been
        ' computed no dialog opens. For example, with only SHA256 computed, the file gets a single
        ' hash line.
        If TxtMD5.Text <> "" Or TxtSHA1.Text <> "" Or TxtSHA256.Text <> "" Or TxtSHA384.Text <> "" Or TxtSHA512.Text <> "" Then
            ' Suggests a name built from the chosen file's name alone, so a path ending in a.iso
            ' proposes "Checksums de a.iso.txt".
            SaveFileDialog1.FileName = "Checksums de " & Path.GetFileName(TxtRutaArchivoGen.Text) & ".txt"
            If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                Dim ruta As String = SaveFileDialog1.FileName
                ' The second argument False replaces an existing file, whose overwrite the save
                ' dialog has already confirmed, instead of adding this block to its end.
                Dim FSW As StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(ruta, False)
                FSW.WriteLine("Checksums de " & Path.GetFileName(TxtRutaArchivoGen.Text))
                FSW.WriteLine("")
                If TxtMD5.Text <> "" Then FSW.WriteLine("MD5: " & TxtMD5.Text)
                If TxtSHA1.Text <> "" Then FSW.WriteLine("SHA1: " & TxtSHA1.Text)
                If TxtSHA256.Text <> "" Then FSW.WriteLine("SHA256: " & TxtSHA256.Text)
                If TxtSHA384.Text <> "" Then FSW.WriteLine("SHA384: " & TxtSHA384.Text)
                If TxtSHA512.Text <> "" Then FSW.WriteLine("SHA512: " & TxtSHA512.Text)
                FSW.WriteLine("")
                FSW.WriteLine("Generado por " & Me.Text & " el ")
                FSW.WriteLine("Info: http://software.example/filechecksumtool")
                FSW.WriteLine("")
                ' Closing flushes the buffered lines to disk; if the writer is not closed, the
                ' file can be left incomplete.
                FSW.Close()
            End If
        End If
    End Sub

    Private Sub BtnExaminarGen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnExaminarGen.Click
        ' Clearing runs before the dialog opens, so cancelling still leaves the tab empty, and
        ' calculating stays disabled.
        limpiargen()
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            TxtRutaArchivoGen.Text = OpenFileDialog1.FileName
            TxtTamaño.Text = obtenertamaño(TxtRutaArchivoGen.Text)
            BtnCalcularChecksums.Enabled = True
        Else
            BtnCalcularChecksums.Enabled = False
        End If
    End Sub

    Private Sub BtnCalcularChecksums_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCalcularChecksums.Click
        ' Export, clipboard and calculate stay disabled until the background thread re-enables
        ' them. This prevents a second run from starting and a report from being taken while
        ' results are still pending.
        BtnExportarTxt.Enabled = False
        BtnExportarPortapapeles.Enabled = False
        BtnCalcularChecksums.Enabled = False
        TxtMD5.Text = ""
        TxtSHA1.Text = ""
        TxtSHA256.Text = ""
        TxtSHA384.Text = ""
        TxtSHA512.Text = ""
        ' CalcularChecksums runs on the thread started below and hands every change to a control
        ' to the form's thread.
        Dim T As New Threading.Thread(AddressOf CalcularChecksums)
        ' The pending marker is set on the form's thread before the thread starts. Boxes of
        ' unchecked algorithms stay empty, so they drop out of both reports.
        If ChkMD5.Checked = True Then TxtMD5.Text = "Calculando..."
        If ChkSHA1.Checked = True Then TxtSHA1.Text = "Calculando..."
        If ChkSHA256.Checked = True Then TxtSHA256.Text = "Calculando..."
        If ChkSHA384.Checked = True Then TxtSHA384.Text = "Calculando..."
        If ChkSHA512.Checked = True Then TxtSHA512.Text = "Calculando..."
        T.Start()
    End Sub

    ''' <summary>
    ''' Runs on the background thread. The check boxes are disabled first so the Checked values read
    ''' below cannot change mid-run. The hashes are computed one after another, and the buttons come
    ''' back only after the last one finishes.
    ''' Each hash is computed here, and every change to a control is handed to the form's thread.
    ''' </summary>
    Private Sub CalcularChecksums()
        EnElFormulario(Sub()
            PBChecksumVacioGen.Visible = True
            ChkMD5.Enabled = False
            ChkSHA1.Enabled = False
            ChkSHA256.Enabled = False
            ChkSHA384.Enabled = False
            ChkSHA512.Enabled = False
        End Sub)
        Dim rutaarch As String = TxtRutaArchivoGen.Text
        ' The hashes run one at a time, and each box is filled as soon as its own hash finishes.
        ' For example, MD5 can show its result while SHA512 still reads "Calculando...".
        If ChkMD5.Checked = True Then PonerTextoGen(TxtMD5, obtenerhash(MD5, rutaarch))
        If ChkSHA1.Checked = True Then PonerTextoGen(TxtSHA1, obtenerhash(SHA1, rutaarch))
        If ChkSHA256.Checked = True Then PonerTextoGen(TxtSHA256, obtenerhash(SHA256, rutaarch))
        If ChkSHA384.Checked = True Then PonerTextoGen(TxtSHA384, obtenerhash(SHA384, rutaarch))
        If ChkSHA512.Checked = True Then PonerTextoGen(TxtSHA512, obtenerhash(SHA512, rutaarch))
        ' This block is queued only after the last selected hash has been handed to the form, so
        ' the buttons return with every result in place.
        EnElFormulario(Sub()
            ChkMD5.Enabled = True
            ChkSHA1.Enabled = True
            ChkSHA256.Enabled = True
            ChkSHA384.Enabled = True
            ChkSHA512.Enabled = True
            BtnExportarTxt.Enabled = True
            BtnExportarPortapapeles.Enabled = True
            BtnCalcularChecksums.Enabled = True
            PBChecksumVacioGen.Visible = False
        End Sub)
    End Sub

    ''' <summary>
    ''' Sets the text of a hash box on the form's thread, to which CalcularChecksums hands it.
    ''' </summary>
    Private Sub PonerTextoGen(ByVal caja As TextBox, ByVal texto As String)
        ' The lambda captures caja and texto, so each queued update sets its own box to its own
        ' value.
        EnElFormulario(Sub() caja.Text = texto)
    End Sub

    Private Sub BtnExportarPortapapeles_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnExportarPortapapeles.Click
        Dim clipboardtext As String = ""
        ' The header is built first, but the clipboard is left untouched when every hash box is
        ' empty.
        clipboardtext = clipboardtext & "Checksums de " & Path.GetFileName(TxtRutaArchivoGen.Text) & ":" & vbNewLine & vbNewLine
        If TxtMD5.Text <> "" Or TxtSHA1.Text <> "" Or TxtSHA256.Text <> "" Or TxtSHA384.Text <> "" Or TxtSHA512.Text <> "" Then
            If TxtMD5.Text <> "" Then clipboardtext = clipboardtext & "MD5: " & TxtMD5.Text & vbNewLine
            If TxtSHA1.Text <> "" Then clipboardtext = clipboardtext & "SHA1: " & TxtSHA1.Text & vbNewLine
            If TxtSHA256.Text <> "" Then clipboardtext = clipboardtext & "SHA256: " & TxtSHA256.Text & vbNewLine
            If TxtSHA384.Text <> "" Then clipboardtext = clipboardtext & "SHA384: " & TxtSHA384.Text & vbNewLine
            If TxtSHA512.Text <> "" Then clipboardtext = clipboardtext & "SHA512: " & TxtSHA512.Text & vbNewLine
            clipboardtext = clipboardtext & vbNewLine
            clipboardtext = clipboardtext & "Generado por " & Me.Text & " el " & vbNewLine
            clipboardtext = clipboardtext & "Info: http://software.example/filechecksumtool" & vbNewLine
            clipboardtext = clipboardtext & vbNewLine
            My.Computer.Clipboard.SetText(clipboardtext)
        End If
    End Sub

    Private Sub BtnPegarVer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnPegarVer.Click
        ' If the clipboard holds no text, the box becomes empty, and TextChanged then disables
        ' verification.
        TxtChecksumVer.Text = My.Computer.Clipboard.GetText
    End Sub

    Private Sub TxtChecksumVer_textchanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtChecksumVer.TextChanged
        ' The placeholder counts as no input, so only real typed or pasted text enables
        ' BtnVerificar.
        If TxtChecksumVer.TextLength > 0 And TxtChecksumVer.Text <> "Pegue aquí el checksum" Then
            BtnVerificar.Enabled = True
        Else
            BtnVerificar.Enabled = False
        End If
    End Sub

    Private Sub TxtChecksumVer_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles TxtChecksumVer.LostFocus
        If TxtChecksumVer.Text = "" Then
            ' Restoring the placeholder raises TextChanged, which disables BtnVerificar again.
            TxtChecksumVer.Text = "Pegue aquí el checksum"
        End If
    End Sub

    Private Sub BtnExaminarVer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnExaminarVer.Click
        Limpiarver()
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            TxtRutaArchivoVer.Text = OpenFileDialog1.FileName
            ' Pasting a checksum is allowed only once a file to verify has been chosen. Cancelling
            ' the dialog keeps it disabled after Limpiarver has run.
            BtnPegarVer.Enabled = True
        Else
            BtnPegarVer.Enabled = False
        End If
    End Sub

End Class
