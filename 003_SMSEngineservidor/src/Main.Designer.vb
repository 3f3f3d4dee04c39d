Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ModulosLabel As System.Windows.Forms.Label
        Dim PasswordLabel As System.Windows.Forms.Label
        Dim UsuarioLabel As System.Windows.Forms.Label
        Dim HabilitadoLabel As System.Windows.Forms.Label
        Dim NombreLabel As System.Windows.Forms.Label
        Dim IdLabel As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Dim GridNumericColumn1 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridTextColumn1 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn2 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridNumericColumn2 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridTextColumn3 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridDateTimeColumn1 As Syncfusion.WinForms.DataGrid.GridDateTimeColumn = New Syncfusion.WinForms.DataGrid.GridDateTimeColumn()
        Dim GridDateTimeColumn2 As Syncfusion.WinForms.DataGrid.GridDateTimeColumn = New Syncfusion.WinForms.DataGrid.GridDateTimeColumn()
        Dim GridDateTimeColumn3 As Syncfusion.WinForms.DataGrid.GridDateTimeColumn = New Syncfusion.WinForms.DataGrid.GridDateTimeColumn()
        Dim GridDateTimeColumn4 As Syncfusion.WinForms.DataGrid.GridDateTimeColumn = New Syncfusion.WinForms.DataGrid.GridDateTimeColumn()
        Dim GridTextColumn4 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn5 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn6 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn7 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridCheckBoxColumn1 As Syncfusion.WinForms.DataGrid.GridCheckBoxColumn = New Syncfusion.WinForms.DataGrid.GridCheckBoxColumn()
        Dim GridTextColumn8 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GroupColumnDescription1 As Syncfusion.WinForms.DataGrid.GroupColumnDescription = New Syncfusion.WinForms.DataGrid.GroupColumnDescription()
        Dim SortColumnDescription1 As Syncfusion.WinForms.DataGrid.SortColumnDescription = New Syncfusion.WinForms.DataGrid.SortColumnDescription()
        Dim GridTableSummaryRow1 As Syncfusion.WinForms.DataGrid.GridTableSummaryRow = New Syncfusion.WinForms.DataGrid.GridTableSummaryRow()
        Dim GridSummaryColumn1 As Syncfusion.WinForms.DataGrid.GridSummaryColumn = New Syncfusion.WinForms.DataGrid.GridSummaryColumn()
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("OPERADORES")
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("REPORTES")
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("WEB")
        Me.compPuertoSerie = New System.IO.Ports.SerialPort(Me.components)
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.C1Ribbon1 = New C1.Win.C1Ribbon.C1Ribbon()
        Me.RibbonApplicationMenu1 = New C1.Win.C1Ribbon.RibbonApplicationMenu()
        Me.RibbonConfigToolBar1 = New C1.Win.C1Ribbon.RibbonConfigToolBar()
        Me.RibbonContextualTabGroup2 = New C1.Win.C1Ribbon.RibbonContextualTabGroup()
        Me.RibbonTab1 = New C1.Win.C1Ribbon.RibbonTab()
        Me.Enviando = New C1.Win.C1Ribbon.RibbonGroup()
        Me.btnIniciar = New C1.Win.C1Ribbon.RibbonButton()
        Me.btn_detener = New C1.Win.C1Ribbon.RibbonButton()
        Me.chkEnviarAutomaticamente = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.RibbonLabel5 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.RibbonLabel18 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.EnviarEntreLasHoras = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonLabel10 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.HoraDesde = New C1.Win.C1Ribbon.RibbonTimePicker()
        Me.HoraHasta = New C1.Win.C1Ribbon.RibbonTimePicker()
        Me.MostrarEnviados = New C1.Win.C1Ribbon.RibbonGroup()
        Me.dateDesde = New C1.Win.C1Ribbon.RibbonDatePicker()
        Me.dateHasta = New C1.Win.C1Ribbon.RibbonDatePicker()
        Me.btnQuitarFiltros = New C1.Win.C1Ribbon.RibbonButton()
        Me.butActualizar = New C1.Win.C1Ribbon.RibbonButton()
        Me.ActualizarPantalla = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonLabel61 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.numActualizarGrid = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.NotificarRespuestas = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonLabel8 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.txtEmailRecibidos = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.chlEnviarUltimoMensajeEnviado = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.MensajesSinEnviar = New C1.Win.C1Ribbon.RibbonGroup()
        Me.chkEnviarPendientesAntiguos = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.btnReagendaryEnviar = New C1.Win.C1Ribbon.RibbonButton()
        Me.btnDescartarAntiguos = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup1 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.btnReagendaryEnviarHoy = New C1.Win.C1Ribbon.RibbonButton()
        Me.btnDescartarSinEnviarHoy = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonTab4 = New C1.Win.C1Ribbon.RibbonTab()
        Me.CargaAutomatica = New C1.Win.C1Ribbon.RibbonGroup()
        Me.chkCargarAutomaticamente = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.RibbonLabel3 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.horaCarga = New C1.Win.C1Ribbon.RibbonTimePicker()
        Me.CargaManual = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonLabel9 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.FechaReferencia = New C1.Win.C1Ribbon.RibbonDatePicker()
        Me.FechaEnvioMensaje = New C1.Win.C1Ribbon.RibbonDatePicker()
        Me.butCargaManual = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator2 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.RibbonButton1 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonSeparator1 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.RibbonLabel1 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.txtIdCargaEliminar = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.RibbonButton14 = New C1.Win.C1Ribbon.RibbonButton()
        Me.NotificarCarga = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonLabel7 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.txtEmailReportedeCarga = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.ConfigPlantilla = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonLabel15 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.cboTipoPlantilla = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonLabel151 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.RibbonLabel16 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.RibbonLabel17 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.RibbonContextualTabGroup1 = New C1.Win.C1Ribbon.RibbonContextualTabGroup()
        Me.rtUsuarios = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup10 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonButton20 = New C1.Win.C1Ribbon.RibbonButton()
        Me.rtModem = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup4 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.btnBuscar = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonLabel2 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.cboPuerto = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.txtResultado = New C1.Win.C1Ribbon.RibbonLabel()
        Me.btConectar = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup5 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonLabel11 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.txtTelefono = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.txtResult2 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.btEnviarprueba = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup6 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonLabel6 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.numFrecuenciaCarga = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.numReintentodeenvio = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.RibbonLabel62 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.cantEnCola = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.pausarCola = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.RibbonGroup13 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonLabel14 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.cboMessagememory = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonGroup2 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.txt_puerto = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.lsControlFlujo = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonButton18 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton19 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton21 = New C1.Win.C1Ribbon.RibbonButton()
        Me.lsBitPorSegundo = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonButton4 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton5 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton6 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton7 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton8 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton9 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton10 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton11 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton12 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton13 = New C1.Win.C1Ribbon.RibbonButton()
        Me.lsParidad = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonButton2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton3 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton15 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton16 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton17 = New C1.Win.C1Ribbon.RibbonButton()
        Me.lsBitsParada = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonButton26 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton27 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton28 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton29 = New C1.Win.C1Ribbon.RibbonButton()
        Me.lsBitDatos = New C1.Win.C1Ribbon.RibbonComboBox()
        Me.RibbonButton22 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton23 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton24 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonButton25 = New C1.Win.C1Ribbon.RibbonButton()
        Me.btCargarConfigPredet = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup111 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.chk_logModem = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.btn_abrirLog1 = New C1.Win.C1Ribbon.RibbonButton()
        Me.btn_vaciarLog1 = New C1.Win.C1Ribbon.RibbonButton()
        Me.rtServidor = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup3 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.btnConfigurarBD = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonLabel12 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.txt_connstring = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.lblConectado = New C1.Win.C1Ribbon.RibbonLabel()
        Me.RibbonGroup17 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.txtEmailFrom = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.txtEmailUser = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.txtEmailPassword = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.txtEmailSmtp = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.txtEmailPuerto = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.RibbonGroup18 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonLabel13 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.txtEmailPruebaEmail = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.btnEnviarEmailPrueba = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup181 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.txtLicenciaEmpresa = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.txtLicenciaInstalado = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.txtLicenciaExpira = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.chkNotificarVencimientoLicencia = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.txtCelNotificarExpiracion = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.txtEmailNotificarExpiracion = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.RibbonGroup7 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.RibbonGroup11 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.chk_guardarLog = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.btn_abrirLog = New C1.Win.C1Ribbon.RibbonButton()
        Me.btn_vaciarLog = New C1.Win.C1Ribbon.RibbonButton()
        Me.rtCredito = New C1.Win.C1Ribbon.RibbonTab()
        Me.ContadorMensajes = New C1.Win.C1Ribbon.RibbonGroup()
        Me.txtContadorMensajes = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.ReiniciarContador = New C1.Win.C1Ribbon.RibbonButton()
        Me.NotificacionContador = New C1.Win.C1Ribbon.RibbonGroup()
        Me.chkNotificarContador = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.NumNotificarcuandollegueA = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.txtNotificarNrodeCel = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.PausarSegunContador = New C1.Win.C1Ribbon.RibbonGroup()
        Me.checkPausarEnvio = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.NumPausarCuandoLlegueA = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.ConsultarSaldoAutom = New C1.Win.C1Ribbon.RibbonGroup()
        Me.chkSaldoAutomaticamente = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.txtHoraSaldo = New C1.Win.C1Ribbon.RibbonTimePicker()
        Me.chkSaldoCadaHora = New C1.Win.C1Ribbon.RibbonCheckBox()
        Me.NotificacionSaldo = New C1.Win.C1Ribbon.RibbonGroup()
        Me.txtNotificacionesCredito = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.SaldoTexto = New C1.Win.C1Ribbon.RibbonTextBox()
        Me.SaldoNro = New C1.Win.C1Ribbon.RibbonNumericBox()
        Me.btnConsultarSaldo = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonQat1 = New C1.Win.C1Ribbon.RibbonQat()
        Me.C1DockingTab1 = New C1.Win.C1Command.C1DockingTab()
        Me.tab_mensajes = New C1.Win.C1Command.C1DockingTabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.C1StatusBar2 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.txtEstadoModem = New C1.Win.C1Ribbon.RibbonLabel()
        Me.RibbonSeparator5 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.RibbonLabel4 = New C1.Win.C1Ribbon.RibbonLabel()
        Me.txtSenalModem = New C1.Win.C1Ribbon.RibbonProgressBar()
        Me.RibbonSeparator6 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.txtRedMovil = New C1.Win.C1Ribbon.RibbonLabel()
        Me.RibbonSeparator7 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.txtModem = New C1.Win.C1Ribbon.RibbonLabel()
        Me.lbl_timer = New C1.Win.C1Ribbon.RibbonLabel()
        Me.RibbonSeparator3 = New C1.Win.C1Ribbon.RibbonSeparator()
        Me.statBaseDatos = New C1.Win.C1Ribbon.RibbonLabel()
        Me.enviosGrid = New Syncfusion.WinForms.DataGrid.SfDataGrid()
        Me.DsMensajes = New SMSEngine_servidor.DsMensajes()
        Me.tab_entrantes = New C1.Win.C1Command.C1DockingTabPage()
        Me.txt_messagesmemory = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.C1FlexGrid3 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.MessagesInBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.RecibirMensajes = New System.Windows.Forms.Button()
        Me.tab_procesando = New C1.Win.C1Command.C1DockingTabPage()
        Me.List_procesando = New System.Windows.Forms.ListBox()
        Me.tabHistoricoCarga = New C1.Win.C1Command.C1DockingTabPage()
        Me.C1FlexGrid2 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.LogCargadeDatosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tab_plantilla = New C1.Win.C1Command.C1DockingTabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txt_NumeroMensajePrueba = New System.Windows.Forms.MaskedTextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnEnviarPruebaPlantilla = New System.Windows.Forms.Button()
        Me.grp_plantilla = New System.Windows.Forms.GroupBox()
        Me.txtResultadoEjemplo = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txt_textoplantailla = New C1.Win.C1Input.C1TextBox()
        Me.txt_textoejemplo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.link_copiarejemplo = New System.Windows.Forms.LinkLabel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbl_caracteresRestantes = New System.Windows.Forms.Label()
        Me.tabVistaprevia = New C1.Win.C1Command.C1DockingTabPage()
        Me.pnl_notificar = New System.Windows.Forms.Panel()
        Me.lblIgnorados = New System.Windows.Forms.Label()
        Me.gridVistaPrevia = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.SpTraerCuotasBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tab_usuarios = New C1.Win.C1Command.C1DockingTabPage()
        Me.chklistviewModulos = New System.Windows.Forms.ListView()
        Me.C1FlexGrid4 = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.UsuariosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.BtnGuardOperador = New System.Windows.Forms.Button()
        Me.BtnElimOperador = New System.Windows.Forms.Button()
        Me.BtnNvoOperador = New System.Windows.Forms.Button()
        Me.IdTextBox = New System.Windows.Forms.TextBox()
        Me.NombreTextBox = New System.Windows.Forms.TextBox()
        Me.HabilitadoCheckBox = New System.Windows.Forms.CheckBox()
        Me.UsuarioTextBox = New System.Windows.Forms.TextBox()
        Me.PasswordTextBox = New System.Windows.Forms.TextBox()
        Me.ModulosTextBox = New System.Windows.Forms.TextBox()
        Me.TimerGrid = New System.Windows.Forms.Timer(Me.components)
        Me.ProcesoEnviandoSMS = New System.ComponentModel.BackgroundWorker()
        Me.Timer1Enviar = New System.Windows.Forms.Timer(Me.components)
        Me.C1SuperTooltip1 = New C1.Win.C1SuperTooltip.C1SuperTooltip(Me.components)
        Me.TimerCargar = New System.Windows.Forms.Timer(Me.components)
        Me.ProcesoCargaAutomaticaCuotas = New System.ComponentModel.BackgroundWorker()
        Me.ProcesoEnvioSMSPrueba = New System.ComponentModel.BackgroundWorker()
        Me.TimerSenalModem = New System.Windows.Forms.Timer(Me.components)
        Me.ProcesosActualizarGrid = New System.ComponentModel.BackgroundWorker()
        Me.TimerSMSEntrada = New System.Windows.Forms.Timer(Me.components)
        Me.ProcesoNotificarSMSEntrada = New System.ComponentModel.BackgroundWorker()
        Me.ProcesoCargaManual = New System.ComponentModel.BackgroundWorker()
        Me.TimerSaldo = New System.Windows.Forms.Timer(Me.components)
        Me.chkModulos = New System.Windows.Forms.CheckedListBox()
        Me.ParametrosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.SpTraerCuotasTableAdapterBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MessagesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MessagesTableAdapter = New SMSEngine_servidor.DsMensajesTableAdapters.messagesTableAdapter()
        Me.LogCargadeDatosTableAdapter = New SMSEngine_servidor.DsMensajesTableAdapters.logCargadeDatosTableAdapter()
        Me.MessagesInTableAdapter = New SMSEngine_servidor.DsMensajesTableAdapters.messagesInTableAdapter()
        Me.SpTraerCuotasTableAdapter = New SMSEngine_servidor.DsMensajesTableAdapters.spTraerCuotasTableAdapter()
        Me.UsuariosTableAdapter = New SMSEngine_servidor.DsMensajesTableAdapters.usuariosTableAdapter()
        Me.TableAdapterManager = New SMSEngine_servidor.DsMensajesTableAdapters.TableAdapterManager()
        Me.ParametrosTableAdapter = New SMSEngine_servidor.DsMensajesTableAdapters.parametrosTableAdapter()
        ModulosLabel = New System.Windows.Forms.Label()
        PasswordLabel = New System.Windows.Forms.Label()
        UsuarioLabel = New System.Windows.Forms.Label()
        HabilitadoLabel = New System.Windows.Forms.Label()
        NombreLabel = New System.Windows.Forms.Label()
        IdLabel = New System.Windows.Forms.Label()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab1.SuspendLayout()
        Me.tab_mensajes.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.C1StatusBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.enviosGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DsMensajes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_entrantes.SuspendLayout()
        CType(Me.C1FlexGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MessagesInBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_procesando.SuspendLayout()
        Me.tabHistoricoCarga.SuspendLayout()
        CType(Me.C1FlexGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogCargadeDatosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_plantilla.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grp_plantilla.SuspendLayout()
        CType(Me.txt_textoplantailla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabVistaprevia.SuspendLayout()
        Me.pnl_notificar.SuspendLayout()
        CType(Me.gridVistaPrevia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpTraerCuotasBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab_usuarios.SuspendLayout()
        CType(Me.C1FlexGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UsuariosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox10.SuspendLayout()
        CType(Me.ParametrosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpTraerCuotasTableAdapterBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MessagesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ModulosLabel
        '
        ModulosLabel.AutoSize = True
        ModulosLabel.BackColor = System.Drawing.Color.Transparent
        ModulosLabel.Location = New System.Drawing.Point(413, 86)
        ModulosLabel.Name = "ModulosLabel"
        ModulosLabel.Size = New System.Drawing.Size(65, 17)
        ModulosLabel.TabIndex = 48
        ModulosLabel.Text = "modulos:"
        '
        'PasswordLabel
        '
        PasswordLabel.AutoSize = True
        PasswordLabel.BackColor = System.Drawing.Color.Transparent
        PasswordLabel.Location = New System.Drawing.Point(13, 166)
        PasswordLabel.Name = "PasswordLabel"
        PasswordLabel.Size = New System.Drawing.Size(72, 17)
        PasswordLabel.TabIndex = 46
        PasswordLabel.Text = "password:"
        '
        'UsuarioLabel
        '
        UsuarioLabel.AutoSize = True
        UsuarioLabel.BackColor = System.Drawing.Color.Transparent
        UsuarioLabel.Location = New System.Drawing.Point(13, 138)
        UsuarioLabel.Name = "UsuarioLabel"
        UsuarioLabel.Size = New System.Drawing.Size(59, 17)
        UsuarioLabel.TabIndex = 44
        UsuarioLabel.Text = "usuario:"
        '
        'HabilitadoLabel
        '
        HabilitadoLabel.AutoSize = True
        HabilitadoLabel.BackColor = System.Drawing.Color.Transparent
        HabilitadoLabel.Location = New System.Drawing.Point(14, 201)
        HabilitadoLabel.Name = "HabilitadoLabel"
        HabilitadoLabel.Size = New System.Drawing.Size(73, 17)
        HabilitadoLabel.TabIndex = 42
        HabilitadoLabel.Text = "habilitado:"
        '
        'NombreLabel
        '
        NombreLabel.AutoSize = True
        NombreLabel.BackColor = System.Drawing.Color.Transparent
        NombreLabel.Location = New System.Drawing.Point(13, 105)
        NombreLabel.Name = "NombreLabel"
        NombreLabel.Size = New System.Drawing.Size(60, 17)
        NombreLabel.TabIndex = 38
        NombreLabel.Text = "nombre:"
        '
        'IdLabel
        '
        IdLabel.AutoSize = True
        IdLabel.BackColor = System.Drawing.Color.Transparent
        IdLabel.Location = New System.Drawing.Point(13, 77)
        IdLabel.Name = "IdLabel"
        IdLabel.Size = New System.Drawing.Size(23, 17)
        IdLabel.TabIndex = 36
        IdLabel.Text = "id:"
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'C1Ribbon1
        '
        Me.C1Ribbon1.ApplicationMenuHolder = Me.RibbonApplicationMenu1
        Me.C1Ribbon1.ConfigToolBarHolder = Me.RibbonConfigToolBar1
        Me.C1Ribbon1.ContextualTabGroups.Add(Me.RibbonContextualTabGroup2)
        Me.C1Ribbon1.ContextualTabGroups.Add(Me.RibbonContextualTabGroup1)
        Me.C1Ribbon1.Location = New System.Drawing.Point(0, 0)
        Me.C1Ribbon1.Margin = New System.Windows.Forms.Padding(4)
        Me.C1Ribbon1.Name = "C1Ribbon1"
        Me.C1Ribbon1.QatHolder = Me.RibbonQat1
        Me.C1Ribbon1.Size = New System.Drawing.Size(1631, 153)
        Me.C1Ribbon1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Black
        '
        'RibbonApplicationMenu1
        '
        Me.RibbonApplicationMenu1.LargeImage = My.Resources.Resources.iphone
        Me.RibbonApplicationMenu1.Name = "RibbonApplicationMenu1"
        '
        'RibbonConfigToolBar1
        '
        Me.RibbonConfigToolBar1.Name = "RibbonConfigToolBar1"
        '
        'RibbonContextualTabGroup2
        '
        Me.RibbonContextualTabGroup2.Color = C1.Win.C1Ribbon.ContextualTabColor.Magenta
        Me.RibbonContextualTabGroup2.Name = "RibbonContextualTabGroup2"
        Me.RibbonContextualTabGroup2.Tabs.Add(Me.RibbonTab1)
        Me.RibbonContextualTabGroup2.Tabs.Add(Me.RibbonTab4)
        Me.RibbonContextualTabGroup2.Text = "Mensajes"
        '
        'RibbonTab1
        '
        Me.RibbonTab1.Groups.Add(Me.Enviando)
        Me.RibbonTab1.Groups.Add(Me.EnviarEntreLasHoras)
        Me.RibbonTab1.Groups.Add(Me.MostrarEnviados)
        Me.RibbonTab1.Groups.Add(Me.ActualizarPantalla)
        Me.RibbonTab1.Groups.Add(Me.NotificarRespuestas)
        Me.RibbonTab1.Groups.Add(Me.MensajesSinEnviar)
        Me.RibbonTab1.Groups.Add(Me.RibbonGroup1)
        Me.RibbonTab1.Image = CType(resources.GetObject("RibbonTab1.Image"), System.Drawing.Image)
        Me.RibbonTab1.Name = "RibbonTab1"
        Me.RibbonTab1.Text = "Mensajes"
        '
        'Enviando
        '
        Me.Enviando.Items.Add(Me.btnIniciar)
        Me.Enviando.Items.Add(Me.btn_detener)
        Me.Enviando.Items.Add(Me.chkEnviarAutomaticamente)
        Me.Enviando.Items.Add(Me.RibbonLabel5)
        Me.Enviando.Items.Add(Me.RibbonLabel18)
        Me.Enviando.Name = "Enviando"
        Me.Enviando.Text = "Enviando"
        '
        'btnIniciar
        '
        Me.btnIniciar.LargeImage = CType(resources.GetObject("btnIniciar.LargeImage"), System.Drawing.Image)
        Me.btnIniciar.Name = "btnIniciar"
        Me.btnIniciar.SmallImage = CType(resources.GetObject("btnIniciar.SmallImage"), System.Drawing.Image)
        Me.btnIniciar.Text = "Iniciar Envío"
        '
        'btn_detener
        '
        Me.btn_detener.Enabled = False
        Me.btn_detener.LargeImage = CType(resources.GetObject("btn_detener.LargeImage"), System.Drawing.Image)
        Me.btn_detener.Name = "btn_detener"
        Me.btn_detener.SmallImage = CType(resources.GetObject("btn_detener.SmallImage"), System.Drawing.Image)
        Me.btn_detener.Text = "Detener Envío"
        '
        'chkEnviarAutomaticamente
        '
        Me.chkEnviarAutomaticamente.Checked = True
        Me.chkEnviarAutomaticamente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnviarAutomaticamente.Name = "chkEnviarAutomaticamente"
        Me.chkEnviarAutomaticamente.Text = "Enviar sms"
        Me.chkEnviarAutomaticamente.ToolTip = "Marcar para que se inicie el envío de mensajes cuando inicie el programa"
        '
        'RibbonLabel5
        '
        Me.RibbonLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RibbonLabel5.Name = "RibbonLabel5"
        Me.RibbonLabel5.Text = "automaticamente"
        '
        'RibbonLabel18
        '
        Me.RibbonLabel18.Name = "RibbonLabel18"
        Me.RibbonLabel18.Text = "al iniciar"
        '
        'EnviarEntreLasHoras
        '
        Me.EnviarEntreLasHoras.Items.Add(Me.RibbonLabel10)
        Me.EnviarEntreLasHoras.Items.Add(Me.HoraDesde)
        Me.EnviarEntreLasHoras.Items.Add(Me.HoraHasta)
        Me.EnviarEntreLasHoras.Name = "EnviarEntreLasHoras"
        Me.EnviarEntreLasHoras.Text = "Enviar entre las horas"
        '
        'RibbonLabel10
        '
        Me.RibbonLabel10.Name = "RibbonLabel10"
        Me.RibbonLabel10.Text = "Horario de envio"
        '
        'HoraDesde
        '
        Me.HoraDesde.Label = "Desde"
        Me.HoraDesde.Name = "HoraDesde"
        Me.HoraDesde.TextAreaWidth = 40
        Me.HoraDesde.Value = System.TimeSpan.Parse("08:00:00")
        '
        'HoraHasta
        '
        Me.HoraHasta.Label = "Hasta "
        Me.HoraHasta.Name = "HoraHasta"
        Me.HoraHasta.TextAreaWidth = 40
        Me.HoraHasta.Value = System.TimeSpan.Parse("20:00:00")
        '
        'MostrarEnviados
        '
        Me.MostrarEnviados.Items.Add(Me.dateDesde)
        Me.MostrarEnviados.Items.Add(Me.dateHasta)
        Me.MostrarEnviados.Items.Add(Me.btnQuitarFiltros)
        Me.MostrarEnviados.Items.Add(Me.butActualizar)
        Me.MostrarEnviados.Name = "MostrarEnviados"
        Me.MostrarEnviados.Text = "Mostrar enviados por fecha"
        '
        'dateDesde
        '
        Me.dateDesde.Label = "Desde"
        Me.dateDesde.Name = "dateDesde"
        Me.dateDesde.TextAreaWidth = 80
        '
        'dateHasta
        '
        Me.dateHasta.Label = "Hasta "
        Me.dateHasta.Name = "dateHasta"
        Me.dateHasta.TextAreaWidth = 80
        '
        'btnQuitarFiltros
        '
        Me.btnQuitarFiltros.Name = "btnQuitarFiltros"
        Me.btnQuitarFiltros.SmallImage = CType(resources.GetObject("btnQuitarFiltros.SmallImage"), System.Drawing.Image)
        Me.btnQuitarFiltros.Text = "Quitar filtros"
        '
        'butActualizar
        '
        Me.butActualizar.LargeImage = My.Resources.Resources.refresh
        Me.butActualizar.Name = "butActualizar"
        Me.butActualizar.SmallImage = CType(resources.GetObject("butActualizar.SmallImage"), System.Drawing.Image)
        Me.butActualizar.Text = "Actualizar datos"
        '
        'ActualizarPantalla
        '
        Me.ActualizarPantalla.Items.Add(Me.RibbonLabel61)
        Me.ActualizarPantalla.Items.Add(Me.numActualizarGrid)
        Me.ActualizarPantalla.Name = "ActualizarPantalla"
        Me.ActualizarPantalla.Text = "Actualizar datos"
        '
        'RibbonLabel61
        '
        Me.RibbonLabel61.Name = "RibbonLabel61"
        Me.RibbonLabel61.Text = "Actualizar cada"
        '
        'numActualizarGrid
        '
        Me.numActualizarGrid.Label = "minutos"
        Me.numActualizarGrid.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numActualizarGrid.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numActualizarGrid.Name = "numActualizarGrid"
        Me.numActualizarGrid.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.numActualizarGrid.TextAreaWidth = 20
        Me.numActualizarGrid.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'NotificarRespuestas
        '
        Me.NotificarRespuestas.Items.Add(Me.RibbonLabel8)
        Me.NotificarRespuestas.Items.Add(Me.txtEmailRecibidos)
        Me.NotificarRespuestas.Items.Add(Me.chlEnviarUltimoMensajeEnviado)
        Me.NotificarRespuestas.Name = "NotificarRespuestas"
        Me.NotificarRespuestas.Text = "Notificar respuestas de clientes"
        '
        'RibbonLabel8
        '
        Me.RibbonLabel8.Name = "RibbonLabel8"
        Me.RibbonLabel8.Text = "Notificar SMS y llamadas recibidas"
        '
        'txtEmailRecibidos
        '
        Me.txtEmailRecibidos.Label = "Email"
        Me.txtEmailRecibidos.Name = "txtEmailRecibidos"
        Me.txtEmailRecibidos.TextAreaWidth = 120
        '
        'chlEnviarUltimoMensajeEnviado
        '
        Me.chlEnviarUltimoMensajeEnviado.Name = "chlEnviarUltimoMensajeEnviado"
        Me.chlEnviarUltimoMensajeEnviado.Text = "Incluir ultimo mensaje enviado"
        Me.chlEnviarUltimoMensajeEnviado.ToolTip = resources.GetString("chlEnviarUltimoMensajeEnviado.ToolTip")
        '
        'MensajesSinEnviar
        '
        Me.MensajesSinEnviar.Items.Add(Me.chkEnviarPendientesAntiguos)
        Me.MensajesSinEnviar.Items.Add(Me.btnReagendaryEnviar)
        Me.MensajesSinEnviar.Items.Add(Me.btnDescartarAntiguos)
        Me.MensajesSinEnviar.Name = "MensajesSinEnviar"
        Me.MensajesSinEnviar.Text = "Sin enviar Antiguos"
        '
        'chkEnviarPendientesAntiguos
        '
        Me.chkEnviarPendientesAntiguos.Name = "chkEnviarPendientesAntiguos"
        Me.chkEnviarPendientesAntiguos.Text = "Enviar pendientes antiguos"
        Me.chkEnviarPendientesAntiguos.ToolTip = "Incluir en envío los de fecha pasada marcados como PENDIENTE"
        '
        'btnReagendaryEnviar
        '
        Me.btnReagendaryEnviar.Name = "btnReagendaryEnviar"
        Me.btnReagendaryEnviar.SmallImage = CType(resources.GetObject("btnReagendaryEnviar.SmallImage"), System.Drawing.Image)
        Me.btnReagendaryEnviar.Text = "Reagendar y enviar"
        Me.btnReagendaryEnviar.ToolTip = "Reagendar con fecha actual los mensajes antiguos estancados con estado ENVIANDO y" & _
    " EN COLA"
        '
        'btnDescartarAntiguos
        '
        Me.btnDescartarAntiguos.Name = "btnDescartarAntiguos"
        Me.btnDescartarAntiguos.SmallImage = CType(resources.GetObject("btnDescartarAntiguos.SmallImage"), System.Drawing.Image)
        Me.btnDescartarAntiguos.Text = "Descartar sin enviar"
        Me.btnDescartarAntiguos.ToolTip = "Descartar los mensajes antiguos que no se pudieron enviar"
        '
        'RibbonGroup1
        '
        Me.RibbonGroup1.Items.Add(Me.btnReagendaryEnviarHoy)
        Me.RibbonGroup1.Items.Add(Me.btnDescartarSinEnviarHoy)
        Me.RibbonGroup1.Name = "RibbonGroup1"
        Me.RibbonGroup1.Text = "Sin enviar de Hoy"
        '
        'btnReagendaryEnviarHoy
        '
        Me.btnReagendaryEnviarHoy.Name = "btnReagendaryEnviarHoy"
        Me.btnReagendaryEnviarHoy.SmallImage = CType(resources.GetObject("btnReagendaryEnviarHoy.SmallImage"), System.Drawing.Image)
        Me.btnReagendaryEnviarHoy.Text = "Reagendar y enviar"
        Me.btnReagendaryEnviarHoy.ToolTip = "Reagendar con fecha actual los mensajes de hoy estancados con estado ENVIANDO y E" & _
    "N COLA"
        '
        'btnDescartarSinEnviarHoy
        '
        Me.btnDescartarSinEnviarHoy.Name = "btnDescartarSinEnviarHoy"
        Me.btnDescartarSinEnviarHoy.SmallImage = CType(resources.GetObject("btnDescartarSinEnviarHoy.SmallImage"), System.Drawing.Image)
        Me.btnDescartarSinEnviarHoy.Text = "Descartar sin enviar"
        Me.btnDescartarSinEnviarHoy.ToolTip = "Descartar los mensajes de hoy que no se pudieron enviar"
        '
        'RibbonTab4
        '
        Me.RibbonTab4.Groups.Add(Me.CargaAutomatica)
        Me.RibbonTab4.Groups.Add(Me.CargaManual)
        Me.RibbonTab4.Groups.Add(Me.NotificarCarga)
        Me.RibbonTab4.Groups.Add(Me.ConfigPlantilla)
        Me.RibbonTab4.Image = CType(resources.GetObject("RibbonTab4.Image"), System.Drawing.Image)
        Me.RibbonTab4.Name = "RibbonTab4"
        Me.RibbonTab4.Text = "Carga de datos"
        '
        'CargaAutomatica
        '
        Me.CargaAutomatica.Items.Add(Me.chkCargarAutomaticamente)
        Me.CargaAutomatica.Items.Add(Me.RibbonLabel3)
        Me.CargaAutomatica.Items.Add(Me.horaCarga)
        Me.CargaAutomatica.Name = "CargaAutomatica"
        Me.CargaAutomatica.Text = "Carga automatica"
        '
        'chkCargarAutomaticamente
        '
        Me.chkCargarAutomaticamente.Name = "chkCargarAutomaticamente"
        Me.chkCargarAutomaticamente.Text = "Carga automatica "
        Me.chkCargarAutomaticamente.ToolTip = resources.GetString("chkCargarAutomaticamente.ToolTip")
        '
        'RibbonLabel3
        '
        Me.RibbonLabel3.Name = "RibbonLabel3"
        Me.RibbonLabel3.Text = "Traer datos del sistema"
        '
        'horaCarga
        '
        Me.horaCarga.Label = "Hora"
        Me.horaCarga.Name = "horaCarga"
        Me.horaCarga.TextAreaWidth = 60
        Me.horaCarga.Value = System.TimeSpan.Parse("08:00:00")
        '
        'CargaManual
        '
        Me.CargaManual.Items.Add(Me.RibbonLabel9)
        Me.CargaManual.Items.Add(Me.FechaReferencia)
        Me.CargaManual.Items.Add(Me.FechaEnvioMensaje)
        Me.CargaManual.Items.Add(Me.butCargaManual)
        Me.CargaManual.Items.Add(Me.RibbonSeparator2)
        Me.CargaManual.Items.Add(Me.RibbonButton1)
        Me.CargaManual.Items.Add(Me.RibbonSeparator1)
        Me.CargaManual.Items.Add(Me.RibbonLabel1)
        Me.CargaManual.Items.Add(Me.txtIdCargaEliminar)
        Me.CargaManual.Items.Add(Me.RibbonButton14)
        Me.CargaManual.Name = "CargaManual"
        Me.CargaManual.Text = "Carga manual"
        '
        'RibbonLabel9
        '
        Me.RibbonLabel9.Name = "RibbonLabel9"
        Me.RibbonLabel9.Text = "Carga manual de datos"
        '
        'FechaReferencia
        '
        Me.FechaReferencia.Label = "Fecha "
        Me.FechaReferencia.Name = "FechaReferencia"
        Me.FechaReferencia.TextAreaWidth = 60
        Me.FechaReferencia.ToolTip = resources.GetString("FechaReferencia.ToolTip")
        Me.FechaReferencia.Value = New Date(2012, 9, 7, 0, 0, 0, 0)
        '
        'FechaEnvioMensaje
        '
        Me.FechaEnvioMensaje.Label = "Enviar "
        Me.FechaEnvioMensaje.Name = "FechaEnvioMensaje"
        Me.FechaEnvioMensaje.TextAreaWidth = 60
        Me.FechaEnvioMensaje.ToolTip = resources.GetString("FechaEnvioMensaje.ToolTip")
        Me.FechaEnvioMensaje.Value = New Date(2012, 9, 7, 0, 0, 0, 0)
        '
        'butCargaManual
        '
        Me.butCargaManual.LargeImage = CType(resources.GetObject("butCargaManual.LargeImage"), System.Drawing.Image)
        Me.butCargaManual.Name = "butCargaManual"
        Me.butCargaManual.SmallImage = My.Resources.Resources.calendar
        Me.butCargaManual.Text = "Cargar datos"
        '
        'RibbonSeparator2
        '
        Me.RibbonSeparator2.Name = "RibbonSeparator2"
        '
        'RibbonButton1
        '
        Me.RibbonButton1.LargeImage = CType(resources.GetObject("RibbonButton1.LargeImage"), System.Drawing.Image)
        Me.RibbonButton1.Name = "RibbonButton1"
        Me.RibbonButton1.SmallImage = CType(resources.GetObject("RibbonButton1.SmallImage"), System.Drawing.Image)
        Me.RibbonButton1.Text = "Probar carga"
        '
        'RibbonSeparator1
        '
        Me.RibbonSeparator1.Name = "RibbonSeparator1"
        '
        'RibbonLabel1
        '
        Me.RibbonLabel1.Name = "RibbonLabel1"
        Me.RibbonLabel1.Text = "Eliminar cargados"
        '
        'txtIdCargaEliminar
        '
        Me.txtIdCargaEliminar.Label = "Id carga"
        Me.txtIdCargaEliminar.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.txtIdCargaEliminar.Name = "txtIdCargaEliminar"
        '
        'RibbonButton14
        '
        Me.RibbonButton14.Name = "RibbonButton14"
        Me.RibbonButton14.SmallImage = CType(resources.GetObject("RibbonButton14.SmallImage"), System.Drawing.Image)
        Me.RibbonButton14.Text = "Eliminar cargados"
        '
        'NotificarCarga
        '
        Me.NotificarCarga.Items.Add(Me.RibbonLabel7)
        Me.NotificarCarga.Items.Add(Me.txtEmailReportedeCarga)
        Me.NotificarCarga.Name = "NotificarCarga"
        Me.NotificarCarga.Text = "Notificar carga de datos diaria"
        '
        'RibbonLabel7
        '
        Me.RibbonLabel7.Name = "RibbonLabel7"
        Me.RibbonLabel7.Text = "Enviar reporte diario de carga"
        '
        'txtEmailReportedeCarga
        '
        Me.txtEmailReportedeCarga.Label = "Email"
        Me.txtEmailReportedeCarga.Name = "txtEmailReportedeCarga"
        Me.txtEmailReportedeCarga.TextAreaWidth = 100
        '
        'ConfigPlantilla
        '
        Me.ConfigPlantilla.Items.Add(Me.RibbonLabel15)
        Me.ConfigPlantilla.Items.Add(Me.cboTipoPlantilla)
        Me.ConfigPlantilla.Items.Add(Me.RibbonLabel151)
        Me.ConfigPlantilla.Items.Add(Me.RibbonLabel16)
        Me.ConfigPlantilla.Items.Add(Me.RibbonLabel17)
        Me.ConfigPlantilla.Name = "ConfigPlantilla"
        Me.ConfigPlantilla.Text = "Config Plantilla"
        '
        'RibbonLabel15
        '
        Me.RibbonLabel15.Name = "RibbonLabel15"
        Me.RibbonLabel15.Text = "Tipo de plantilla"
        '
        'cboTipoPlantilla
        '
        Me.cboTipoPlantilla.DropDownStyle = C1.Win.C1Ribbon.RibbonComboBoxStyle.DropDownList
        Me.cboTipoPlantilla.Label = " "
        Me.cboTipoPlantilla.Name = "cboTipoPlantilla"
        '
        'RibbonLabel151
        '
        Me.RibbonLabel151.Name = "RibbonLabel151"
        Me.RibbonLabel151.Text = "."
        '
        'RibbonLabel16
        '
        Me.RibbonLabel16.Name = "RibbonLabel16"
        Me.RibbonLabel16.Text = "Cuotas: usa la plantilla y datos para armar los mensajes"
        '
        'RibbonLabel17
        '
        Me.RibbonLabel17.Name = "RibbonLabel17"
        Me.RibbonLabel17.Text = "Mensajes: carga el mensaje completo del una columna"
        '
        'RibbonContextualTabGroup1
        '
        Me.RibbonContextualTabGroup1.Color = C1.Win.C1Ribbon.ContextualTabColor.Green
        Me.RibbonContextualTabGroup1.Name = "RibbonContextualTabGroup1"
        Me.RibbonContextualTabGroup1.Tabs.Add(Me.rtUsuarios)
        Me.RibbonContextualTabGroup1.Tabs.Add(Me.rtModem)
        Me.RibbonContextualTabGroup1.Tabs.Add(Me.rtServidor)
        Me.RibbonContextualTabGroup1.Tabs.Add(Me.rtCredito)
        Me.RibbonContextualTabGroup1.Text = "Configuración"
        '
        'rtUsuarios
        '
        Me.rtUsuarios.Groups.Add(Me.RibbonGroup10)
        Me.rtUsuarios.Image = CType(resources.GetObject("rtUsuarios.Image"), System.Drawing.Image)
        Me.rtUsuarios.Name = "rtUsuarios"
        Me.rtUsuarios.Text = "Usuarios"
        '
        'RibbonGroup10
        '
        Me.RibbonGroup10.Items.Add(Me.RibbonButton20)
        Me.RibbonGroup10.Name = "RibbonGroup10"
        Me.RibbonGroup10.Text = "Lista"
        '
        'RibbonButton20
        '
        Me.RibbonButton20.LargeImage = CType(resources.GetObject("RibbonButton20.LargeImage"), System.Drawing.Image)
        Me.RibbonButton20.Name = "RibbonButton20"
        Me.RibbonButton20.SmallImage = CType(resources.GetObject("RibbonButton20.SmallImage"), System.Drawing.Image)
        Me.RibbonButton20.Text = "Actualizar Módulos"
        '
        'rtModem
        '
        Me.rtModem.Groups.Add(Me.RibbonGroup4)
        Me.rtModem.Groups.Add(Me.RibbonGroup5)
        Me.rtModem.Groups.Add(Me.RibbonGroup6)
        Me.rtModem.Groups.Add(Me.RibbonGroup13)
        Me.rtModem.Groups.Add(Me.RibbonGroup2)
        Me.rtModem.Groups.Add(Me.RibbonGroup111)
        Me.rtModem.Image = CType(resources.GetObject("rtModem.Image"), System.Drawing.Image)
        Me.rtModem.Name = "rtModem"
        Me.rtModem.Text = "Modem"
        '
        'RibbonGroup4
        '
        Me.RibbonGroup4.Items.Add(Me.btnBuscar)
        Me.RibbonGroup4.Items.Add(Me.RibbonLabel2)
        Me.RibbonGroup4.Items.Add(Me.cboPuerto)
        Me.RibbonGroup4.Items.Add(Me.txtResultado)
        Me.RibbonGroup4.Items.Add(Me.btConectar)
        Me.RibbonGroup4.Name = "RibbonGroup4"
        Me.RibbonGroup4.Text = "Detectar modems disponibles"
        '
        'btnBuscar
        '
        Me.btnBuscar.LargeImage = CType(resources.GetObject("btnBuscar.LargeImage"), System.Drawing.Image)
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.SmallImage = CType(resources.GetObject("btnBuscar.SmallImage"), System.Drawing.Image)
        Me.btnBuscar.Text = "Buscar Modems"
        Me.btnBuscar.ToolTip = "Intentar autodetectar modems"
        '
        'RibbonLabel2
        '
        Me.RibbonLabel2.Name = "RibbonLabel2"
        Me.RibbonLabel2.Text = "Puertos con modems"
        '
        'cboPuerto
        '
        Me.cboPuerto.Label = "."
        Me.cboPuerto.Name = "cboPuerto"
        Me.cboPuerto.TextAreaWidth = 90
        Me.cboPuerto.ToolTip = "Puerto COM del modem que enviará los mensajes"
        '
        'txtResultado
        '
        Me.txtResultado.Name = "txtResultado"
        Me.txtResultado.Text = "..."
        '
        'btConectar
        '
        Me.btConectar.LargeImage = CType(resources.GetObject("btConectar.LargeImage"), System.Drawing.Image)
        Me.btConectar.Name = "btConectar"
        Me.btConectar.Text = "Conectar"
        '
        'RibbonGroup5
        '
        Me.RibbonGroup5.Items.Add(Me.RibbonLabel11)
        Me.RibbonGroup5.Items.Add(Me.txtTelefono)
        Me.RibbonGroup5.Items.Add(Me.txtResult2)
        Me.RibbonGroup5.Items.Add(Me.btEnviarprueba)
        Me.RibbonGroup5.Name = "RibbonGroup5"
        Me.RibbonGroup5.Text = "Mensaje SMS de prueba"
        '
        'RibbonLabel11
        '
        Me.RibbonLabel11.Name = "RibbonLabel11"
        Me.RibbonLabel11.Text = "Numero teléfono"
        '
        'txtTelefono
        '
        Me.txtTelefono.Label = "."
        Me.txtTelefono.Name = "txtTelefono"
        Me.txtTelefono.TextAreaWidth = 90
        Me.txtTelefono.ToolTip = "Escriba un # de celular"
        '
        'txtResult2
        '
        Me.txtResult2.Name = "txtResult2"
        Me.txtResult2.Text = "..."
        '
        'btEnviarprueba
        '
        Me.btEnviarprueba.LargeImage = My.Resources.Resources.mail_send
        Me.btEnviarprueba.Name = "btEnviarprueba"
        Me.btEnviarprueba.SmallImage = My.Resources.Resources.mail_send
        Me.btEnviarprueba.Text = "Enviar SMS de prueba"
        '
        'RibbonGroup6
        '
        Me.RibbonGroup6.Items.Add(Me.RibbonLabel6)
        Me.RibbonGroup6.Items.Add(Me.numFrecuenciaCarga)
        Me.RibbonGroup6.Items.Add(Me.numReintentodeenvio)
        Me.RibbonGroup6.Items.Add(Me.RibbonLabel62)
        Me.RibbonGroup6.Items.Add(Me.cantEnCola)
        Me.RibbonGroup6.Items.Add(Me.pausarCola)
        Me.RibbonGroup6.Name = "RibbonGroup6"
        Me.RibbonGroup6.Text = "Rendimiento de cola de mensajes"
        '
        'RibbonLabel6
        '
        Me.RibbonLabel6.Name = "RibbonLabel6"
        Me.RibbonLabel6.Text = "Enviar mensajes al modem"
        '
        'numFrecuenciaCarga
        '
        Me.numFrecuenciaCarga.Label = "enviar cada"
        Me.numFrecuenciaCarga.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.numFrecuenciaCarga.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numFrecuenciaCarga.Name = "numFrecuenciaCarga"
        Me.numFrecuenciaCarga.TextAreaWidth = 30
        Me.numFrecuenciaCarga.ToolTip = "Cada cuantos segs se envia sms, Recom 2segs x sms (depende del operador y la zona" & _
    ")"
        Me.numFrecuenciaCarga.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'numReintentodeenvio
        '
        Me.numReintentodeenvio.Enabled = False
        Me.numReintentodeenvio.Label = "Reintentos  "
        Me.numReintentodeenvio.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.numReintentodeenvio.Name = "numReintentodeenvio"
        Me.numReintentodeenvio.TextAreaWidth = 20
        Me.numReintentodeenvio.ToolTip = "0-3 valor por defecto 0"
        Me.numReintentodeenvio.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'RibbonLabel62
        '
        Me.RibbonLabel62.Name = "RibbonLabel62"
        Me.RibbonLabel62.Text = "Cuando la cola tiene"
        '
        'cantEnCola
        '
        Me.cantEnCola.Label = "Mensajes"
        Me.cantEnCola.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.cantEnCola.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.cantEnCola.Name = "cantEnCola"
        Me.cantEnCola.TextAreaWidth = 20
        Me.cantEnCola.ToolTip = "Cant de mensajes a esperar en la cola, recom: 5"
        Me.cantEnCola.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'pausarCola
        '
        Me.pausarCola.Label = "Pausar  "
        Me.pausarCola.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.pausarCola.Minimum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.pausarCola.Name = "pausarCola"
        Me.pausarCola.TextAreaWidth = 20
        Me.pausarCola.ToolTip = "Pausar cola (segs), recom: 3s x sms  "
        Me.pausarCola.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'RibbonGroup13
        '
        Me.RibbonGroup13.Items.Add(Me.RibbonLabel14)
        Me.RibbonGroup13.Items.Add(Me.cboMessagememory)
        Me.RibbonGroup13.Name = "RibbonGroup13"
        Me.RibbonGroup13.Text = "Lectura"
        '
        'RibbonLabel14
        '
        Me.RibbonLabel14.Name = "RibbonLabel14"
        Me.RibbonLabel14.Text = "Memoria de"
        '
        'cboMessagememory
        '
        Me.cboMessagememory.Label = "SMS"
        Me.cboMessagememory.Name = "cboMessagememory"
        Me.cboMessagememory.TextAreaWidth = 30
        '
        'RibbonGroup2
        '
        Me.RibbonGroup2.Items.Add(Me.txt_puerto)
        Me.RibbonGroup2.Items.Add(Me.lsControlFlujo)
        Me.RibbonGroup2.Items.Add(Me.lsBitPorSegundo)
        Me.RibbonGroup2.Items.Add(Me.lsParidad)
        Me.RibbonGroup2.Items.Add(Me.lsBitsParada)
        Me.RibbonGroup2.Items.Add(Me.lsBitDatos)
        Me.RibbonGroup2.Items.Add(Me.btCargarConfigPredet)
        Me.RibbonGroup2.Name = "RibbonGroup2"
        Me.RibbonGroup2.Text = "Configuración avanzada de modem"
        '
        'txt_puerto
        '
        Me.txt_puerto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_puerto.Label = "Puerto       "
        Me.txt_puerto.Name = "txt_puerto"
        Me.txt_puerto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt_puerto.TextAreaWidth = 40
        '
        'lsControlFlujo
        '
        Me.lsControlFlujo.DropDownStyle = C1.Win.C1Ribbon.RibbonComboBoxStyle.DropDownList
        Me.lsControlFlujo.Items.Add(Me.RibbonButton18)
        Me.lsControlFlujo.Items.Add(Me.RibbonButton19)
        Me.lsControlFlujo.Items.Add(Me.RibbonButton21)
        Me.lsControlFlujo.Label = "Control flujo  "
        Me.lsControlFlujo.Name = "lsControlFlujo"
        Me.lsControlFlujo.TextAreaWidth = 30
        '
        'RibbonButton18
        '
        Me.RibbonButton18.Name = "RibbonButton18"
        Me.RibbonButton18.SmallImage = CType(resources.GetObject("RibbonButton18.SmallImage"), System.Drawing.Image)
        Me.RibbonButton18.Text = "Rts / Cts"
        '
        'RibbonButton19
        '
        Me.RibbonButton19.Name = "RibbonButton19"
        Me.RibbonButton19.SmallImage = CType(resources.GetObject("RibbonButton19.SmallImage"), System.Drawing.Image)
        Me.RibbonButton19.Text = "Xon / Xoff"
        '
        'RibbonButton21
        '
        Me.RibbonButton21.Name = "RibbonButton21"
        Me.RibbonButton21.SmallImage = CType(resources.GetObject("RibbonButton21.SmallImage"), System.Drawing.Image)
        Me.RibbonButton21.Text = "Ninguno"
        '
        'lsBitPorSegundo
        '
        Me.lsBitPorSegundo.DropDownStyle = C1.Win.C1Ribbon.RibbonComboBoxStyle.DropDownList
        Me.lsBitPorSegundo.Items.Add(Me.RibbonButton4)
        Me.lsBitPorSegundo.Items.Add(Me.RibbonButton5)
        Me.lsBitPorSegundo.Items.Add(Me.RibbonButton6)
        Me.lsBitPorSegundo.Items.Add(Me.RibbonButton7)
        Me.lsBitPorSegundo.Items.Add(Me.RibbonButton8)
        Me.lsBitPorSegundo.Items.Add(Me.RibbonButton9)
        Me.lsBitPorSegundo.Items.Add(Me.RibbonButton10)
        Me.lsBitPorSegundo.Items.Add(Me.RibbonButton11)
        Me.lsBitPorSegundo.Items.Add(Me.RibbonButton12)
        Me.lsBitPorSegundo.Items.Add(Me.RibbonButton13)
        Me.lsBitPorSegundo.Label = "Bits/segundo"
        Me.lsBitPorSegundo.Name = "lsBitPorSegundo"
        Me.lsBitPorSegundo.TextAreaWidth = 30
        '
        'RibbonButton4
        '
        Me.RibbonButton4.Name = "RibbonButton4"
        Me.RibbonButton4.SmallImage = CType(resources.GetObject("RibbonButton4.SmallImage"), System.Drawing.Image)
        Me.RibbonButton4.Text = "1200"
        '
        'RibbonButton5
        '
        Me.RibbonButton5.Name = "RibbonButton5"
        Me.RibbonButton5.SmallImage = CType(resources.GetObject("RibbonButton5.SmallImage"), System.Drawing.Image)
        Me.RibbonButton5.Text = "2400"
        '
        'RibbonButton6
        '
        Me.RibbonButton6.Name = "RibbonButton6"
        Me.RibbonButton6.SmallImage = CType(resources.GetObject("RibbonButton6.SmallImage"), System.Drawing.Image)
        Me.RibbonButton6.Text = "4800"
        '
        'RibbonButton7
        '
        Me.RibbonButton7.Name = "RibbonButton7"
        Me.RibbonButton7.SmallImage = CType(resources.GetObject("RibbonButton7.SmallImage"), System.Drawing.Image)
        Me.RibbonButton7.Text = "9600"
        '
        'RibbonButton8
        '
        Me.RibbonButton8.Name = "RibbonButton8"
        Me.RibbonButton8.SmallImage = CType(resources.GetObject("RibbonButton8.SmallImage"), System.Drawing.Image)
        Me.RibbonButton8.Text = "19200"
        '
        'RibbonButton9
        '
        Me.RibbonButton9.Name = "RibbonButton9"
        Me.RibbonButton9.SmallImage = CType(resources.GetObject("RibbonButton9.SmallImage"), System.Drawing.Image)
        Me.RibbonButton9.Text = "38400"
        '
        'RibbonButton10
        '
        Me.RibbonButton10.Name = "RibbonButton10"
        Me.RibbonButton10.SmallImage = CType(resources.GetObject("RibbonButton10.SmallImage"), System.Drawing.Image)
        Me.RibbonButton10.Text = "57600"
        '
        'RibbonButton11
        '
        Me.RibbonButton11.Name = "RibbonButton11"
        Me.RibbonButton11.SmallImage = CType(resources.GetObject("RibbonButton11.SmallImage"), System.Drawing.Image)
        Me.RibbonButton11.Text = "115200"
        '
        'RibbonButton12
        '
        Me.RibbonButton12.Name = "RibbonButton12"
        Me.RibbonButton12.SmallImage = CType(resources.GetObject("RibbonButton12.SmallImage"), System.Drawing.Image)
        Me.RibbonButton12.Text = "230400"
        '
        'RibbonButton13
        '
        Me.RibbonButton13.Name = "RibbonButton13"
        Me.RibbonButton13.SmallImage = CType(resources.GetObject("RibbonButton13.SmallImage"), System.Drawing.Image)
        Me.RibbonButton13.Text = "460800"
        '
        'lsParidad
        '
        Me.lsParidad.DropDownStyle = C1.Win.C1Ribbon.RibbonComboBoxStyle.DropDownList
        Me.lsParidad.Items.Add(Me.RibbonButton2)
        Me.lsParidad.Items.Add(Me.RibbonButton3)
        Me.lsParidad.Items.Add(Me.RibbonButton15)
        Me.lsParidad.Items.Add(Me.RibbonButton16)
        Me.lsParidad.Items.Add(Me.RibbonButton17)
        Me.lsParidad.Label = "Paridad           "
        Me.lsParidad.Name = "lsParidad"
        Me.lsParidad.TextAreaWidth = 30
        '
        'RibbonButton2
        '
        Me.RibbonButton2.Name = "RibbonButton2"
        Me.RibbonButton2.SmallImage = CType(resources.GetObject("RibbonButton2.SmallImage"), System.Drawing.Image)
        Me.RibbonButton2.Text = "Par"
        '
        'RibbonButton3
        '
        Me.RibbonButton3.Name = "RibbonButton3"
        Me.RibbonButton3.SmallImage = CType(resources.GetObject("RibbonButton3.SmallImage"), System.Drawing.Image)
        Me.RibbonButton3.Text = "Impar"
        '
        'RibbonButton15
        '
        Me.RibbonButton15.Name = "RibbonButton15"
        Me.RibbonButton15.SmallImage = CType(resources.GetObject("RibbonButton15.SmallImage"), System.Drawing.Image)
        Me.RibbonButton15.Text = "Ninguno"
        '
        'RibbonButton16
        '
        Me.RibbonButton16.Name = "RibbonButton16"
        Me.RibbonButton16.SmallImage = CType(resources.GetObject("RibbonButton16.SmallImage"), System.Drawing.Image)
        Me.RibbonButton16.Text = "Marca"
        '
        'RibbonButton17
        '
        Me.RibbonButton17.Name = "RibbonButton17"
        Me.RibbonButton17.SmallImage = CType(resources.GetObject("RibbonButton17.SmallImage"), System.Drawing.Image)
        Me.RibbonButton17.Text = "Espacio"
        '
        'lsBitsParada
        '
        Me.lsBitsParada.DropDownStyle = C1.Win.C1Ribbon.RibbonComboBoxStyle.DropDownList
        Me.lsBitsParada.Items.Add(Me.RibbonButton26)
        Me.lsBitsParada.Items.Add(Me.RibbonButton27)
        Me.lsBitsParada.Items.Add(Me.RibbonButton28)
        Me.lsBitsParada.Items.Add(Me.RibbonButton29)
        Me.lsBitsParada.Label = "Bits de Parada"
        Me.lsBitsParada.Name = "lsBitsParada"
        Me.lsBitsParada.TextAreaWidth = 30
        '
        'RibbonButton26
        '
        Me.RibbonButton26.Name = "RibbonButton26"
        Me.RibbonButton26.SmallImage = CType(resources.GetObject("RibbonButton26.SmallImage"), System.Drawing.Image)
        Me.RibbonButton26.Text = "1"
        '
        'RibbonButton27
        '
        Me.RibbonButton27.Name = "RibbonButton27"
        Me.RibbonButton27.SmallImage = CType(resources.GetObject("RibbonButton27.SmallImage"), System.Drawing.Image)
        Me.RibbonButton27.Text = "1.5"
        '
        'RibbonButton28
        '
        Me.RibbonButton28.Name = "RibbonButton28"
        Me.RibbonButton28.SmallImage = CType(resources.GetObject("RibbonButton28.SmallImage"), System.Drawing.Image)
        Me.RibbonButton28.Text = "2"
        '
        'RibbonButton29
        '
        Me.RibbonButton29.Name = "RibbonButton29"
        Me.RibbonButton29.SmallImage = CType(resources.GetObject("RibbonButton29.SmallImage"), System.Drawing.Image)
        Me.RibbonButton29.Text = "Ninguno"
        '
        'lsBitDatos
        '
        Me.lsBitDatos.DropDownStyle = C1.Win.C1Ribbon.RibbonComboBoxStyle.DropDownList
        Me.lsBitDatos.Items.Add(Me.RibbonButton22)
        Me.lsBitDatos.Items.Add(Me.RibbonButton23)
        Me.lsBitDatos.Items.Add(Me.RibbonButton24)
        Me.lsBitDatos.Items.Add(Me.RibbonButton25)
        Me.lsBitDatos.Label = "Bits de datos   "
        Me.lsBitDatos.Name = "lsBitDatos"
        Me.lsBitDatos.TextAreaWidth = 30
        '
        'RibbonButton22
        '
        Me.RibbonButton22.Name = "RibbonButton22"
        Me.RibbonButton22.SmallImage = CType(resources.GetObject("RibbonButton22.SmallImage"), System.Drawing.Image)
        Me.RibbonButton22.Text = "5"
        '
        'RibbonButton23
        '
        Me.RibbonButton23.Name = "RibbonButton23"
        Me.RibbonButton23.SmallImage = CType(resources.GetObject("RibbonButton23.SmallImage"), System.Drawing.Image)
        Me.RibbonButton23.Text = "6"
        '
        'RibbonButton24
        '
        Me.RibbonButton24.Name = "RibbonButton24"
        Me.RibbonButton24.SmallImage = CType(resources.GetObject("RibbonButton24.SmallImage"), System.Drawing.Image)
        Me.RibbonButton24.Text = "7"
        '
        'RibbonButton25
        '
        Me.RibbonButton25.Name = "RibbonButton25"
        Me.RibbonButton25.SmallImage = CType(resources.GetObject("RibbonButton25.SmallImage"), System.Drawing.Image)
        Me.RibbonButton25.Text = "8"
        '
        'btCargarConfigPredet
        '
        Me.btCargarConfigPredet.LargeImage = CType(resources.GetObject("btCargarConfigPredet.LargeImage"), System.Drawing.Image)
        Me.btCargarConfigPredet.Name = "btCargarConfigPredet"
        Me.btCargarConfigPredet.SmallImage = CType(resources.GetObject("btCargarConfigPredet.SmallImage"), System.Drawing.Image)
        Me.btCargarConfigPredet.Text = "Reset Config"
        '
        'RibbonGroup111
        '
        Me.RibbonGroup111.Items.Add(Me.chk_logModem)
        Me.RibbonGroup111.Items.Add(Me.btn_abrirLog1)
        Me.RibbonGroup111.Items.Add(Me.btn_vaciarLog1)
        Me.RibbonGroup111.Name = "RibbonGroup111"
        Me.RibbonGroup111.Text = "Registrar log modem"
        '
        'chk_logModem
        '
        Me.chk_logModem.Checked = True
        Me.chk_logModem.Name = "chk_logModem"
        Me.chk_logModem.Text = "Guardar log"
        Me.chk_logModem.ToolTip = "Activa el registro de eventos (no usar permanentemente)"
        '
        'btn_abrirLog1
        '
        Me.btn_abrirLog1.Name = "btn_abrirLog1"
        Me.btn_abrirLog1.SmallImage = CType(resources.GetObject("btn_abrirLog1.SmallImage"), System.Drawing.Image)
        Me.btn_abrirLog1.Text = "Abrir archivo"
        '
        'btn_vaciarLog1
        '
        Me.btn_vaciarLog1.Name = "btn_vaciarLog1"
        Me.btn_vaciarLog1.SmallImage = CType(resources.GetObject("btn_vaciarLog1.SmallImage"), System.Drawing.Image)
        Me.btn_vaciarLog1.Text = "Vaciar /Limpiar"
        '
        'rtServidor
        '
        Me.rtServidor.Groups.Add(Me.RibbonGroup3)
        Me.rtServidor.Groups.Add(Me.RibbonGroup17)
        Me.rtServidor.Groups.Add(Me.RibbonGroup18)
        Me.rtServidor.Groups.Add(Me.RibbonGroup181)
        Me.rtServidor.Groups.Add(Me.RibbonGroup7)
        Me.rtServidor.Groups.Add(Me.RibbonGroup11)
        Me.rtServidor.Image = CType(resources.GetObject("rtServidor.Image"), System.Drawing.Image)
        Me.rtServidor.Name = "rtServidor"
        Me.rtServidor.Text = "Servidor"
        '
        'RibbonGroup3
        '
        Me.RibbonGroup3.Items.Add(Me.btnConfigurarBD)
        Me.RibbonGroup3.Items.Add(Me.RibbonLabel12)
        Me.RibbonGroup3.Items.Add(Me.txt_connstring)
        Me.RibbonGroup3.Items.Add(Me.lblConectado)
        Me.RibbonGroup3.Name = "RibbonGroup3"
        Me.RibbonGroup3.Text = "Servidor de datos"
        '
        'btnConfigurarBD
        '
        Me.btnConfigurarBD.LargeImage = CType(resources.GetObject("btnConfigurarBD.LargeImage"), System.Drawing.Image)
        Me.btnConfigurarBD.Name = "btnConfigurarBD"
        Me.btnConfigurarBD.SmallImage = CType(resources.GetObject("btnConfigurarBD.SmallImage"), System.Drawing.Image)
        Me.btnConfigurarBD.Text = "Conexion al servidor"
        '
        'RibbonLabel12
        '
        Me.RibbonLabel12.Name = "RibbonLabel12"
        Me.RibbonLabel12.Text = "String de conexión"
        '
        'txt_connstring
        '
        Me.txt_connstring.Name = "txt_connstring"
        Me.txt_connstring.TextAreaWidth = 180
        '
        'lblConectado
        '
        Me.lblConectado.Name = "lblConectado"
        Me.lblConectado.SmallImage = CType(resources.GetObject("lblConectado.SmallImage"), System.Drawing.Image)
        Me.lblConectado.Text = "Desconectado"
        '
        'RibbonGroup17
        '
        Me.RibbonGroup17.Items.Add(Me.txtEmailFrom)
        Me.RibbonGroup17.Items.Add(Me.txtEmailUser)
        Me.RibbonGroup17.Items.Add(Me.txtEmailPassword)
        Me.RibbonGroup17.Items.Add(Me.txtEmailSmtp)
        Me.RibbonGroup17.Items.Add(Me.txtEmailPuerto)
        Me.RibbonGroup17.Name = "RibbonGroup17"
        Me.RibbonGroup17.Text = "Cuenta de Email para enviar notificaciones"
        '
        'txtEmailFrom
        '
        Me.txtEmailFrom.Label = "Email       "
        Me.txtEmailFrom.Name = "txtEmailFrom"
        Me.txtEmailFrom.TextAreaWidth = 100
        '
        'txtEmailUser
        '
        Me.txtEmailUser.Label = "Usuario   "
        Me.txtEmailUser.Name = "txtEmailUser"
        Me.txtEmailUser.TextAreaWidth = 100
        '
        'txtEmailPassword
        '
        Me.txtEmailPassword.Label = "Password"
        Me.txtEmailPassword.Name = "txtEmailPassword"
        Me.txtEmailPassword.TextAreaWidth = 100
        Me.txtEmailPassword.UseSystemPasswordChar = True
        '
        'txtEmailSmtp
        '
        Me.txtEmailSmtp.Label = "SMTP "
        Me.txtEmailSmtp.Name = "txtEmailSmtp"
        Me.txtEmailSmtp.TextAreaWidth = 90
        '
        'txtEmailPuerto
        '
        Me.txtEmailPuerto.Label = "Puerto "
        Me.txtEmailPuerto.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.txtEmailPuerto.Name = "txtEmailPuerto"
        Me.txtEmailPuerto.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'RibbonGroup18
        '
        Me.RibbonGroup18.Items.Add(Me.RibbonLabel13)
        Me.RibbonGroup18.Items.Add(Me.txtEmailPruebaEmail)
        Me.RibbonGroup18.Items.Add(Me.btnEnviarEmailPrueba)
        Me.RibbonGroup18.Name = "RibbonGroup18"
        Me.RibbonGroup18.Text = "Prueba de email"
        '
        'RibbonLabel13
        '
        Me.RibbonLabel13.Name = "RibbonLabel13"
        Me.RibbonLabel13.Text = "Email para prueba"
        '
        'txtEmailPruebaEmail
        '
        Me.txtEmailPruebaEmail.Name = "txtEmailPruebaEmail"
        Me.txtEmailPruebaEmail.TextAreaWidth = 100
        '
        'btnEnviarEmailPrueba
        '
        Me.btnEnviarEmailPrueba.LargeImage = My.Resources.Resources.mail_send
        Me.btnEnviarEmailPrueba.Name = "btnEnviarEmailPrueba"
        Me.btnEnviarEmailPrueba.SmallImage = My.Resources.Resources.mail_send
        Me.btnEnviarEmailPrueba.Text = "Enviar email de prueba "
        '
        'RibbonGroup181
        '
        Me.RibbonGroup181.Items.Add(Me.txtLicenciaEmpresa)
        Me.RibbonGroup181.Items.Add(Me.txtLicenciaInstalado)
        Me.RibbonGroup181.Items.Add(Me.txtLicenciaExpira)
        Me.RibbonGroup181.Items.Add(Me.chkNotificarVencimientoLicencia)
        Me.RibbonGroup181.Items.Add(Me.txtCelNotificarExpiracion)
        Me.RibbonGroup181.Items.Add(Me.txtEmailNotificarExpiracion)
        Me.RibbonGroup181.Name = "RibbonGroup181"
        Me.RibbonGroup181.Text = "Licencia"
        '
        'txtLicenciaEmpresa
        '
        Me.txtLicenciaEmpresa.Label = "Empresa"
        Me.txtLicenciaEmpresa.Name = "txtLicenciaEmpresa"
        Me.txtLicenciaEmpresa.TextAreaWidth = 90
        Me.txtLicenciaEmpresa.ToolTip = resources.GetString("txtLicenciaEmpresa.ToolTip")
        '
        'txtLicenciaInstalado
        '
        Me.txtLicenciaInstalado.Label = "Instalado"
        Me.txtLicenciaInstalado.Name = "txtLicenciaInstalado"
        Me.txtLicenciaInstalado.TextAreaWidth = 90
        '
        'txtLicenciaExpira
        '
        Me.txtLicenciaExpira.Label = "Expira    "
        Me.txtLicenciaExpira.Name = "txtLicenciaExpira"
        Me.txtLicenciaExpira.TextAreaWidth = 90
        '
        'chkNotificarVencimientoLicencia
        '
        Me.chkNotificarVencimientoLicencia.Name = "chkNotificarVencimientoLicencia"
        Me.chkNotificarVencimientoLicencia.Text = "Notiificar expiracion"
        Me.chkNotificarVencimientoLicencia.ToolTip = "Enviar recordatorios para recordar la renovación."
        '
        'txtCelNotificarExpiracion
        '
        Me.txtCelNotificarExpiracion.Label = "Celular"
        Me.txtCelNotificarExpiracion.Name = "txtCelNotificarExpiracion"
        Me.txtCelNotificarExpiracion.TextAreaWidth = 100
        Me.txtCelNotificarExpiracion.ToolTip = "Escriba el # de celular del encargado"
        '
        'txtEmailNotificarExpiracion
        '
        Me.txtEmailNotificarExpiracion.Label = "Email"
        Me.txtEmailNotificarExpiracion.Name = "txtEmailNotificarExpiracion"
        Me.txtEmailNotificarExpiracion.TextAreaWidth = 110
        Me.txtEmailNotificarExpiracion.ToolTip = "Escriba el email del encargado"
        '
        'RibbonGroup7
        '
        Me.RibbonGroup7.Name = "RibbonGroup7"
        Me.RibbonGroup7.Text = "Soporte"
        '
        'RibbonGroup11
        '
        Me.RibbonGroup11.Items.Add(Me.chk_guardarLog)
        Me.RibbonGroup11.Items.Add(Me.btn_abrirLog)
        Me.RibbonGroup11.Items.Add(Me.btn_vaciarLog)
        Me.RibbonGroup11.Name = "RibbonGroup11"
        Me.RibbonGroup11.Text = "Registrar eventos"
        '
        'chk_guardarLog
        '
        Me.chk_guardarLog.Name = "chk_guardarLog"
        Me.chk_guardarLog.Text = "Guardar historico"
        '
        'btn_abrirLog
        '
        Me.btn_abrirLog.Name = "btn_abrirLog"
        Me.btn_abrirLog.SmallImage = CType(resources.GetObject("btn_abrirLog.SmallImage"), System.Drawing.Image)
        Me.btn_abrirLog.Text = "Abrir archivo"
        '
        'btn_vaciarLog
        '
        Me.btn_vaciarLog.Name = "btn_vaciarLog"
        Me.btn_vaciarLog.SmallImage = CType(resources.GetObject("btn_vaciarLog.SmallImage"), System.Drawing.Image)
        Me.btn_vaciarLog.Text = "Vaciar /Limpiar"
        '
        'rtCredito
        '
        Me.rtCredito.Groups.Add(Me.ContadorMensajes)
        Me.rtCredito.Groups.Add(Me.NotificacionContador)
        Me.rtCredito.Groups.Add(Me.PausarSegunContador)
        Me.rtCredito.Groups.Add(Me.ConsultarSaldoAutom)
        Me.rtCredito.Groups.Add(Me.NotificacionSaldo)
        Me.rtCredito.Image = CType(resources.GetObject("rtCredito.Image"), System.Drawing.Image)
        Me.rtCredito.Name = "rtCredito"
        Me.rtCredito.Text = "Crédito"
        '
        'ContadorMensajes
        '
        Me.ContadorMensajes.Items.Add(Me.txtContadorMensajes)
        Me.ContadorMensajes.Items.Add(Me.ReiniciarContador)
        Me.ContadorMensajes.Name = "ContadorMensajes"
        Me.ContadorMensajes.Text = "Contador de Mensajes"
        '
        'txtContadorMensajes
        '
        Me.txtContadorMensajes.Label = "Enviados"
        Me.txtContadorMensajes.Name = "txtContadorMensajes"
        '
        'ReiniciarContador
        '
        Me.ReiniciarContador.LargeImage = CType(resources.GetObject("ReiniciarContador.LargeImage"), System.Drawing.Image)
        Me.ReiniciarContador.Name = "ReiniciarContador"
        Me.ReiniciarContador.SmallImage = CType(resources.GetObject("ReiniciarContador.SmallImage"), System.Drawing.Image)
        Me.ReiniciarContador.Text = "Volver a Cero el contador"
        '
        'NotificacionContador
        '
        Me.NotificacionContador.Items.Add(Me.chkNotificarContador)
        Me.NotificacionContador.Items.Add(Me.NumNotificarcuandollegueA)
        Me.NotificacionContador.Items.Add(Me.txtNotificarNrodeCel)
        Me.NotificacionContador.Name = "NotificacionContador"
        Me.NotificacionContador.Text = "Notificación de contador"
        '
        'chkNotificarContador
        '
        Me.chkNotificarContador.Name = "chkNotificarContador"
        Me.chkNotificarContador.Text = "Notificar cuando contador"
        Me.chkNotificarContador.ToolTip = "Habilitar notificación"
        '
        'NumNotificarcuandollegueA
        '
        Me.NumNotificarcuandollegueA.Label = "llegue a"
        Me.NumNotificarcuandollegueA.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumNotificarcuandollegueA.Name = "NumNotificarcuandollegueA"
        Me.NumNotificarcuandollegueA.ToolTip = "cantidad de mensajes"
        '
        'txtNotificarNrodeCel
        '
        Me.txtNotificarNrodeCel.Label = "al # de tel"
        Me.txtNotificarNrodeCel.Name = "txtNotificarNrodeCel"
        Me.txtNotificarNrodeCel.ToolTip = "escriba un numero de celular"
        '
        'PausarSegunContador
        '
        Me.PausarSegunContador.Items.Add(Me.checkPausarEnvio)
        Me.PausarSegunContador.Items.Add(Me.NumPausarCuandoLlegueA)
        Me.PausarSegunContador.Name = "PausarSegunContador"
        Me.PausarSegunContador.Text = "Pausar envío según contador"
        '
        'checkPausarEnvio
        '
        Me.checkPausarEnvio.Name = "checkPausarEnvio"
        Me.checkPausarEnvio.Text = "Pausar el envío cuando contador"
        Me.checkPausarEnvio.ToolTip = "Habilitar pausa con contador"
        '
        'NumPausarCuandoLlegueA
        '
        Me.NumPausarCuandoLlegueA.Label = "Llegue a "
        Me.NumPausarCuandoLlegueA.Maximum = New Decimal(New Integer() {1215752191, 23, 0, 0})
        Me.NumPausarCuandoLlegueA.Name = "NumPausarCuandoLlegueA"
        Me.NumPausarCuandoLlegueA.ToolTip = "cantidad de mensajes"
        '
        'ConsultarSaldoAutom
        '
        Me.ConsultarSaldoAutom.Items.Add(Me.chkSaldoAutomaticamente)
        Me.ConsultarSaldoAutom.Items.Add(Me.txtHoraSaldo)
        Me.ConsultarSaldoAutom.Items.Add(Me.chkSaldoCadaHora)
        Me.ConsultarSaldoAutom.Name = "ConsultarSaldoAutom"
        Me.ConsultarSaldoAutom.Text = "Consultar saldo automaticamente"
        '
        'chkSaldoAutomaticamente
        '
        Me.chkSaldoAutomaticamente.Name = "chkSaldoAutomaticamente"
        Me.chkSaldoAutomaticamente.Text = "Consultar saldo diariamente"
        '
        'txtHoraSaldo
        '
        Me.txtHoraSaldo.Label = "Hora"
        Me.txtHoraSaldo.Name = "txtHoraSaldo"
        Me.txtHoraSaldo.Value = System.TimeSpan.Parse("08:00:00")
        '
        'chkSaldoCadaHora
        '
        Me.chkSaldoCadaHora.Name = "chkSaldoCadaHora"
        Me.chkSaldoCadaHora.Text = "Consultar cada hora"
        '
        'NotificacionSaldo
        '
        Me.NotificacionSaldo.Items.Add(Me.txtNotificacionesCredito)
        Me.NotificacionSaldo.Items.Add(Me.SaldoTexto)
        Me.NotificacionSaldo.Items.Add(Me.SaldoNro)
        Me.NotificacionSaldo.Items.Add(Me.btnConsultarSaldo)
        Me.NotificacionSaldo.Name = "NotificacionSaldo"
        Me.NotificacionSaldo.Text = "Notificación de saldo"
        '
        'txtNotificacionesCredito
        '
        Me.txtNotificacionesCredito.Label = "Email "
        Me.txtNotificacionesCredito.Name = "txtNotificacionesCredito"
        Me.txtNotificacionesCredito.TextAreaWidth = 150
        '
        'SaldoTexto
        '
        Me.SaldoTexto.Label = "Texto consulta saldo"
        Me.SaldoTexto.Name = "SaldoTexto"
        '
        'SaldoNro
        '
        Me.SaldoNro.Label = "Nro consulta saldo    "
        Me.SaldoNro.Maximum = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.SaldoNro.Name = "SaldoNro"
        '
        'btnConsultarSaldo
        '
        Me.btnConsultarSaldo.LargeImage = My.Resources.Resources.dollar_currency_sign
        Me.btnConsultarSaldo.Name = "btnConsultarSaldo"
        Me.btnConsultarSaldo.SmallImage = My.Resources.Resources.dollar_currency_sign
        Me.btnConsultarSaldo.Text = "Consultar ahora"
        '
        'RibbonQat1
        '
        Me.RibbonQat1.Name = "RibbonQat1"
        '
        'C1DockingTab1
        '
        Me.C1DockingTab1.Controls.Add(Me.tab_mensajes)
        Me.C1DockingTab1.Controls.Add(Me.tab_entrantes)
        Me.C1DockingTab1.Controls.Add(Me.tab_procesando)
        Me.C1DockingTab1.Controls.Add(Me.tabHistoricoCarga)
        Me.C1DockingTab1.Controls.Add(Me.tab_plantilla)
        Me.C1DockingTab1.Controls.Add(Me.tabVistaprevia)
        Me.C1DockingTab1.Controls.Add(Me.tab_usuarios)
        Me.C1DockingTab1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1DockingTab1.Location = New System.Drawing.Point(0, 153)
        Me.C1DockingTab1.Margin = New System.Windows.Forms.Padding(4)
        Me.C1DockingTab1.Name = "C1DockingTab1"
        Me.C1DockingTab1.SelectedTabBold = True
        Me.C1DockingTab1.Size = New System.Drawing.Size(1631, 845)
        Me.C1DockingTab1.TabIndex = 34
        Me.C1DockingTab1.TabsSpacing = 5
        Me.C1DockingTab1.TabStyle = C1.Win.C1Command.TabStyleEnum.Office2003
        Me.C1DockingTab1.VisualStyle = C1.Win.C1Command.VisualStyle.Office2010Black
        Me.C1DockingTab1.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2010Black
        '
        'tab_mensajes
        '
        Me.tab_mensajes.Controls.Add(Me.Panel1)
        Me.tab_mensajes.Controls.Add(Me.enviosGrid)
        Me.tab_mensajes.Image = My.Resources.Resources.yellow_mail_send
        Me.tab_mensajes.Location = New System.Drawing.Point(1, 33)
        Me.tab_mensajes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tab_mensajes.Name = "tab_mensajes"
        Me.tab_mensajes.Size = New System.Drawing.Size(1629, 811)
        Me.tab_mensajes.TabIndex = 1
        Me.tab_mensajes.Text = "Envio de Mensajes"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.C1StatusBar2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 787)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1629, 24)
        Me.Panel1.TabIndex = 3
        '
        'C1StatusBar2
        '
        Me.C1StatusBar2.LeftPaneItems.Add(Me.txtEstadoModem)
        Me.C1StatusBar2.LeftPaneItems.Add(Me.RibbonSeparator5)
        Me.C1StatusBar2.LeftPaneItems.Add(Me.RibbonLabel4)
        Me.C1StatusBar2.LeftPaneItems.Add(Me.txtSenalModem)
        Me.C1StatusBar2.LeftPaneItems.Add(Me.RibbonSeparator6)
        Me.C1StatusBar2.LeftPaneItems.Add(Me.txtRedMovil)
        Me.C1StatusBar2.LeftPaneItems.Add(Me.RibbonSeparator7)
        Me.C1StatusBar2.LeftPaneItems.Add(Me.txtModem)
        Me.C1StatusBar2.Location = New System.Drawing.Point(0, 2)
        Me.C1StatusBar2.Name = "C1StatusBar2"
        Me.C1StatusBar2.RightPaneItems.Add(Me.lbl_timer)
        Me.C1StatusBar2.RightPaneItems.Add(Me.RibbonSeparator3)
        Me.C1StatusBar2.RightPaneItems.Add(Me.statBaseDatos)
        Me.C1StatusBar2.Size = New System.Drawing.Size(1629, 22)
        Me.C1StatusBar2.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2010Black
        '
        'txtEstadoModem
        '
        Me.txtEstadoModem.Name = "txtEstadoModem"
        Me.txtEstadoModem.Text = "Estado del modem"
        '
        'RibbonSeparator5
        '
        Me.RibbonSeparator5.Name = "RibbonSeparator5"
        '
        'RibbonLabel4
        '
        Me.RibbonLabel4.Name = "RibbonLabel4"
        Me.RibbonLabel4.Text = "Señal"
        '
        'txtSenalModem
        '
        Me.txtSenalModem.Name = "txtSenalModem"
        '
        'RibbonSeparator6
        '
        Me.RibbonSeparator6.Name = "RibbonSeparator6"
        '
        'txtRedMovil
        '
        Me.txtRedMovil.Name = "txtRedMovil"
        Me.txtRedMovil.Text = "RedMovil"
        '
        'RibbonSeparator7
        '
        Me.RibbonSeparator7.Name = "RibbonSeparator7"
        '
        'txtModem
        '
        Me.txtModem.Name = "txtModem"
        Me.txtModem.Text = "Modem"
        '
        'lbl_timer
        '
        Me.lbl_timer.Name = "lbl_timer"
        Me.lbl_timer.Text = "..."
        Me.lbl_timer.ToolTip = "Ultima actualizacion de datos"
        '
        'RibbonSeparator3
        '
        Me.RibbonSeparator3.Name = "RibbonSeparator3"
        '
        'statBaseDatos
        '
        Me.statBaseDatos.Name = "statBaseDatos"
        Me.statBaseDatos.SmallImage = CType(resources.GetObject("statBaseDatos.SmallImage"), System.Drawing.Image)
        Me.statBaseDatos.Text = "BD Error"
        '
        'enviosGrid
        '
        Me.enviosGrid.AccessibleName = "Table"
        Me.enviosGrid.AllowDraggingColumns = True
        Me.enviosGrid.AllowEditing = False
        Me.enviosGrid.AllowFiltering = True
        Me.enviosGrid.AllowResizingColumns = True
        Me.enviosGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.enviosGrid.AutoExpandGroups = True
        Me.enviosGrid.AutoFitGroupDropAreaItem = True
        Me.enviosGrid.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.DisplayedCells
        GridNumericColumn1.AllowDragging = True
        GridNumericColumn1.AllowEditing = False
        GridNumericColumn1.AllowFiltering = True
        GridNumericColumn1.AllowResizing = True
        GridNumericColumn1.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.HeaderCellsAndDisplayedCells
        GridNumericColumn1.Format = "d"
        GridNumericColumn1.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridNumericColumn1.HeaderText = "id"
        GridNumericColumn1.MappingName = "id"
        GridNumericColumn1.ShowHeaderToolTip = True
        GridNumericColumn1.ShowToolTip = True
        GridNumericColumn1.ValidationMode = Syncfusion.WinForms.DataGrid.Enums.GridValidationMode.PreserveInvalid
        GridTextColumn1.AllowDragging = True
        GridTextColumn1.AllowEditing = False
        GridTextColumn1.AllowFiltering = True
        GridTextColumn1.AllowResizing = True
        GridTextColumn1.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.HeaderCellsAndDisplayedCells
        GridTextColumn1.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn1.HeaderText = "Estado"
        GridTextColumn1.MappingName = "status"
        GridTextColumn1.ShowToolTip = True
        GridTextColumn1.ValidationMode = Syncfusion.WinForms.DataGrid.Enums.GridValidationMode.PreserveInvalid
        GridTextColumn2.AdvancedFilterType = Syncfusion.WinForms.GridCommon.AdvancedFilterType.Text
        GridTextColumn2.AllowDragging = True
        GridTextColumn2.AllowEditing = False
        GridTextColumn2.AllowFiltering = True
        GridTextColumn2.AllowResizing = True
        GridTextColumn2.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.HeaderCellsAndDisplayedCells
        GridTextColumn2.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn2.HeaderText = "Telefono"
        GridTextColumn2.MappingName = "recepient"
        GridTextColumn2.ShowToolTip = True
        GridTextColumn2.ValidationMode = Syncfusion.WinForms.DataGrid.Enums.GridValidationMode.PreserveInvalid
        GridNumericColumn2.AdvancedFilterType = Syncfusion.WinForms.GridCommon.AdvancedFilterType.Text
        GridNumericColumn2.AllowDragging = True
        GridNumericColumn2.AllowEditing = False
        GridNumericColumn2.AllowFiltering = True
        GridNumericColumn2.AllowResizing = True
        GridNumericColumn2.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.HeaderCellsAndDisplayedCells
        GridNumericColumn2.Format = "d"
        GridNumericColumn2.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridNumericColumn2.HeaderText = "Id Carga"
        GridNumericColumn2.MappingName = "idcarga"
        GridNumericColumn2.ShowToolTip = True
        GridNumericColumn2.ValidationMode = Syncfusion.WinForms.DataGrid.Enums.GridValidationMode.PreserveInvalid
        GridTextColumn3.AllowDragging = True
        GridTextColumn3.AllowEditing = False
        GridTextColumn3.AllowFiltering = True
        GridTextColumn3.AllowResizing = True
        GridTextColumn3.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.HeaderCellsAndDisplayedCells
        GridTextColumn3.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn3.HeaderText = "Tipo"
        GridTextColumn3.MappingName = "type"
        GridTextColumn3.ShowToolTip = True
        GridTextColumn3.ValidationMode = Syncfusion.WinForms.DataGrid.Enums.GridValidationMode.PreserveInvalid
        GridDateTimeColumn1.AdvancedFilterType = Syncfusion.WinForms.GridCommon.AdvancedFilterType.DateOnly
        GridDateTimeColumn1.AllowDragging = True
        GridDateTimeColumn1.AllowEditing = False
        GridDateTimeColumn1.AllowFiltering = True
        GridDateTimeColumn1.AllowResizing = True
        GridDateTimeColumn1.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.HeaderCellsAndDisplayedCells
        GridDateTimeColumn1.Format = "d"
        GridDateTimeColumn1.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridDateTimeColumn1.HeaderText = "Enviar el"
        GridDateTimeColumn1.MappingName = "scheduled"
        GridDateTimeColumn1.MaxDateTime = New Date(9999, 12, 31, 23, 59, 59, 999)
        GridDateTimeColumn1.ShowToolTip = True
        GridDateTimeColumn1.ValidationMode = Syncfusion.WinForms.DataGrid.Enums.GridValidationMode.PreserveInvalid
        GridDateTimeColumn2.AdvancedFilterType = Syncfusion.WinForms.GridCommon.AdvancedFilterType.DateOnly
        GridDateTimeColumn2.AllowDragging = True
        GridDateTimeColumn2.AllowEditing = False
        GridDateTimeColumn2.AllowFiltering = True
        GridDateTimeColumn2.AllowResizing = True
        GridDateTimeColumn2.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.HeaderCellsAndDisplayedCells
        GridDateTimeColumn2.Format = "G"
        GridDateTimeColumn2.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridDateTimeColumn2.HeaderText = "Enviado"
        GridDateTimeColumn2.MappingName = "sent"
        GridDateTimeColumn2.MaxDateTime = New Date(9999, 12, 31, 23, 59, 59, 999)
        GridDateTimeColumn2.Pattern = Syncfusion.WinForms.Input.Enums.DateTimePattern.ShortDateLongTime
        GridDateTimeColumn2.ShowHeaderToolTip = True
        GridDateTimeColumn2.ShowToolTip = True
        GridDateTimeColumn2.ValidationMode = Syncfusion.WinForms.DataGrid.Enums.GridValidationMode.PreserveInvalid
        GridDateTimeColumn3.AdvancedFilterType = Syncfusion.WinForms.GridCommon.AdvancedFilterType.DateOnly
        GridDateTimeColumn3.AllowDragging = True
        GridDateTimeColumn3.AllowEditing = False
        GridDateTimeColumn3.AllowFiltering = True
        GridDateTimeColumn3.AllowResizing = True
        GridDateTimeColumn3.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.HeaderCellsAndDisplayedCells
        GridDateTimeColumn3.Format = "G"
        GridDateTimeColumn3.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridDateTimeColumn3.HeaderText = "Recibido"
        GridDateTimeColumn3.MappingName = "received"
        GridDateTimeColumn3.MaxDateTime = New Date(9999, 12, 31, 23, 59, 59, 999)
        GridDateTimeColumn3.Pattern = Syncfusion.WinForms.Input.Enums.DateTimePattern.ShortTime
        GridDateTimeColumn3.ShowToolTip = True
        GridDateTimeColumn3.ValidationMode = Syncfusion.WinForms.DataGrid.Enums.GridValidationMode.PreserveInvalid
        GridDateTimeColumn4.AdvancedFilterType = Syncfusion.WinForms.GridCommon.AdvancedFilterType.DateOnly
        GridDateTimeColumn4.AllowDragging = True
        GridDateTimeColumn4.AllowEditing = False
        GridDateTimeColumn4.AllowFiltering = True
        GridDateTimeColumn4.AllowResizing = True
        GridDateTimeColumn4.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.HeaderCellsAndDisplayedCells
        GridDateTimeColumn4.Format = "G"
        GridDateTimeColumn4.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridDateTimeColumn4.HeaderText = "Actualizado"
        GridDateTimeColumn4.MappingName = "lastupdate"
        GridDateTimeColumn4.MaxDateTime = New Date(9999, 12, 31, 23, 59, 59, 999)
        GridDateTimeColumn4.Pattern = Syncfusion.WinForms.Input.Enums.DateTimePattern.ShortTime
        GridDateTimeColumn4.ShowToolTip = True
        GridDateTimeColumn4.ValidationMode = Syncfusion.WinForms.DataGrid.Enums.GridValidationMode.PreserveInvalid
        GridTextColumn4.AllowDragging = True
        GridTextColumn4.AllowEditing = False
        GridTextColumn4.AllowFiltering = True
        GridTextColumn4.AllowResizing = True
        GridTextColumn4.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.HeaderCellsAndDisplayedCells
        GridTextColumn4.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn4.HeaderText = "Resultado"
        GridTextColumn4.MappingName = "result"
        GridTextColumn4.ShowToolTip = True
        GridTextColumn4.ValidationMode = Syncfusion.WinForms.DataGrid.Enums.GridValidationMode.PreserveInvalid
        GridTextColumn5.AllowDragging = True
        GridTextColumn5.AllowEditing = False
        GridTextColumn5.AllowFiltering = True
        GridTextColumn5.AllowResizing = True
        GridTextColumn5.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn5.HeaderText = "Mensaje"
        GridTextColumn5.MappingName = "body"
        GridTextColumn5.ShowToolTip = True
        GridTextColumn5.ValidationMode = Syncfusion.WinForms.DataGrid.Enums.GridValidationMode.PreserveInvalid
        GridTextColumn6.AllowDragging = True
        GridTextColumn6.AllowEditing = False
        GridTextColumn6.AllowFiltering = True
        GridTextColumn6.AllowResizing = True
        GridTextColumn6.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn6.HeaderText = "referenceid"
        GridTextColumn6.MappingName = "referenceid"
        GridTextColumn6.ShowToolTip = True
        GridTextColumn6.ValidationMode = Syncfusion.WinForms.DataGrid.Enums.GridValidationMode.PreserveInvalid
        GridTextColumn6.Visible = False
        GridTextColumn7.AllowDragging = True
        GridTextColumn7.AllowEditing = False
        GridTextColumn7.AllowFiltering = True
        GridTextColumn7.AllowResizing = True
        GridTextColumn7.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn7.HeaderText = "channel"
        GridTextColumn7.MappingName = "channel"
        GridTextColumn7.ShowToolTip = True
        GridTextColumn7.ValidationMode = Syncfusion.WinForms.DataGrid.Enums.GridValidationMode.PreserveInvalid
        GridTextColumn7.Visible = False
        GridCheckBoxColumn1.AllowDragging = True
        GridCheckBoxColumn1.AllowEditing = False
        GridCheckBoxColumn1.AllowFiltering = True
        GridCheckBoxColumn1.AllowResizing = True
        GridCheckBoxColumn1.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridCheckBoxColumn1.HeaderText = "isalert"
        GridCheckBoxColumn1.MappingName = "isalert"
        GridCheckBoxColumn1.ShowToolTip = True
        GridCheckBoxColumn1.ValidationMode = Syncfusion.WinForms.DataGrid.Enums.GridValidationMode.PreserveInvalid
        GridCheckBoxColumn1.Visible = False
        GridTextColumn8.AllowDragging = True
        GridTextColumn8.AllowEditing = False
        GridTextColumn8.AllowFiltering = True
        GridTextColumn8.AllowResizing = True
        GridTextColumn8.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn8.HeaderText = "sender"
        GridTextColumn8.MappingName = "sender"
        GridTextColumn8.ShowToolTip = True
        GridTextColumn8.ValidationMode = Syncfusion.WinForms.DataGrid.Enums.GridValidationMode.PreserveInvalid
        GridTextColumn8.Visible = False
        Me.enviosGrid.Columns.Add(GridNumericColumn1)
        Me.enviosGrid.Columns.Add(GridTextColumn1)
        Me.enviosGrid.Columns.Add(GridTextColumn2)
        Me.enviosGrid.Columns.Add(GridNumericColumn2)
        Me.enviosGrid.Columns.Add(GridTextColumn3)
        Me.enviosGrid.Columns.Add(GridDateTimeColumn1)
        Me.enviosGrid.Columns.Add(GridDateTimeColumn2)
        Me.enviosGrid.Columns.Add(GridDateTimeColumn3)
        Me.enviosGrid.Columns.Add(GridDateTimeColumn4)
        Me.enviosGrid.Columns.Add(GridTextColumn4)
        Me.enviosGrid.Columns.Add(GridTextColumn5)
        Me.enviosGrid.Columns.Add(GridTextColumn6)
        Me.enviosGrid.Columns.Add(GridTextColumn7)
        Me.enviosGrid.Columns.Add(GridCheckBoxColumn1)
        Me.enviosGrid.Columns.Add(GridTextColumn8)
        Me.enviosGrid.DataMember = "messages"
        Me.enviosGrid.DataSource = Me.DsMensajes
        Me.enviosGrid.GroupCaptionTextFormat = "{Key} : {ItemsCount}"
        GroupColumnDescription1.ColumnName = "status"
        GroupColumnDescription1.SortGroupRecords = True
        Me.enviosGrid.GroupColumnDescriptions.Add(GroupColumnDescription1)
        Me.enviosGrid.Location = New System.Drawing.Point(0, 0)
        Me.enviosGrid.Name = "enviosGrid"
        Me.enviosGrid.PreviewRowHeight = 35
        Me.enviosGrid.ShowGroupDropArea = True
        Me.enviosGrid.ShowToolTip = True
        Me.enviosGrid.Size = New System.Drawing.Size(1626, 631)
        SortColumnDescription1.ColumnName = "status"
        Me.enviosGrid.SortColumnDescriptions.Add(SortColumnDescription1)
        Me.enviosGrid.Style.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.enviosGrid.TabIndex = 2
        GridTableSummaryRow1.Name = "total"
        GridSummaryColumn1.Format = "{id}"
        GridSummaryColumn1.MappingName = "id"
        GridSummaryColumn1.Name = "id"
        GridTableSummaryRow1.SummaryColumns.Add(GridSummaryColumn1)
        GridTableSummaryRow1.Title = "Total: {id}"
        GridTableSummaryRow1.TitleColumnCount = 1
        Me.enviosGrid.TableSummaryRows.Add(GridTableSummaryRow1)
        Me.enviosGrid.Text = "SfDataGrid1"
        Me.enviosGrid.ValidationMode = Syncfusion.WinForms.DataGrid.Enums.GridValidationMode.PreserveInvalid
        '
        'DsMensajes
        '
        Me.DsMensajes.DataSetName = "DsMensajes"
        Me.DsMensajes.EnforceConstraints = False
        Me.DsMensajes.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'tab_entrantes
        '
        Me.tab_entrantes.Controls.Add(Me.txt_messagesmemory)
        Me.tab_entrantes.Controls.Add(Me.Label5)
        Me.tab_entrantes.Controls.Add(Me.C1FlexGrid3)
        Me.tab_entrantes.Controls.Add(Me.RecibirMensajes)
        Me.tab_entrantes.Image = My.Resources.Resources.yellow_mail_receive
        Me.tab_entrantes.Location = New System.Drawing.Point(1, 33)
        Me.tab_entrantes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tab_entrantes.Name = "tab_entrantes"
        Me.tab_entrantes.Size = New System.Drawing.Size(1629, 811)
        Me.tab_entrantes.TabIndex = 4
        Me.tab_entrantes.Text = "Mensajes Entrantes"
        '
        'txt_messagesmemory
        '
        Me.txt_messagesmemory.Enabled = False
        Me.txt_messagesmemory.Location = New System.Drawing.Point(283, 6)
        Me.txt_messagesmemory.Name = "txt_messagesmemory"
        Me.txt_messagesmemory.Size = New System.Drawing.Size(60, 22)
        Me.txt_messagesmemory.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(126, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 17)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Memoria de mensajes:"
        '
        'C1FlexGrid3
        '
        Me.C1FlexGrid3.AllowEditing = False
        Me.C1FlexGrid3.AllowFiltering = True
        Me.C1FlexGrid3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C1FlexGrid3.ColumnInfo = resources.GetString("C1FlexGrid3.ColumnInfo")
        Me.C1FlexGrid3.DataSource = Me.MessagesInBindingSource
        Me.C1FlexGrid3.Location = New System.Drawing.Point(6, 52)
        Me.C1FlexGrid3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.C1FlexGrid3.Name = "C1FlexGrid3"
        Me.C1FlexGrid3.Rows.Count = 1
        Me.C1FlexGrid3.Rows.DefaultSize = 19
        Me.C1FlexGrid3.Size = New System.Drawing.Size(1742, 735)
        Me.C1FlexGrid3.TabIndex = 2
        '
        'MessagesInBindingSource
        '
        Me.MessagesInBindingSource.DataMember = "messagesIn"
        Me.MessagesInBindingSource.DataSource = Me.DsMensajes
        '
        'RecibirMensajes
        '
        Me.RecibirMensajes.Location = New System.Drawing.Point(6, 6)
        Me.RecibirMensajes.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RecibirMensajes.Name = "RecibirMensajes"
        Me.RecibirMensajes.Size = New System.Drawing.Size(112, 35)
        Me.RecibirMensajes.TabIndex = 1
        Me.RecibirMensajes.Text = "Recibir mensajes"
        Me.RecibirMensajes.UseVisualStyleBackColor = True
        '
        'tab_procesando
        '
        Me.tab_procesando.Controls.Add(Me.List_procesando)
        Me.tab_procesando.Image = My.Resources.Resources.process_accept
        Me.tab_procesando.Location = New System.Drawing.Point(1, 33)
        Me.tab_procesando.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tab_procesando.Name = "tab_procesando"
        Me.tab_procesando.Size = New System.Drawing.Size(1629, 811)
        Me.tab_procesando.TabIndex = 2
        Me.tab_procesando.Text = "Procesando"
        '
        'List_procesando
        '
        Me.List_procesando.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List_procesando.FormattingEnabled = True
        Me.List_procesando.ItemHeight = 16
        Me.List_procesando.Location = New System.Drawing.Point(0, 0)
        Me.List_procesando.Margin = New System.Windows.Forms.Padding(4, 5, 4, 23)
        Me.List_procesando.Name = "List_procesando"
        Me.List_procesando.Size = New System.Drawing.Size(1629, 811)
        Me.List_procesando.TabIndex = 0
        '
        'tabHistoricoCarga
        '
        Me.tabHistoricoCarga.Controls.Add(Me.C1FlexGrid2)
        Me.tabHistoricoCarga.Image = My.Resources.Resources.calendar2
        Me.tabHistoricoCarga.Location = New System.Drawing.Point(1, 33)
        Me.tabHistoricoCarga.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tabHistoricoCarga.Name = "tabHistoricoCarga"
        Me.tabHistoricoCarga.Size = New System.Drawing.Size(1629, 811)
        Me.tabHistoricoCarga.TabIndex = 0
        Me.tabHistoricoCarga.Text = "Historico de carga de datos"
        '
        'C1FlexGrid2
        '
        Me.C1FlexGrid2.AllowEditing = False
        Me.C1FlexGrid2.AllowFiltering = True
        Me.C1FlexGrid2.ColumnInfo = resources.GetString("C1FlexGrid2.ColumnInfo")
        Me.C1FlexGrid2.DataSource = Me.LogCargadeDatosBindingSource
        Me.C1FlexGrid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1FlexGrid2.Location = New System.Drawing.Point(0, 0)
        Me.C1FlexGrid2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.C1FlexGrid2.Name = "C1FlexGrid2"
        Me.C1FlexGrid2.Rows.Count = 1
        Me.C1FlexGrid2.Rows.DefaultSize = 19
        Me.C1FlexGrid2.Size = New System.Drawing.Size(1629, 811)
        Me.C1FlexGrid2.TabIndex = 0
        Me.C1FlexGrid2.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'LogCargadeDatosBindingSource
        '
        Me.LogCargadeDatosBindingSource.DataMember = "logCargadeDatos"
        Me.LogCargadeDatosBindingSource.DataSource = Me.DsMensajes
        '
        'tab_plantilla
        '
        Me.tab_plantilla.Controls.Add(Me.Label6)
        Me.tab_plantilla.Controls.Add(Me.GroupBox1)
        Me.tab_plantilla.Controls.Add(Me.grp_plantilla)
        Me.tab_plantilla.Image = My.Resources.Resources.edit_page
        Me.tab_plantilla.Location = New System.Drawing.Point(1, 33)
        Me.tab_plantilla.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.tab_plantilla.Name = "tab_plantilla"
        Me.tab_plantilla.Size = New System.Drawing.Size(1629, 811)
        Me.tab_plantilla.TabIndex = 3
        Me.tab_plantilla.Text = "Configurar Plantilla"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.Location = New System.Drawing.Point(130, 20)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(382, 17)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Esta opción se aplica cuando usa el tipo de plantilla Cuotas"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.txt_NumeroMensajePrueba)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.btnEnviarPruebaPlantilla)
        Me.GroupBox1.Location = New System.Drawing.Point(632, 20)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(300, 143)
        Me.GroupBox1.TabIndex = 35
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Enviar mensaje de prueba"
        '
        'txt_NumeroMensajePrueba
        '
        Me.txt_NumeroMensajePrueba.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt_NumeroMensajePrueba.Location = New System.Drawing.Point(14, 75)
        Me.txt_NumeroMensajePrueba.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt_NumeroMensajePrueba.Mask = "000-00000"
        Me.txt_NumeroMensajePrueba.Name = "txt_NumeroMensajePrueba"
        Me.txt_NumeroMensajePrueba.Size = New System.Drawing.Size(181, 24)
        Me.txt_NumeroMensajePrueba.TabIndex = 35
        Me.C1SuperTooltip1.SetToolTip(Me.txt_NumeroMensajePrueba, "Escriba un numero de celular para enviar la prueba")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(9, 35)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 17)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Numero:"
        '
        'btnEnviarPruebaPlantilla
        '
        Me.btnEnviarPruebaPlantilla.Image = My.Resources.Resources.iphone
        Me.btnEnviarPruebaPlantilla.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEnviarPruebaPlantilla.Location = New System.Drawing.Point(206, 29)
        Me.btnEnviarPruebaPlantilla.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnEnviarPruebaPlantilla.Name = "btnEnviarPruebaPlantilla"
        Me.btnEnviarPruebaPlantilla.Size = New System.Drawing.Size(86, 95)
        Me.btnEnviarPruebaPlantilla.TabIndex = 33
        Me.btnEnviarPruebaPlantilla.Text = "Enviar prueba"
        Me.btnEnviarPruebaPlantilla.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnEnviarPruebaPlantilla.UseVisualStyleBackColor = True
        '
        'grp_plantilla
        '
        Me.grp_plantilla.BackColor = System.Drawing.Color.Transparent
        Me.grp_plantilla.Controls.Add(Me.txtResultadoEjemplo)
        Me.grp_plantilla.Controls.Add(Me.Label4)
        Me.grp_plantilla.Controls.Add(Me.txt_textoplantailla)
        Me.grp_plantilla.Controls.Add(Me.txt_textoejemplo)
        Me.grp_plantilla.Controls.Add(Me.Label1)
        Me.grp_plantilla.Controls.Add(Me.Label2)
        Me.grp_plantilla.Controls.Add(Me.link_copiarejemplo)
        Me.grp_plantilla.Controls.Add(Me.Label10)
        Me.grp_plantilla.Controls.Add(Me.lbl_caracteresRestantes)
        Me.grp_plantilla.Location = New System.Drawing.Point(32, 20)
        Me.grp_plantilla.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grp_plantilla.Name = "grp_plantilla"
        Me.grp_plantilla.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.grp_plantilla.Size = New System.Drawing.Size(567, 488)
        Me.grp_plantilla.TabIndex = 32
        Me.grp_plantilla.TabStop = False
        Me.grp_plantilla.Text = "Configurar plantilla"
        '
        'txtResultadoEjemplo
        '
        Me.txtResultadoEjemplo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtResultadoEjemplo.Location = New System.Drawing.Point(14, 369)
        Me.txtResultadoEjemplo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtResultadoEjemplo.Multiline = True
        Me.txtResultadoEjemplo.Name = "txtResultadoEjemplo"
        Me.txtResultadoEjemplo.ReadOnly = True
        Me.txtResultadoEjemplo.Size = New System.Drawing.Size(535, 76)
        Me.txtResultadoEjemplo.TabIndex = 34
        Me.txtResultadoEjemplo.Text = "<nombre>,  le recordamos que su cuota #<numerocuota> por <montocuota> <moneda> v" & _
    "ence en fecha <fechavencimiento>. Contactenos al 355-1234"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(10, 338)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 17)
        Me.Label4.TabIndex = 35
        Me.Label4.Text = "Resultado ejemplo"
        '
        'txt_textoplantailla
        '
        Me.txt_textoplantailla.Location = New System.Drawing.Point(14, 177)
        Me.txt_textoplantailla.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt_textoplantailla.MaxLength = 200
        Me.txt_textoplantailla.Multiline = True
        Me.txt_textoplantailla.Name = "txt_textoplantailla"
        Me.txt_textoplantailla.Size = New System.Drawing.Size(537, 149)
        Me.txt_textoplantailla.TabIndex = 33
        Me.txt_textoplantailla.Tag = Nothing
        Me.C1SuperTooltip1.SetToolTip(Me.txt_textoplantailla, "Escriba la plantilla para la construcción de la lista de mensajes")
        Me.txt_textoplantailla.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'txt_textoejemplo
        '
        Me.txt_textoejemplo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txt_textoejemplo.Location = New System.Drawing.Point(10, 58)
        Me.txt_textoejemplo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txt_textoejemplo.Multiline = True
        Me.txt_textoejemplo.Name = "txt_textoejemplo"
        Me.txt_textoejemplo.ReadOnly = True
        Me.txt_textoejemplo.Size = New System.Drawing.Size(535, 76)
        Me.txt_textoejemplo.TabIndex = 2
        Me.txt_textoejemplo.Text = "<nombre>,  le recordamos que su cuota #<numerocuota> por <montocuota> <moneda> v" & _
    "ence en fecha <fechavencimiento>. Contactenos al 355-1234"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(8, 28)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Ejemplo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(9, 148)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(134, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Plantilla de mensaje"
        '
        'link_copiarejemplo
        '
        Me.link_copiarejemplo.AutoSize = True
        Me.link_copiarejemplo.BackColor = System.Drawing.Color.Transparent
        Me.link_copiarejemplo.Location = New System.Drawing.Point(168, 148)
        Me.link_copiarejemplo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.link_copiarejemplo.Name = "link_copiarejemplo"
        Me.link_copiarejemplo.Size = New System.Drawing.Size(117, 17)
        Me.link_copiarejemplo.TabIndex = 6
        Me.link_copiarejemplo.TabStop = True
        Me.link_copiarejemplo.Text = "Copiar el ejemplo"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(360, 148)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(138, 17)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "caracteres restantes"
        '
        'lbl_caracteresRestantes
        '
        Me.lbl_caracteresRestantes.AutoSize = True
        Me.lbl_caracteresRestantes.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lbl_caracteresRestantes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbl_caracteresRestantes.Location = New System.Drawing.Point(510, 148)
        Me.lbl_caracteresRestantes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbl_caracteresRestantes.Name = "lbl_caracteresRestantes"
        Me.lbl_caracteresRestantes.Size = New System.Drawing.Size(32, 17)
        Me.lbl_caracteresRestantes.TabIndex = 24
        Me.lbl_caracteresRestantes.Text = "160"
        '
        'tabVistaprevia
        '
        Me.tabVistaprevia.Controls.Add(Me.pnl_notificar)
        Me.tabVistaprevia.Controls.Add(Me.gridVistaPrevia)
        Me.tabVistaprevia.Image = My.Resources.Resources.note_accept
        Me.tabVistaprevia.Location = New System.Drawing.Point(1, 33)
        Me.tabVistaprevia.Name = "tabVistaprevia"
        Me.tabVistaprevia.Size = New System.Drawing.Size(1629, 811)
        Me.tabVistaprevia.TabIndex = 5
        Me.tabVistaprevia.Text = "Vista previa de carga"
        '
        'pnl_notificar
        '
        Me.pnl_notificar.BackColor = System.Drawing.Color.Transparent
        Me.pnl_notificar.Controls.Add(Me.lblIgnorados)
        Me.pnl_notificar.Location = New System.Drawing.Point(11, 3)
        Me.pnl_notificar.Name = "pnl_notificar"
        Me.pnl_notificar.Size = New System.Drawing.Size(1041, 39)
        Me.pnl_notificar.TabIndex = 24
        Me.pnl_notificar.Visible = False
        '
        'lblIgnorados
        '
        Me.lblIgnorados.AutoSize = True
        Me.lblIgnorados.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblIgnorados.ForeColor = System.Drawing.Color.Blue
        Me.lblIgnorados.Location = New System.Drawing.Point(3, 18)
        Me.lblIgnorados.Name = "lblIgnorados"
        Me.lblIgnorados.Size = New System.Drawing.Size(210, 17)
        Me.lblIgnorados.TabIndex = 24
        Me.lblIgnorados.Text = "Se ignoraron X filas para cargar"
        '
        'gridVistaPrevia
        '
        Me.gridVistaPrevia.AllowDragging = C1.Win.C1FlexGrid.AllowDraggingEnum.None
        Me.gridVistaPrevia.AllowEditing = False
        Me.gridVistaPrevia.AllowFiltering = True
        Me.gridVistaPrevia.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridVistaPrevia.AutoResize = True
        Me.gridVistaPrevia.ColumnInfo = resources.GetString("gridVistaPrevia.ColumnInfo")
        Me.gridVistaPrevia.DataSource = Me.SpTraerCuotasBindingSource
        Me.gridVistaPrevia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gridVistaPrevia.Location = New System.Drawing.Point(0, 50)
        Me.gridVistaPrevia.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.gridVistaPrevia.Name = "gridVistaPrevia"
        Me.gridVistaPrevia.Rows.Count = 1
        Me.gridVistaPrevia.Rows.DefaultSize = 22
        Me.gridVistaPrevia.Size = New System.Drawing.Size(1581, 737)
        Me.gridVistaPrevia.StyleInfo = resources.GetString("gridVistaPrevia.StyleInfo")
        Me.gridVistaPrevia.TabIndex = 2
        Me.gridVistaPrevia.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'SpTraerCuotasBindingSource
        '
        Me.SpTraerCuotasBindingSource.DataMember = "spTraerCuotas"
        Me.SpTraerCuotasBindingSource.DataSource = Me.DsMensajes
        '
        'tab_usuarios
        '
        Me.tab_usuarios.Controls.Add(Me.chklistviewModulos)
        Me.tab_usuarios.Controls.Add(Me.C1FlexGrid4)
        Me.tab_usuarios.Controls.Add(Me.GroupBox10)
        Me.tab_usuarios.Controls.Add(IdLabel)
        Me.tab_usuarios.Controls.Add(Me.IdTextBox)
        Me.tab_usuarios.Controls.Add(NombreLabel)
        Me.tab_usuarios.Controls.Add(Me.NombreTextBox)
        Me.tab_usuarios.Controls.Add(HabilitadoLabel)
        Me.tab_usuarios.Controls.Add(Me.HabilitadoCheckBox)
        Me.tab_usuarios.Controls.Add(UsuarioLabel)
        Me.tab_usuarios.Controls.Add(Me.UsuarioTextBox)
        Me.tab_usuarios.Controls.Add(PasswordLabel)
        Me.tab_usuarios.Controls.Add(Me.PasswordTextBox)
        Me.tab_usuarios.Controls.Add(ModulosLabel)
        Me.tab_usuarios.Controls.Add(Me.ModulosTextBox)
        Me.tab_usuarios.Image = My.Resources.Resources.user_accept
        Me.tab_usuarios.Location = New System.Drawing.Point(1, 33)
        Me.tab_usuarios.Name = "tab_usuarios"
        Me.tab_usuarios.Size = New System.Drawing.Size(1629, 811)
        Me.tab_usuarios.TabIndex = 6
        Me.tab_usuarios.Text = "Usuarios"
        '
        'chklistviewModulos
        '
        Me.chklistviewModulos.CheckBoxes = True
        Me.chklistviewModulos.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.chklistviewModulos.HideSelection = False
        ListViewItem1.StateImageIndex = 0
        ListViewItem2.StateImageIndex = 0
        ListViewItem3.StateImageIndex = 0
        Me.chklistviewModulos.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1, ListViewItem2, ListViewItem3})
        Me.chklistviewModulos.Location = New System.Drawing.Point(416, 128)
        Me.chklistviewModulos.Name = "chklistviewModulos"
        Me.chklistviewModulos.Size = New System.Drawing.Size(294, 51)
        Me.chklistviewModulos.TabIndex = 51
        Me.chklistviewModulos.UseCompatibleStateImageBehavior = False
        Me.chklistviewModulos.View = System.Windows.Forms.View.List
        '
        'C1FlexGrid4
        '
        Me.C1FlexGrid4.AllowEditing = False
        Me.C1FlexGrid4.AllowFiltering = True
        Me.C1FlexGrid4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C1FlexGrid4.ColumnInfo = resources.GetString("C1FlexGrid4.ColumnInfo")
        Me.C1FlexGrid4.DataSource = Me.UsuariosBindingSource
        Me.C1FlexGrid4.Location = New System.Drawing.Point(0, 245)
        Me.C1FlexGrid4.Name = "C1FlexGrid4"
        Me.C1FlexGrid4.Rows.Count = 1
        Me.C1FlexGrid4.Rows.DefaultSize = 21
        Me.C1FlexGrid4.Size = New System.Drawing.Size(1222, 415)
        Me.C1FlexGrid4.TabIndex = 5
        Me.C1FlexGrid4.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2003Silver
        '
        'UsuariosBindingSource
        '
        Me.UsuariosBindingSource.DataMember = "usuarios"
        Me.UsuariosBindingSource.DataSource = Me.DsMensajes
        '
        'GroupBox10
        '
        Me.GroupBox10.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox10.Controls.Add(Me.BtnGuardOperador)
        Me.GroupBox10.Controls.Add(Me.BtnElimOperador)
        Me.GroupBox10.Controls.Add(Me.BtnNvoOperador)
        Me.GroupBox10.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox10.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox10.Size = New System.Drawing.Size(135, 57)
        Me.GroupBox10.TabIndex = 50
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Usuarios"
        '
        'BtnGuardOperador
        '
        Me.BtnGuardOperador.Image = My.Resources.Resources.guardar
        Me.BtnGuardOperador.Location = New System.Drawing.Point(91, 18)
        Me.BtnGuardOperador.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnGuardOperador.Name = "BtnGuardOperador"
        Me.BtnGuardOperador.Size = New System.Drawing.Size(32, 31)
        Me.BtnGuardOperador.TabIndex = 2
        Me.BtnGuardOperador.UseVisualStyleBackColor = True
        '
        'BtnElimOperador
        '
        Me.BtnElimOperador.Image = My.Resources.Resources.eliminar
        Me.BtnElimOperador.Location = New System.Drawing.Point(51, 18)
        Me.BtnElimOperador.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnElimOperador.Name = "BtnElimOperador"
        Me.BtnElimOperador.Size = New System.Drawing.Size(32, 31)
        Me.BtnElimOperador.TabIndex = 1
        Me.BtnElimOperador.UseVisualStyleBackColor = True
        '
        'BtnNvoOperador
        '
        Me.BtnNvoOperador.Image = My.Resources.Resources.nuevo
        Me.BtnNvoOperador.Location = New System.Drawing.Point(11, 18)
        Me.BtnNvoOperador.Margin = New System.Windows.Forms.Padding(4)
        Me.BtnNvoOperador.Name = "BtnNvoOperador"
        Me.BtnNvoOperador.Size = New System.Drawing.Size(32, 31)
        Me.BtnNvoOperador.TabIndex = 0
        Me.BtnNvoOperador.UseVisualStyleBackColor = True
        '
        'IdTextBox
        '
        Me.IdTextBox.BackColor = System.Drawing.SystemColors.Control
        Me.IdTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.UsuariosBindingSource, "id", True))
        Me.IdTextBox.Enabled = False
        Me.IdTextBox.Location = New System.Drawing.Point(95, 74)
        Me.IdTextBox.Name = "IdTextBox"
        Me.IdTextBox.Size = New System.Drawing.Size(200, 22)
        Me.IdTextBox.TabIndex = 37
        '
        'NombreTextBox
        '
        Me.NombreTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.UsuariosBindingSource, "nombre", True))
        Me.NombreTextBox.Location = New System.Drawing.Point(95, 102)
        Me.NombreTextBox.Name = "NombreTextBox"
        Me.NombreTextBox.Size = New System.Drawing.Size(200, 22)
        Me.NombreTextBox.TabIndex = 0
        '
        'HabilitadoCheckBox
        '
        Me.HabilitadoCheckBox.BackColor = System.Drawing.Color.Transparent
        Me.HabilitadoCheckBox.Checked = True
        Me.HabilitadoCheckBox.CheckState = System.Windows.Forms.CheckState.Checked
        ' Bound to Checked: Mono's bindings cannot turn the column's Boolean into a CheckState.
        Me.HabilitadoCheckBox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", Me.UsuariosBindingSource, "habilitado", True))
        Me.HabilitadoCheckBox.Location = New System.Drawing.Point(96, 196)
        Me.HabilitadoCheckBox.Name = "HabilitadoCheckBox"
        Me.HabilitadoCheckBox.Size = New System.Drawing.Size(98, 23)
        Me.HabilitadoCheckBox.TabIndex = 3
        Me.HabilitadoCheckBox.Text = "_"
        Me.HabilitadoCheckBox.UseVisualStyleBackColor = False
        '
        'UsuarioTextBox
        '
        Me.UsuarioTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.UsuariosBindingSource, "usuario", True))
        Me.UsuarioTextBox.Location = New System.Drawing.Point(95, 135)
        Me.UsuarioTextBox.Name = "UsuarioTextBox"
        Me.UsuarioTextBox.Size = New System.Drawing.Size(200, 22)
        Me.UsuarioTextBox.TabIndex = 1
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.UsuariosBindingSource, "password", True))
        Me.PasswordTextBox.Location = New System.Drawing.Point(95, 163)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.Size = New System.Drawing.Size(200, 22)
        Me.PasswordTextBox.TabIndex = 2
        '
        'ModulosTextBox
        '
        Me.ModulosTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.UsuariosBindingSource, "modulos", True))
        Me.ModulosTextBox.Enabled = False
        Me.ModulosTextBox.Location = New System.Drawing.Point(416, 102)
        Me.ModulosTextBox.Name = "ModulosTextBox"
        Me.ModulosTextBox.Size = New System.Drawing.Size(294, 22)
        Me.ModulosTextBox.TabIndex = 49
        '
        'TimerGrid
        '
        Me.TimerGrid.Enabled = True
        Me.TimerGrid.Interval = 90000
        '
        'ProcesoEnviandoSMS
        '
        Me.ProcesoEnviandoSMS.WorkerReportsProgress = True
        Me.ProcesoEnviandoSMS.WorkerSupportsCancellation = True
        '
        'Timer1Enviar
        '
        Me.Timer1Enviar.Enabled = True
        Me.Timer1Enviar.Interval = 60000
        '
        'C1SuperTooltip1
        '
        Me.C1SuperTooltip1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        '
        'TimerCargar
        '
        Me.TimerCargar.Enabled = True
        Me.TimerCargar.Interval = 60000
        '
        'TimerSenalModem
        '
        Me.TimerSenalModem.Enabled = True
        Me.TimerSenalModem.Interval = 180000
        '
        'TimerSMSEntrada
        '
        Me.TimerSMSEntrada.Enabled = True
        Me.TimerSMSEntrada.Interval = 30000
        '
        'TimerSaldo
        '
        Me.TimerSaldo.Enabled = True
        Me.TimerSaldo.Interval = 60000
        '
        'chkModulos
        '
        Me.chkModulos.FormattingEnabled = True
        Me.chkModulos.Items.AddRange(New Object() {"OPERADOR", "REPORTES", "WEB"})
        Me.chkModulos.Location = New System.Drawing.Point(719, 125)
        Me.chkModulos.Name = "chkModulos"
        Me.chkModulos.Size = New System.Drawing.Size(120, 89)
        Me.chkModulos.TabIndex = 51
        '
        'ParametrosBindingSource
        '
        Me.ParametrosBindingSource.DataMember = "parametros"
        Me.ParametrosBindingSource.DataSource = Me.DsMensajes
        '
        'SpTraerCuotasTableAdapterBindingSource
        '
        Me.SpTraerCuotasTableAdapterBindingSource.DataSource = GetType(SMSEngine_servidor.DsMensajesTableAdapters.spTraerCuotasTableAdapter)
        '
        'MessagesBindingSource
        '
        Me.MessagesBindingSource.DataMember = "messages"
        Me.MessagesBindingSource.DataSource = Me.DsMensajes
        '
        'MessagesTableAdapter
        '
        Me.MessagesTableAdapter.ClearBeforeFill = True
        '
        'LogCargadeDatosTableAdapter
        '
        Me.LogCargadeDatosTableAdapter.ClearBeforeFill = True
        '
        'MessagesInTableAdapter
        '
        Me.MessagesInTableAdapter.ClearBeforeFill = True
        '
        'SpTraerCuotasTableAdapter
        '
        Me.SpTraerCuotasTableAdapter.ClearBeforeFill = True
        '
        'UsuariosTableAdapter
        '
        Me.UsuariosTableAdapter.ClearBeforeFill = True
        '
        'TableAdapterManager
        '
        Me.TableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.TableAdapterManager.logCargadeDatos1TableAdapter = Nothing
        Me.TableAdapterManager.logCargadeDatosTableAdapter = Me.LogCargadeDatosTableAdapter
        Me.TableAdapterManager.messagesInTableAdapter = Me.MessagesInTableAdapter
        Me.TableAdapterManager.messagesMethods2TableAdapter = Nothing
        Me.TableAdapterManager.messagesTableAdapter = Me.MessagesTableAdapter
        Me.TableAdapterManager.parametrosTableAdapter = Nothing
        Me.TableAdapterManager.plantillasTableAdapter = Nothing
        Me.TableAdapterManager.UpdateOrder = SMSEngine_servidor.DsMensajesTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        Me.TableAdapterManager.usuariosTableAdapter = Me.UsuariosTableAdapter
        '
        'ParametrosTableAdapter
        '
        Me.ParametrosTableAdapter.ClearBeforeFill = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1631, 998)
        Me.Controls.Add(Me.C1DockingTab1)
        Me.Controls.Add(Me.C1Ribbon1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Main"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Módulo procesador de mensajes      -       Sistema de cobranza por SMS v.XX." & _
    "       -       EvteVan"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1Ribbon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab1.ResumeLayout(False)
        Me.tab_mensajes.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.C1StatusBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.enviosGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsMensajes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_entrantes.ResumeLayout(False)
        Me.tab_entrantes.PerformLayout()
        CType(Me.C1FlexGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MessagesInBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_procesando.ResumeLayout(False)
        Me.tabHistoricoCarga.ResumeLayout(False)
        CType(Me.C1FlexGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogCargadeDatosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_plantilla.ResumeLayout(False)
        Me.tab_plantilla.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grp_plantilla.ResumeLayout(False)
        Me.grp_plantilla.PerformLayout()
        CType(Me.txt_textoplantailla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabVistaprevia.ResumeLayout(False)
        Me.pnl_notificar.ResumeLayout(False)
        Me.pnl_notificar.PerformLayout()
        CType(Me.gridVistaPrevia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpTraerCuotasBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab_usuarios.ResumeLayout(False)
        Me.tab_usuarios.PerformLayout()
        CType(Me.C1FlexGrid4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UsuariosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox10.ResumeLayout(False)
        CType(Me.ParametrosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpTraerCuotasTableAdapterBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MessagesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        ' Set once bound: Mono's BindingSource refuses a sort while it is being initialized.
        Me.MessagesBindingSource.Sort = "id desc"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
