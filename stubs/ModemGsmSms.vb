' Plain stand-in for the lcgsmSMSLib library (class GSMSMS), written for this project because the
' library is not available here. The server selects the other library (LIB1) at its start, so this
' object is only given its settings and licence and disposed: it holds what it is given, and
' reaches no device (no ports, no modem, nothing sent).
Imports System.ComponentModel

Namespace lcgsmSMSLib

    Public Class GSMSMS
        Inherits Component

        Public Property COMPort As String = ""
        Public Property BaudRate As Integer
        Public Property Parity As String = ""
        Public Property DataBits As Integer
        Public Property StopBits As String = ""
        Public Property FlowControl As Integer
        Public Property InboxMemory As String = ""
        Public Property SMSInterval As Integer
        Public Property SMSRetry As Integer
        Public Property CharEncoding As Integer
        Public Property Log As Boolean
        Public Property LogPath As String = ""

        Public ReadOnly Property ErrorNo As Integer
        Public ReadOnly Property ErrorDescription As String = ""
        Public ReadOnly Property SignalStrength As Integer
        Public ReadOnly Property NetworkInfo As String = ""
        Public ReadOnly Property Manufacturer As String = ""
        Public ReadOnly Property Model As String = ""

        ''' <summary>Takes the licence details and checks nothing.</summary>
        Public Sub License(licensee As String, key As String, licenseType As String)
        End Sub

        Public Function GetAvailableCOMPorts() As String()
            Return {}
        End Function

        Public Function DetectModem(port As String, timeout As Integer) As String
            Return ""
        End Function

        Public Function OpenCOMPort() As Boolean
            Return False
        End Function

        Public Sub CloseCOMPort()
        End Sub

        Public Function SendMessage(text As String, number As String, deliveryReport As Boolean, flash As Boolean) As Boolean
            Return False
        End Function
    End Class

End Namespace
