Partial Class FrmPrincipal
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrincipal))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TxtTamaño = New System.Windows.Forms.TextBox()
        Me.BtnExportarTxt = New System.Windows.Forms.Button()
        Me.BtnExportarPortapapeles = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabGenChecksumArchivo = New System.Windows.Forms.TabPage()
        Me.PBChecksumVacioGen = New System.Windows.Forms.ProgressBar()
        Me.PBChecksumContinuoGen = New System.Windows.Forms.ProgressBar()
        Me.ChkSHA256 = New System.Windows.Forms.CheckBox()
        Me.TxtSHA512 = New System.Windows.Forms.TextBox()
        Me.ChkSHA512 = New System.Windows.Forms.CheckBox()
        Me.TxtSHA384 = New System.Windows.Forms.TextBox()
        Me.ChkSHA384 = New System.Windows.Forms.CheckBox()
        Me.TxtSHA256 = New System.Windows.Forms.TextBox()
        Me.TxtSHA1 = New System.Windows.Forms.TextBox()
        Me.ChkSHA1 = New System.Windows.Forms.CheckBox()
        Me.TxtMD5 = New System.Windows.Forms.TextBox()
        Me.ChkMD5 = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.BtnCalcularChecksums = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.BtnExaminarGen = New System.Windows.Forms.Button()
        Me.TxtRutaArchivoGen = New System.Windows.Forms.TextBox()
        Me.TabVerChecksumArchivo = New System.Windows.Forms.TabPage()
        Me.BtnVerificar = New System.Windows.Forms.Button()
        Me.LblMensajeVer = New System.Windows.Forms.Label()
        Me.BtnPegarVer = New System.Windows.Forms.Button()
        Me.PBChecksumVacioVer = New System.Windows.Forms.ProgressBar()
        Me.CmbChecksumsVer = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TxtChecksumVer = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnExaminarVer = New System.Windows.Forms.Button()
        Me.TxtRutaArchivoVer = New System.Windows.Forms.TextBox()
        Me.PBChecksumContinuoVer = New System.Windows.Forms.ProgressBar()
        Me.TabCompararArchivos = New System.Windows.Forms.TabPage()
        Me.LblMensajeCMP = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.BtnCompararArchivos = New System.Windows.Forms.Button()
        Me.CmbChecksumCMP = New System.Windows.Forms.ComboBox()
        Me.PBVacioComparar = New System.Windows.Forms.ProgressBar()
        Me.PBContinuoComparar = New System.Windows.Forms.ProgressBar()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.BtnExaminar2CMP = New System.Windows.Forms.Button()
        Me.TxtArchivo2CMP = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.BtnExaminar1CMP = New System.Windows.Forms.Button()
        Me.TxtArchivo1CMP = New System.Windows.Forms.TextBox()
        Me.TabGenerarChecksumsCarpeta = New System.Windows.Forms.TabPage()
        Me.PBVacioGCAC = New System.Windows.Forms.ProgressBar()
        Me.PBContinuoGCAC = New System.Windows.Forms.ProgressBar()
        Me.BtnExportarGCAC = New System.Windows.Forms.Button()
        Me.BtnDetenerGCAC = New System.Windows.Forms.Button()
        Me.BtnEscanearGCAC = New System.Windows.Forms.Button()
        Me.TxtResultadosGCAC = New System.Windows.Forms.TextBox()
        Me.GBChecksumsGCAC = New System.Windows.Forms.GroupBox()
        Me.ChkSHA512GCAC = New System.Windows.Forms.CheckBox()
        Me.ChkSHA384GCAC = New System.Windows.Forms.CheckBox()
        Me.ChkSHA256GCAC = New System.Windows.Forms.CheckBox()
        Me.ChkSHA1GCAC = New System.Windows.Forms.CheckBox()
        Me.ChkMD5GCAC = New System.Windows.Forms.CheckBox()
        Me.GBOpcionesGCAC = New System.Windows.Forms.GroupBox()
        Me.TxtMascaraGCAC = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.NUDTamañoSuperior = New System.Windows.Forms.NumericUpDown()
        Me.ChkOmitirTamañoSuperior = New System.Windows.Forms.CheckBox()
        Me.ChkOmitirArchivos0Bytes = New System.Windows.Forms.CheckBox()
        Me.ChkSoloArchivosPE = New System.Windows.Forms.CheckBox()
        Me.ChkEscanearRecursivamente = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.BtnExaminarGCAC = New System.Windows.Forms.Button()
        Me.TxtCarpetaGCAEC = New System.Windows.Forms.TextBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AyudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcercaDeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabGenChecksumArchivo.SuspendLayout()
        Me.TabVerChecksumArchivo.SuspendLayout()
        Me.TabCompararArchivos.SuspendLayout()
        Me.TabGenerarChecksumsCarpeta.SuspendLayout()
        Me.GBChecksumsGCAC.SuspendLayout()
        Me.GBOpcionesGCAC.SuspendLayout()
        CType(Me.NUDTamañoSuperior, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Title = "Buscar Archivo"
        '
        'TxtTamaño
        '
        Me.TxtTamaño.BackColor = System.Drawing.Color.White
        Me.TxtTamaño.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.TxtTamaño.Location = New System.Drawing.Point(8, 56)
        Me.TxtTamaño.Name = "TxtTamaño"
        Me.TxtTamaño.ReadOnly = True
        Me.TxtTamaño.Size = New System.Drawing.Size(310, 23)
        Me.TxtTamaño.TabIndex = 9
        '
        'BtnExportarTxt
        '
        Me.BtnExportarTxt.Enabled = False
        Me.BtnExportarTxt.Location = New System.Drawing.Point(8, 344)
        Me.BtnExportarTxt.Name = "BtnExportarTxt"
        Me.BtnExportarTxt.Size = New System.Drawing.Size(200, 27)
        Me.BtnExportarTxt.TabIndex = 15
        Me.BtnExportarTxt.Text = "Exportar a archivo..."
        Me.BtnExportarTxt.UseVisualStyleBackColor = False
        '
        'BtnExportarPortapapeles
        '
        Me.BtnExportarPortapapeles.Enabled = False
        Me.BtnExportarPortapapeles.Location = New System.Drawing.Point(216, 344)
        Me.BtnExportarPortapapeles.Name = "BtnExportarPortapapeles"
        Me.BtnExportarPortapapeles.Size = New System.Drawing.Size(200, 27)
        Me.BtnExportarPortapapeles.TabIndex = 16
        Me.BtnExportarPortapapeles.Text = "Copiar a portapapeles"
        Me.BtnExportarPortapapeles.UseVisualStyleBackColor = False
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "Archivos de texto|*.txt"
        Me.SaveFileDialog1.Title = "Exportar como..."
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabGenChecksumArchivo)
        Me.TabControl1.Controls.Add(Me.TabVerChecksumArchivo)
        Me.TabControl1.Controls.Add(Me.TabCompararArchivos)
        Me.TabControl1.Controls.Add(Me.TabGenerarChecksumsCarpeta)
        Me.TabControl1.Location = New System.Drawing.Point(0, 30)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(560, 560)
        Me.TabControl1.TabIndex = 0
        '
        'TabGenChecksumArchivo
        '
        Me.TabGenChecksumArchivo.Controls.Add(Me.PBChecksumVacioGen)
        Me.TabGenChecksumArchivo.Controls.Add(Me.PBChecksumContinuoGen)
        Me.TabGenChecksumArchivo.Controls.Add(Me.ChkSHA256)
        Me.TabGenChecksumArchivo.Controls.Add(Me.BtnExportarPortapapeles)
        Me.TabGenChecksumArchivo.Controls.Add(Me.TxtSHA512)
        Me.TabGenChecksumArchivo.Controls.Add(Me.BtnExportarTxt)
        Me.TabGenChecksumArchivo.Controls.Add(Me.ChkSHA512)
        Me.TabGenChecksumArchivo.Controls.Add(Me.TxtSHA384)
        Me.TabGenChecksumArchivo.Controls.Add(Me.ChkSHA384)
        Me.TabGenChecksumArchivo.Controls.Add(Me.TxtSHA256)
        Me.TabGenChecksumArchivo.Controls.Add(Me.TxtSHA1)
        Me.TabGenChecksumArchivo.Controls.Add(Me.ChkSHA1)
        Me.TabGenChecksumArchivo.Controls.Add(Me.TxtMD5)
        Me.TabGenChecksumArchivo.Controls.Add(Me.ChkMD5)
        Me.TabGenChecksumArchivo.Controls.Add(Me.Label4)
        Me.TabGenChecksumArchivo.Controls.Add(Me.BtnCalcularChecksums)
        Me.TabGenChecksumArchivo.Controls.Add(Me.Label5)
        Me.TabGenChecksumArchivo.Controls.Add(Me.BtnExaminarGen)
        Me.TabGenChecksumArchivo.Controls.Add(Me.TxtRutaArchivoGen)
        Me.TabGenChecksumArchivo.Controls.Add(Me.TxtTamaño)
        Me.TabGenChecksumArchivo.Location = New System.Drawing.Point(4, 22)
        Me.TabGenChecksumArchivo.Name = "TabGenChecksumArchivo"
        Me.TabGenChecksumArchivo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabGenChecksumArchivo.Size = New System.Drawing.Size(448, 392)
        Me.TabGenChecksumArchivo.TabIndex = 0
        Me.TabGenChecksumArchivo.Text = "Checksums de archivo"
        Me.TabGenChecksumArchivo.UseVisualStyleBackColor = False
        '
        'PBChecksumVacioGen
        '
        Me.PBChecksumVacioGen.Enabled = False
        Me.PBChecksumVacioGen.Location = New System.Drawing.Point(8, 312)
        Me.PBChecksumVacioGen.MarqueeAnimationSpeed = 0
        Me.PBChecksumVacioGen.Name = "PBChecksumVacioGen"
        Me.PBChecksumVacioGen.Size = New System.Drawing.Size(400, 23)
        Me.PBChecksumVacioGen.TabIndex = 29
        '
        'PBChecksumContinuoGen
        '
        Me.PBChecksumContinuoGen.Enabled = False
        Me.PBChecksumContinuoGen.Location = New System.Drawing.Point(8, 312)
        Me.PBChecksumContinuoGen.MarqueeAnimationSpeed = 0
        Me.PBChecksumContinuoGen.Name = "PBChecksumContinuoGen"
        Me.PBChecksumContinuoGen.Size = New System.Drawing.Size(400, 23)
        Me.PBChecksumContinuoGen.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBChecksumContinuoGen.TabIndex = 28
        '
        'ChkSHA256
        '
        Me.ChkSHA256.AutoSize = False
        Me.ChkSHA256.Checked = True
        Me.ChkSHA256.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSHA256.Location = New System.Drawing.Point(8, 174)
        Me.ChkSHA256.Name = "ChkSHA256"
        Me.ChkSHA256.Size = New System.Drawing.Size(168, 27)
        Me.ChkSHA256.TabIndex = 1
        Me.ChkSHA256.Text = "SHA256"
        Me.ChkSHA256.UseVisualStyleBackColor = False
        '
        'TxtSHA512
        '
        Me.TxtSHA512.BackColor = System.Drawing.Color.White
        Me.TxtSHA512.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtSHA512.Location = New System.Drawing.Point(184, 238)
        Me.TxtSHA512.Name = "TxtSHA512"
        Me.TxtSHA512.ReadOnly = True
        Me.TxtSHA512.Size = New System.Drawing.Size(308, 26)
        Me.TxtSHA512.TabIndex = 14
        '
        'ChkSHA512
        '
        Me.ChkSHA512.AutoSize = False
        Me.ChkSHA512.Checked = True
        Me.ChkSHA512.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSHA512.Location = New System.Drawing.Point(8, 238)
        Me.ChkSHA512.Name = "ChkSHA512"
        Me.ChkSHA512.Size = New System.Drawing.Size(168, 27)
        Me.ChkSHA512.TabIndex = 5
        Me.ChkSHA512.Text = "SHA512"
        Me.ChkSHA512.UseVisualStyleBackColor = False
        '
        'TxtSHA384
        '
        Me.TxtSHA384.BackColor = System.Drawing.Color.White
        Me.TxtSHA384.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtSHA384.Location = New System.Drawing.Point(184, 206)
        Me.TxtSHA384.Name = "TxtSHA384"
        Me.TxtSHA384.ReadOnly = True
        Me.TxtSHA384.Size = New System.Drawing.Size(308, 26)
        Me.TxtSHA384.TabIndex = 13
        '
        'ChkSHA384
        '
        Me.ChkSHA384.AutoSize = False
        Me.ChkSHA384.Checked = True
        Me.ChkSHA384.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSHA384.Location = New System.Drawing.Point(8, 206)
        Me.ChkSHA384.Name = "ChkSHA384"
        Me.ChkSHA384.Size = New System.Drawing.Size(168, 27)
        Me.ChkSHA384.TabIndex = 4
        Me.ChkSHA384.Text = "SHA384"
        Me.ChkSHA384.UseVisualStyleBackColor = False
        '
        'TxtSHA256
        '
        Me.TxtSHA256.BackColor = System.Drawing.Color.White
        Me.TxtSHA256.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtSHA256.Location = New System.Drawing.Point(184, 174)
        Me.TxtSHA256.Name = "TxtSHA256"
        Me.TxtSHA256.ReadOnly = True
        Me.TxtSHA256.Size = New System.Drawing.Size(308, 26)
        Me.TxtSHA256.TabIndex = 12
        '
        'TxtSHA1
        '
        Me.TxtSHA1.BackColor = System.Drawing.Color.White
        Me.TxtSHA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtSHA1.Location = New System.Drawing.Point(184, 142)
        Me.TxtSHA1.Name = "TxtSHA1"
        Me.TxtSHA1.ReadOnly = True
        Me.TxtSHA1.Size = New System.Drawing.Size(308, 26)
        Me.TxtSHA1.TabIndex = 11
        '
        'ChkSHA1
        '
        Me.ChkSHA1.AutoSize = False
        Me.ChkSHA1.Checked = True
        Me.ChkSHA1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSHA1.Location = New System.Drawing.Point(8, 142)
        Me.ChkSHA1.Name = "ChkSHA1"
        Me.ChkSHA1.Size = New System.Drawing.Size(168, 27)
        Me.ChkSHA1.TabIndex = 3
        Me.ChkSHA1.Text = "SHA1"
        Me.ChkSHA1.UseVisualStyleBackColor = False
        '
        'TxtMD5
        '
        Me.TxtMD5.BackColor = System.Drawing.Color.White
        Me.TxtMD5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtMD5.Location = New System.Drawing.Point(184, 110)
        Me.TxtMD5.Name = "TxtMD5"
        Me.TxtMD5.ReadOnly = True
        Me.TxtMD5.Size = New System.Drawing.Size(308, 26)
        Me.TxtMD5.TabIndex = 10
        '
        'ChkMD5
        '
        Me.ChkMD5.AutoSize = False
        Me.ChkMD5.Checked = True
        Me.ChkMD5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkMD5.Location = New System.Drawing.Point(8, 110)
        Me.ChkMD5.Name = "ChkMD5"
        Me.ChkMD5.Size = New System.Drawing.Size(168, 27)
        Me.ChkMD5.TabIndex = 2
        Me.ChkMD5.Text = "MD5"
        Me.ChkMD5.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Checksums"
        '
        'BtnCalcularChecksums
        '
        Me.BtnCalcularChecksums.Enabled = False
        Me.BtnCalcularChecksums.Location = New System.Drawing.Point(8, 276)
        Me.BtnCalcularChecksums.Name = "BtnCalcularChecksums"
        Me.BtnCalcularChecksums.Size = New System.Drawing.Size(192, 27)
        Me.BtnCalcularChecksums.TabIndex = 8
        Me.BtnCalcularChecksums.Text = "Calcular checksums"
        Me.BtnCalcularChecksums.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 13)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Archivo seleccionado"
        '
        'BtnExaminarGen
        '
        Me.BtnExaminarGen.Location = New System.Drawing.Point(400, 24)
        Me.BtnExaminarGen.Name = "BtnExaminarGen"
        Me.BtnExaminarGen.Size = New System.Drawing.Size(112, 27)
        Me.BtnExaminarGen.TabIndex = 0
        Me.BtnExaminarGen.Text = "Examinar..."
        Me.BtnExaminarGen.UseVisualStyleBackColor = False
        '
        'TxtRutaArchivoGen
        '
        Me.TxtRutaArchivoGen.BackColor = System.Drawing.Color.White
        Me.TxtRutaArchivoGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRutaArchivoGen.Location = New System.Drawing.Point(8, 26)
        Me.TxtRutaArchivoGen.Name = "TxtRutaArchivoGen"
        Me.TxtRutaArchivoGen.ReadOnly = True
        Me.TxtRutaArchivoGen.Size = New System.Drawing.Size(384, 23)
        Me.TxtRutaArchivoGen.TabIndex = 20
        '
        'TabVerChecksumArchivo
        '
        Me.TabVerChecksumArchivo.Controls.Add(Me.BtnVerificar)
        Me.TabVerChecksumArchivo.Controls.Add(Me.LblMensajeVer)
        Me.TabVerChecksumArchivo.Controls.Add(Me.BtnPegarVer)
        Me.TabVerChecksumArchivo.Controls.Add(Me.PBChecksumVacioVer)
        Me.TabVerChecksumArchivo.Controls.Add(Me.CmbChecksumsVer)
        Me.TabVerChecksumArchivo.Controls.Add(Me.Label2)
        Me.TabVerChecksumArchivo.Controls.Add(Me.TxtChecksumVer)
        Me.TabVerChecksumArchivo.Controls.Add(Me.Label1)
        Me.TabVerChecksumArchivo.Controls.Add(Me.BtnExaminarVer)
        Me.TabVerChecksumArchivo.Controls.Add(Me.TxtRutaArchivoVer)
        Me.TabVerChecksumArchivo.Controls.Add(Me.PBChecksumContinuoVer)
        Me.TabVerChecksumArchivo.Location = New System.Drawing.Point(4, 22)
        Me.TabVerChecksumArchivo.Name = "TabVerChecksumArchivo"
        Me.TabVerChecksumArchivo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabVerChecksumArchivo.Size = New System.Drawing.Size(448, 392)
        Me.TabVerChecksumArchivo.TabIndex = 1
        Me.TabVerChecksumArchivo.Text = "Verificar checksum"
        Me.TabVerChecksumArchivo.UseVisualStyleBackColor = False
        '
        'BtnVerificar
        '
        Me.BtnVerificar.Enabled = False
        Me.BtnVerificar.Location = New System.Drawing.Point(8, 148)
        Me.BtnVerificar.Name = "BtnVerificar"
        Me.BtnVerificar.Size = New System.Drawing.Size(128, 27)
        Me.BtnVerificar.TabIndex = 5
        Me.BtnVerificar.Text = "Verificar"
        Me.BtnVerificar.UseVisualStyleBackColor = False
        '
        'LblMensajeVer
        '
        Me.LblMensajeVer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMensajeVer.Location = New System.Drawing.Point(8, 216)
        Me.LblMensajeVer.Name = "LblMensajeVer"
        Me.LblMensajeVer.Size = New System.Drawing.Size(384, 23)
        Me.LblMensajeVer.TabIndex = 48
        '
        'BtnPegarVer
        '
        Me.BtnPegarVer.Enabled = False
        Me.BtnPegarVer.Location = New System.Drawing.Point(325, 62)
        Me.BtnPegarVer.Name = "BtnPegarVer"
        Me.BtnPegarVer.Size = New System.Drawing.Size(96, 27)
        Me.BtnPegarVer.TabIndex = 2
        Me.BtnPegarVer.Text = "Pegar"
        Me.BtnPegarVer.UseVisualStyleBackColor = False
        '
        'PBChecksumVacioVer
        '
        Me.PBChecksumVacioVer.Enabled = False
        Me.PBChecksumVacioVer.Location = New System.Drawing.Point(8, 184)
        Me.PBChecksumVacioVer.MarqueeAnimationSpeed = 0
        Me.PBChecksumVacioVer.Name = "PBChecksumVacioVer"
        Me.PBChecksumVacioVer.Size = New System.Drawing.Size(400, 23)
        Me.PBChecksumVacioVer.TabIndex = 45
        '
        'CmbChecksumsVer
        '
        Me.CmbChecksumsVer.FormattingEnabled = True
        Me.CmbChecksumsVer.Items.AddRange(New Object() {"MD5", "SHA1", "SHA256", "SHA384", "SHA512"})
        Me.CmbChecksumsVer.Location = New System.Drawing.Point(8, 118)
        Me.CmbChecksumsVer.Name = "CmbChecksumsVer"
        Me.CmbChecksumsVer.Size = New System.Drawing.Size(120, 21)
        Me.CmbChecksumsVer.TabIndex = 4
        Me.CmbChecksumsVer.Text = "MD5"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 46
        Me.Label2.Text = "Algoritmo"
        '
        'TxtChecksumVer
        '
        Me.TxtChecksumVer.BackColor = System.Drawing.Color.White
        Me.TxtChecksumVer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChecksumVer.Location = New System.Drawing.Point(8, 64)
        Me.TxtChecksumVer.Name = "TxtChecksumVer"
        Me.TxtChecksumVer.Size = New System.Drawing.Size(309, 23)
        Me.TxtChecksumVer.TabIndex = 3
        Me.TxtChecksumVer.Text = "checksum"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Checksum"
        '
        'BtnExaminarVer
        '
        Me.BtnExaminarVer.Location = New System.Drawing.Point(400, 8)
        Me.BtnExaminarVer.Name = "BtnExaminarVer"
        Me.BtnExaminarVer.Size = New System.Drawing.Size(112, 27)
        Me.BtnExaminarVer.TabIndex = 0
        Me.BtnExaminarVer.Text = "Examinar..."
        Me.BtnExaminarVer.UseVisualStyleBackColor = False
        '
        'TxtRutaArchivoVer
        '
        Me.TxtRutaArchivoVer.BackColor = System.Drawing.Color.White
        Me.TxtRutaArchivoVer.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtRutaArchivoVer.Location = New System.Drawing.Point(8, 10)
        Me.TxtRutaArchivoVer.Name = "TxtRutaArchivoVer"
        Me.TxtRutaArchivoVer.ReadOnly = True
        Me.TxtRutaArchivoVer.Size = New System.Drawing.Size(384, 23)
        Me.TxtRutaArchivoVer.TabIndex = 1
        '
        'PBChecksumContinuoVer
        '
        Me.PBChecksumContinuoVer.Enabled = False
        Me.PBChecksumContinuoVer.Location = New System.Drawing.Point(8, 184)
        Me.PBChecksumContinuoVer.MarqueeAnimationSpeed = 0
        Me.PBChecksumContinuoVer.Name = "PBChecksumContinuoVer"
        Me.PBChecksumContinuoVer.Size = New System.Drawing.Size(400, 23)
        Me.PBChecksumContinuoVer.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBChecksumContinuoVer.TabIndex = 43
        '
        'TabCompararArchivos
        '
        Me.TabCompararArchivos.Controls.Add(Me.LblMensajeCMP)
        Me.TabCompararArchivos.Controls.Add(Me.Label7)
        Me.TabCompararArchivos.Controls.Add(Me.BtnCompararArchivos)
        Me.TabCompararArchivos.Controls.Add(Me.CmbChecksumCMP)
        Me.TabCompararArchivos.Controls.Add(Me.PBVacioComparar)
        Me.TabCompararArchivos.Controls.Add(Me.PBContinuoComparar)
        Me.TabCompararArchivos.Controls.Add(Me.Label6)
        Me.TabCompararArchivos.Controls.Add(Me.BtnExaminar2CMP)
        Me.TabCompararArchivos.Controls.Add(Me.TxtArchivo2CMP)
        Me.TabCompararArchivos.Controls.Add(Me.Label3)
        Me.TabCompararArchivos.Controls.Add(Me.BtnExaminar1CMP)
        Me.TabCompararArchivos.Controls.Add(Me.TxtArchivo1CMP)
        Me.TabCompararArchivos.Location = New System.Drawing.Point(4, 22)
        Me.TabCompararArchivos.Name = "TabCompararArchivos"
        Me.TabCompararArchivos.Size = New System.Drawing.Size(448, 392)
        Me.TabCompararArchivos.TabIndex = 3
        Me.TabCompararArchivos.Text = "Comparar archivos"
        Me.TabCompararArchivos.ToolTipText = "Compara si dos archivos son iguales."
        Me.TabCompararArchivos.UseVisualStyleBackColor = False
        '
        'LblMensajeCMP
        '
        Me.LblMensajeCMP.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMensajeCMP.Location = New System.Drawing.Point(8, 230)
        Me.LblMensajeCMP.Name = "LblMensajeCMP"
        Me.LblMensajeCMP.Size = New System.Drawing.Size(384, 35)
        Me.LblMensajeCMP.TabIndex = 48
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 116)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 20)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = "Método"
        '
        'BtnCompararArchivos
        '
        Me.BtnCompararArchivos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnCompararArchivos.Location = New System.Drawing.Point(8, 150)
        Me.BtnCompararArchivos.Name = "BtnCompararArchivos"
        Me.BtnCompararArchivos.Size = New System.Drawing.Size(448, 38)
        Me.BtnCompararArchivos.TabIndex = 3
        Me.BtnCompararArchivos.Text = "Comparar archivos"
        Me.BtnCompararArchivos.UseVisualStyleBackColor = False
        '
        'CmbChecksumCMP
        '
        Me.CmbChecksumCMP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.CmbChecksumCMP.FormattingEnabled = True
        Me.CmbChecksumCMP.Items.AddRange(New Object() {"MD5", "SHA1", "SHA256", "SHA384", "SHA512"})
        Me.CmbChecksumCMP.Location = New System.Drawing.Point(80, 112)
        Me.CmbChecksumCMP.Name = "CmbChecksumCMP"
        Me.CmbChecksumCMP.Size = New System.Drawing.Size(120, 28)
        Me.CmbChecksumCMP.TabIndex = 2
        Me.CmbChecksumCMP.Text = "MD5"
        '
        'PBVacioComparar
        '
        Me.PBVacioComparar.Enabled = False
        Me.PBVacioComparar.Location = New System.Drawing.Point(8, 198)
        Me.PBVacioComparar.MarqueeAnimationSpeed = 0
        Me.PBVacioComparar.Name = "PBVacioComparar"
        Me.PBVacioComparar.Size = New System.Drawing.Size(400, 23)
        Me.PBVacioComparar.TabIndex = 46
        '
        'PBContinuoComparar
        '
        Me.PBContinuoComparar.Enabled = False
        Me.PBContinuoComparar.Location = New System.Drawing.Point(8, 198)
        Me.PBContinuoComparar.MarqueeAnimationSpeed = 0
        Me.PBContinuoComparar.Name = "PBContinuoComparar"
        Me.PBContinuoComparar.Size = New System.Drawing.Size(400, 23)
        Me.PBContinuoComparar.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBContinuoComparar.TabIndex = 45
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 44
        Me.Label6.Text = "Segundo archivo"
        '
        'BtnExaminar2CMP
        '
        Me.BtnExaminar2CMP.Location = New System.Drawing.Point(400, 76)
        Me.BtnExaminar2CMP.Name = "BtnExaminar2CMP"
        Me.BtnExaminar2CMP.Size = New System.Drawing.Size(112, 27)
        Me.BtnExaminar2CMP.TabIndex = 1
        Me.BtnExaminar2CMP.Text = "Examinar..."
        Me.BtnExaminar2CMP.UseVisualStyleBackColor = False
        '
        'TxtArchivo2CMP
        '
        Me.TxtArchivo2CMP.BackColor = System.Drawing.Color.White
        Me.TxtArchivo2CMP.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArchivo2CMP.Location = New System.Drawing.Point(8, 78)
        Me.TxtArchivo2CMP.Name = "TxtArchivo2CMP"
        Me.TxtArchivo2CMP.ReadOnly = True
        Me.TxtArchivo2CMP.Size = New System.Drawing.Size(384, 23)
        Me.TxtArchivo2CMP.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 13)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "Primer archivo"
        '
        'BtnExaminar1CMP
        '
        Me.BtnExaminar1CMP.Location = New System.Drawing.Point(400, 24)
        Me.BtnExaminar1CMP.Name = "BtnExaminar1CMP"
        Me.BtnExaminar1CMP.Size = New System.Drawing.Size(112, 27)
        Me.BtnExaminar1CMP.TabIndex = 0
        Me.BtnExaminar1CMP.Text = "Examinar..."
        Me.BtnExaminar1CMP.UseVisualStyleBackColor = False
        '
        'TxtArchivo1CMP
        '
        Me.TxtArchivo1CMP.BackColor = System.Drawing.Color.White
        Me.TxtArchivo1CMP.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtArchivo1CMP.Location = New System.Drawing.Point(8, 26)
        Me.TxtArchivo1CMP.Name = "TxtArchivo1CMP"
        Me.TxtArchivo1CMP.ReadOnly = True
        Me.TxtArchivo1CMP.Size = New System.Drawing.Size(384, 23)
        Me.TxtArchivo1CMP.TabIndex = 1
        '
        'TabGenerarChecksumsCarpeta
        '
        Me.TabGenerarChecksumsCarpeta.Controls.Add(Me.PBVacioGCAC)
        Me.TabGenerarChecksumsCarpeta.Controls.Add(Me.PBContinuoGCAC)
        Me.TabGenerarChecksumsCarpeta.Controls.Add(Me.BtnExportarGCAC)
        Me.TabGenerarChecksumsCarpeta.Controls.Add(Me.BtnDetenerGCAC)
        Me.TabGenerarChecksumsCarpeta.Controls.Add(Me.BtnEscanearGCAC)
        Me.TabGenerarChecksumsCarpeta.Controls.Add(Me.TxtResultadosGCAC)
        Me.TabGenerarChecksumsCarpeta.Controls.Add(Me.GBChecksumsGCAC)
        Me.TabGenerarChecksumsCarpeta.Controls.Add(Me.GBOpcionesGCAC)
        Me.TabGenerarChecksumsCarpeta.Controls.Add(Me.Label8)
        Me.TabGenerarChecksumsCarpeta.Controls.Add(Me.BtnExaminarGCAC)
        Me.TabGenerarChecksumsCarpeta.Controls.Add(Me.TxtCarpetaGCAEC)
        Me.TabGenerarChecksumsCarpeta.Location = New System.Drawing.Point(4, 22)
        Me.TabGenerarChecksumsCarpeta.Name = "TabGenerarChecksumsCarpeta"
        Me.TabGenerarChecksumsCarpeta.Size = New System.Drawing.Size(448, 392)
        Me.TabGenerarChecksumsCarpeta.TabIndex = 4
        Me.TabGenerarChecksumsCarpeta.Text = "Generar checksums de carpeta"
        Me.TabGenerarChecksumsCarpeta.UseVisualStyleBackColor = False
        '
        'PBVacioGCAC
        '
        Me.PBVacioGCAC.Enabled = False
        Me.PBVacioGCAC.Location = New System.Drawing.Point(8, 256)
        Me.PBVacioGCAC.MarqueeAnimationSpeed = 0
        Me.PBVacioGCAC.Name = "PBVacioGCAC"
        Me.PBVacioGCAC.Size = New System.Drawing.Size(400, 23)
        Me.PBVacioGCAC.TabIndex = 52
        '
        'PBContinuoGCAC
        '
        Me.PBContinuoGCAC.Enabled = False
        Me.PBContinuoGCAC.Location = New System.Drawing.Point(8, 256)
        Me.PBContinuoGCAC.MarqueeAnimationSpeed = 0
        Me.PBContinuoGCAC.Name = "PBContinuoGCAC"
        Me.PBContinuoGCAC.Size = New System.Drawing.Size(400, 23)
        Me.PBContinuoGCAC.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.PBContinuoGCAC.TabIndex = 49
        '
        'BtnExportarGCAC
        '
        Me.BtnExportarGCAC.Enabled = False
        Me.BtnExportarGCAC.Location = New System.Drawing.Point(8, 496)
        Me.BtnExportarGCAC.Name = "BtnExportarGCAC"
        Me.BtnExportarGCAC.Size = New System.Drawing.Size(144, 28)
        Me.BtnExportarGCAC.TabIndex = 43
        Me.BtnExportarGCAC.Text = "Exportar resultados"
        Me.BtnExportarGCAC.UseVisualStyleBackColor = False
        '
        'BtnDetenerGCAC
        '
        Me.BtnDetenerGCAC.Enabled = False
        Me.BtnDetenerGCAC.Location = New System.Drawing.Point(144, 220)
        Me.BtnDetenerGCAC.Name = "BtnDetenerGCAC"
        Me.BtnDetenerGCAC.Size = New System.Drawing.Size(80, 28)
        Me.BtnDetenerGCAC.TabIndex = 42
        Me.BtnDetenerGCAC.Text = "Detener"
        Me.BtnDetenerGCAC.UseVisualStyleBackColor = False
        '
        'BtnEscanearGCAC
        '
        Me.BtnEscanearGCAC.Location = New System.Drawing.Point(8, 220)
        Me.BtnEscanearGCAC.Name = "BtnEscanearGCAC"
        Me.BtnEscanearGCAC.Size = New System.Drawing.Size(128, 28)
        Me.BtnEscanearGCAC.TabIndex = 39
        Me.BtnEscanearGCAC.Text = "Generar checksums"
        Me.BtnEscanearGCAC.UseVisualStyleBackColor = False
        '
        'TxtResultadosGCAC
        '
        Me.TxtResultadosGCAC.BackColor = System.Drawing.Color.White
        Me.TxtResultadosGCAC.Location = New System.Drawing.Point(8, 288)
        Me.TxtResultadosGCAC.Multiline = True
        Me.TxtResultadosGCAC.Name = "TxtResultadosGCAC"
        Me.TxtResultadosGCAC.ReadOnly = True
        Me.TxtResultadosGCAC.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtResultadosGCAC.Size = New System.Drawing.Size(444, 199)
        Me.TxtResultadosGCAC.TabIndex = 34
        '
        'GBChecksumsGCAC
        '
        Me.GBChecksumsGCAC.Controls.Add(Me.ChkSHA512GCAC)
        Me.GBChecksumsGCAC.Controls.Add(Me.ChkSHA384GCAC)
        Me.GBChecksumsGCAC.Controls.Add(Me.ChkSHA256GCAC)
        Me.GBChecksumsGCAC.Controls.Add(Me.ChkSHA1GCAC)
        Me.GBChecksumsGCAC.Controls.Add(Me.ChkMD5GCAC)
        Me.GBChecksumsGCAC.Location = New System.Drawing.Point(8, 60)
        Me.GBChecksumsGCAC.Name = "GBChecksumsGCAC"
        Me.GBChecksumsGCAC.Size = New System.Drawing.Size(128, 128)
        Me.GBChecksumsGCAC.TabIndex = 38
        Me.GBChecksumsGCAC.TabStop = False
        Me.GBChecksumsGCAC.Text = "Checksum(s)"
        '
        'ChkSHA512GCAC
        '
        Me.ChkSHA512GCAC.AutoSize = True
        Me.ChkSHA512GCAC.Checked = True
        Me.ChkSHA512GCAC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSHA512GCAC.Location = New System.Drawing.Point(8, 100)
        Me.ChkSHA512GCAC.Name = "ChkSHA512GCAC"
        Me.ChkSHA512GCAC.Size = New System.Drawing.Size(66, 17)
        Me.ChkSHA512GCAC.TabIndex = 5
        Me.ChkSHA512GCAC.Text = "SHA512"
        Me.ChkSHA512GCAC.UseVisualStyleBackColor = False
        '
        'ChkSHA384GCAC
        '
        Me.ChkSHA384GCAC.AutoSize = True
        Me.ChkSHA384GCAC.Checked = True
        Me.ChkSHA384GCAC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSHA384GCAC.Location = New System.Drawing.Point(8, 80)
        Me.ChkSHA384GCAC.Name = "ChkSHA384GCAC"
        Me.ChkSHA384GCAC.Size = New System.Drawing.Size(66, 17)
        Me.ChkSHA384GCAC.TabIndex = 4
        Me.ChkSHA384GCAC.Text = "SHA384"
        Me.ChkSHA384GCAC.UseVisualStyleBackColor = False
        '
        'ChkSHA256GCAC
        '
        Me.ChkSHA256GCAC.AutoSize = True
        Me.ChkSHA256GCAC.Checked = True
        Me.ChkSHA256GCAC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSHA256GCAC.Location = New System.Drawing.Point(8, 60)
        Me.ChkSHA256GCAC.Name = "ChkSHA256GCAC"
        Me.ChkSHA256GCAC.Size = New System.Drawing.Size(66, 17)
        Me.ChkSHA256GCAC.TabIndex = 3
        Me.ChkSHA256GCAC.Text = "SHA256"
        Me.ChkSHA256GCAC.UseVisualStyleBackColor = False
        '
        'ChkSHA1GCAC
        '
        Me.ChkSHA1GCAC.AutoSize = True
        Me.ChkSHA1GCAC.Checked = True
        Me.ChkSHA1GCAC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkSHA1GCAC.Location = New System.Drawing.Point(8, 40)
        Me.ChkSHA1GCAC.Name = "ChkSHA1GCAC"
        Me.ChkSHA1GCAC.Size = New System.Drawing.Size(54, 17)
        Me.ChkSHA1GCAC.TabIndex = 2
        Me.ChkSHA1GCAC.Text = "SHA1"
        Me.ChkSHA1GCAC.UseVisualStyleBackColor = False
        '
        'ChkMD5GCAC
        '
        Me.ChkMD5GCAC.AutoSize = True
        Me.ChkMD5GCAC.Checked = True
        Me.ChkMD5GCAC.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkMD5GCAC.Location = New System.Drawing.Point(8, 20)
        Me.ChkMD5GCAC.Name = "ChkMD5GCAC"
        Me.ChkMD5GCAC.Size = New System.Drawing.Size(50, 17)
        Me.ChkMD5GCAC.TabIndex = 1
        Me.ChkMD5GCAC.Text = "MD5"
        Me.ChkMD5GCAC.UseVisualStyleBackColor = False
        '
        'GBOpcionesGCAC
        '
        Me.GBOpcionesGCAC.Controls.Add(Me.TxtMascaraGCAC)
        Me.GBOpcionesGCAC.Controls.Add(Me.Label10)
        Me.GBOpcionesGCAC.Controls.Add(Me.Label9)
        Me.GBOpcionesGCAC.Controls.Add(Me.NUDTamañoSuperior)
        Me.GBOpcionesGCAC.Controls.Add(Me.ChkOmitirTamañoSuperior)
        Me.GBOpcionesGCAC.Controls.Add(Me.ChkOmitirArchivos0Bytes)
        Me.GBOpcionesGCAC.Controls.Add(Me.ChkSoloArchivosPE)
        Me.GBOpcionesGCAC.Controls.Add(Me.ChkEscanearRecursivamente)
        Me.GBOpcionesGCAC.Location = New System.Drawing.Point(144, 60)
        Me.GBOpcionesGCAC.Name = "GBOpcionesGCAC"
        Me.GBOpcionesGCAC.Size = New System.Drawing.Size(400, 152)
        Me.GBOpcionesGCAC.TabIndex = 37
        Me.GBOpcionesGCAC.TabStop = False
        Me.GBOpcionesGCAC.Text = "Opciones"
        '
        'TxtMascaraGCAC
        '
        Me.TxtMascaraGCAC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TxtMascaraGCAC.Location = New System.Drawing.Point(8, 118)
        Me.TxtMascaraGCAC.Name = "TxtMascaraGCAC"
        Me.TxtMascaraGCAC.Size = New System.Drawing.Size(176, 26)
        Me.TxtMascaraGCAC.TabIndex = 41
        Me.TxtMascaraGCAC.Text = "*"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 100)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(268, 13)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "Escanear solo archivos (utilizar comodines * y/o ? si fuera necesario)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.Label9.Location = New System.Drawing.Point(8, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(172, 20)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "Omitir archivos mayores a"
        '
        'NUDTamañoSuperior
        '
        Me.NUDTamañoSuperior.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.NUDTamañoSuperior.Location = New System.Drawing.Point(200, 66)
        Me.NUDTamañoSuperior.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NUDTamañoSuperior.Name = "NUDTamañoSuperior"
        Me.NUDTamañoSuperior.Size = New System.Drawing.Size(192, 26)
        Me.NUDTamañoSuperior.TabIndex = 38
        Me.NUDTamañoSuperior.Value = New Decimal(New Integer() {512, 0, 0, 0})
        '
        'ChkOmitirTamañoSuperior
        '
        Me.ChkOmitirTamañoSuperior.AutoSize = True
        Me.ChkOmitirTamañoSuperior.Checked = True
        Me.ChkOmitirTamañoSuperior.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkOmitirTamañoSuperior.Location = New System.Drawing.Point(200, 42)
        Me.ChkOmitirTamañoSuperior.Name = "ChkOmitirTamañoSuperior"
        Me.ChkOmitirTamañoSuperior.Size = New System.Drawing.Size(103, 17)
        Me.ChkOmitirTamañoSuperior.TabIndex = 3
        Me.ChkOmitirTamañoSuperior.Text = "Omitir archivos"
        Me.ChkOmitirTamañoSuperior.UseVisualStyleBackColor = False
        '
        'ChkOmitirArchivos0Bytes
        '
        Me.ChkOmitirArchivos0Bytes.AutoSize = True
        Me.ChkOmitirArchivos0Bytes.Checked = True
        Me.ChkOmitirArchivos0Bytes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkOmitirArchivos0Bytes.Location = New System.Drawing.Point(8, 42)
        Me.ChkOmitirArchivos0Bytes.Name = "ChkOmitirArchivos0Bytes"
        Me.ChkOmitirArchivos0Bytes.Size = New System.Drawing.Size(120, 17)
        Me.ChkOmitirArchivos0Bytes.TabIndex = 2
        Me.ChkOmitirArchivos0Bytes.Text = "Omitir archivos 0 bytes"
        Me.ChkOmitirArchivos0Bytes.UseVisualStyleBackColor = False
        '
        'ChkSoloArchivosPE
        '
        Me.ChkSoloArchivosPE.AutoSize = True
        Me.ChkSoloArchivosPE.Location = New System.Drawing.Point(200, 20)
        Me.ChkSoloArchivosPE.Name = "ChkSoloArchivosPE"
        Me.ChkSoloArchivosPE.Size = New System.Drawing.Size(159, 17)
        Me.ChkSoloArchivosPE.TabIndex = 1
        Me.ChkSoloArchivosPE.Text = "Solo archivos ejecutables PE"
        Me.ChkSoloArchivosPE.UseVisualStyleBackColor = False
        '
        'ChkEscanearRecursivamente
        '
        Me.ChkEscanearRecursivamente.AutoSize = True
        Me.ChkEscanearRecursivamente.Checked = True
        Me.ChkEscanearRecursivamente.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkEscanearRecursivamente.Location = New System.Drawing.Point(8, 20)
        Me.ChkEscanearRecursivamente.Name = "ChkEscanearRecursivamente"
        Me.ChkEscanearRecursivamente.Size = New System.Drawing.Size(140, 17)
        Me.ChkEscanearRecursivamente.TabIndex = 0
        Me.ChkEscanearRecursivamente.Text = "Escanear recursivamente"
        Me.ChkEscanearRecursivamente.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Archivos para"
        '
        'BtnExaminarGCAC
        '
        Me.BtnExaminarGCAC.Location = New System.Drawing.Point(400, 24)
        Me.BtnExaminarGCAC.Name = "BtnExaminarGCAC"
        Me.BtnExaminarGCAC.Size = New System.Drawing.Size(112, 27)
        Me.BtnExaminarGCAC.TabIndex = 31
        Me.BtnExaminarGCAC.Text = "Examinar..."
        Me.BtnExaminarGCAC.UseVisualStyleBackColor = False
        '
        'TxtCarpetaGCAEC
        '
        Me.TxtCarpetaGCAEC.BackColor = System.Drawing.Color.White
        Me.TxtCarpetaGCAEC.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCarpetaGCAEC.Location = New System.Drawing.Point(8, 26)
        Me.TxtCarpetaGCAEC.Name = "TxtCarpetaGCAEC"
        Me.TxtCarpetaGCAEC.ReadOnly = True
        Me.TxtCarpetaGCAEC.Size = New System.Drawing.Size(384, 23)
        Me.TxtCarpetaGCAEC.TabIndex = 30
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoToolStripMenuItem, Me.AyudaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(436, 24)
        Me.MenuStrip1.TabIndex = 5
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ArchivoToolStripMenuItem
        '
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SalirToolStripMenuItem})
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        Me.ArchivoToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.ArchivoToolStripMenuItem.Text = "Archivo"
        '
        'SalirToolStripMenuItem
        '
        Me.SalirToolStripMenuItem.Name = "SalirToolStripMenuItem"
        Me.SalirToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.SalirToolStripMenuItem.Text = "Salir"
        '
        'AyudaToolStripMenuItem
        '
        Me.AyudaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AcercaDeToolStripMenuItem})
        Me.AyudaToolStripMenuItem.Name = "AyudaToolStripMenuItem"
        Me.AyudaToolStripMenuItem.Size = New System.Drawing.Size(45, 20)
        Me.AyudaToolStripMenuItem.Text = "Ayuda"
        '
        'AcercaDeToolStripMenuItem
        '
        Me.AcercaDeToolStripMenuItem.Name = "AcercaDeToolStripMenuItem"
        Me.AcercaDeToolStripMenuItem.Size = New System.Drawing.Size(118, 22)
        Me.AcercaDeToolStripMenuItem.Text = "Acerca de"
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.ShowNewFolderButton = False
        '
        'FrmPrincipal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 590)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "FrmPrincipal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "File Checksum Tool"
        Me.TabControl1.ResumeLayout(False)
        Me.TabGenChecksumArchivo.ResumeLayout(False)
        Me.TabGenChecksumArchivo.PerformLayout()
        Me.TabVerChecksumArchivo.ResumeLayout(False)
        Me.TabVerChecksumArchivo.PerformLayout()
        Me.TabCompararArchivos.ResumeLayout(False)
        Me.TabCompararArchivos.PerformLayout()
        Me.TabGenerarChecksumsCarpeta.ResumeLayout(False)
        Me.TabGenerarChecksumsCarpeta.PerformLayout()
        Me.GBChecksumsGCAC.ResumeLayout(False)
        Me.GBChecksumsGCAC.PerformLayout()
        Me.GBOpcionesGCAC.ResumeLayout(False)
        Me.GBOpcionesGCAC.PerformLayout()
        CType(Me.NUDTamañoSuperior, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
