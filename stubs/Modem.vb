' Plain stand-in that simulates one GSM modem for the mCore, lcgsmSMSLib and SMSEngine libraries,
' written for this project because the libraries and the device are not available here.
' This file holds the simulated device that the three libraries share.
'
' The device:
'   port    SIMULATED_MODEM_PORT, default "COM4" (any letter case answers; unset or blank means COM4).
'   folder  SIMULATED_MODEM_DIR, default <LocalApplicationData>/SimulatedModem, with
'           inbox/*.txt  an SMS the modem has received: first line the phone number, the rest the text;
'           calls/*.txt  an incoming call: first line the caller number (empty for a hidden number);
'           log/modem.log  the default send log of mCore.SMS.
Imports System.IO
Imports System.Text.RegularExpressions

Namespace SimulatedGsmModem

    Friend NotInheritable Class Device

        Friend Const NoModem As Integer = 1
        Friend Const PortBusy As Integer = 2
        Friend Const NotConnected As Integer = 3
        Friend Const BadNumber As Integer = 4

        Friend Const Manufacturer As String = "Simulated"
        Friend Const Model As String = "GSM modem"
        Friend Const Network As String = "Simulated network"
        ''' <summary>Signal in percent, as a gauge from 0 to 100 shows it.</summary>
        Friend Const Signal As Integer = 80
        ''' <summary>The time a message takes to go out, and then until the network reports it delivered.</summary>
        Friend Const TransmitMilliseconds As Integer = 2000
        Friend Const DeliveryMilliseconds As Integer = 2000

        Private Shared ReadOnly gate As New Object()
        Private Shared owner As Object

        Private Sub New()
        End Sub

        Friend Shared ReadOnly Property PortName As String
            Get
                Dim name = Environment.GetEnvironmentVariable("SIMULATED_MODEM_PORT")
                Return If(String.IsNullOrWhiteSpace(name), "COM4", name.Trim())
            End Get
        End Property

        Friend Shared ReadOnly Property Folder As String
            Get
                Dim dir = Environment.GetEnvironmentVariable("SIMULATED_MODEM_DIR")
                If String.IsNullOrWhiteSpace(dir) Then
                    dir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "SimulatedModem")
                End If
                Return dir
            End Get
        End Property

        Friend Shared ReadOnly Property InboxFolder As String
            Get
                Return Path.Combine(Folder, "inbox")
            End Get
        End Property

        Friend Shared ReadOnly Property CallsFolder As String
            Get
                Return Path.Combine(Folder, "calls")
            End Get
        End Property

        Friend Shared ReadOnly Property LogFolder As String
            Get
                Return Path.Combine(Folder, "log")
            End Get
        End Property

        ''' <summary>The ports where the simulated modem answers: just its own.</summary>
        Friend Shared Function ModemPorts() As String()
            Return {PortName}
        End Function

        Friend Shared Function Answers(port As String) As Boolean
            Return port IsNot Nothing AndAlso String.Equals(port.Trim(), PortName, StringComparison.OrdinalIgnoreCase)
        End Function

        ''' <summary>Opens the port for one library object at a time, as a serial port is opened.</summary>
        Friend Shared Function Open(who As Object, port As String, ByRef code As Integer, ByRef description As String) As Boolean
            If Not Answers(port) Then
                code = NoModem : description = "No modem answers on port " & port
                Return False
            End If
            SyncLock gate
                If owner IsNot Nothing AndAlso owner IsNot who Then
                    code = PortBusy : description = "Port " & port & " is in use"
                    Return False
                End If
                owner = who
            End SyncLock
            Prepare()
            Return True
        End Function

        Friend Shared Sub Close(who As Object)
            SyncLock gate
                If owner Is who Then owner = Nothing
            End SyncLock
        End Sub

        ''' <summary>Creates the device folders.</summary>
        Private Shared Sub Prepare()
            Directory.CreateDirectory(InboxFolder)
            Directory.CreateDirectory(CallsFolder)
        End Sub

        ''' <summary>The *.txt files of a folder that have been still for a moment, oldest first.</summary>
        Friend Shared Function ArrivedFiles(dir As String) As String()
            If Not Directory.Exists(dir) Then Return New String() {}
            Dim settled = Date.UtcNow.AddMilliseconds(-300)
            Return New DirectoryInfo(dir).GetFiles("*.txt").
                Where(Function(f) f.LastWriteTimeUtc < settled).
                OrderBy(Function(f) f.LastWriteTimeUtc).ThenBy(Function(f) f.Name).
                Select(Function(f) f.FullName).ToArray()
        End Function

        ''' <summary>Splits a dropped file into its first line and the rest.</summary>
        Friend Shared Sub ReadDropped(file As String, ByRef firstLine As String, ByRef rest As String)
            Dim content = IO.File.ReadAllText(file).Replace(vbCrLf, vbLf).Replace(vbCr, vbLf)
            Dim cut = content.IndexOf(vbLf)
            firstLine = If(cut < 0, content, content.Substring(0, cut)).Trim()
            rest = If(cut < 0, "", content.Substring(cut + 1)).TrimEnd(ChrW(10)).Replace(vbLf, Environment.NewLine)
        End Sub

        Friend Shared Sub Delete(file As String)
            Try
                IO.File.Delete(file)
            Catch ex As IOException
            Catch ex As UnauthorizedAccessException
            End Try
        End Sub

        Friend Shared Function IsValidNumber(number As String) As Boolean
            Return number IsNot Nothing AndAlso Regex.IsMatch(number.Replace(" ", ""), "^\+?[0-9]{3,15}$")
        End Function

        ''' <summary>Appends a time-stamped line; line breaks in the text are written as \n.</summary>
        Friend Shared Sub AppendLog(file As String, text As String)
            SyncLock gate
                Directory.CreateDirectory(Path.GetDirectoryName(Path.GetFullPath(file)))
                IO.File.AppendAllText(file, Date.Now.ToString("yyyy-MM-dd HH:mm:ss") & "  " & OneLine(text) & Environment.NewLine)
            End SyncLock
        End Sub

        ''' <summary>Drops log lines older than daysToKeep days; 0 empties the log.</summary>
        Friend Shared Sub TrimLog(file As String, daysToKeep As Integer)
            SyncLock gate
                If Not IO.File.Exists(file) Then Return
                If daysToKeep <= 0 Then IO.File.WriteAllText(file, "") : Return
                Dim since = Date.Now.Date.AddDays(-daysToKeep)
                Dim stamp As Date
                IO.File.WriteAllLines(file, IO.File.ReadAllLines(file).Where(Function(line)
                    Return line.Length >= 19 AndAlso Date.TryParseExact(line.Substring(0, 19), "yyyy-MM-dd HH:mm:ss",
                        Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, stamp) AndAlso stamp >= since
                End Function).ToArray())
            End SyncLock
        End Sub

        Friend Shared Function LogKilobytes(file As String) As Long
            Return If(IO.File.Exists(file), New FileInfo(file).Length \ 1024, 0)
        End Function

        Friend Shared Function OneLine(text As String) As String
            Return If(text, "").Replace(vbCrLf, "\n").Replace(vbLf, "\n").Replace(vbCr, "\n")
        End Function

    End Class

End Namespace
