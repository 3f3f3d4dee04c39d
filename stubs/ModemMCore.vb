' Plain stand-in that simulates one GSM modem for the mCore library (class SMS with its queue,
' inbox, events, exceptions and enums), written for this project because the library and the
' device are not available here. The simulated device itself is in Modem.vb.
'
' Events are raised on the thread that created the SMS object (or, if that thread had no
' SynchronizationContext, the one that called Connect): the context is captured and each event is
' posted to it in order, as a component does for a form. Without a context they are raised on the
' library's own threads.
Imports System.ComponentModel
Imports System.IO
Imports System.Threading
Imports SimulatedGsmModem

Namespace mCore

    Public Enum BaudRate
        BaudRate_115200 = 115200
    End Enum

    Public Enum DataBits
        Eight = 8
    End Enum

    Public Enum StopBits
        One = 1
    End Enum

    Public Enum Parity
        None = 0
    End Enum

    Public Enum FlowControl
        RTS_CTS = 1
    End Enum

    Public Enum Encoding
        [Default] = 0
    End Enum

    Public Enum LongMessage
        Concatenate = 1
    End Enum

    Public Enum MessageMemory
        SM = 0
        [ME] = 1
        MT = 2
    End Enum

    Public Enum LogType
        DONT_SAVE = 0
        SAVE_ONLY = 1
    End Enum

    ''' <summary>The queue sends lower values first: HIGH before NORMAL, then in the order queued.</summary>
    Public Enum QueuePriority
        HIGH = 1
        NORMAL = 2
        NormalPriority = NORMAL
    End Enum

    Public Enum WapPushAction
        SIGNAL_MEDIUM = 2
    End Enum

    Public NotInheritable Class CommonStringList
        Public Const SM As String = "SM"
        Public Const [ME] As String = "ME"
        Public Const MT As String = "MT"

        Private Sub New()
        End Sub
    End Class

    Public Class GeneralException
        Inherits Exception

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class SMSSendException
        Inherits GeneralException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class SMSReadException
        Inherits GeneralException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class WapPushException
        Inherits GeneralException

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class QueueSMSSendingEventArgs
        Inherits EventArgs

        Public ReadOnly Property QueueMessageKey As String
        Public ReadOnly Property DestinationNumber As String

        Friend Sub New(key As String, number As String)
            QueueMessageKey = key : DestinationNumber = number
        End Sub
    End Class

    ''' <summary>ErrorCode 0 means sent; above 0 the send failed for ErrorDescription.</summary>
    Public Class QueueSMSSentEventArgs
        Inherits EventArgs

        Public ReadOnly Property QueueMessageKey As String
        Public ReadOnly Property DestinationNumber As String
        Public ReadOnly Property ErrorCode As Integer
        Public ReadOnly Property ErrorDescription As String

        Friend Sub New(key As String, number As String, code As Integer, description As String)
            QueueMessageKey = key : DestinationNumber = number : ErrorCode = code : ErrorDescription = description
        End Sub
    End Class

    Public Class NewDeliveryReportEventArgs
        Inherits EventArgs

        Public ReadOnly Property Phone As String
        Public ReadOnly Property Status As Boolean
        Public ReadOnly Property DeliveryTimeStamp As Date

        Friend Sub New(number As String, delivered As Boolean, at As Date)
            Phone = number : Status = delivered : DeliveryTimeStamp = at
        End Sub
    End Class

    ''' <summary>Status is the network's USSD result code; 0 means no further action is required.</summary>
    Public Class NewUSSDReceivedEventArgs
        Inherits EventArgs

        Public ReadOnly Property Message As String
        Public ReadOnly Property Status As Integer
    End Class

    ''' <summary>Tells that a message has arrived; read it through SMS.Inbox.</summary>
    Public Class NewMessageReceivedEventArgs
        Inherits EventArgs
    End Class

    Public Class NewIncomingCallEventArgs
        Inherits EventArgs

        Public ReadOnly Property CallerID As String

        Friend Sub New(caller As String)
            CallerID = caller
        End Sub
    End Class

    ''' <summary>Holds what it is given and checks nothing.</summary>
    Public Class LicenseInfo
        Public Property Company As String = ""
        Public Property LicenseType As String = ""
        Public Property Key As String = ""
    End Class

    Public Class Message
        Public ReadOnly Property Phone As String
        Public ReadOnly Property Text As String
        Public ReadOnly Property TimeStamp As Date
        Friend ReadOnly Property FilePath As String

        Friend Sub New(file As String)
            Dim number As String = Nothing, body As String = Nothing
            Device.ReadDropped(file, number, body)
            Phone = number : Text = body : TimeStamp = IO.File.GetLastWriteTime(file) : FilePath = file
        End Sub
    End Class

    ''' <summary>The messages in the modem's memory as of the last Refresh.</summary>
    Public Class Inbox
        Implements IEnumerable(Of Message)

        Private ReadOnly owner As SMS
        Private messages As New List(Of Message)

        Friend Sub New(sms As SMS)
            owner = sms
        End Sub

        Public Sub Refresh()
            If Not owner.IsConnected Then Throw New SMSReadException("The modem is not connected")
            Dim found As New List(Of Message)
            For Each file In Device.ArrivedFiles(Device.InboxFolder)
                Try
                    found.Add(New Message(file))
                Catch ex As IOException
                End Try
            Next
            SyncLock Me
                messages = found
            End SyncLock
        End Sub

        Public ReadOnly Property HasMessages As Boolean
            Get
                SyncLock Me
                    Return messages.Count > 0
                End SyncLock
            End Get
        End Property

        ''' <summary>Deletes from the modem the messages read by the last Refresh.</summary>
        Public Sub Clear()
            SyncLock Me
                For Each item In messages
                    Device.Delete(item.FilePath)
                Next
                messages = New List(Of Message)
            End SyncLock
        End Sub

        Public Function GetEnumerator() As IEnumerator(Of Message) Implements IEnumerable(Of Message).GetEnumerator
            SyncLock Me
                Return messages.ToList().GetEnumerator()
            End SyncLock
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Friend Class QueueItem
        Friend Key, Number, Text, Url As String
        Friend Priority As Integer
    End Class

    ''' <summary>Messages waiting to be sent, in sending order.</summary>
    Public Class SMSQueue
        Private ReadOnly items As New List(Of QueueItem)
        Private enabledValue As Boolean = True

        Public ReadOnly Property Count As Integer
            Get
                SyncLock items
                    Return items.Count
                End SyncLock
            End Get
        End Property

        ''' <summary>While False, queued messages wait.</summary>
        Public Property Enabled As Boolean
            Get
                Return enabledValue
            End Get
            Set(value As Boolean)
                SyncLock items
                    enabledValue = value
                    Monitor.PulseAll(items)
                End SyncLock
            End Set
        End Property

        Friend Sub Add(item As QueueItem)
            SyncLock items
                Dim at = items.FindIndex(Function(x) x.Priority > item.Priority)
                items.Insert(If(at < 0, items.Count, at), item)
                Monitor.PulseAll(items)
            End SyncLock
        End Sub

        ''' <summary>The next message when one can be sent, waiting half a second at most; else Nothing.</summary>
        Friend Function TakeNext(canSend As Func(Of Boolean)) As QueueItem
            SyncLock items
                If items.Count = 0 OrElse Not enabledValue OrElse Not canSend() Then Monitor.Wait(items, 500)
                If items.Count = 0 OrElse Not enabledValue OrElse Not canSend() Then Return Nothing
                Dim item = items(0)
                items.RemoveAt(0)
                Return item
            End SyncLock
        End Function

        Friend Sub Wake()
            SyncLock items
                Monitor.PulseAll(items)
            End SyncLock
        End Sub
    End Class

    ''' <summary>A WAP push message, sent through the queue of the SMS object that made it.</summary>
    Public Class WapPush
        Private ReadOnly owner As SMS

        Public Property Destination As String = ""
        Public Property Text As String = ""
        Public Property URL As String = ""
        Public Property Action As WapPushAction = WapPushAction.SIGNAL_MEDIUM
        Public Property Created As Date
        Public Property Expiry As Date

        Friend Sub New(sms As SMS)
            owner = sms
        End Sub

        Public ReadOnly Property IsLengthOK As Boolean = True

        Public Function SendToQueue(priority As QueuePriority) As String
            Return owner.Enqueue(Destination, Text, URL, priority)
        End Function
    End Class

    ''' <summary>One simulated GSM modem reached through a serial port.</summary>
    Public Class SMS
        Inherits Component

        Public Event QueueSMSSending As EventHandler(Of QueueSMSSendingEventArgs)
        Public Event QueueSMSSent As EventHandler(Of QueueSMSSentEventArgs)
        Public Event NewDeliveryReport As EventHandler(Of NewDeliveryReportEventArgs)
        Public Event NewMessageReceived As EventHandler(Of NewMessageReceivedEventArgs)
        Public Event NewIncomingCall As EventHandler(Of NewIncomingCallEventArgs)
        Public Event NewUSSDReceived As EventHandler(Of NewUSSDReceivedEventArgs)

        Private Shared keySeed As Integer
        Private context As SynchronizationContext
        Private connected As Boolean
        Private closing As Boolean
        Private worker As Thread
        Private watcher As System.Threading.Timer
        Private polling As Integer
        Private ReadOnly known As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly stopSignal As New ManualResetEvent(False)
        Private errorCodeValue As Integer
        Private errorText As String = ""

        Public Sub New()
            context = SynchronizationContext.Current
            Inbox = New Global.mCore.Inbox(Me)
        End Sub

        Public Property Port As String = ""
        Public Property BaudRate As BaudRate = mCore.BaudRate.BaudRate_115200
        Public Property DataBits As DataBits = mCore.DataBits.Eight
        Public Property StopBits As StopBits = mCore.StopBits.One
        Public Property Parity As Parity = mCore.Parity.None
        Public Property FlowControl As FlowControl = mCore.FlowControl.RTS_CTS
        Public Property Encoding As Encoding = mCore.Encoding.Default
        Public Property LongMessage As LongMessage = mCore.LongMessage.Concatenate
        Public Property MessageMemory As MessageMemory = mCore.MessageMemory.SM
        ''' <summary>Milliseconds the queue waits after each message.</summary>
        Public Property SendDelay As Integer = 1000
        ''' <summary>Held; a simulated send fails only for reasons a retry does not mend.</summary>
        Public Property SendRetry As Integer
        Public Property DeliveryReport As Boolean
        ''' <summary>When True, a new message is deleted from the modem after NewMessageReceived has been handled.</summary>
        Public Property AutoDeleteNewMessage As Boolean
        Public Property IncomingCallIndication As Boolean
        Public Property NewUSSDIndication As Boolean
        Public Property LogFolderPath As String = Device.LogFolder
        Public ReadOnly Property License As New LicenseInfo()
        Public ReadOnly Property Queue As New SMSQueue()
        Public ReadOnly Property Inbox As Global.mCore.Inbox

        ''' <summary>SAVE_ONLY writes modem.log under LogFolderPath: what is sent, received, called and asked.</summary>
        Public Property LogType As LogType = mCore.LogType.SAVE_ONLY

        ''' <summary>Size of modem.log in kilobytes.</summary>
        Public ReadOnly Property LogSize As Long
            Get
                Return Device.LogKilobytes(LogFile)
            End Get
        End Property

        ''' <summary>Empties modem.log, or keeps only its last daysToKeep days.</summary>
        Public Sub ClearLog(Optional daysToKeep As Integer = 0)
            Device.TrimLog(LogFile, daysToKeep)
        End Sub

        Public ReadOnly Property IsConnected As Boolean
            Get
                Return connected
            End Get
        End Property

        Public ReadOnly Property Network As String
            Get
                Return If(connected, Device.Network, "")
            End Get
        End Property

        Public ReadOnly Property SignalStrength As Integer
            Get
                Return If(connected, Device.Signal, 0)
            End Get
        End Property

        Public ReadOnly Property Manufacturer As String
            Get
                Return If(connected, Device.Manufacturer, "")
            End Get
        End Property

        Public ReadOnly Property Model As String
            Get
                Return If(connected, Device.Model, "")
            End Get
        End Property

        Public Function IsError() As Boolean
            Return errorCodeValue > 0
        End Function

        Public ReadOnly Property ErrorCode As Integer
            Get
                Return errorCodeValue
            End Get
        End Property

        Public ReadOnly Property ErrorDescription As String
            Get
                Return errorText
            End Get
        End Property

        ''' <summary>Opens Port; any serial settings are accepted, as the modem finds the speed itself.</summary>
        Public Function Connect() As Boolean
            SetError(0, "")
            If context Is Nothing Then context = SynchronizationContext.Current
            If connected Then Return True
            Dim code As Integer, description As String = Nothing
            If Not Device.Open(Me, Port, code, description) Then
                SetError(code, description)
                WriteLog("Connect failed: " & description)
                Return False
            End If
            SyncLock known
                known.Clear()
                known.UnionWith(Device.ArrivedFiles(Device.InboxFolder))
            End SyncLock
            connected = True
            WriteLog(String.Format("Connected on {0}: {1} baud, {2} data bits, parity {3}, {4} stop bit(s), flow {5}, memory {6}",
                                   Port, CInt(BaudRate), CInt(DataBits), Parity, CInt(StopBits), FlowControl, MessageMemory))
            watcher = New System.Threading.Timer(AddressOf Poll, Nothing, 500, 500)
            Return True
        End Function

        Public Sub Disconnect()
            If Not connected Then Return
            connected = False
            watcher?.Dispose()
            watcher = Nothing
            Device.Close(Me)
            WriteLog("Disconnected from " & Port)
        End Sub

        ''' <summary>Queues a message and returns its queue key; throws SMSSendException when not connected.</summary>
        Public Function SendSMSToQueue(number As String, text As String, priority As QueuePriority) As String
            SetError(0, "")
            Return Enqueue(number, text, Nothing, priority)
        End Function

        ''' <summary>Sends at once, outside the queue.</summary>
        Public Sub SendSMS(number As String, text As String, flash As Boolean)
            SetError(0, "")
            RequireConnection()
            If Not Device.IsValidNumber(number) Then
                SetError(Device.BadNumber, "Invalid destination number: " & number)
                Throw New SMSSendException(errorText)
            End If
            Dim key = NewKey()
            WriteLog("SENT " & key & " to " & number & If(flash, " (flash)", "") & ": " & text)
            If DeliveryReport Then ReportDelivery(key, number)
        End Sub

        Public Function WapPush() As Global.mCore.WapPush
            Return New Global.mCore.WapPush(Me)
        End Function

        ''' <summary>Sends a USSD code; the simulated network gives no answer.</summary>
        Public Function SendUSSD(code As String) As Boolean
            WriteLog("USSD sent: " & code)
            Return connected
        End Function

        Friend Function Enqueue(number As String, text As String, url As String, priority As QueuePriority) As String
            RequireConnection()
            Dim item As New QueueItem With {.Key = NewKey(), .Number = number, .Text = text, .Url = url, .Priority = priority}
            Queue.Add(item)
            WriteLog("QUEUED " & item.Key & " for " & number)
            SyncLock Queue
                If worker Is Nothing Then
                    worker = New Thread(AddressOf WorkQueue) With {.IsBackground = True, .Name = "SMS queue"}
                    worker.Start()
                End If
            End SyncLock
            Return item.Key
        End Function

        Private Sub RequireConnection()
            If connected Then Return
            SetError(Device.NotConnected, "The modem is not connected")
            Throw New SMSSendException(errorText)
        End Sub

        Private Sub WorkQueue()
            Do Until closing
                Dim item = Queue.TakeNext(Function() connected AndAlso Not closing)
                If item Is Nothing Then Continue Do
                Transmit(item)
                stopSignal.WaitOne(Math.Max(0, SendDelay))
            Loop
        End Sub

        Private Sub Transmit(item As QueueItem)
            Dim key = item.Key, number = item.Number
            Raise(Sub() RaiseEvent QueueSMSSending(Me, New QueueSMSSendingEventArgs(key, number)))
            stopSignal.WaitOne(Device.TransmitMilliseconds)
            Dim code = 0, description = ""
            If Not connected Then
                code = Device.NotConnected : description = "The modem is not connected"
            ElseIf Not Device.IsValidNumber(number) Then
                code = Device.BadNumber : description = "Invalid destination number: " & number
            End If
            If code = 0 Then
                WriteLog("SENT " & key & " to " & number & If(item.Url Is Nothing, "", " (WAP push " & item.Url & ")") & ": " & item.Text)
            Else
                WriteLog("FAILED " & key & " to " & number & ": " & description)
            End If
            Raise(Sub() RaiseEvent QueueSMSSent(Me, New QueueSMSSentEventArgs(key, number, code, description)))
            If code = 0 AndAlso DeliveryReport Then ReportDelivery(key, number)
        End Sub

        ''' <summary>The network reports the delivery a while after the send, without holding the queue.</summary>
        Private Sub ReportDelivery(key As String, number As String)
            ThreadPool.QueueUserWorkItem(
                Sub(state)
                    If stopSignal.WaitOne(Device.DeliveryMilliseconds) Then Return
                    Dim at = Date.Now
                    WriteLog("DELIVERED " & key & " to " & number)
                    Raise(Sub() RaiseEvent NewDeliveryReport(Me, New NewDeliveryReportEventArgs(number, True, at)))
                End Sub)
        End Sub

        ''' <summary>Looks in the device folders for messages and calls that a person has put there.</summary>
        Private Sub Poll(state As Object)
            If Interlocked.Exchange(polling, 1) = 1 Then Return
            Try
                If Not connected Then Return
                SyncLock known
                    Dim present = Device.ArrivedFiles(Device.InboxFolder)
                    known.IntersectWith(present)
                    For Each file In present
                        If Not known.Add(file) Then Continue For
                        Dim arrived = file
                        WriteLog("RECEIVED SMS " & Path.GetFileName(arrived))
                        Raise(Sub()
                                  RaiseEvent NewMessageReceived(Me, New NewMessageReceivedEventArgs())
                                  If AutoDeleteNewMessage Then Device.Delete(arrived)
                              End Sub)
                    Next
                End SyncLock
                For Each file In Device.ArrivedFiles(Device.CallsFolder)
                    Dim caller As String = Nothing, rest As String = Nothing
                    Device.ReadDropped(file, caller, rest)
                    Device.Delete(file)
                    WriteLog("INCOMING CALL from " & If(caller = "", "a hidden number", caller))
                    If IncomingCallIndication Then Raise(Sub() RaiseEvent NewIncomingCall(Me, New NewIncomingCallEventArgs(caller)))
                Next
            Catch ex As IOException
                WriteLog("Reading the device folder failed: " & ex.Message)
            Finally
                Interlocked.Exchange(polling, 0)
            End Try
        End Sub

        ''' <summary>Posts to the captured context, in order; without one, raises here.</summary>
        Private Sub Raise(action As Action)
            Dim target = context
            If target IsNot Nothing Then
                target.Post(Sub(state) action(), Nothing)
                Return
            End If
            Try
                action()
            Catch ex As Exception
                WriteLog("An event handler failed: " & ex.Message)
            End Try
        End Sub

        Private ReadOnly Property LogFile As String
            Get
                Return Path.Combine(If(String.IsNullOrEmpty(LogFolderPath), Device.LogFolder, LogFolderPath), "modem.log")
            End Get
        End Property

        Private Sub WriteLog(text As String)
            If LogType <> mCore.LogType.SAVE_ONLY Then Return
            Try
                Device.AppendLog(LogFile, text)
            Catch ex As IOException
            Catch ex As UnauthorizedAccessException
            End Try
        End Sub

        Private Sub SetError(code As Integer, description As String)
            errorCodeValue = code : errorText = description
        End Sub

        Private Shared Function NewKey() As String
            Return Date.Now.ToString("yyyyMMddHHmmss") & "-" & Interlocked.Increment(keySeed).ToString("D4")
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso Not closing Then
                closing = True
                stopSignal.Set()
                Queue.Wake()
                Disconnect()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
