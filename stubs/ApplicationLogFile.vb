' Stand-in for the outside logger ApplicationLogFile (not available here), written for this
' project: appends dated lines to a log file named after the application and the day.
Public Class ApplicationLogFile

    Public Enum DateEncodingType
        YYYYMMDD
    End Enum

    Private ReadOnly timeFormat As DateFormat

    ''' <summary>Lines are always appended; the file name carries the day as YYYYMMDD.</summary>
    Public Sub New(encoding As DateEncodingType, append As Boolean, timeFormat As DateFormat)
        Me.timeFormat = timeFormat
    End Sub

    ''' <summary>The day's log file: ApplicationData/&lt;program&gt;/&lt;program&gt;_YYYYMMDD.log.</summary>
    Private ReadOnly Property FilePath As String
        Get
            Dim name As String = IO.Path.GetFileNameWithoutExtension(Application.ExecutablePath)
            Dim folder As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), name)
            IO.Directory.CreateDirectory(folder)
            Return IO.Path.Combine(folder, name & "_" & Now.ToString("yyyyMMdd") & ".log")
        End Get
    End Property

    Public Sub WriteToLog(text As String)
        Write("INFO", text)
    End Sub

    Public Sub WriteToLog(ex As Exception)
        Write("INFO", ex.ToString())
    End Sub

    Public Sub WriteErrorToLog(text As String)
        Write("ERROR", text)
    End Sub

    Private Sub Write(kind As String, text As String)
        SyncLock Me
            IO.File.AppendAllText(FilePath, FormatDateTime(Now, timeFormat) & " " & kind & " " & text & Environment.NewLine)
        End SyncLock
    End Sub
End Class
