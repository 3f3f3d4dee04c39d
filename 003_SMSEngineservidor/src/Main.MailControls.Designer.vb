Partial Class Main
    Inherits System.Windows.Forms.Form


    Friend WithEvents txtResultadoEjemplo As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ConsultarSaldoAutom As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents btnConsultarSaldo As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents chkSaldoAutomaticamente As C1.Win.C1Ribbon.RibbonCheckBox
    Friend WithEvents NotificacionSaldo As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents txtNotificacionesCredito As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents txtHoraSaldo As C1.Win.C1Ribbon.RibbonTimePicker
    Friend WithEvents RibbonGroup17 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents txtEmailSmtp As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents txtEmailUser As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents txtEmailPassword As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents txtEmailFrom As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents txtEmailPuerto As C1.Win.C1Ribbon.RibbonNumericBox
    Friend WithEvents RibbonGroup18 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents txtEmailPruebaEmail As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents NotificarCarga As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonLabel7 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents txtEmailReportedeCarga As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents NotificarRespuestas As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonLabel8 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents txtEmailRecibidos As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents TimerSMSEntrada As System.Windows.Forms.Timer
    Friend WithEvents ProcesoNotificarSMSEntrada As System.ComponentModel.BackgroundWorker
    Friend WithEvents chlEnviarUltimoMensajeEnviado As C1.Win.C1Ribbon.RibbonCheckBox
    Friend WithEvents tab_entrantes As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents MessagesInBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MessagesInTableAdapter As SMSEngine_servidor.DsMensajesTableAdapters.messagesInTableAdapter
    Friend WithEvents butActualizar As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents CargaManual As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents FechaReferencia As C1.Win.C1Ribbon.RibbonDatePicker
    Friend WithEvents butCargaManual As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents FechaEnvioMensaje As C1.Win.C1Ribbon.RibbonDatePicker
    Friend WithEvents RibbonLabel9 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents ProcesoCargaManual As System.ComponentModel.BackgroundWorker
    Friend WithEvents RecibirMensajes As System.Windows.Forms.Button
    Friend WithEvents C1FlexGrid3 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents EnviarEntreLasHoras As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonLabel10 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents HoraDesde As C1.Win.C1Ribbon.RibbonTimePicker
    Friend WithEvents HoraHasta As C1.Win.C1Ribbon.RibbonTimePicker
    Friend WithEvents TimerSaldo As System.Windows.Forms.Timer
    Friend WithEvents btnEnviarEmailPrueba As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup181 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents txtLicenciaEmpresa As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents txtLicenciaInstalado As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents txtLicenciaExpira As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents RibbonButton1 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton14 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents tabVistaprevia As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents gridVistaPrevia As C1.Win.C1FlexGrid.C1FlexGrid
End Class
