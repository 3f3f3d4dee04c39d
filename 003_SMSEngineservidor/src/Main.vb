' Holds the state shared by the main Windows Forms window: a GSMSMS object, serial-port fields,
' status flags, grid position and filter values, and a Mailer. It also pairs typed-dataset table
' adapters with data tables and row variables for several message, quota, configuration and
' load-log tables. Fields declared As New are created when the form is constructed. The others
' stay Nothing until code assigns them.
Imports C1
Imports System.Threading
Imports lcgsmSMSLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Main
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

#Region "Variables"

    ''' <summary>
    ''' Protected rather than Dim, so forms derived from Main can reach this same GSMSMS instance.
    ''' </summary>
    Protected objetoSMS3 As New GSMSMS
    Dim strMyAppName As String
    Dim blnFormLoaded As Boolean

    Dim ports As System.IO.Ports.SerialPort
    Dim portlist() As String
    Dim resp As String
    Dim mensaje As String
    Dim xlog As String

    Dim xenviando As Boolean

    Dim xGridPosition As Integer
    Dim xScrollPosition As Point
    Dim xFiltro As String

    Dim LibModem As String
    ''' <summary>Runs the balance query, which waits for room in the modem queue, off the form's thread.</summary>
    Dim WithEvents ProcesoConsultarSaldo As New System.ComponentModel.BackgroundWorker

    Dim TextoMensaje As String


    Dim daMensajes As New DsMensajesTableAdapters.messagesMethodsTableAdapter
    Dim dtMensajes As New DsMensajes.messagesMethodsDataTable
    ''' <summary>
    ''' Each row variable is only a reference and stays Nothing until a row is assigned.
    ''' </summary>
    Dim drMensajes As DsMensajes.messagesMethodsRow

    Dim daMensajes1 As New DsMensajesTableAdapters.messagesMethodsTableAdapter
    ''' <summary>
    ''' Unlike dtMensajes, this table is not created here, so it is Nothing until assigned.
    ''' </summary>
    Dim dtMensajes1 As DsMensajes.messagesMethodsDataTable
    Dim drMensajes1 As DsMensajes.messagesMethodsRow

    Dim daMensajesEnvios As New DsMensajesTableAdapters.messagesMethods1TableAdapter


    Dim daMensajesPendiente As New DsMensajesTableAdapters.messagesMethods2TableAdapter
    Dim dtMensajesPendiente As New DsMensajes.messagesMethods2DataTable
    Dim drMensajesPendiente As DsMensajes.messagesMethods2Row

    Dim damensajesin As New DsMensajesTableAdapters.messagesInTableAdapter
    ''' <summary>
    ''' Nothing until assigned, as are dtConfig and daCargaHoy.
    ''' </summary>
    Dim dtmensajesin As DsMensajes.messagesInDataTable
    Dim drmensajesin As DsMensajes.messagesInRow

    Dim daCargarCuotas As New DsMensajesTableAdapters.spTraerCuotasTableAdapter
    Dim dtCargarCuotas As New DsMensajes.spTraerCuotasDataTable
    Dim drCargarCuotas As DsMensajes.spTraerCuotasRow


    Dim daCargarMensajes As New DsMensajesTableAdapters.spCargarMensajesTableAdapter
    Dim dtCargarMensajes As New DsMensajes.spCargarMensajesDataTable
    Dim drCargarMensajes As DsMensajes.spCargarMensajesRow

    Dim daConfig As New DsMensajesTableAdapters.configTableAdapter
    Dim dtConfig As DsMensajes.configDataTable
    Dim drConfig As DsMensajes.configRow

    Dim daLogcargas As New DsMensajesTableAdapters.logCargadeDatosTableAdapter

    ''' <summary>
    ''' This is the only table adapter not created with New, so it must be assigned before use.
    ''' </summary>
    Dim daCargaHoy As DsMensajesTableAdapters.logCargadeDatos1TableAdapter


    Dim daMessages As New DsMensajesTableAdapters.messagesTableAdapter


    Private mail As New Mailer


#End Region

End Class
