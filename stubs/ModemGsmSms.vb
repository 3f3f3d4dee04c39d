' Plain stand-in that simulates one GSM modem for the lcgsmSMSLib library (class GSMSMS), written
' for this project because the library and the device are not available here. The simulated
' device itself is in Modem.vb; this class raises no events and sends at once.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports SimulatedGsmModem

Namespace lcgsmSMSLib

    ''' <summary>One simulated GSM modem on a serial port, used by calls that wait for the answer.</summary>
    Public Class GSMSMS
        Inherits Component

        Private opened As Boolean
        Private lastSent As Date = Date.MinValue
        Private errorNumber As Integer
        Private errorText As String = ""
        Private licenseDetails As String() = {}

        Public Property COMPort As String = ""
        Public Property BaudRate As Integer = 9600
        ''' <summary>"N", "E" or "O".</summary>
        Public Property Parity As String = "N"
        Public Property DataBits As Integer = 8
        Public Property StopBits As String = "1"
        Public Property FlowControl As Integer
        ''' <summary>"SM" or "ME".</summary>
        Public Property InboxMemory As String = "SM"
        ''' <summary>Milliseconds kept between two messages.</summary>
        Public Property SMSInterval As Integer
        Public Property SMSRetry As Integer
        Public Property CharEncoding As Integer
        ''' <summary>When True, logs1.slog under LogPath records what the modem sends.</summary>
        Public Property Log As Boolean
        Public Property LogPath As String = ""

        ''' <summary>Holds what it is given and checks nothing.</summary>
        Public Sub License(licensee As String, key As String, licenseType As String)
            licenseDetails = {licensee, key, licenseType}
        End Sub

        Public ReadOnly Property ErrorNo As Integer
            Get
                Return errorNumber
            End Get
        End Property

        Public ReadOnly Property ErrorDescription As String
            Get
                Return errorText
            End Get
        End Property

        Public ReadOnly Property SignalStrength As Integer
            Get
                Return If(opened, Device.Signal, 0)
            End Get
        End Property

        Public ReadOnly Property NetworkInfo As String
            Get
                Return If(opened, Device.Network, "")
            End Get
        End Property

        Public ReadOnly Property Manufacturer As String
            Get
                Return If(opened, Device.Manufacturer, "")
            End Get
        End Property

        Public ReadOnly Property Model As String
            Get
                Return If(opened, Device.Model, "")
            End Get
        End Property

        Public Function GetAvailableCOMPorts() As String()
            Return Device.ModemPorts()
        End Function

        ''' <summary>The port and the modem that answers on it, or "" when none answers.</summary>
        Public Function DetectModem(port As String, timeout As Integer) As String
            Return If(Device.Answers(port), port & " - " & Device.Manufacturer & " " & Device.Model, "")
        End Function

        Public Function OpenCOMPort() As Boolean
            SetError(0, "")
            If opened Then Return True
            Dim code As Integer, description As String = Nothing
            opened = Device.Open(Me, COMPort, code, description)
            If opened Then
                WriteLog(String.Format("Opened {0}: {1} baud, {2} data bits, parity {3}, stop bits {4}, flow {5}, memory {6}",
                                       COMPort, BaudRate, DataBits, Parity, StopBits, FlowControl, InboxMemory))
            Else
                SetError(code, description)
                WriteLog("Open failed: " & description)
            End If
            Return opened
        End Function

        Public Sub CloseCOMPort()
            If Not opened Then Return
            opened = False
            Device.Close(Me)
            WriteLog("Closed " & COMPort)
        End Sub

        ''' <summary>Sends one message, keeping SMSInterval after the previous one; False with ErrorNo set on failure.</summary>
        Public Function SendMessage(text As String, number As String, deliveryReport As Boolean, flash As Boolean) As Boolean
            SetError(0, "")
            If Not opened Then
                SetError(Device.NotConnected, "The COM port is not open")
            ElseIf Not Device.IsValidNumber(number) Then
                SetError(Device.BadNumber, "Invalid destination number: " & number)
            End If
            If errorNumber > 0 Then
                WriteLog("FAILED to " & number & ": " & errorText)
                Return False
            End If
            Dim wait = lastSent.AddMilliseconds(SMSInterval) - Date.Now
            If wait > TimeSpan.Zero Then Thread.Sleep(wait)
            lastSent = Date.Now
            WriteLog("SENT to " & number & If(deliveryReport, " (report asked)", "") & If(flash, " (flash)", "") & ": " & text)
            Return True
        End Function

        Private Sub WriteLog(text As String)
            If Not Log Then Return
            Try
                Device.AppendLog(Path.Combine(If(String.IsNullOrEmpty(LogPath), Device.LogFolder, LogPath), "logs1.slog"), text)
            Catch ex As IOException
            Catch ex As UnauthorizedAccessException
            End Try
        End Sub

        Private Sub SetError(code As Integer, description As String)
            errorNumber = code : errorText = description
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then CloseCOMPort()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
