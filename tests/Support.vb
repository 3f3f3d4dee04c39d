Imports Npgsql
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The test database (db/create.sh makes smsengine_test) and plain SQL on it.</summary>
Public Module TestDb

    Public ReadOnly ConnectionString As String =
        If(Environment.GetEnvironmentVariable("SMSENGINE_TEST_DB"), "Host=localhost;Database=smsengine_test;Username=smsengine;Password=smsengine")

    ''' <summary>A connection that fails at once.</summary>
    Public Const BadConnection As String = "Host=localhost;Port=1;Database=x;Username=x;Password=x;Timeout=2"

    Public Function Exec(sql As String, ParamArray values() As Object) As Object
        Using cn As New NpgsqlConnection(ConnectionString), cmd As New NpgsqlCommand(sql, cn)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("p" & i, values(i))
            Next
            cn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Sub Empty(ParamArray tables() As String)
        Exec("TRUNCATE " & String.Join(", ", tables) & " RESTART IDENTITY")
    End Sub
End Module

''' <summary>
''' Answers the modal boxes and dialogs that a handler shows while a test drives it, so none
''' hangs: each is handed to the answer given (by default its accept button is pressed) and its
''' caption and text are kept.
''' </summary>
Public NotInheritable Class Dialogs
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly answer As Action(Of Form)
    Private ReadOnly answered As New HashSet(Of Form)
    Private ReadOnly timer As New Timer With {.Interval = 50}

    ''' <summary>The answerer at work; Raise and Shown start a default one when there is none.</summary>
    Public Shared Current As Dialogs

    Public Sub New(Optional answer As Action(Of Form) = Nothing)
        Current = Me
        Me.answer = If(answer, AddressOf Accept)
        AddHandler timer.Tick, AddressOf Tick
        timer.Start()
    End Sub

    Private Sub Tick(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso Not answered.Contains(x)).ToList()
            answered.Add(f)
            Dim boxText = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            Seen.Add(f.Text & ": " & If(boxText Is Nothing, "", CStr(boxText.GetValue(f))))
            answer(f)
        Next
    End Sub

    ''' <summary>Presses the accept button, or closes a form that has none.</summary>
    Public Shared Sub Accept(f As Form)
        If f.AcceptButton Is Nothing Then f.Close() Else f.AcceptButton.PerformClick()
    End Sub

    ''' <summary>Whether a box or dialog with this text in its caption or message was shown.</summary>
    Public Function Saw(text As String) As Boolean
        Return Seen.Any(Function(s) s.Contains(text))
    End Function

    ''' <summary>Types the file name into a file dialog and saves.</summary>
    Public Shared Function SaveAs(path As String) As Action(Of Form)
        Return Sub(f)
                   For Each cb As ComboBox In AllControls(f).OfType(Of ComboBox)().Where(Function(c) c.Text.StartsWith("*."))
                       cb.Text = path
                   Next
                   f.AcceptButton.PerformClick()
               End Sub
    End Function

    ''' <summary>Types the connection string into the connection dialog and accepts it, and every box.</summary>
    Public Shared Function Connect(connection As String) As Action(Of Form)
        Return Sub(f)
                   Dim dialog = TryCast(f, SQL_Connection_Dialog.SQL_Connection_Dialog)
                   If dialog IsNot Nothing Then dialog.ConnectionString = connection
                   Accept(f)
               End Sub
    End Function

    ''' <summary>Presses the button with this text.</summary>
    Public Shared Function Press(text As String) As Action(Of Form)
        Return Sub(f) AllControls(f).OfType(Of Button)().First(Function(b) b.Text = text).PerformClick()
    End Function

    Public Shared Function AllControls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Current Is Me Then Current = Nothing
        timer.Dispose()
        For Each f As Form In answered
            f.Dispose()
        Next
    End Sub
End Class

''' <summary>Runs a form's own handlers the way its events do.</summary>
Public Module Handlers

    ''' <summary>Runs a handler of the form, as its event does.</summary>
    Public Sub Raise(target As Object, handler As String, Optional e As EventArgs = Nothing)
        Run(target, handler, target, If(e, EventArgs.Empty))
    End Sub

    ''' <summary>Runs a method of the form, private ones too.</summary>
    Public Function Run(target As Object, method As String, ParamArray args() As Object) As Object
        Dim m As MethodInfo = target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Using If(Dialogs.Current Is Nothing, New Dialogs, Nothing)
            Dim result As Object = m.Invoke(target, args)
            Application.DoEvents()
            Return result
        End Using
    End Function

    ''' <summary>Lets the form work (its timers, workers and the modem's events) until the condition holds.</summary>
    Public Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 15) As Boolean
        Dim until As Date = Now.AddSeconds(seconds)
        Using If(Dialogs.Current Is Nothing, New Dialogs, Nothing)
            While Not condition() AndAlso Now < until
                Application.DoEvents()
                Threading.Thread.Sleep(50)
            End While
        End Using
        Return condition()
    End Function

    ''' <summary>Shows the form, so that its Load runs, and lets it paint.</summary>
    Public Function Shown(Of T As Form)(f As T) As T
        Using If(Dialogs.Current Is Nothing, New Dialogs, Nothing)
            f.Show()
            Application.DoEvents()
        End Using
        Return f
    End Function
End Module
