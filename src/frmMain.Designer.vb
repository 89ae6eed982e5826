Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ArchivoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNuevo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbrir = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGuardar = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSalir = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcercadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.nudMinutoEnvioD0 = New NumericUpDownMono()
        Me.nudHoraEnvioD0 = New NumericUpDownMono()
        Me.cboxCantidadTramasD1 = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txtAlarmaBateriaBaja = New System.Windows.Forms.MaskedTextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtResetMF12 = New System.Windows.Forms.MaskedTextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label307 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.nudResetModulosIridium = New NumericUpDownMono()
        Me.nudTimeoutIridium = New NumericUpDownMono()
        Me.nudMaxmensajesDia = New NumericUpDownMono()
        Me.nudActualizacionHoraria = New NumericUpDownMono()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtResetIridium1 = New System.Windows.Forms.MaskedTextBox()
        Me.txtResetIridium2 = New System.Windows.Forms.MaskedTextBox()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnEscribirFicheroIridium = New System.Windows.Forms.Button()
        Me.btnLeerFicheroIridium = New System.Windows.Forms.Button()
        Me.gboxTipoConexion = New System.Windows.Forms.GroupBox()
        Me.nudTimeOut = New NumericUpDownMono()
        Me.txtLog = New System.Windows.Forms.TextBox()
        Me.nudMaxReintentos = New NumericUpDownMono()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.chkActivarLog = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnGuardarFicheroMMB02 = New System.Windows.Forms.Button()
        Me.btnmmbEscribirMemoria = New System.Windows.Forms.Button()
        Me.btnLimpiarLog = New System.Windows.Forms.Button()
        Me.btnMMBLeerParametros = New System.Windows.Forms.Button()
        Me.btnConectar = New System.Windows.Forms.Button()
        Me.btnAbrirFicheroMMB02 = New System.Windows.Forms.Button()
        Me.JCBoxComs = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.gboxInformacion = New System.Windows.Forms.GroupBox()
        Me.txtmmbFechaFabricacion = New System.Windows.Forms.TextBox()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.txtNumSerie = New System.Windows.Forms.TextBox()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.txtVersionHardware = New System.Windows.Forms.TextBox()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.txtVersionFirmware = New System.Windows.Forms.TextBox()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.pnlBarraProgreso = New System.Windows.Forms.Panel()
        Me.lblTextoProgreso = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.ComboBox3 = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.ComboBox4 = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.ComboBox5 = New System.Windows.Forms.ComboBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.ComboBox6 = New System.Windows.Forms.ComboBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.ComboBox7 = New System.Windows.Forms.ComboBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.ComboBox8 = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.ComboBox9 = New System.Windows.Forms.ComboBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.ComboBox10 = New System.Windows.Forms.ComboBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.ComboBox11 = New System.Windows.Forms.ComboBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.ComActivo = New PuertoSerieMono(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.RadioButton25 = New System.Windows.Forms.RadioButton()
        Me.RadioButton26 = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.RadioButton27 = New System.Windows.Forms.RadioButton()
        Me.RadioButton28 = New System.Windows.Forms.RadioButton()
        Me.NumericUpDown13 = New NumericUpDownMono()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.RadioButton37 = New System.Windows.Forms.RadioButton()
        Me.RadioButton38 = New System.Windows.Forms.RadioButton()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.RadioButton39 = New System.Windows.Forms.RadioButton()
        Me.RadioButton40 = New System.Windows.Forms.RadioButton()
        Me.NumericUpDown16 = New NumericUpDownMono()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.RadioButton49 = New System.Windows.Forms.RadioButton()
        Me.RadioButton50 = New System.Windows.Forms.RadioButton()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.RadioButton51 = New System.Windows.Forms.RadioButton()
        Me.RadioButton52 = New System.Windows.Forms.RadioButton()
        Me.NumericUpDown19 = New NumericUpDownMono()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.RadioButton69 = New System.Windows.Forms.RadioButton()
        Me.RadioButton70 = New System.Windows.Forms.RadioButton()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.RadioButton71 = New System.Windows.Forms.RadioButton()
        Me.RadioButton72 = New System.Windows.Forms.RadioButton()
        Me.NumericUpDown24 = New NumericUpDownMono()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.Label270 = New System.Windows.Forms.Label()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.MaskedTextBox3 = New System.Windows.Forms.MaskedTextBox()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.MaskedTextBox4 = New System.Windows.Forms.MaskedTextBox()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.Label321 = New System.Windows.Forms.Label()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.RadioButton24 = New System.Windows.Forms.RadioButton()
        Me.RadioButton29 = New System.Windows.Forms.RadioButton()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.RadioButton30 = New System.Windows.Forms.RadioButton()
        Me.RadioButton31 = New System.Windows.Forms.RadioButton()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label293 = New System.Windows.Forms.Label()
        Me.ComboBox15 = New System.Windows.Forms.ComboBox()
        Me.Label313 = New System.Windows.Forms.Label()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.MaskedTextBox14 = New System.Windows.Forms.MaskedTextBox()
        Me.Label376 = New System.Windows.Forms.Label()
        Me.ComboBox16 = New System.Windows.Forms.ComboBox()
        Me.Label377 = New System.Windows.Forms.Label()
        Me.MaskedTextBox15 = New System.Windows.Forms.MaskedTextBox()
        Me.Label378 = New System.Windows.Forms.Label()
        Me.MaskedTextBox16 = New System.Windows.Forms.MaskedTextBox()
        Me.Label379 = New System.Windows.Forms.Label()
        Me.MaskedTextBox17 = New System.Windows.Forms.MaskedTextBox()
        Me.Label380 = New System.Windows.Forms.Label()
        Me.MaskedTextBox18 = New System.Windows.Forms.MaskedTextBox()
        Me.Label381 = New System.Windows.Forms.Label()
        Me.MaskedTextBox19 = New System.Windows.Forms.MaskedTextBox()
        Me.Label382 = New System.Windows.Forms.Label()
        Me.ComboBox17 = New System.Windows.Forms.ComboBox()
        Me.Label383 = New System.Windows.Forms.Label()
        Me.Label384 = New System.Windows.Forms.Label()
        Me.Label385 = New System.Windows.Forms.Label()
        Me.Label386 = New System.Windows.Forms.Label()
        Me.Label387 = New System.Windows.Forms.Label()
        Me.Label388 = New System.Windows.Forms.Label()
        Me.Label389 = New System.Windows.Forms.Label()
        Me.Label390 = New System.Windows.Forms.Label()
        Me.MaskedTextBox20 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox21 = New System.Windows.Forms.MaskedTextBox()
        Me.MaskedTextBox22 = New System.Windows.Forms.MaskedTextBox()
        Me.NumericUpDown4 = New NumericUpDownMono()
        Me.MaskedTextBox23 = New System.Windows.Forms.MaskedTextBox()
        Me.NumericUpDown5 = New NumericUpDownMono()
        Me.NumericUpDown6 = New NumericUpDownMono()
        Me.Label391 = New System.Windows.Forms.Label()
        Me.Label392 = New System.Windows.Forms.Label()
        Me.Label393 = New System.Windows.Forms.Label()
        Me.Label394 = New System.Windows.Forms.Label()
        Me.Label395 = New System.Windows.Forms.Label()
        Me.Label396 = New System.Windows.Forms.Label()
        Me.Label397 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtAlarmaSobrecorriente = New System.Windows.Forms.MaskedTextBox()
        Me.txtResetAIS = New System.Windows.Forms.MaskedTextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.txtResetHIPAP = New System.Windows.Forms.MaskedTextBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.nudTMaxSinIridium = New NumericUpDownMono()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.nudDireccionCnode = New NumericUpDownMono()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.nudTMaxSinrecibirCnode = New NumericUpDownMono()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.nudGradosLongitudOrigen = New NumericUpDownMono()
        Me.nudGradosLatitudOrigen = New NumericUpDownMono()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.nudFrecEnvioAlarma = New NumericUpDownMono()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.nudFrecPrimeraHoraAlarma = New NumericUpDownMono()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.nudRadioBorneoMaximo = New NumericUpDownMono()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.nudMetrosBorneo = New NumericUpDownMono()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.nudMinutosTimeoutTelemando = New NumericUpDownMono()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.nudFiltroDeteccionDia = New NumericUpDownMono()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.nudMinutoEnvioD0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudHoraEnvioD0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudResetModulosIridium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTimeoutIridium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMaxmensajesDia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudActualizacionHoraria, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxTipoConexion.SuspendLayout()
        CType(Me.nudTimeOut, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMaxReintentos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gboxInformacion.SuspendLayout()
        Me.pnlBarraProgreso.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        Me.Panel16.SuspendLayout()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel25.SuspendLayout()
        Me.Panel26.SuspendLayout()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel50.SuspendLayout()
        Me.Panel51.SuspendLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTMaxSinIridium, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudDireccionCnode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudTMaxSinrecibirCnode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.nudGradosLongitudOrigen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudGradosLatitudOrigen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFrecEnvioAlarma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFrecPrimeraHoraAlarma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRadioBorneoMaximo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMetrosBorneo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMinutosTimeoutTelemando, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.nudFiltroDeteccionDia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'nudMinutoEnvioD0
        '
        Me.nudMinutoEnvioD0.Location = New System.Drawing.Point(257, 200)
        Me.nudMinutoEnvioD0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudMinutoEnvioD0.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.nudMinutoEnvioD0.Name = "nudMinutoEnvioD0"
        Me.nudMinutoEnvioD0.Size = New System.Drawing.Size(43, 21)
        Me.nudMinutoEnvioD0.TabIndex = 20
        '
        'nudHoraEnvioD0
        '
        Me.nudHoraEnvioD0.Location = New System.Drawing.Point(196, 200)
        Me.nudHoraEnvioD0.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudHoraEnvioD0.Maximum = New Decimal(New Integer() {23, 0, 0, 0})
        Me.nudHoraEnvioD0.Name = "nudHoraEnvioD0"
        Me.nudHoraEnvioD0.Size = New System.Drawing.Size(43, 21)
        Me.nudHoraEnvioD0.TabIndex = 7
        '
        'cboxCantidadTramasD1
        '
        Me.cboxCantidadTramasD1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboxCantidadTramasD1.FormattingEnabled = True
        Me.cboxCantidadTramasD1.ItemHeight = 16
        Me.cboxCantidadTramasD1.Items.AddRange(New Object() {"3", "6"})
        Me.cboxCantidadTramasD1.Location = New System.Drawing.Point(196, 226)
        Me.cboxCantidadTramasD1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboxCantidadTramasD1.Name = "cboxCantidadTramasD1"
        Me.cboxCantidadTramasD1.Size = New System.Drawing.Size(103, 24)
        Me.cboxCantidadTramasD1.TabIndex = 8
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(13, 202)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(97, 16)
        Me.Label36.TabIndex = 136
        Me.Label36.Text = "Envío trama D$0"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 230)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(125, 16)
        Me.Label15.TabIndex = 116
        Me.Label15.Text = "Cantidad tramas D$1"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(13, 46)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(118, 16)
        Me.Label71.TabIndex = 101
        Me.Label71.Text = "Alarma bateria baja"
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(242, 202)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(11, 16)
        Me.Label92.TabIndex = 102
        Me.Label92.Text = ":"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(274, 46)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(57, 16)
        Me.Label72.TabIndex = 102
        Me.Label72.Text = "(XX,XX V)"
        '
        'txtAlarmaBateriaBaja
        '
        Me.txtAlarmaBateriaBaja.Location = New System.Drawing.Point(196, 44)
        Me.txtAlarmaBateriaBaja.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAlarmaBateriaBaja.Mask = "99,99"
        Me.txtAlarmaBateriaBaja.Name = "txtAlarmaBateriaBaja"
        Me.txtAlarmaBateriaBaja.Size = New System.Drawing.Size(70, 21)
        Me.txtAlarmaBateriaBaja.TabIndex = 1
        Me.txtAlarmaBateriaBaja.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(13, 98)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(176, 16)
        Me.Label11.TabIndex = 101
        Me.Label11.Text = "Tiempo reset MF12-MFSINCLOC"
        '
        'txtResetMF12
        '
        Me.txtResetMF12.Location = New System.Drawing.Point(196, 96)
        Me.txtResetMF12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtResetMF12.Mask = "99,9"
        Me.txtResetMF12.Name = "txtResetMF12"
        Me.txtResetMF12.Size = New System.Drawing.Size(70, 21)
        Me.txtResetMF12.TabIndex = 3
        Me.txtResetMF12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(274, 98)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 16)
        Me.Label13.TabIndex = 102
        Me.Label13.Text = "(XX,X seg)"
        '
        'Label307
        '
        Me.Label307.AutoSize = True
        Me.Label307.Location = New System.Drawing.Point(7, 75)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(163, 16)
        Me.Label307.TabIndex = 136
        Me.Label307.Text = "Reset modem sin registrar red"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(275, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "min."
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(274, 20)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(37, 16)
        Me.Label73.TabIndex = 4
        Me.Label73.Text = "horas"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(275, 101)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(30, 16)
        Me.Label34.TabIndex = 4
        Me.Label34.Text = "min."
        '
        'nudResetModulosIridium
        '
        Me.nudResetModulosIridium.Location = New System.Drawing.Point(181, 73)
        Me.nudResetModulosIridium.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudResetModulosIridium.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudResetModulosIridium.Name = "nudResetModulosIridium"
        Me.nudResetModulosIridium.Size = New System.Drawing.Size(84, 21)
        Me.nudResetModulosIridium.TabIndex = 2
        '
        'nudTimeoutIridium
        '
        Me.nudTimeoutIridium.Location = New System.Drawing.Point(181, 99)
        Me.nudTimeoutIridium.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudTimeoutIridium.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudTimeoutIridium.Name = "nudTimeoutIridium"
        Me.nudTimeoutIridium.Size = New System.Drawing.Size(84, 21)
        Me.nudTimeoutIridium.TabIndex = 3
        '
        'nudMaxmensajesDia
        '
        Me.nudMaxmensajesDia.Location = New System.Drawing.Point(181, 177)
        Me.nudMaxmensajesDia.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudMaxmensajesDia.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudMaxmensajesDia.Name = "nudMaxmensajesDia"
        Me.nudMaxmensajesDia.Size = New System.Drawing.Size(84, 21)
        Me.nudMaxmensajesDia.TabIndex = 6
        '
        'nudActualizacionHoraria
        '
        Me.nudActualizacionHoraria.Location = New System.Drawing.Point(196, 18)
        Me.nudActualizacionHoraria.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudActualizacionHoraria.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudActualizacionHoraria.Name = "nudActualizacionHoraria"
        Me.nudActualizacionHoraria.Size = New System.Drawing.Size(71, 21)
        Me.nudActualizacionHoraria.TabIndex = 0
        Me.nudActualizacionHoraria.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(7, 101)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(136, 16)
        Me.Label32.TabIndex = 136
        Me.Label32.Text = "Timeout envío mensajes"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(7, 179)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(127, 16)
        Me.Label74.TabIndex = 136
        Me.Label74.Text = "Máx mensajes por día"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(13, 20)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(122, 16)
        Me.Label89.TabIndex = 136
        Me.Label89.Text = "Actualización horaria"
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.Location = New System.Drawing.Point(7, 23)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(129, 16)
        Me.Label177.TabIndex = 101
        Me.Label177.Text = "Tiempo reset modem 1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(129, 16)
        Me.Label8.TabIndex = 101
        Me.Label8.Text = "Tiempo reset modem 2"
        '
        'txtResetIridium1
        '
        Me.txtResetIridium1.Location = New System.Drawing.Point(181, 21)
        Me.txtResetIridium1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtResetIridium1.Mask = "99,9"
        Me.txtResetIridium1.Name = "txtResetIridium1"
        Me.txtResetIridium1.Size = New System.Drawing.Size(84, 21)
        Me.txtResetIridium1.TabIndex = 0
        Me.txtResetIridium1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtResetIridium2
        '
        Me.txtResetIridium2.Location = New System.Drawing.Point(181, 47)
        Me.txtResetIridium2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtResetIridium2.Mask = "99,9"
        Me.txtResetIridium2.Name = "txtResetIridium2"
        Me.txtResetIridium2.Size = New System.Drawing.Size(84, 21)
        Me.txtResetIridium2.TabIndex = 1
        Me.txtResetIridium2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label176
        '
        Me.Label176.AutoSize = True
        Me.Label176.Location = New System.Drawing.Point(275, 23)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(61, 16)
        Me.Label176.TabIndex = 102
        Me.Label176.Text = "(XX,X seg)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(275, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 16)
        Me.Label10.TabIndex = 102
        Me.Label10.Text = "(XX,X seg)"
        '
        'btnEscribirFicheroIridium
        '
        Me.btnEscribirFicheroIridium.Location = New System.Drawing.Point(171, 305)
        Me.btnEscribirFicheroIridium.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnEscribirFicheroIridium.Name = "btnEscribirFicheroIridium"
        Me.btnEscribirFicheroIridium.Size = New System.Drawing.Size(142, 39)
        Me.btnEscribirFicheroIridium.TabIndex = 9
        Me.btnEscribirFicheroIridium.Text = "Escribir fichero .sbd"
        Me.btnEscribirFicheroIridium.UseVisualStyleBackColor = True
        '
        'btnLeerFicheroIridium
        '
        Me.btnLeerFicheroIridium.Location = New System.Drawing.Point(7, 305)
        Me.btnLeerFicheroIridium.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLeerFicheroIridium.Name = "btnLeerFicheroIridium"
        Me.btnLeerFicheroIridium.Size = New System.Drawing.Size(142, 39)
        Me.btnLeerFicheroIridium.TabIndex = 8
        Me.btnLeerFicheroIridium.Text = "Abrir fichero .sbd"
        Me.btnLeerFicheroIridium.UseVisualStyleBackColor = True
        '
        'gboxTipoConexion
        '
        Me.gboxTipoConexion.Controls.Add(Me.nudTimeOut)
        Me.gboxTipoConexion.Controls.Add(Me.txtLog)
        Me.gboxTipoConexion.Controls.Add(Me.nudMaxReintentos)
        Me.gboxTipoConexion.Controls.Add(Me.Label2)
        Me.gboxTipoConexion.Controls.Add(Me.Label7)
        Me.gboxTipoConexion.Controls.Add(Me.btnEscribirFicheroIridium)
        Me.gboxTipoConexion.Controls.Add(Me.chkActivarLog)
        Me.gboxTipoConexion.Controls.Add(Me.btnLeerFicheroIridium)
        Me.gboxTipoConexion.Controls.Add(Me.Label4)
        Me.gboxTipoConexion.Controls.Add(Me.btnGuardarFicheroMMB02)
        Me.gboxTipoConexion.Controls.Add(Me.btnmmbEscribirMemoria)
        Me.gboxTipoConexion.Controls.Add(Me.btnLimpiarLog)
        Me.gboxTipoConexion.Controls.Add(Me.btnMMBLeerParametros)
        Me.gboxTipoConexion.Controls.Add(Me.btnConectar)
        Me.gboxTipoConexion.Controls.Add(Me.btnAbrirFicheroMMB02)
        Me.gboxTipoConexion.Controls.Add(Me.JCBoxComs)
        Me.gboxTipoConexion.Controls.Add(Me.Label6)
        Me.gboxTipoConexion.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxTipoConexion.Location = New System.Drawing.Point(374, 307)
        Me.gboxTipoConexion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gboxTipoConexion.Name = "gboxTipoConexion"
        Me.gboxTipoConexion.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gboxTipoConexion.Size = New System.Drawing.Size(322, 367)
        Me.gboxTipoConexion.TabIndex = 137
        Me.gboxTipoConexion.TabStop = False
        Me.gboxTipoConexion.Tag = ""
        Me.gboxTipoConexion.Text = "Tipo de conexión"
        '
        'nudTimeOut
        '
        Me.nudTimeOut.Location = New System.Drawing.Point(171, 101)
        Me.nudTimeOut.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudTimeOut.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nudTimeOut.Minimum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.nudTimeOut.Name = "nudTimeOut"
        Me.nudTimeOut.Size = New System.Drawing.Size(73, 21)
        Me.nudTimeOut.TabIndex = 3
        Me.nudTimeOut.Value = New Decimal(New Integer() {1500, 0, 0, 0})
        '
        'txtLog
        '
        Me.txtLog.AcceptsReturn = True
        Me.txtLog.Location = New System.Drawing.Point(113, 115)
        Me.txtLog.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtLog.Size = New System.Drawing.Size(171, 52)
        Me.txtLog.TabIndex = 40
        Me.txtLog.TabStop = False
        Me.txtLog.Visible = False
        Me.txtLog.WordWrap = False
        '
        'nudMaxReintentos
        '
        Me.nudMaxReintentos.Location = New System.Drawing.Point(171, 73)
        Me.nudMaxReintentos.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudMaxReintentos.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudMaxReintentos.Name = "nudMaxReintentos"
        Me.nudMaxReintentos.Size = New System.Drawing.Size(73, 21)
        Me.nudMaxReintentos.TabIndex = 2
        Me.nudMaxReintentos.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 16)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Reintentos por trama:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(252, 106)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(25, 16)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "ms."
        '
        'chkActivarLog
        '
        Me.chkActivarLog.AutoSize = True
        Me.chkActivarLog.Location = New System.Drawing.Point(19, 117)
        Me.chkActivarLog.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.chkActivarLog.Name = "chkActivarLog"
        Me.chkActivarLog.Size = New System.Drawing.Size(88, 20)
        Me.chkActivarLog.TabIndex = 26
        Me.chkActivarLog.Text = "Activar Log"
        Me.chkActivarLog.UseVisualStyleBackColor = True
        Me.chkActivarLog.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(131, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Time Out por reintento:"
        '
        'btnGuardarFicheroMMB02
        '
        Me.btnGuardarFicheroMMB02.Location = New System.Drawing.Point(171, 244)
        Me.btnGuardarFicheroMMB02.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnGuardarFicheroMMB02.Name = "btnGuardarFicheroMMB02"
        Me.btnGuardarFicheroMMB02.Size = New System.Drawing.Size(142, 39)
        Me.btnGuardarFicheroMMB02.TabIndex = 7
        Me.btnGuardarFicheroMMB02.Text = "Escribir fichero"
        Me.btnGuardarFicheroMMB02.UseVisualStyleBackColor = True
        '
        'btnmmbEscribirMemoria
        '
        Me.btnmmbEscribirMemoria.Location = New System.Drawing.Point(171, 183)
        Me.btnmmbEscribirMemoria.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnmmbEscribirMemoria.Name = "btnmmbEscribirMemoria"
        Me.btnmmbEscribirMemoria.Size = New System.Drawing.Size(142, 39)
        Me.btnmmbEscribirMemoria.TabIndex = 5
        Me.btnmmbEscribirMemoria.Text = "Escribir dispositivo"
        Me.btnmmbEscribirMemoria.UseVisualStyleBackColor = True
        '
        'btnLimpiarLog
        '
        Me.btnLimpiarLog.Location = New System.Drawing.Point(197, 112)
        Me.btnLimpiarLog.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnLimpiarLog.Name = "btnLimpiarLog"
        Me.btnLimpiarLog.Size = New System.Drawing.Size(106, 28)
        Me.btnLimpiarLog.TabIndex = 27
        Me.btnLimpiarLog.Text = "Limpiar Log"
        Me.btnLimpiarLog.UseVisualStyleBackColor = True
        Me.btnLimpiarLog.Visible = False
        '
        'btnMMBLeerParametros
        '
        Me.btnMMBLeerParametros.Location = New System.Drawing.Point(7, 183)
        Me.btnMMBLeerParametros.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnMMBLeerParametros.Name = "btnMMBLeerParametros"
        Me.btnMMBLeerParametros.Size = New System.Drawing.Size(142, 39)
        Me.btnMMBLeerParametros.TabIndex = 4
        Me.btnMMBLeerParametros.Text = "Leer dispositivo"
        Me.btnMMBLeerParametros.UseVisualStyleBackColor = True
        '
        'btnConectar
        '
        Me.btnConectar.Location = New System.Drawing.Point(185, 28)
        Me.btnConectar.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnConectar.Name = "btnConectar"
        Me.btnConectar.Size = New System.Drawing.Size(106, 28)
        Me.btnConectar.TabIndex = 1
        Me.btnConectar.Text = "Conectar"
        Me.btnConectar.UseVisualStyleBackColor = True
        '
        'btnAbrirFicheroMMB02
        '
        Me.btnAbrirFicheroMMB02.Location = New System.Drawing.Point(7, 244)
        Me.btnAbrirFicheroMMB02.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnAbrirFicheroMMB02.Name = "btnAbrirFicheroMMB02"
        Me.btnAbrirFicheroMMB02.Size = New System.Drawing.Size(142, 39)
        Me.btnAbrirFicheroMMB02.TabIndex = 6
        Me.btnAbrirFicheroMMB02.Text = "Abrir fichero"
        Me.btnAbrirFicheroMMB02.UseVisualStyleBackColor = True
        '
        'JCBoxComs
        '
        Me.JCBoxComs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.JCBoxComs.FormattingEnabled = True
        Me.JCBoxComs.Location = New System.Drawing.Point(69, 30)
        Me.JCBoxComs.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.JCBoxComs.Name = "JCBoxComs"
        Me.JCBoxComs.Size = New System.Drawing.Size(98, 24)
        Me.JCBoxComs.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "COM:"
        '
        'gboxInformacion
        '
        Me.gboxInformacion.Controls.Add(Me.txtmmbFechaFabricacion)
        Me.gboxInformacion.Controls.Add(Me.Label171)
        Me.gboxInformacion.Controls.Add(Me.txtNumSerie)
        Me.gboxInformacion.Controls.Add(Me.Label172)
        Me.gboxInformacion.Controls.Add(Me.txtVersionHardware)
        Me.gboxInformacion.Controls.Add(Me.Label175)
        Me.gboxInformacion.Controls.Add(Me.txtVersionFirmware)
        Me.gboxInformacion.Controls.Add(Me.Label173)
        Me.gboxInformacion.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gboxInformacion.Location = New System.Drawing.Point(374, 141)
        Me.gboxInformacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gboxInformacion.Name = "gboxInformacion"
        Me.gboxInformacion.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.gboxInformacion.Size = New System.Drawing.Size(322, 158)
        Me.gboxInformacion.TabIndex = 50
        Me.gboxInformacion.TabStop = False
        Me.gboxInformacion.Text = "Información:"
        '
        'txtmmbFechaFabricacion
        '
        Me.txtmmbFechaFabricacion.Enabled = False
        Me.txtmmbFechaFabricacion.Location = New System.Drawing.Point(204, 102)
        Me.txtmmbFechaFabricacion.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtmmbFechaFabricacion.Name = "txtmmbFechaFabricacion"
        Me.txtmmbFechaFabricacion.Size = New System.Drawing.Size(68, 21)
        Me.txtmmbFechaFabricacion.TabIndex = 4
        Me.txtmmbFechaFabricacion.TabStop = False
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(59, 105)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(110, 16)
        Me.Label171.TabIndex = 38
        Me.Label171.Text = "Fecha fabricación:"
        '
        'txtNumSerie
        '
        Me.txtNumSerie.Enabled = False
        Me.txtNumSerie.Location = New System.Drawing.Point(204, 75)
        Me.txtNumSerie.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtNumSerie.Name = "txtNumSerie"
        Me.txtNumSerie.Size = New System.Drawing.Size(68, 21)
        Me.txtNumSerie.TabIndex = 3
        Me.txtNumSerie.TabStop = False
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(59, 78)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(51, 16)
        Me.Label172.TabIndex = 36
        Me.Label172.Text = "Nº Serie:"
        '
        'txtVersionHardware
        '
        Me.txtVersionHardware.Enabled = False
        Me.txtVersionHardware.Location = New System.Drawing.Point(204, 48)
        Me.txtVersionHardware.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtVersionHardware.Name = "txtVersionHardware"
        Me.txtVersionHardware.Size = New System.Drawing.Size(68, 21)
        Me.txtVersionHardware.TabIndex = 2
        Me.txtVersionHardware.TabStop = False
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(59, 50)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(69, 16)
        Me.Label175.TabIndex = 34
        Me.Label175.Text = "Hardware :"
        '
        'txtVersionFirmware
        '
        Me.txtVersionFirmware.Enabled = False
        Me.txtVersionFirmware.Location = New System.Drawing.Point(204, 21)
        Me.txtVersionFirmware.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtVersionFirmware.Name = "txtVersionFirmware"
        Me.txtVersionFirmware.Size = New System.Drawing.Size(68, 21)
        Me.txtVersionFirmware.TabIndex = 1
        Me.txtVersionFirmware.TabStop = False
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(59, 23)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(59, 16)
        Me.Label173.TabIndex = 34
        Me.Label173.Text = "Firmware:"
        '
        'pnlBarraProgreso
        '
        Me.pnlBarraProgreso.BackColor = System.Drawing.SystemColors.Control
        Me.pnlBarraProgreso.BackgroundImage = CType(resources.GetObject("pnlBarraProgreso.BackgroundImage"), System.Drawing.Image)
        Me.pnlBarraProgreso.Controls.Add(Me.lblTextoProgreso)
        Me.pnlBarraProgreso.Controls.Add(Me.Label9)
        Me.pnlBarraProgreso.Controls.Add(Me.PictureBox1)
        Me.pnlBarraProgreso.Location = New System.Drawing.Point(259, 35)
        Me.pnlBarraProgreso.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.pnlBarraProgreso.Name = "pnlBarraProgreso"
        Me.pnlBarraProgreso.Size = New System.Drawing.Size(292, 135)
        Me.pnlBarraProgreso.TabIndex = 11
        Me.pnlBarraProgreso.Visible = False
        '
        'lblTextoProgreso
        '
        Me.lblTextoProgreso.AutoSize = True
        Me.lblTextoProgreso.BackColor = System.Drawing.Color.Transparent
        Me.lblTextoProgreso.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTextoProgreso.ForeColor = System.Drawing.Color.White
        Me.lblTextoProgreso.Location = New System.Drawing.Point(27, 103)
        Me.lblTextoProgreso.Name = "lblTextoProgreso"
        Me.lblTextoProgreso.Size = New System.Drawing.Size(16, 15)
        Me.lblTextoProgreso.TabIndex = 5
        Me.lblTextoProgreso.Text = "..."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(27, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(130, 15)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "En progreso, espere ..."
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(29, 54)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(203, 35)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(257, 344)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(50, 20)
        Me.TextBox5.TabIndex = 26
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(162, 347)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 13)
        Me.Label12.TabIndex = 25
        Me.Label12.Text = "Mes adelanto hora:"
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(106, 344)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(50, 20)
        Me.TextBox6.TabIndex = 24
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(21, 347)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 13)
        Me.Label14.TabIndex = 23
        Me.Label14.Text = "Mes atraso hora:"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Off", "Parcial", "Total"})
        Me.ComboBox1.Location = New System.Drawing.Point(204, 314)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox1.TabIndex = 22
        Me.ComboBox1.Text = "Off"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(21, 317)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 13)
        Me.Label17.TabIndex = 21
        Me.Label17.Text = "Nivel de potencia:"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"Profundo", "Alto Nivel"})
        Me.ComboBox2.Location = New System.Drawing.Point(204, 283)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox2.TabIndex = 20
        Me.ComboBox2.Text = "Profundo"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(21, 286)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(106, 13)
        Me.Label18.TabIndex = 19
        Me.Label18.Text = "Modo bajo consumo:"
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Automático", "Manual"})
        Me.ComboBox3.Location = New System.Drawing.Point(204, 251)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox3.TabIndex = 18
        Me.ComboBox3.Text = "Automático"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(21, 254)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(106, 13)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "Modo de asociación:"
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"25   mW", "100 mW", "500 mW"})
        Me.ComboBox4.Location = New System.Drawing.Point(204, 220)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox4.TabIndex = 16
        Me.ComboBox4.Text = "25   mW"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(21, 223)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(93, 13)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "Nivel de potencia:"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(257, 190)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(50, 20)
        Me.TextBox7.TabIndex = 14
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(21, 193)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(196, 13)
        Me.Label21.TabIndex = 13
        Me.Label21.Text = "Mínima corriente para detección noche:"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(257, 159)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(50, 20)
        Me.TextBox8.TabIndex = 12
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(21, 162)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(217, 13)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "Corriente baliza buen funcionamiento noche:"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(257, 129)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(50, 20)
        Me.TextBox9.TabIndex = 10
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(21, 132)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(140, 13)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "Tensión alarma bateria baja:"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(257, 100)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(50, 20)
        Me.TextBox10.TabIndex = 8
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(21, 103)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(181, 13)
        Me.Label24.TabIndex = 7
        Me.Label24.Text = "Min Max sin noticias del coordinador:"
        '
        'TextBox11
        '
        Me.TextBox11.Location = New System.Drawing.Point(213, 72)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(45, 20)
        Me.TextBox11.TabIndex = 6
        Me.TextBox11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox12
        '
        Me.TextBox12.Location = New System.Drawing.Point(154, 72)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(45, 20)
        Me.TextBox12.TabIndex = 5
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(21, 75)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(127, 13)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Última ID Conocida H - L:"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(138, 44)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(120, 20)
        Me.TextBox13.TabIndex = 3
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(21, 47)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(56, 13)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Password:"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(138, 16)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(120, 20)
        Me.TextBox14.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(21, 19)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(93, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "Número de Baliza:"
        '
        'TextBox22
        '
        Me.TextBox22.Location = New System.Drawing.Point(497, 159)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(40, 20)
        Me.TextBox22.TabIndex = 86
        '
        'TextBox23
        '
        Me.TextBox23.Location = New System.Drawing.Point(497, 128)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(40, 20)
        Me.TextBox23.TabIndex = 84
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(340, 131)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(101, 13)
        Me.Label40.TabIndex = 83
        Me.Label40.Text = "Identificador de red:"
        '
        'TextBox24
        '
        Me.TextBox24.Location = New System.Drawing.Point(497, 100)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(40, 20)
        Me.TextBox24.TabIndex = 82
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(340, 103)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(101, 13)
        Me.Label41.TabIndex = 81
        Me.Label41.Text = "Identificador de red:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(340, 75)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(101, 13)
        Me.Label42.TabIndex = 79
        Me.Label42.Text = "Identificador de red:"
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(497, 44)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(40, 20)
        Me.TextBox26.TabIndex = 78
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(497, 243)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(40, 20)
        Me.TextBox27.TabIndex = 92
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(340, 246)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(101, 13)
        Me.Label43.TabIndex = 91
        Me.Label43.Text = "Identificador de red:"
        '
        'TextBox28
        '
        Me.TextBox28.Location = New System.Drawing.Point(497, 215)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(40, 20)
        Me.TextBox28.TabIndex = 90
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(340, 218)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(101, 13)
        Me.Label44.TabIndex = 89
        Me.Label44.Text = "Identificador de red:"
        '
        'TextBox29
        '
        Me.TextBox29.Location = New System.Drawing.Point(497, 187)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.Size = New System.Drawing.Size(40, 20)
        Me.TextBox29.TabIndex = 88
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(340, 190)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(101, 13)
        Me.Label45.TabIndex = 87
        Me.Label45.Text = "Identificador de red:"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(340, 162)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(101, 13)
        Me.Label46.TabIndex = 85
        Me.Label46.Text = "Identificador de red:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(340, 47)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(101, 13)
        Me.Label47.TabIndex = 77
        Me.Label47.Text = "Identificador de red:"
        '
        'TextBox30
        '
        Me.TextBox30.Location = New System.Drawing.Point(447, 16)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.Size = New System.Drawing.Size(90, 20)
        Me.TextBox30.TabIndex = 76
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(340, 19)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(93, 13)
        Me.Label48.TabIndex = 75
        Me.Label48.Text = "Nombre de Baliza:"
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Items.AddRange(New Object() {"Sensor de giro", "Entrada externa 4"})
        Me.ComboBox5.Location = New System.Drawing.Point(204, 433)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox5.TabIndex = 72
        Me.ComboBox5.Text = "Sensor de giro"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(21, 436)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(153, 13)
        Me.Label53.TabIndex = 71
        Me.Label53.Text = "Funcionalidad entrada externa:"
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Items.AddRange(New Object() {"15A", "100A"})
        Me.ComboBox6.Location = New System.Drawing.Point(204, 404)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox6.TabIndex = 70
        Me.ComboBox6.Text = "15A"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(21, 407)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(172, 13)
        Me.Label54.TabIndex = 69
        Me.Label54.Text = "Fondo escala corriente panel solar:"
        '
        'TextBox35
        '
        Me.TextBox35.Location = New System.Drawing.Point(257, 374)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.Size = New System.Drawing.Size(50, 20)
        Me.TextBox35.TabIndex = 67
        Me.TextBox35.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox36
        '
        Me.TextBox36.Location = New System.Drawing.Point(195, 374)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.Size = New System.Drawing.Size(50, 20)
        Me.TextBox36.TabIndex = 66
        Me.TextBox36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(247, 377)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(10, 13)
        Me.Label55.TabIndex = 68
        Me.Label55.Text = ":"
        '
        'ComboBox7
        '
        Me.ComboBox7.FormattingEnabled = True
        Me.ComboBox7.Items.AddRange(New Object() {"+", "-"})
        Me.ComboBox7.Location = New System.Drawing.Point(106, 374)
        Me.ComboBox7.Name = "ComboBox7"
        Me.ComboBox7.Size = New System.Drawing.Size(66, 21)
        Me.ComboBox7.TabIndex = 28
        Me.ComboBox7.Text = "+"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(21, 377)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(82, 13)
        Me.Label56.TabIndex = 27
        Me.Label56.Text = "Desvío Horario:"
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(257, 344)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(50, 20)
        Me.TextBox37.TabIndex = 26
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(162, 347)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(98, 13)
        Me.Label57.TabIndex = 25
        Me.Label57.Text = "Mes adelanto hora:"
        '
        'TextBox38
        '
        Me.TextBox38.Location = New System.Drawing.Point(106, 344)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.Size = New System.Drawing.Size(50, 20)
        Me.TextBox38.TabIndex = 24
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(21, 347)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(86, 13)
        Me.Label58.TabIndex = 23
        Me.Label58.Text = "Mes atraso hora:"
        '
        'ComboBox8
        '
        Me.ComboBox8.FormattingEnabled = True
        Me.ComboBox8.Items.AddRange(New Object() {"Off", "Parcial", "Total"})
        Me.ComboBox8.Location = New System.Drawing.Point(204, 314)
        Me.ComboBox8.Name = "ComboBox8"
        Me.ComboBox8.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox8.TabIndex = 22
        Me.ComboBox8.Text = "Off"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(21, 317)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(93, 13)
        Me.Label59.TabIndex = 21
        Me.Label59.Text = "Nivel de potencia:"
        '
        'ComboBox9
        '
        Me.ComboBox9.FormattingEnabled = True
        Me.ComboBox9.Items.AddRange(New Object() {"Profundo", "Alto Nivel"})
        Me.ComboBox9.Location = New System.Drawing.Point(204, 283)
        Me.ComboBox9.Name = "ComboBox9"
        Me.ComboBox9.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox9.TabIndex = 20
        Me.ComboBox9.Text = "Profundo"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(21, 286)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(106, 13)
        Me.Label60.TabIndex = 19
        Me.Label60.Text = "Modo bajo consumo:"
        '
        'ComboBox10
        '
        Me.ComboBox10.FormattingEnabled = True
        Me.ComboBox10.Items.AddRange(New Object() {"Automático", "Manual"})
        Me.ComboBox10.Location = New System.Drawing.Point(204, 251)
        Me.ComboBox10.Name = "ComboBox10"
        Me.ComboBox10.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox10.TabIndex = 18
        Me.ComboBox10.Text = "Automático"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(21, 254)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(106, 13)
        Me.Label61.TabIndex = 17
        Me.Label61.Text = "Modo de asociación:"
        '
        'ComboBox11
        '
        Me.ComboBox11.FormattingEnabled = True
        Me.ComboBox11.Items.AddRange(New Object() {"25   mW", "100 mW", "500 mW"})
        Me.ComboBox11.Location = New System.Drawing.Point(204, 220)
        Me.ComboBox11.Name = "ComboBox11"
        Me.ComboBox11.Size = New System.Drawing.Size(103, 21)
        Me.ComboBox11.TabIndex = 16
        Me.ComboBox11.Text = "25   mW"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(21, 223)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(93, 13)
        Me.Label62.TabIndex = 15
        Me.Label62.Text = "Nivel de potencia:"
        '
        'TextBox39
        '
        Me.TextBox39.Location = New System.Drawing.Point(257, 190)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.Size = New System.Drawing.Size(50, 20)
        Me.TextBox39.TabIndex = 14
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(21, 193)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(196, 13)
        Me.Label63.TabIndex = 13
        Me.Label63.Text = "Mínima corriente para detección noche:"
        '
        'TextBox40
        '
        Me.TextBox40.Location = New System.Drawing.Point(257, 159)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.Size = New System.Drawing.Size(50, 20)
        Me.TextBox40.TabIndex = 12
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(21, 162)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(217, 13)
        Me.Label64.TabIndex = 11
        Me.Label64.Text = "Corriente baliza buen funcionamiento noche:"
        '
        'TextBox41
        '
        Me.TextBox41.Location = New System.Drawing.Point(257, 129)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.Size = New System.Drawing.Size(50, 20)
        Me.TextBox41.TabIndex = 10
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(21, 132)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(140, 13)
        Me.Label65.TabIndex = 9
        Me.Label65.Text = "Tensión alarma bateria baja:"
        '
        'TextBox42
        '
        Me.TextBox42.Location = New System.Drawing.Point(257, 100)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.Size = New System.Drawing.Size(50, 20)
        Me.TextBox42.TabIndex = 8
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(21, 103)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(181, 13)
        Me.Label66.TabIndex = 7
        Me.Label66.Text = "Min Max sin noticias del coordinador:"
        '
        'TextBox44
        '
        Me.TextBox44.Location = New System.Drawing.Point(154, 72)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.Size = New System.Drawing.Size(45, 20)
        Me.TextBox44.TabIndex = 5
        Me.TextBox44.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(21, 75)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(127, 13)
        Me.Label67.TabIndex = 4
        Me.Label67.Text = "Última ID Conocida H - L:"
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(138, 44)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(120, 20)
        Me.TextBox45.TabIndex = 3
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(21, 47)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(56, 13)
        Me.Label68.TabIndex = 2
        Me.Label68.Text = "Password:"
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(138, 16)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(120, 20)
        Me.TextBox46.TabIndex = 1
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(21, 19)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(93, 13)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "Número de Baliza:"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(230, 49)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(61, 13)
        Me.Label127.TabIndex = 97
        Me.Label127.Text = "x 100 mseg"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(225, 10)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(81, 13)
        Me.Label128.TabIndex = 97
        Me.Label128.Text = "Tmp Activación"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.RadioButton25)
        Me.Panel3.Controls.Add(Me.RadioButton26)
        Me.Panel3.Location = New System.Drawing.Point(121, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(88, 63)
        Me.Panel3.TabIndex = 0
        '
        'RadioButton25
        '
        Me.RadioButton25.AutoSize = True
        Me.RadioButton25.Location = New System.Drawing.Point(11, 35)
        Me.RadioButton25.Name = "RadioButton25"
        Me.RadioButton25.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton25.TabIndex = 0
        Me.RadioButton25.TabStop = True
        Me.RadioButton25.Text = "Estado"
        Me.RadioButton25.UseVisualStyleBackColor = True
        '
        'RadioButton26
        '
        Me.RadioButton26.AutoSize = True
        Me.RadioButton26.Location = New System.Drawing.Point(11, 12)
        Me.RadioButton26.Name = "RadioButton26"
        Me.RadioButton26.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton26.TabIndex = 0
        Me.RadioButton26.TabStop = True
        Me.RadioButton26.Text = "Alarma"
        Me.RadioButton26.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.RadioButton27)
        Me.Panel4.Controls.Add(Me.RadioButton28)
        Me.Panel4.Location = New System.Drawing.Point(22, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(99, 63)
        Me.Panel4.TabIndex = 0
        '
        'RadioButton27
        '
        Me.RadioButton27.AutoSize = True
        Me.RadioButton27.Location = New System.Drawing.Point(11, 35)
        Me.RadioButton27.Name = "RadioButton27"
        Me.RadioButton27.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton27.TabIndex = 0
        Me.RadioButton27.TabStop = True
        Me.RadioButton27.Text = "NC (Cerrado)"
        Me.RadioButton27.UseVisualStyleBackColor = True
        '
        'RadioButton28
        '
        Me.RadioButton28.AutoSize = True
        Me.RadioButton28.Location = New System.Drawing.Point(11, 12)
        Me.RadioButton28.Name = "RadioButton28"
        Me.RadioButton28.Size = New System.Drawing.Size(82, 17)
        Me.RadioButton28.TabIndex = 0
        Me.RadioButton28.TabStop = True
        Me.RadioButton28.Text = "NA (Abierto)"
        Me.RadioButton28.UseVisualStyleBackColor = True
        '
        'NumericUpDown13
        '
        Me.NumericUpDown13.Location = New System.Drawing.Point(228, 26)
        Me.NumericUpDown13.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown13.Name = "NumericUpDown13"
        Me.NumericUpDown13.Size = New System.Drawing.Size(67, 20)
        Me.NumericUpDown13.TabIndex = 96
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Location = New System.Drawing.Point(193, 49)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(61, 13)
        Me.Label133.TabIndex = 97
        Me.Label133.Text = "x 100 mseg"
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(188, 10)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(81, 13)
        Me.Label134.TabIndex = 97
        Me.Label134.Text = "Tmp Activación"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.RadioButton37)
        Me.Panel9.Controls.Add(Me.RadioButton38)
        Me.Panel9.Location = New System.Drawing.Point(98, 3)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(80, 63)
        Me.Panel9.TabIndex = 0
        '
        'RadioButton37
        '
        Me.RadioButton37.AutoSize = True
        Me.RadioButton37.Location = New System.Drawing.Point(11, 35)
        Me.RadioButton37.Name = "RadioButton37"
        Me.RadioButton37.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton37.TabIndex = 0
        Me.RadioButton37.TabStop = True
        Me.RadioButton37.Text = "Estado"
        Me.RadioButton37.UseVisualStyleBackColor = True
        '
        'RadioButton38
        '
        Me.RadioButton38.AutoSize = True
        Me.RadioButton38.Location = New System.Drawing.Point(11, 12)
        Me.RadioButton38.Name = "RadioButton38"
        Me.RadioButton38.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton38.TabIndex = 0
        Me.RadioButton38.TabStop = True
        Me.RadioButton38.Text = "Alarma"
        Me.RadioButton38.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.RadioButton39)
        Me.Panel10.Controls.Add(Me.RadioButton40)
        Me.Panel10.Location = New System.Drawing.Point(7, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(93, 63)
        Me.Panel10.TabIndex = 0
        '
        'RadioButton39
        '
        Me.RadioButton39.AutoSize = True
        Me.RadioButton39.Location = New System.Drawing.Point(6, 35)
        Me.RadioButton39.Name = "RadioButton39"
        Me.RadioButton39.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton39.TabIndex = 0
        Me.RadioButton39.TabStop = True
        Me.RadioButton39.Text = "NC (Cerrado)"
        Me.RadioButton39.UseVisualStyleBackColor = True
        '
        'RadioButton40
        '
        Me.RadioButton40.AutoSize = True
        Me.RadioButton40.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton40.Name = "RadioButton40"
        Me.RadioButton40.Size = New System.Drawing.Size(82, 17)
        Me.RadioButton40.TabIndex = 0
        Me.RadioButton40.TabStop = True
        Me.RadioButton40.Text = "NA (Abierto)"
        Me.RadioButton40.UseVisualStyleBackColor = True
        '
        'NumericUpDown16
        '
        Me.NumericUpDown16.Location = New System.Drawing.Point(191, 26)
        Me.NumericUpDown16.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown16.Name = "NumericUpDown16"
        Me.NumericUpDown16.Size = New System.Drawing.Size(67, 20)
        Me.NumericUpDown16.TabIndex = 96
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(193, 49)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(61, 13)
        Me.Label139.TabIndex = 97
        Me.Label139.Text = "x 100 mseg"
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(188, 10)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(81, 13)
        Me.Label140.TabIndex = 97
        Me.Label140.Text = "Tmp Activación"
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.RadioButton49)
        Me.Panel15.Controls.Add(Me.RadioButton50)
        Me.Panel15.Location = New System.Drawing.Point(98, 3)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(80, 63)
        Me.Panel15.TabIndex = 0
        '
        'RadioButton49
        '
        Me.RadioButton49.AutoSize = True
        Me.RadioButton49.Location = New System.Drawing.Point(11, 35)
        Me.RadioButton49.Name = "RadioButton49"
        Me.RadioButton49.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton49.TabIndex = 0
        Me.RadioButton49.TabStop = True
        Me.RadioButton49.Text = "Estado"
        Me.RadioButton49.UseVisualStyleBackColor = True
        '
        'RadioButton50
        '
        Me.RadioButton50.AutoSize = True
        Me.RadioButton50.Location = New System.Drawing.Point(11, 12)
        Me.RadioButton50.Name = "RadioButton50"
        Me.RadioButton50.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton50.TabIndex = 0
        Me.RadioButton50.TabStop = True
        Me.RadioButton50.Text = "Alarma"
        Me.RadioButton50.UseVisualStyleBackColor = True
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.RadioButton51)
        Me.Panel16.Controls.Add(Me.RadioButton52)
        Me.Panel16.Location = New System.Drawing.Point(7, 3)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(93, 63)
        Me.Panel16.TabIndex = 0
        '
        'RadioButton51
        '
        Me.RadioButton51.AutoSize = True
        Me.RadioButton51.Location = New System.Drawing.Point(6, 35)
        Me.RadioButton51.Name = "RadioButton51"
        Me.RadioButton51.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton51.TabIndex = 0
        Me.RadioButton51.TabStop = True
        Me.RadioButton51.Text = "NC (Cerrado)"
        Me.RadioButton51.UseVisualStyleBackColor = True
        '
        'RadioButton52
        '
        Me.RadioButton52.AutoSize = True
        Me.RadioButton52.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton52.Name = "RadioButton52"
        Me.RadioButton52.Size = New System.Drawing.Size(82, 17)
        Me.RadioButton52.TabIndex = 0
        Me.RadioButton52.TabStop = True
        Me.RadioButton52.Text = "NA (Abierto)"
        Me.RadioButton52.UseVisualStyleBackColor = True
        '
        'NumericUpDown19
        '
        Me.NumericUpDown19.Location = New System.Drawing.Point(191, 26)
        Me.NumericUpDown19.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown19.Name = "NumericUpDown19"
        Me.NumericUpDown19.Size = New System.Drawing.Size(67, 20)
        Me.NumericUpDown19.TabIndex = 96
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(193, 49)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(61, 13)
        Me.Label149.TabIndex = 97
        Me.Label149.Text = "x 100 mseg"
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.Location = New System.Drawing.Point(188, 10)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(81, 13)
        Me.Label150.TabIndex = 97
        Me.Label150.Text = "Tmp Activación"
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.RadioButton69)
        Me.Panel25.Controls.Add(Me.RadioButton70)
        Me.Panel25.Location = New System.Drawing.Point(98, 3)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(80, 63)
        Me.Panel25.TabIndex = 0
        '
        'RadioButton69
        '
        Me.RadioButton69.AutoSize = True
        Me.RadioButton69.Location = New System.Drawing.Point(11, 35)
        Me.RadioButton69.Name = "RadioButton69"
        Me.RadioButton69.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton69.TabIndex = 0
        Me.RadioButton69.TabStop = True
        Me.RadioButton69.Text = "Estado"
        Me.RadioButton69.UseVisualStyleBackColor = True
        '
        'RadioButton70
        '
        Me.RadioButton70.AutoSize = True
        Me.RadioButton70.Location = New System.Drawing.Point(11, 12)
        Me.RadioButton70.Name = "RadioButton70"
        Me.RadioButton70.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton70.TabIndex = 0
        Me.RadioButton70.TabStop = True
        Me.RadioButton70.Text = "Alarma"
        Me.RadioButton70.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.RadioButton71)
        Me.Panel26.Controls.Add(Me.RadioButton72)
        Me.Panel26.Location = New System.Drawing.Point(7, 3)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(93, 63)
        Me.Panel26.TabIndex = 0
        '
        'RadioButton71
        '
        Me.RadioButton71.AutoSize = True
        Me.RadioButton71.Location = New System.Drawing.Point(6, 35)
        Me.RadioButton71.Name = "RadioButton71"
        Me.RadioButton71.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton71.TabIndex = 0
        Me.RadioButton71.TabStop = True
        Me.RadioButton71.Text = "NC (Cerrado)"
        Me.RadioButton71.UseVisualStyleBackColor = True
        '
        'RadioButton72
        '
        Me.RadioButton72.AutoSize = True
        Me.RadioButton72.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton72.Name = "RadioButton72"
        Me.RadioButton72.Size = New System.Drawing.Size(82, 17)
        Me.RadioButton72.TabIndex = 0
        Me.RadioButton72.TabStop = True
        Me.RadioButton72.Text = "NA (Abierto)"
        Me.RadioButton72.UseVisualStyleBackColor = True
        '
        'NumericUpDown24
        '
        Me.NumericUpDown24.Location = New System.Drawing.Point(191, 26)
        Me.NumericUpDown24.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown24.Name = "NumericUpDown24"
        Me.NumericUpDown24.Size = New System.Drawing.Size(67, 20)
        Me.NumericUpDown24.TabIndex = 96
        '
        'Label269
        '
        Me.Label269.AutoSize = True
        Me.Label269.Location = New System.Drawing.Point(162, 91)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(14, 13)
        Me.Label269.TabIndex = 136
        Me.Label269.Text = "A"
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(10, 15)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(63, 17)
        Me.RadioButton12.TabIndex = 0
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "Tensión"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'Label270
        '
        Me.Label270.AutoSize = True
        Me.Label270.Location = New System.Drawing.Point(159, 64)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(14, 13)
        Me.Label270.TabIndex = 137
        Me.Label270.Text = "V"
        '
        'Label271
        '
        Me.Label271.AutoSize = True
        Me.Label271.Location = New System.Drawing.Point(10, 64)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(85, 13)
        Me.Label271.TabIndex = 2
        Me.Label271.Text = "Tensión alarma :"
        '
        'MaskedTextBox3
        '
        Me.MaskedTextBox3.Location = New System.Drawing.Point(105, 86)
        Me.MaskedTextBox3.Mask = "99,99"
        Me.MaskedTextBox3.Name = "MaskedTextBox3"
        Me.MaskedTextBox3.Size = New System.Drawing.Size(51, 20)
        Me.MaskedTextBox3.TabIndex = 4
        '
        'Label272
        '
        Me.Label272.AutoSize = True
        Me.Label272.Location = New System.Drawing.Point(10, 88)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(89, 13)
        Me.Label272.TabIndex = 2
        Me.Label272.Text = "Corriente alarma :"
        '
        'MaskedTextBox4
        '
        Me.MaskedTextBox4.Location = New System.Drawing.Point(105, 61)
        Me.MaskedTextBox4.Mask = "99,99"
        Me.MaskedTextBox4.Name = "MaskedTextBox4"
        Me.MaskedTextBox4.Size = New System.Drawing.Size(51, 20)
        Me.MaskedTextBox4.TabIndex = 3
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Location = New System.Drawing.Point(10, 38)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(89, 17)
        Me.RadioButton13.TabIndex = 2
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "Deshabilitada"
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Location = New System.Drawing.Point(105, 15)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(67, 17)
        Me.RadioButton14.TabIndex = 1
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "Corriente"
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'MaskedTextBox1
        '
        Me.MaskedTextBox1.Location = New System.Drawing.Point(319, 24)
        Me.MaskedTextBox1.Mask = "999,9"
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox1.TabIndex = 101
        Me.MaskedTextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label320
        '
        Me.Label320.AutoSize = True
        Me.Label320.Location = New System.Drawing.Point(313, 49)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(64, 13)
        Me.Label320.TabIndex = 97
        Me.Label320.Text = "(XXX,X seg)"
        '
        'Label321
        '
        Me.Label321.AutoSize = True
        Me.Label321.Location = New System.Drawing.Point(301, 10)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(81, 13)
        Me.Label321.TabIndex = 97
        Me.Label321.Text = "Tmp Activación"
        '
        'Panel50
        '
        Me.Panel50.Controls.Add(Me.RadioButton24)
        Me.Panel50.Controls.Add(Me.RadioButton29)
        Me.Panel50.Location = New System.Drawing.Point(211, 3)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(80, 63)
        Me.Panel50.TabIndex = 0
        '
        'RadioButton24
        '
        Me.RadioButton24.AutoSize = True
        Me.RadioButton24.Location = New System.Drawing.Point(11, 35)
        Me.RadioButton24.Name = "RadioButton24"
        Me.RadioButton24.Size = New System.Drawing.Size(58, 17)
        Me.RadioButton24.TabIndex = 0
        Me.RadioButton24.TabStop = True
        Me.RadioButton24.Text = "Estado"
        Me.RadioButton24.UseVisualStyleBackColor = True
        '
        'RadioButton29
        '
        Me.RadioButton29.AutoSize = True
        Me.RadioButton29.Location = New System.Drawing.Point(11, 12)
        Me.RadioButton29.Name = "RadioButton29"
        Me.RadioButton29.Size = New System.Drawing.Size(57, 17)
        Me.RadioButton29.TabIndex = 0
        Me.RadioButton29.TabStop = True
        Me.RadioButton29.Text = "Alarma"
        Me.RadioButton29.UseVisualStyleBackColor = True
        '
        'Panel51
        '
        Me.Panel51.Controls.Add(Me.RadioButton30)
        Me.Panel51.Controls.Add(Me.RadioButton31)
        Me.Panel51.Location = New System.Drawing.Point(120, 3)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(93, 63)
        Me.Panel51.TabIndex = 0
        '
        'RadioButton30
        '
        Me.RadioButton30.AutoSize = True
        Me.RadioButton30.Location = New System.Drawing.Point(6, 35)
        Me.RadioButton30.Name = "RadioButton30"
        Me.RadioButton30.Size = New System.Drawing.Size(86, 17)
        Me.RadioButton30.TabIndex = 0
        Me.RadioButton30.TabStop = True
        Me.RadioButton30.Text = "NC (Cerrado)"
        Me.RadioButton30.UseVisualStyleBackColor = True
        '
        'RadioButton31
        '
        Me.RadioButton31.AutoSize = True
        Me.RadioButton31.Location = New System.Drawing.Point(6, 12)
        Me.RadioButton31.Name = "RadioButton31"
        Me.RadioButton31.Size = New System.Drawing.Size(82, 17)
        Me.RadioButton31.TabIndex = 0
        Me.RadioButton31.TabStop = True
        Me.RadioButton31.Text = "NA (Abierto)"
        Me.RadioButton31.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(449, 604)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(45, 20)
        Me.TextBox3.TabIndex = 180
        '
        'Label293
        '
        Me.Label293.AutoSize = True
        Me.Label293.Location = New System.Drawing.Point(305, 607)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(140, 13)
        Me.Label293.TabIndex = 179
        Me.Label293.Text = "Periodo tx trama mensaje 6 :"
        '
        'ComboBox15
        '
        Me.ComboBox15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox15.FormattingEnabled = True
        Me.ComboBox15.Items.AddRange(New Object() {"Standard GLA", "MSM"})
        Me.ComboBox15.Location = New System.Drawing.Point(449, 579)
        Me.ComboBox15.Name = "ComboBox15"
        Me.ComboBox15.Size = New System.Drawing.Size(89, 21)
        Me.ComboBox15.TabIndex = 178
        '
        'Label313
        '
        Me.Label313.AutoSize = True
        Me.Label313.Location = New System.Drawing.Point(305, 582)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(85, 13)
        Me.Label313.TabIndex = 177
        Me.Label313.Text = "Tipo mensaje 6 :"
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(449, 553)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(45, 20)
        Me.TextBox4.TabIndex = 176
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Location = New System.Drawing.Point(305, 553)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(73, 13)
        Me.Label375.TabIndex = 175
        Me.Label375.Text = "FI mensaje 6 :"
        '
        'MaskedTextBox14
        '
        Me.MaskedTextBox14.Location = New System.Drawing.Point(449, 523)
        Me.MaskedTextBox14.Mask = "99,99"
        Me.MaskedTextBox14.Name = "MaskedTextBox14"
        Me.MaskedTextBox14.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox14.TabIndex = 174
        Me.MaskedTextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label376
        '
        Me.Label376.AutoSize = True
        Me.Label376.Location = New System.Drawing.Point(305, 527)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(86, 13)
        Me.Label376.TabIndex = 173
        Me.Label376.Text = "DAC mensaje 6 :"
        '
        'ComboBox16
        '
        Me.ComboBox16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox16.FormattingEnabled = True
        Me.ComboBox16.Items.AddRange(New Object() {"Canal A", "Canal B", "Canal A+B"})
        Me.ComboBox16.Location = New System.Drawing.Point(449, 495)
        Me.ComboBox16.Name = "ComboBox16"
        Me.ComboBox16.Size = New System.Drawing.Size(89, 21)
        Me.ComboBox16.TabIndex = 172
        '
        'Label377
        '
        Me.Label377.AutoSize = True
        Me.Label377.Location = New System.Drawing.Point(305, 498)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(120, 13)
        Me.Label377.TabIndex = 171
        Me.Label377.Text = "Canal envio mensaje 6 :"
        '
        'MaskedTextBox15
        '
        Me.MaskedTextBox15.Location = New System.Drawing.Point(449, 469)
        Me.MaskedTextBox15.Mask = "99,99"
        Me.MaskedTextBox15.Name = "MaskedTextBox15"
        Me.MaskedTextBox15.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox15.TabIndex = 170
        Me.MaskedTextBox15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label378
        '
        Me.Label378.AutoSize = True
        Me.Label378.Location = New System.Drawing.Point(305, 470)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(78, 13)
        Me.Label378.TabIndex = 169
        Me.Label378.Text = "MMSI destino :"
        '
        'MaskedTextBox16
        '
        Me.MaskedTextBox16.Location = New System.Drawing.Point(230, 633)
        Me.MaskedTextBox16.Mask = "99,99"
        Me.MaskedTextBox16.Name = "MaskedTextBox16"
        Me.MaskedTextBox16.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox16.TabIndex = 168
        Me.MaskedTextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label379
        '
        Me.Label379.AutoSize = True
        Me.Label379.Location = New System.Drawing.Point(53, 636)
        Me.Label379.Name = "Label379"
        Me.Label379.Size = New System.Drawing.Size(172, 13)
        Me.Label379.TabIndex = 167
        Me.Label379.Text = "Tmp activación entrada externa 4 :"
        '
        'MaskedTextBox17
        '
        Me.MaskedTextBox17.Location = New System.Drawing.Point(230, 604)
        Me.MaskedTextBox17.Mask = "99,99"
        Me.MaskedTextBox17.Name = "MaskedTextBox17"
        Me.MaskedTextBox17.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox17.TabIndex = 166
        Me.MaskedTextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label380
        '
        Me.Label380.AutoSize = True
        Me.Label380.Location = New System.Drawing.Point(53, 607)
        Me.Label380.Name = "Label380"
        Me.Label380.Size = New System.Drawing.Size(172, 13)
        Me.Label380.TabIndex = 165
        Me.Label380.Text = "Tmp activación entrada externa 3 :"
        '
        'MaskedTextBox18
        '
        Me.MaskedTextBox18.Location = New System.Drawing.Point(230, 575)
        Me.MaskedTextBox18.Mask = "99,99"
        Me.MaskedTextBox18.Name = "MaskedTextBox18"
        Me.MaskedTextBox18.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox18.TabIndex = 164
        Me.MaskedTextBox18.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label381
        '
        Me.Label381.AutoSize = True
        Me.Label381.Location = New System.Drawing.Point(53, 578)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(172, 13)
        Me.Label381.TabIndex = 163
        Me.Label381.Text = "Tmp activación entrada externa 2 :"
        '
        'MaskedTextBox19
        '
        Me.MaskedTextBox19.Location = New System.Drawing.Point(230, 546)
        Me.MaskedTextBox19.Mask = "99,99"
        Me.MaskedTextBox19.Name = "MaskedTextBox19"
        Me.MaskedTextBox19.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox19.TabIndex = 162
        Me.MaskedTextBox19.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label382
        '
        Me.Label382.AutoSize = True
        Me.Label382.Location = New System.Drawing.Point(53, 549)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(172, 13)
        Me.Label382.TabIndex = 161
        Me.Label382.Text = "Tmp activación entrada externa 1 :"
        '
        'ComboBox17
        '
        Me.ComboBox17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox17.FormattingEnabled = True
        Me.ComboBox17.Items.AddRange(New Object() {"15A", "100A"})
        Me.ComboBox17.Location = New System.Drawing.Point(422, 423)
        Me.ComboBox17.Name = "ComboBox17"
        Me.ComboBox17.Size = New System.Drawing.Size(89, 21)
        Me.ComboBox17.TabIndex = 159
        '
        'Label383
        '
        Me.Label383.AutoSize = True
        Me.Label383.Location = New System.Drawing.Point(262, 426)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(155, 13)
        Me.Label383.TabIndex = 158
        Me.Label383.Text = "Fondo escala corriente p. solar:"
        '
        'Label384
        '
        Me.Label384.AutoSize = True
        Me.Label384.Location = New System.Drawing.Point(289, 232)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(34, 13)
        Me.Label384.TabIndex = 155
        Me.Label384.Text = "RPM:"
        '
        'Label385
        '
        Me.Label385.AutoSize = True
        Me.Label385.Location = New System.Drawing.Point(262, 398)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(135, 13)
        Me.Label385.TabIndex = 154
        Me.Label385.Text = "Conversor corriente baliza :"
        '
        'Label386
        '
        Me.Label386.AutoSize = True
        Me.Label386.Location = New System.Drawing.Point(289, 180)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New System.Drawing.Size(130, 13)
        Me.Label386.TabIndex = 154
        Me.Label386.Text = "Tmp deteción dia/noche :"
        '
        'Label387
        '
        Me.Label387.AutoSize = True
        Me.Label387.Location = New System.Drawing.Point(481, 154)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(14, 13)
        Me.Label387.TabIndex = 151
        Me.Label387.Text = "A"
        '
        'Label388
        '
        Me.Label388.AutoSize = True
        Me.Label388.Location = New System.Drawing.Point(481, 125)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New System.Drawing.Size(14, 13)
        Me.Label388.TabIndex = 150
        Me.Label388.Text = "A"
        '
        'Label389
        '
        Me.Label389.AutoSize = True
        Me.Label389.Location = New System.Drawing.Point(481, 100)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New System.Drawing.Size(14, 13)
        Me.Label389.TabIndex = 153
        Me.Label389.Text = "A"
        '
        'Label390
        '
        Me.Label390.AutoSize = True
        Me.Label390.Location = New System.Drawing.Point(481, 50)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(14, 13)
        Me.Label390.TabIndex = 152
        Me.Label390.Text = "V"
        '
        'MaskedTextBox20
        '
        Me.MaskedTextBox20.Location = New System.Drawing.Point(432, 225)
        Me.MaskedTextBox20.Mask = "99,9"
        Me.MaskedTextBox20.Name = "MaskedTextBox20"
        Me.MaskedTextBox20.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox20.TabIndex = 146
        Me.MaskedTextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MaskedTextBox21
        '
        Me.MaskedTextBox21.Location = New System.Drawing.Point(432, 122)
        Me.MaskedTextBox21.Mask = "99,99"
        Me.MaskedTextBox21.Name = "MaskedTextBox21"
        Me.MaskedTextBox21.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox21.TabIndex = 148
        Me.MaskedTextBox21.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'MaskedTextBox22
        '
        Me.MaskedTextBox22.Location = New System.Drawing.Point(432, 97)
        Me.MaskedTextBox22.Mask = "99,99"
        Me.MaskedTextBox22.Name = "MaskedTextBox22"
        Me.MaskedTextBox22.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox22.TabIndex = 147
        Me.MaskedTextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Location = New System.Drawing.Point(422, 391)
        Me.NumericUpDown4.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(89, 20)
        Me.NumericUpDown4.TabIndex = 149
        '
        'MaskedTextBox23
        '
        Me.MaskedTextBox23.Location = New System.Drawing.Point(432, 43)
        Me.MaskedTextBox23.Mask = "99,99"
        Me.MaskedTextBox23.Name = "MaskedTextBox23"
        Me.MaskedTextBox23.Size = New System.Drawing.Size(45, 20)
        Me.MaskedTextBox23.TabIndex = 145
        Me.MaskedTextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Location = New System.Drawing.Point(432, 176)
        Me.NumericUpDown5.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(45, 20)
        Me.NumericUpDown5.TabIndex = 149
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Location = New System.Drawing.Point(159, 151)
        Me.NumericUpDown6.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(40, 20)
        Me.NumericUpDown6.TabIndex = 144
        '
        'Label391
        '
        Me.Label391.AutoSize = True
        Me.Label391.Location = New System.Drawing.Point(481, 178)
        Me.Label391.Name = "Label391"
        Me.Label391.Size = New System.Drawing.Size(15, 13)
        Me.Label391.TabIndex = 141
        Me.Label391.Text = "s."
        '
        'Label392
        '
        Me.Label392.AutoSize = True
        Me.Label392.Location = New System.Drawing.Point(205, 155)
        Me.Label392.Name = "Label392"
        Me.Label392.Size = New System.Drawing.Size(21, 13)
        Me.Label392.TabIndex = 142
        Me.Label392.Text = "º C"
        '
        'Label393
        '
        Me.Label393.AutoSize = True
        Me.Label393.Location = New System.Drawing.Point(40, 153)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(108, 13)
        Me.Label393.TabIndex = 143
        Me.Label393.Text = "Máxima temperatura :"
        '
        'Label394
        '
        Me.Label394.AutoSize = True
        Me.Label394.Location = New System.Drawing.Point(289, 154)
        Me.Label394.Name = "Label394"
        Me.Label394.Size = New System.Drawing.Size(143, 13)
        Me.Label394.TabIndex = 138
        Me.Label394.Text = "Min. corriente detec. noche :"
        '
        'Label395
        '
        Me.Label395.AutoSize = True
        Me.Label395.Location = New System.Drawing.Point(289, 125)
        Me.Label395.Name = "Label395"
        Me.Label395.Size = New System.Drawing.Size(124, 13)
        Me.Label395.TabIndex = 137
        Me.Label395.Text = "C. buen funcion. noche :"
        '
        'Label396
        '
        Me.Label396.AutoSize = True
        Me.Label396.Location = New System.Drawing.Point(289, 100)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(110, 13)
        Me.Label396.TabIndex = 140
        Me.Label396.Text = "Max. corriente baliza :"
        '
        'Label397
        '
        Me.Label397.AutoSize = True
        Me.Label397.Location = New System.Drawing.Point(289, 46)
        Me.Label397.Name = "Label397"
        Me.Label397.Size = New System.Drawing.Size(143, 13)
        Me.Label397.TabIndex = 139
        Me.Label397.Text = "Tensión alarma bateria baja :"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(274, 72)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(57, 16)
        Me.Label49.TabIndex = 102
        Me.Label49.Text = "(XX,XX A)"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(13, 72)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(125, 16)
        Me.Label50.TabIndex = 101
        Me.Label50.Text = "Alarma sobrecorriente"
        '
        'txtAlarmaSobrecorriente
        '
        Me.txtAlarmaSobrecorriente.Location = New System.Drawing.Point(196, 70)
        Me.txtAlarmaSobrecorriente.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAlarmaSobrecorriente.Mask = "99,99"
        Me.txtAlarmaSobrecorriente.Name = "txtAlarmaSobrecorriente"
        Me.txtAlarmaSobrecorriente.Size = New System.Drawing.Size(70, 21)
        Me.txtAlarmaSobrecorriente.TabIndex = 2
        Me.txtAlarmaSobrecorriente.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtResetAIS
        '
        Me.txtResetAIS.Location = New System.Drawing.Point(196, 122)
        Me.txtResetAIS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtResetAIS.Mask = "99,9"
        Me.txtResetAIS.Name = "txtResetAIS"
        Me.txtResetAIS.Size = New System.Drawing.Size(70, 21)
        Me.txtResetAIS.TabIndex = 4
        Me.txtResetAIS.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(274, 124)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(61, 16)
        Me.Label51.TabIndex = 102
        Me.Label51.Text = "(XX,X seg)"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(13, 124)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(94, 16)
        Me.Label52.TabIndex = 101
        Me.Label52.Text = "Tiempo reset AIS"
        '
        'txtResetHIPAP
        '
        Me.txtResetHIPAP.Location = New System.Drawing.Point(196, 148)
        Me.txtResetHIPAP.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtResetHIPAP.Mask = "99,9"
        Me.txtResetHIPAP.Name = "txtResetHIPAP"
        Me.txtResetHIPAP.Size = New System.Drawing.Size(70, 21)
        Me.txtResetHIPAP.TabIndex = 5
        Me.txtResetHIPAP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(274, 150)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(61, 16)
        Me.Label97.TabIndex = 102
        Me.Label97.Text = "(XX,X seg)"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(13, 150)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(138, 16)
        Me.Label98.TabIndex = 101
        Me.Label98.Text = "Tiempo reset transceiver"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(7, 153)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(170, 16)
        Me.Label29.TabIndex = 136
        Me.Label29.Text = "T. máximo sin comunicaciones"
        '
        'nudTMaxSinIridium
        '
        Me.nudTMaxSinIridium.Location = New System.Drawing.Point(181, 151)
        Me.nudTMaxSinIridium.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudTMaxSinIridium.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudTMaxSinIridium.Name = "nudTMaxSinIridium"
        Me.nudTMaxSinIridium.Size = New System.Drawing.Size(84, 21)
        Me.nudTMaxSinIridium.TabIndex = 5
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(275, 153)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(37, 16)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "horas"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(7, 25)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(19, 16)
        Me.Label100.TabIndex = 136
        Me.Label100.Text = "ID"
        '
        'nudDireccionCnode
        '
        Me.nudDireccionCnode.Location = New System.Drawing.Point(196, 23)
        Me.nudDireccionCnode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudDireccionCnode.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.nudDireccionCnode.Name = "nudDireccionCnode"
        Me.nudDireccionCnode.Size = New System.Drawing.Size(71, 21)
        Me.nudDireccionCnode.TabIndex = 0
        Me.nudDireccionCnode.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(7, 52)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(179, 16)
        Me.Label101.TabIndex = 136
        Me.Label101.Text = "T. máximo sin recibir datos sonar"
        '
        'nudTMaxSinrecibirCnode
        '
        Me.nudTMaxSinrecibirCnode.Location = New System.Drawing.Point(196, 50)
        Me.nudTMaxSinrecibirCnode.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudTMaxSinrecibirCnode.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.nudTMaxSinrecibirCnode.Name = "nudTMaxSinrecibirCnode"
        Me.nudTMaxSinrecibirCnode.Size = New System.Drawing.Size(71, 21)
        Me.nudTMaxSinrecibirCnode.TabIndex = 1
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(275, 52)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(37, 16)
        Me.Label102.TabIndex = 4
        Me.Label102.Text = "horas"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label101)
        Me.GroupBox1.Controls.Add(Me.nudDireccionCnode)
        Me.GroupBox1.Controls.Add(Me.nudTMaxSinrecibirCnode)
        Me.GroupBox1.Controls.Add(Me.Label102)
        Me.GroupBox1.Controls.Add(Me.Label100)
        Me.GroupBox1.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(374, 39)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(322, 94)
        Me.GroupBox1.TabIndex = 138
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "  Sonar  "
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.nudGradosLongitudOrigen)
        Me.GroupBox2.Controls.Add(Me.nudGradosLatitudOrigen)
        Me.GroupBox2.Controls.Add(Me.nudResetModulosIridium)
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.nudTMaxSinIridium)
        Me.GroupBox2.Controls.Add(Me.Label28)
        Me.GroupBox2.Controls.Add(Me.Label70)
        Me.GroupBox2.Controls.Add(Me.Label39)
        Me.GroupBox2.Controls.Add(Me.Label34)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label30)
        Me.GroupBox2.Controls.Add(Me.Label74)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.Label307)
        Me.GroupBox2.Controls.Add(Me.nudFrecEnvioAlarma)
        Me.GroupBox2.Controls.Add(Me.Label38)
        Me.GroupBox2.Controls.Add(Me.nudFrecPrimeraHoraAlarma)
        Me.GroupBox2.Controls.Add(Me.Label37)
        Me.GroupBox2.Controls.Add(Me.nudRadioBorneoMaximo)
        Me.GroupBox2.Controls.Add(Me.Label75)
        Me.GroupBox2.Controls.Add(Me.nudMetrosBorneo)
        Me.GroupBox2.Controls.Add(Me.Label35)
        Me.GroupBox2.Controls.Add(Me.nudMinutosTimeoutTelemando)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.nudTimeoutIridium)
        Me.GroupBox2.Controls.Add(Me.Label32)
        Me.GroupBox2.Controls.Add(Me.nudMaxmensajesDia)
        Me.GroupBox2.Controls.Add(Me.Label177)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label176)
        Me.GroupBox2.Controls.Add(Me.txtResetIridium2)
        Me.GroupBox2.Controls.Add(Me.txtResetIridium1)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(14, 307)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(343, 367)
        Me.GroupBox2.TabIndex = 139
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "  Iridium  "
        '
        'nudGradosLongitudOrigen
        '
        Me.nudGradosLongitudOrigen.DecimalPlaces = 6
        Me.nudGradosLongitudOrigen.Location = New System.Drawing.Point(181, 229)
        Me.nudGradosLongitudOrigen.Maximum = New Decimal(New Integer() {180, 0, 0, 0})
        Me.nudGradosLongitudOrigen.Minimum = New Decimal(New Integer() {180, 0, 0, -2147483648})
        Me.nudGradosLongitudOrigen.Name = "nudGradosLongitudOrigen"
        Me.nudGradosLongitudOrigen.Size = New System.Drawing.Size(84, 21)
        Me.nudGradosLongitudOrigen.TabIndex = 138
        '
        'nudGradosLatitudOrigen
        '
        Me.nudGradosLatitudOrigen.DecimalPlaces = 6
        Me.nudGradosLatitudOrigen.Location = New System.Drawing.Point(181, 203)
        Me.nudGradosLatitudOrigen.Maximum = New Decimal(New Integer() {90, 0, 0, 0})
        Me.nudGradosLatitudOrigen.Minimum = New Decimal(New Integer() {90, 0, 0, -2147483648})
        Me.nudGradosLatitudOrigen.Name = "nudGradosLatitudOrigen"
        Me.nudGradosLatitudOrigen.Size = New System.Drawing.Size(84, 21)
        Me.nudGradosLatitudOrigen.TabIndex = 137
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(275, 127)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(30, 16)
        Me.Label28.TabIndex = 4
        Me.Label28.Text = "min."
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(301, 334)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(30, 16)
        Me.Label70.TabIndex = 4
        Me.Label70.Text = "min."
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(301, 308)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(30, 16)
        Me.Label39.TabIndex = 4
        Me.Label39.Text = "min."
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(7, 231)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(91, 16)
        Me.Label33.TabIndex = 136
        Me.Label33.Text = "Longitud origen"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(7, 205)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(82, 16)
        Me.Label30.TabIndex = 136
        Me.Label30.Text = "Latitud origen"
        '
        'nudFrecEnvioAlarma
        '
        Me.nudFrecEnvioAlarma.Location = New System.Drawing.Point(245, 332)
        Me.nudFrecEnvioAlarma.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudFrecEnvioAlarma.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudFrecEnvioAlarma.Name = "nudFrecEnvioAlarma"
        Me.nudFrecEnvioAlarma.Size = New System.Drawing.Size(55, 21)
        Me.nudFrecEnvioAlarma.TabIndex = 4
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(7, 334)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(236, 16)
        Me.Label38.TabIndex = 136
        Me.Label38.Text = "Frecuencia envio ms10 alarma off posición"
        '
        'nudFrecPrimeraHoraAlarma
        '
        Me.nudFrecPrimeraHoraAlarma.Location = New System.Drawing.Point(245, 306)
        Me.nudFrecPrimeraHoraAlarma.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudFrecPrimeraHoraAlarma.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudFrecPrimeraHoraAlarma.Name = "nudFrecPrimeraHoraAlarma"
        Me.nudFrecPrimeraHoraAlarma.Size = New System.Drawing.Size(55, 21)
        Me.nudFrecPrimeraHoraAlarma.TabIndex = 4
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(7, 308)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(226, 16)
        Me.Label37.TabIndex = 136
        Me.Label37.Text = "Frec. envío ms10 primera hora alarma off"
        '
        'nudRadioBorneoMaximo
        '
        Me.nudRadioBorneoMaximo.Location = New System.Drawing.Point(181, 280)
        Me.nudRadioBorneoMaximo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudRadioBorneoMaximo.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudRadioBorneoMaximo.Name = "nudRadioBorneoMaximo"
        Me.nudRadioBorneoMaximo.Size = New System.Drawing.Size(84, 21)
        Me.nudRadioBorneoMaximo.TabIndex = 4
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(7, 282)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(170, 16)
        Me.Label75.TabIndex = 136
        Me.Label75.Text = "Radio de borneo máximo (m.)"
        '
        'nudMetrosBorneo
        '
        Me.nudMetrosBorneo.Location = New System.Drawing.Point(181, 255)
        Me.nudMetrosBorneo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudMetrosBorneo.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudMetrosBorneo.Name = "nudMetrosBorneo"
        Me.nudMetrosBorneo.Size = New System.Drawing.Size(84, 21)
        Me.nudMetrosBorneo.TabIndex = 4
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(7, 257)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(124, 16)
        Me.Label35.TabIndex = 136
        Me.Label35.Text = "Radio de borneo (m.)"
        '
        'nudMinutosTimeoutTelemando
        '
        Me.nudMinutosTimeoutTelemando.Location = New System.Drawing.Point(181, 125)
        Me.nudMinutosTimeoutTelemando.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudMinutosTimeoutTelemando.Maximum = New Decimal(New Integer() {255, 0, 0, 0})
        Me.nudMinutosTimeoutTelemando.Name = "nudMinutosTimeoutTelemando"
        Me.nudMinutosTimeoutTelemando.Size = New System.Drawing.Size(84, 21)
        Me.nudMinutosTimeoutTelemando.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(7, 127)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(117, 16)
        Me.Label16.TabIndex = 136
        Me.Label16.Text = "Timeout telemandos"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.White
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label89)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label92)
        Me.GroupBox3.Controls.Add(Me.nudFiltroDeteccionDia)
        Me.GroupBox3.Controls.Add(Me.nudActualizacionHoraria)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.txtResetMF12)
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Controls.Add(Me.txtResetAIS)
        Me.GroupBox3.Controls.Add(Me.Label71)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.txtResetHIPAP)
        Me.GroupBox3.Controls.Add(Me.Label72)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.nudMinutoEnvioD0)
        Me.GroupBox3.Controls.Add(Me.Label73)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.txtAlarmaBateriaBaja)
        Me.GroupBox3.Controls.Add(Me.cboxCantidadTramasD1)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.nudHoraEnvioD0)
        Me.GroupBox3.Controls.Add(Me.txtAlarmaSobrecorriente)
        Me.GroupBox3.Controls.Add(Me.Label97)
        Me.GroupBox3.Controls.Add(Me.Label98)
        Me.GroupBox3.Controls.Add(Me.Label52)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(14, 39)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupBox3.Size = New System.Drawing.Size(343, 260)
        Me.GroupBox3.TabIndex = 139
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "  General  "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 176)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(151, 16)
        Me.Label5.TabIndex = 136
        Me.Label5.Text = "Filtro detección dia/noche"
        '
        'nudFiltroDeteccionDia
        '
        Me.nudFiltroDeteccionDia.Location = New System.Drawing.Point(196, 174)
        Me.nudFiltroDeteccionDia.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.nudFiltroDeteccionDia.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.nudFiltroDeteccionDia.Name = "nudFiltroDeteccionDia"
        Me.nudFiltroDeteccionDia.Size = New System.Drawing.Size(71, 21)
        Me.nudFiltroDeteccionDia.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(274, 176)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "horas"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArchivoToolStripMenuItem, Me.AcercadeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(710, 24)
        Me.MenuStrip1.TabIndex = 6
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ArchivoToolStripMenuItem
        '
        Me.ArchivoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNuevo, Me.mnuAbrir, Me.mnuGuardar, Me.mnuSalir})
        Me.ArchivoToolStripMenuItem.Name = "ArchivoToolStripMenuItem"
        Me.ArchivoToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.ArchivoToolStripMenuItem.Text = "Archivo"
        '
        'mnuNuevo
        '
        Me.mnuNuevo.Name = "mnuNuevo"
        Me.mnuNuevo.Size = New System.Drawing.Size(152, 22)
        Me.mnuNuevo.Text = "Nuevo"
        '
        'mnuAbrir
        '
        Me.mnuAbrir.Name = "mnuAbrir"
        Me.mnuAbrir.Size = New System.Drawing.Size(152, 22)
        Me.mnuAbrir.Text = "Abrir"
        '
        'mnuGuardar
        '
        Me.mnuGuardar.Name = "mnuGuardar"
        Me.mnuGuardar.Size = New System.Drawing.Size(152, 22)
        Me.mnuGuardar.Text = "Guardar"
        '
        'mnuSalir
        '
        Me.mnuSalir.Name = "mnuSalir"
        Me.mnuSalir.Size = New System.Drawing.Size(152, 22)
        Me.mnuSalir.Text = "Salir"
        '
        'AcercadeToolStripMenuItem
        '
        Me.AcercadeToolStripMenuItem.Name = "AcercadeToolStripMenuItem"
        Me.AcercadeToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.AcercadeToolStripMenuItem.Text = "Acerca de"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(710, 693)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.gboxTipoConexion)
        Me.Controls.Add(Me.gboxInformacion)
        Me.Controls.Add(Me.pnlBarraProgreso)
        Me.Controls.Add(Me.MenuStrip1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MMB Tsunami Ixmebex"
        CType(Me.nudMinutoEnvioD0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudHoraEnvioD0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudResetModulosIridium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTimeoutIridium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMaxmensajesDia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudActualizacionHoraria, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxTipoConexion.ResumeLayout(False)
        Me.gboxTipoConexion.PerformLayout()
        CType(Me.nudTimeOut, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMaxReintentos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gboxInformacion.ResumeLayout(False)
        Me.gboxInformacion.PerformLayout()
        Me.pnlBarraProgreso.ResumeLayout(False)
        Me.pnlBarraProgreso.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.NumericUpDown13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        CType(Me.NumericUpDown16, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        CType(Me.NumericUpDown19, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        CType(Me.NumericUpDown24, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTMaxSinIridium, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudDireccionCnode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudTMaxSinrecibirCnode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.nudGradosLongitudOrigen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudGradosLatitudOrigen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFrecEnvioAlarma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFrecPrimeraHoraAlarma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRadioBorneoMaximo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMetrosBorneo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMinutosTimeoutTelemando, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.nudFiltroDeteccionDia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
