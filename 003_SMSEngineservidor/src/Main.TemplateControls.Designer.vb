Imports System.Data.SqlClient
Imports mCoreLib.mTools
Imports mCoreLib.lcgSMS

Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents txt_puerto As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents btCargarConfigPredet As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents lsParidad As C1.Win.C1Ribbon.RibbonComboBox
    Friend WithEvents RibbonButton2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton3 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton15 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton16 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonButton17 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents Timer1Enviar As System.Windows.Forms.Timer
    Friend WithEvents RibbonGroup11 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents chk_guardarLog As C1.Win.C1Ribbon.RibbonCheckBox
    Friend WithEvents btn_abrirLog As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents btn_vaciarLog As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents tab_procesando As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents List_procesando As Windows.Forms.ListBox
    Friend WithEvents rtCredito As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents ContadorMensajes As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents DsMensajes As DsMensajes
    Friend WithEvents MessagesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MessagesTableAdapter As DsMensajesTableAdapters.messagesTableAdapter
    Friend WithEvents dateDesde As C1.Win.C1Ribbon.RibbonDatePicker
    Friend WithEvents dateHasta As C1.Win.C1Ribbon.RibbonDatePicker
    Friend WithEvents tab_plantilla As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents grp_plantilla As System.Windows.Forms.GroupBox
    Friend WithEvents txt_textoejemplo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents link_copiarejemplo As LinkLabel
    Friend WithEvents Label10 As Label
    Friend WithEvents lbl_caracteresRestantes As Label
    Friend WithEvents C1SuperTooltip1 As C1.Win.C1SuperTooltip.C1SuperTooltip
    Friend WithEvents txt_textoplantailla As C1.Win.C1Input.C1TextBox
    Friend WithEvents TimerCargar As System.Windows.Forms.Timer
    Friend WithEvents CargaAutomatica As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonLabel3 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents horaCarga As C1.Win.C1Ribbon.RibbonTimePicker
    Friend WithEvents ProcesoCargaAutomaticaCuotas As System.ComponentModel.BackgroundWorker
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents btnEnviarPruebaPlantilla As Button
    Friend WithEvents txt_NumeroMensajePrueba As MaskedTextBox
    Friend WithEvents chkCargarAutomaticamente As C1.Win.C1Ribbon.RibbonCheckBox
    Friend WithEvents txtContadorMensajes As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents ReiniciarContador As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents ProcesoEnvioSMSPrueba As System.ComponentModel.BackgroundWorker
    Friend WithEvents TimerSenalModem As System.Windows.Forms.Timer
    Friend WithEvents chkEnviarAutomaticamente As C1.Win.C1Ribbon.RibbonCheckBox
    Friend WithEvents RibbonLabel5 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents numActualizarGrid As C1.Win.C1Ribbon.RibbonNumericBox
    Friend WithEvents ProcesosActualizarGrid As System.ComponentModel.BackgroundWorker
    Friend WithEvents C1FlexGrid2 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents LogCargadeDatosTableAdapter As DsMensajesTableAdapters.logCargadeDatosTableAdapter
    Friend WithEvents LogCargadeDatosBindingSource As BindingSource
End Class
