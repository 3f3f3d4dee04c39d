Partial Class Main
    Inherits System.Windows.Forms.Form

    Friend WithEvents lbl_timer As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents RibbonSeparator3 As C1.Win.C1Ribbon.RibbonSeparator
    Friend WithEvents statBaseDatos As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents Label6 As Global.System.Windows.Forms.Label

    Friend WithEvents RibbonLabel151 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents RibbonLabel16 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents RibbonLabel17 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents NotificacionContador As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents chkNotificarContador As C1.Win.C1Ribbon.RibbonCheckBox
    Friend WithEvents NumNotificarcuandollegueA As C1.Win.C1Ribbon.RibbonNumericBox
    Friend WithEvents txtNotificarNrodeCel As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents PausarSegunContador As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents checkPausarEnvio As C1.Win.C1Ribbon.RibbonCheckBox
    Friend WithEvents NumPausarCuandoLlegueA As C1.Win.C1Ribbon.RibbonNumericBox
    Friend WithEvents MensajesSinEnviar As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents chkEnviarPendientesAntiguos As C1.Win.C1Ribbon.RibbonCheckBox
    Friend WithEvents btnReagendaryEnviar As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents btnDescartarAntiguos As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents btnQuitarFiltros As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonLabel18 As C1.Win.C1Ribbon.RibbonLabel
    Friend WithEvents RibbonGroup1 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents btnReagendaryEnviarHoy As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents btnDescartarSinEnviarHoy As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents chklistviewModulos As System.Windows.Forms.ListView
    Friend WithEvents C1FlexGrid4 As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents GroupBox10 As Global.System.Windows.Forms.GroupBox
    Friend WithEvents BtnGuardOperador As Global.System.Windows.Forms.Button
    Friend WithEvents BtnElimOperador As Global.System.Windows.Forms.Button
    Friend WithEvents BtnNvoOperador As Global.System.Windows.Forms.Button
    Friend WithEvents IdTextBox As Global.System.Windows.Forms.TextBox
    Friend WithEvents NombreTextBox As Global.System.Windows.Forms.TextBox
    Friend WithEvents HabilitadoCheckBox As Global.System.Windows.Forms.CheckBox
    Friend WithEvents UsuarioTextBox As Global.System.Windows.Forms.TextBox
    Friend WithEvents PasswordTextBox As Global.System.Windows.Forms.TextBox
    Friend WithEvents chkModulos As Global.System.Windows.Forms.CheckedListBox
    Friend WithEvents chkNotificarVencimientoLicencia As C1.Win.C1Ribbon.RibbonCheckBox
    Friend WithEvents txtCelNotificarExpiracion As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents txtEmailNotificarExpiracion As C1.Win.C1Ribbon.RibbonTextBox
    Friend WithEvents RibbonGroup7 As C1.Win.C1Ribbon.RibbonGroup
    Protected WithEvents objetoSMS1 As New mCore.SMS
End Class
