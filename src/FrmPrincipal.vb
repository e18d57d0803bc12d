' Partial form class holding the hashing and display helpers of a file checksum tool. obtenerhash
' picks a .NET hash algorithm by one of the names held in the MD5 to SHA512 constants, streams the
' file through it and hands the digest bytes to BytesAHex for a lowercase hex string.
' obtenertamaño turns a file's length into a readable size. limpiargen and Limpiarver reset the
' controls of the generate and verify tabs. A thread field pointing at the folder-checksum routine
' is built together with the form.
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmPrincipal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A Thread object can be started only once, so this single instance allows one run of the
    ''' folder scan unless the field is given a new Thread.
    ''' </summary>
    Private ThreadGenerarChecksumsCarpeta As New Thread(AddressOf ThreadGenerarChecksumsArchivosCarpeta)

    ''' <summary>
    ''' 1000 ms × 60 × 60 = 3,600,000 ms, one hour.
    ''' </summary>
    Private ClsInterval As Integer = 1000 * 60 * 60

    ''' <summary>
    ''' These names match the Case labels in obtenerhash exactly; any other spelling falls into its
    ''' unrecognised-algorithm branch.
    ''' </summary>
    Private Const MD5 As String = "MD5"
    Private Const SHA1 As String = "SHA1"
    Private Const SHA256 As String = "SHA256"
    Private Const SHA384 As String = "SHA384"
    Private Const SHA512 As String = "SHA512"
    Private Const EtiquetaMD5 As String = "MD5: "
    Private Const EtiquetaSHA1 As String = "SHA1: "
    Private Const EtiquetaSHA256 As String = "SHA256: "
    Private Const EtiquetaSHA384 As String = "SHA384: "
    Private Const EtiquetaSHA512 As String = "SHA512: "
    Private Const MsgChecksumCorrecto As String = "El checksum es correcto"
    Private Const MsgChecksumIncorrecto As String = "El checksum no es correcto"
    Private Const MsgCompararChecksumCorrecto As String = "Los archivos son iguales"
    Private Const MsgCompararChecksumIncorrecto As String = "Los archivos son diferentes"
    Private Const MsgSelecionarDosArchivosComparar As String = "Seleccione los dos archivos a comparar"
    ''' <summary>
    ''' Each length is two hex characters per digest byte, as BytesAHex produces: MD5 16 bytes gives
    ''' 32, SHA1 20 gives 40, SHA256 32 gives 64, SHA384 48 gives 96, SHA512 64 gives 128.
    ''' </summary>
    Private Const MsgCheckumNoValidoMD5 As String = "El checksum MD5 debe tener 32 caracteres"
    Private Const MsgCheckumNoValidoSHA1 As String = "El checksum SHA1 debe tener 40 caracteres"
    Private Const MsgCheckumNoValidoSHA256 As String = "El checksum SHA256 debe tener 64 caracteres"
    Private Const MsgCheckumNoValidoSHA384 As String = "El checksum SHA384 debe tener 96 caracteres"
    Private Const MsgCheckumNoValidoSHA512 As String = "El checksum SHA512 debe tener 128 caracteres"
    Private Const MsgActualmenteProcesando As String = "Actualmente procesando: ["
    Private Const TxtChecksumVer_DefaultText As String = "Pegue aquí el checksum"

    Private components As System.ComponentModel.IContainer
    Friend WithEvents LblMensajeCMP As System.Windows.Forms.Label
    Friend WithEvents TabGenerarChecksumsCarpeta As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BtnExaminarGCAC As System.Windows.Forms.Button
    Friend WithEvents TxtCarpetaGCAEC As System.Windows.Forms.TextBox
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GBChecksumsGCAC As System.Windows.Forms.GroupBox
    Friend WithEvents ChkSHA384GCAC As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSHA256GCAC As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSHA1GCAC As System.Windows.Forms.CheckBox
    Friend WithEvents ChkMD5GCAC As System.Windows.Forms.CheckBox
    Friend WithEvents GBOpcionesGCAC As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents NUDTamañoSuperior As System.Windows.Forms.NumericUpDown
    Friend WithEvents ChkOmitirTamañoSuperior As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOmitirArchivos0Bytes As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSoloArchivosPE As System.Windows.Forms.CheckBox
    Friend WithEvents ChkEscanearRecursivamente As System.Windows.Forms.CheckBox
    Friend WithEvents BtnExportarGCAC As System.Windows.Forms.Button
    Friend WithEvents BtnDetenerGCAC As System.Windows.Forms.Button
    Friend WithEvents BtnEscanearGCAC As System.Windows.Forms.Button
    Friend WithEvents TxtResultadosGCAC As System.Windows.Forms.TextBox
    Friend WithEvents ChkSHA512GCAC As System.Windows.Forms.CheckBox
    Friend WithEvents TxtMascaraGCAC As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PBVacioGCAC As System.Windows.Forms.ProgressBar
    Friend WithEvents PBContinuoGCAC As System.Windows.Forms.ProgressBar

#Region "Global"
    Public Sub New()

        ' Llamada necesaria para el diseñador.
        InitializeComponent()

        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Clears every result box of the generate tab and disables both export buttons, so an emptied
    ''' result cannot be exported.
    ''' </summary>
    Public Sub limpiargen()
        TxtRutaArchivoGen.Text = ""
        TxtMD5.Text = ""
        TxtSHA1.Text = ""
        TxtSHA256.Text = ""
        TxtSHA384.Text = ""
        TxtSHA512.Text = ""
        TxtTamaño.Text = ""
        BtnExportarTxt.Enabled = False
        BtnExportarPortapapeles.Enabled = False
    End Sub
    ''' <summary>
    ''' Resets the verify tab: clears the message and path, disables paste and verify, and hides
    ''' both progress bars.
    ''' </summary>
    Public Sub Limpiarver()
        TxtChecksumVer.Text = "00000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000"
        LblMensajeVer.Text = ""
        TxtRutaArchivoVer.Text = ""
        BtnPegarVer.Enabled = False
        BtnVerificar.Enabled = False
        PBChecksumContinuoVer.Visible = False
        PBChecksumVacioVer.Visible = False
    End Sub

    ''' <summary>
    ''' Picks the unit by thresholds of 1024² up to 1024⁵ bytes. For example, 1,572,864 bytes is not
    ''' below 1,048,576 but is below 1,073,741,824, so it gives 1572864 / 1024 / 1024 = 1.5 and "1.5
    ''' MB" plus the bracketed byte count. A missing file leaves the length at 0 and the unit text
    ''' empty, and a file of 1024 TB or more also gets no unit text.
    ''' </summary>
    Public Function obtenertamaño(ByVal archivo As String) As String
        Dim infbase As Double
        Dim tamaño As String = ""

        Dim infarchivo As System.IO.FileInfo
        If System.IO.File.Exists(archivo) = True Then
            infarchivo = New System.IO.FileInfo(archivo)
            infbase = infarchivo.Length

            ' Anything under 1 MB is shown in KB, so a 500-byte file reads as 0.49 KB (500 / 1024
            ' rounded to two places).
            If infbase < 1048576 Then
                tamaño = Math.Round(infbase / 1024, 2) & " KB"
            ElseIf infbase < 1073741824 Then
                tamaño = Math.Round(infbase / 1024 / 1024, 2) & " MB"
            ElseIf infbase < 1099511627776 Then
                tamaño = Math.Round(infbase / 1024 / 1024 / 1024, 2) & " GB"
            ElseIf infbase < 1125899906842624 Then
                tamaño = Math.Round(infbase / 1024 / 1024 / 1024 / 1024, 2) & " TB"
            End If
        End If
        Return tamaño & " (" & Format(infbase, "##,###,###,###,###") & " bytes)"
    End Function

    ''' <summary>
    ''' Without an As clause this returns Object. It gives the lowercase hex digest on success and a
    ''' fixed message text if the file cannot be read. For an unrecognised algorithm name it shows a
    ''' message box and returns the Boolean True, so callers must tell these outcomes apart.
    ''' </summary>
    Public Function obtenerhash(ByVal hash_type As String, ByVal file_name As String)
        Dim hasher As System.Security.Cryptography.HashAlgorithm

        Select Case hash_type
            Case "MD5"
                hasher = System.Security.Cryptography.MD5.Create()
            Case "SHA1"
                hasher = System.Security.Cryptography.SHA1.Create()
            Case "SHA256"
                hasher = System.Security.Cryptography.SHA256.Create()
            Case "SHA384"
                hasher = System.Security.Cryptography.SHA384.Create()
            Case "SHA512"
                hasher = System.Security.Cryptography.SHA512.Create()
            Case Else
                MsgBox("No reconozco el algoritmo " & hash_type, MsgBoxStyle.OkOnly, Me.Text)
                Return True
        End Select

        Dim fs As System.IO.FileStream = Nothing
        Try
            Dim fileData As Byte()

            fs = System.IO.File.OpenRead(file_name)
            fs.Position = 0
            ' ComputeHash reads the stream to its end in chunks, so a large file is never loaded
            ' into memory as a whole.
            fileData = hasher.ComputeHash(fs)

            Dim resultado = BytesAHex(fileData)
            ' The stream is closed on the success path here; the Catch block closes it when
            ' reading fails.
            fs.Close()
            Return resultado

        Catch ex As Exception
            ' Any error while opening or reading the file, such as a missing file or denied
            ' access, ends here with this fixed text instead of a digest. A file that was opened is
            ' closed first, so a read that fails partway leaves it unlocked.
            If fs IsNot Nothing Then fs.Close()
            Return "No se pudo calcular el hash"
        End Try
    End Function

    ''' <summary>
    ''' Each byte becomes two uppercase hex digits through "X2", and the whole string is then
    ''' lowercased. For example, bytes 0x0A and 0xFF give "0AFF", which becomes "0aff". An empty
    ''' array gives an empty string.
    ''' </summary>
    Public Function BytesAHex(ByVal array() As Byte)
        Dim hex_value As String = ""

        Dim i As Integer
        For i = 0 To array.Length - 1
            hex_value += array(i).ToString("X2")
        Next i
        Return hex_value.ToLower

    End Function
#End Region
End Class
