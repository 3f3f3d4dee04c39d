' Plain stand-in that simulates one GSM modem for the SMSEngine library (Modem, GeneralException),
' written for this project because the library and the device are not available here. The
' simulated device itself is in Modem.vb.
Imports SimulatedGsmModem

Namespace SMSEngine

    ''' <summary>Finds the ports where a modem answers; each modem found is a Modem with its Port.</summary>
    Public Class Modem
        Private found As Modem() = {}

        Public Sub New()
        End Sub

        Private Sub New(portName As String)
            Port = portName
        End Sub

        Public ReadOnly Property Port As String = ""

        Public Function GetAvailableModemPorts() As List(Of String)
            Return Device.ModemPorts().ToList()
        End Function

        ''' <summary>Asks every port; GetAvailableModems then returns the modems that answered.</summary>
        Public Sub AutoDetect()
            found = GetAvailableModemPorts().Select(Function(p) New Modem(p)).ToArray()
        End Sub

        Public Function GetAvailableModems() As Modem()
            Return found
        End Function
    End Class

    Public Class GeneralException
        Inherits Exception

        Public Sub New(message As String, innerException As Exception)
            MyBase.New(message, innerException)
        End Sub
    End Class

End Namespace
