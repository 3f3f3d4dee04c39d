' Drives the operators' client through its Login and Main forms against the test database. The
' constructor empties four tables, blanks the AUT_ROL config row, inserts two users with different
' module lists, and points the shared client settings at the test database with demo mode off.
' Dispose puts the connection back and saves it so the next test starts connected. Sign-ins go
' through SignIn, which fills the two boxes and raises the button handler by name while a Dialogs
' object answers whatever shows. The callers then read back what was seen, which forms opened, or
' what landed in settings.
Imports SMSengine_cliente
Imports ClientSettings = SMSengine_cliente.My.MySettings

''' <summary>The operators' client (001): jobs C1 to C4 and the module rule they rest on.</summary>
Public Class ClientTests
    Implements IDisposable

    ''' <summary>
    ''' This is the application-wide default instance, so every change persists from one test to the
    ''' next unless the constructor or Dispose resets it.
    ''' </summary>
    Private ReadOnly settings As ClientSettings = ClientSettings.Default

    Public Sub New()
        TestDb.Empty("usuarios", "messages", "logCargadeDatos", "plantillas")
        TestDb.Exec("UPDATE config SET valor = '' WHERE nombre = 'AUT_ROL'")
        ' Only Ana's list holds OPERADORES as a whole item, which is what the client's module
        ' check needs. Beto's sign-in therefore fails on permissions rather than on the password.
        TestDb.Exec("INSERT INTO usuarios (nombre, usuario, password, modulos) VALUES ('Ana', 'ana', 'secreta', 'REPORTES,OPERADORES'), ('Beto', 'beto', 'clave', 'REPORTES,WEB')")
        settings.conexion = TestDb.ConnectionString
        settings.demoMode = False
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        settings.conexion = TestDb.ConnectionString
        settings.demoMode = False
        ' Saving matters because C2 accepts connections through the dialog and reads them back
        ' with Reload. Without this, a later run could start from whatever the last accepted
        ' connection was.
        settings.Save()
    End Sub

    ''' <summary>Signs in at Login with the button; what shows is answered by the given action.</summary>
    Private Function SignIn(user As String, password As String, Optional answer As Action(Of Form) = Nothing) As Dialogs
        ' Dialogs is created before the form, so it is in place for anything shown during the
        ' click. It is disposed after the form has closed and is then returned, so the caller can
        ' still query what was seen.
        Dim boxes As New Dialogs(answer)
        Using f = Shown(New Login)
            f.UsernameTextBox.Text = user
            f.PasswordTextBox.Text = password
            Raise(f, "Button1_Click")
        End Using
        boxes.Dispose()
        Return boxes
    End Function

    <Fact>
    Public Sub C1_StartShowsCompanyConnectionAndDemoFields()
        ' With demo mode on, the user and password boxes are expected to come prefilled from these
        ' settings when the form starts.
        settings.demoMode = True
        settings.demoUser = "ana"
        settings.demoPass = "secreta"
        Using f = Shown(New Login)
            Assert.Contains(" - Licenciado a " & settings.Empresa & " - ", f.Text)
            Assert.Equal("Conectado...", f.lbl_statusbar.Text)
            Assert.Equal("ana", f.UsernameTextBox.Text)
            Assert.Equal("secreta", f.PasswordTextBox.Text)
        End Using
        ' A second Login opened on an unreachable connection must show the error text instead of
        ' "Conectado...".
        settings.conexion = BadConnection
        Using f = Shown(New Login)
            Assert.Equal("Error al conectar a la Base de datos !", f.lbl_statusbar.Text)
        End Using
    End Sub

    <Fact>
    Public Sub C2_ConnectionDialogCancelKeepsAcceptSavesAndStatusFollows()
        Using f = Shown(New Login)
            ' Cancelling the connection dialog must leave the saved connection as it was.
            Using New Dialogs(Dialogs.Press("Cancelar"))
                Raise(f, "btnConfigurarBD_Click")
            End Using
            Assert.Equal(TestDb.ConnectionString, settings.conexion)

            Using New Dialogs(Dialogs.Connect(BadConnection))
                Raise(f, "btnConfigurarBD_Click")
            End Using
            Assert.Equal("Error al conectar a la Base de datos !", f.lbl_statusbar.Text)

            ' The new connection is logged without its password.
            Dim logFile = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "xunit.console", "xunit.console_" & Now.ToString("yyyyMMdd") & ".log")
            Dim logged = If(IO.File.Exists(logFile), IO.File.ReadAllText(logFile).Length, 0)
            Using New Dialogs(Dialogs.Connect(TestDb.ConnectionString))
                Raise(f, "btnConfigurarBD_Click")
            End Using
            Dim added = IO.File.ReadAllText(logFile).Substring(logged)
            Assert.Contains("Nueva conexión:", added)
            Assert.DoesNotContain(TestDb.ConnectionString, added)
            ' Reload rereads the stored value, which proves the accepted connection was saved and
            ' not only set in memory.
            settings.Reload()
            Assert.Equal(TestDb.ConnectionString, settings.conexion)
            Assert.Equal("Conectado...", f.lbl_statusbar.Text)
        End Using
    End Sub

    <Fact>
    Public Sub C3_OperatorWithTheModuleGetsConfigurationAndMain()
        ' AUT_ROL is set in config before signing in, so the assertion below shows that sign-in
        ' copied it into the settings.
        TestDb.Exec("UPDATE config SET valor = 'OPERADORES_SMS' WHERE nombre = 'AUT_ROL'")
        Dim opened As Boolean
        SignIn("ana", "secreta", Sub(f)
                                     opened = TypeOf f Is Main
                                     f.Close()
                                 End Sub)
        Assert.True(opened)
        Assert.Equal("OPERADORES_SMS", settings.AUT_ROL)
        ' idusuario is held as a string, so Ana's id is compared as text.
        Assert.Equal(CStr(TestDb.Exec("SELECT id FROM usuarios WHERE usuario = 'ana'")), settings.idusuario)
    End Sub

    <Fact>
    Public Sub C3_UnknownUserWrongPasswordMissingModuleAndDisabledEachGetTheirMessage()
        ' Each SignIn builds its own Dialogs, so one attempt's messages never satisfy another's
        ' check.
        Assert.True(SignIn("nadie", "x").Saw("USUARIO NO ESTA REGISTRADO"))
        Assert.True(SignIn("ana", "otra").Saw("Usuario/Contraseña incorrecto"))
        Assert.True(SignIn("beto", "clave").Saw("Su usuario no tiene permisos para acceder a este módulo"))
        ' Ceci is disabled but gives her right password. Seen must hold exactly one entry, the
        ' same wrong-credentials text, so a disabled account is reported like a bad password and
        ' nothing else shows.
        TestDb.Exec("INSERT INTO usuarios (nombre, habilitado, usuario, password, modulos) VALUES ('Ceci', false, 'ceci', 'clave', 'OPERADORES')")
        Dim boxes As Dialogs = SignIn("ceci", "clave")
        Assert.Equal({"Login: Usuario/Contraseña incorrecto"}, boxes.Seen)
    End Sub

    <Fact>
    Public Sub C4_MainOpensShowingItsData()
        TestDb.Exec("INSERT INTO logCargadeDatos (fecha, tipo, mensajes) VALUES (now(), 'MANUAL', 2)")
        TestDb.Exec("INSERT INTO messages (status, recepient, type, scheduled, body, idcarga) VALUES ('PENDIENTE', '70000001', 'MANUAL', now(), 'uno', 1), ('ENTREGADO', '70000002', 'MANUAL', now(), 'dos', 1)")
        ' One template belongs to Ana and one to user id 0. The expected results show
        ' misPlantillas holding only Ana's template, while the templates grid counts both.
        TestDb.Exec("INSERT INTO plantillas (fecha, texto, tipo, idusuario) VALUES (now(), 'de Ana', 'CUOTAS', (SELECT id FROM usuarios WHERE usuario = 'ana')), (now(), 'de Beto', 'CUOTAS', 0)")
        Dim shown As New List(Of String)
        SignIn("ana", "secreta", Sub(f)
                                     Dim m As Main = TryCast(f, Main)
                                     If m Is Nothing Then
                                         ' Any form other than Main is accepted, so the sign-in
                                         ' can carry on until Main appears.
                                         Dialogs.Accept(f)
                                         Return
                                     End If
                                     shown.Add(m.gridEnviando.Rows.Count & " enviando")
                                     shown.Add(m.SfDataGrid1.Rows.Count & " hoy")
                                     shown.Add(m.Ds_mensajes.estadoEnviosHoy.Rows(0)("Pendientes") & " pendiente, " & m.Ds_mensajes.estadoEnviosHoy.Rows(0)("Entregados") & " entregado")
                                     shown.Add(String.Join(",", m.ds_plantillas.misPlantillas.Rows.Cast(Of DataRow)().Select(Function(r) r("texto"))))
                                     ' The grid's placeholder row for new entries is left out of
                                     ' the count.
                                     shown.Add(m.PlantillasDataGridView.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow) & " plantillas")
                                     f.Close()
                                 End Sub)
        Assert.Equal({"2 enviando", "1 hoy", "1 pendiente, 1 entregado", "de Ana", "2 plantillas"}, shown)
    End Sub

    <Fact>
    Public Sub ModuleMatchesOnlyAWholeItemAsWritten()
        Using f As New Login
            Assert.True(f.PermisoModulo("REPORTES,OPERADORES"))
            Assert.False(f.PermisoModulo("REPORTES, OPERADORES"))
            Assert.False(f.PermisoModulo("operadores"))
            Assert.False(f.PermisoModulo("OPERADORES_2"))
            Assert.False(f.PermisoModulo(""))
        End Using
    End Sub
End Class
