' Operator login form: on load it restores the saved connection string, probes the database and,
' in demo mode, pre-fills the credentials. Button1 starts the username/password path through
' autenticar. autenticar checks that the user exists, gets the user id, stores it in settings and
' checks the module permission. If that passes, it loads the configuration values from the
' database, hides this form and shows Main modally.
Imports System.Security.Principal
Public Class Login
    Enum TipoAutenticacion
        Windows
        Usuario
    End Enum
    ''' <summary>
    ''' Query adapter shared by autenticar; cargar_configuracion builds its own instance instead.
    ''' </summary>
    Private da As New ds_loginTableAdapters.QueriesTableAdapter
    ''' <summary>
    ''' User id returned by the login queries; autenticar treats any value of 0 or less as a failed
    ''' login.
    ''' </summary>
    Private usuario As Integer = 0
    'variable para llevar el registro de la aplicacion componente externo 
    Private Shared log As New ApplicationLogFile(ApplicationLogFile.DateEncodingType.YYYYMMDD, True, DateFormat.GeneralDate)

    Private Sub Login_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = "Login Operadores -" & Application.ProductVersion & " - Licenciado a " & My.Settings.Empresa & " -  EvteVan.example   "
            ' Copies the persisted connection string into ConnectionString before testConexion
            ' runs, so the probe and status label reflect the stored database.
            My.Settings.ConnectionString = My.Settings.conexion
            testConexion()
            If My.Settings.demoMode Then
                UsernameTextBox.Text = My.Settings.demoUser
                PasswordTextBox.Text = My.Settings.demoPass
            End If
            log.WriteToLog("Aplicación iniciada")

        Catch ex As Exception
            log.WriteToLog("Error al cargar formulario:" & ex.Message)
        End Try

    End Sub

    Private Sub btnConfigurarBD_Click(sender As Object, e As EventArgs) Handles btnConfigurarBD.Click
        Dim sqlcd As New SQL_Connection_Dialog.SQL_Connection_Dialog()
        sqlcd.ConnectionString = My.Settings.SMSEngineConnectionString
        ' override some values
        sqlcd.Title = "Probar conexión"

        ' let user change the Connection String
        If (sqlcd.ShowDialog() = System.Windows.Forms.DialogResult.Cancel) Then
            ' Cancelling leaves every connection setting unchanged and skips the test and the log
            ' entry.
            Return
        End If

        ' save new Connection String 
        Try
            My.Settings.ConnectionString = sqlcd.ConnectionString
            ' Both settings take the new string and are saved, so the next Login_Load restores it
            ' at startup.
            My.Settings.conexion = sqlcd.ConnectionString
            My.Settings.Save()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Runs even if saving failed, so the status label always shows whether the chosen string
        ' connects.
        testConexion()
        ' The password is masked, so the log never holds it.
        log.WriteToLog("Nueva conexión:" & System.Text.RegularExpressions.Regex.Replace(sqlcd.ConnectionString, "(?i)(password|pwd)\s*=[^;]*", "$1=*****"))
    End Sub
    Protected Sub cargar_configuracion()
        Try
            Dim da As New ds_loginTableAdapters.QueriesTableAdapter
            ' CBool and CStr throw on values they cannot convert; the catch only logs, and
            ' settings already assigned before the failure are not saved.
            My.Settings.AUT_WINDOWS = CBool(da.TraerValorConfig("AUT_WINDOWS"))
            My.Settings.AUT_ROL = CStr(da.TraerValorConfig("AUT_ROL"))
            My.Settings.Save()
        Catch ex As Exception
            log.WriteToLog("Error cargar_configuracion" & ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The order matters: the existence check runs first so an unknown user gets a different
    ''' message than a wrong password.
    ''' </summary>
    Private Sub autenticar(ByVal tipo As TipoAutenticacion)
        Dim username As String
        Dim identidadWindows As WindowsIdentity = WindowsIdentity.GetCurrent

        Try
            If (tipo = TipoAutenticacion.Windows) Then
                If (Not (identidadWindows.IsAuthenticated)) Then
                    MessageBox.Show("Se requiere un usuario de windows autenticado", "Autenticación de Windows -Usuario no autenticado", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                ' Environment.UserName has no domain part, so the operator list must hold the bare
                ' account name.
                username = Environment.UserName
                If Not UserInCustomRole(My.Settings.AUT_ROL) Then
                    MessageBox.Show("El usuario no tiene autorización para este sistema" & vbNewLine & " Se requiere asignar el rol " & My.Settings.AUT_ROL, "Autenticación de Windows - Usuario no autorizado", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            Else
                username = UsernameTextBox.Text
            End If
            ' existe returns a count; any value above zero means the name is in the operator list.
            If (da.existe(username).Value > 0) Then
                If tipo = TipoAutenticacion.Windows Then
                    usuario = da.loginWindows(username).Value
                Else
                    ' The existence check above uses the text as typed, while this call trims both
                    ' fields.
                    usuario = da.login(UsernameTextBox.Text.Trim, PasswordTextBox.Text.Trim).Value
                End If
                ' Stored before the success check, so a failed login leaves its returned id, such
                ' as 0, in idusuario.
                My.Settings.idusuario = CStr(usuario)
                If usuario > 0 Then
                    ' modulos gets the id back from settings and returns the comma-separated list
                    ' that PermisoModulo scans.
                    If (PermisoModulo(da.modulos(CInt(My.Settings.idusuario)))) Then
                        cargar_configuracion()
                        Me.Hide()
                        ' ShowDialog blocks here until Main closes, and this form stays hidden
                        ' afterwards.
                        Main.ShowDialog()
                    Else
                        MessageBox.Show("Su usuario no tiene permisos para acceder a este módulo", "Permiso insuficiente", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        log.WriteToLog("Su usuario no tiene permisos para acceder a este módulo")
                    End If
                Else
                    MessageBox.Show("Usuario/Contraseña incorrecto", "Login", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    log.WriteToLog("Usuario/Contraseña incorrecto")
                End If
            Else
                MessageBox.Show("USUARIO NO ESTA REGISTRADO" & vbNewLine & vbNewLine & "Verifique la configuración de autenticación" & vbNewLine & "El nombre de usuario debe aparecer en la lista de operadores en la columna USUARIO", "Login", MessageBoxButtons.OK, MessageBoxIcon.Error)
                log.WriteToLog("USUARIO NO ESTA REGISTRADO" & vbNewLine & vbNewLine & "Verifique la configuración de autenticación" & vbNewLine & "El nombre de usuario debe aparecer en la lista de operadores en la columna USUARIO")
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            log.WriteToLog(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Verifica si el modulo actual: My.Settings.modulo corresponde a uno de los permitidos como permiso del usuario
    ''' </summary>
    ''' <param name="modulos">String con lista de modulos permitidos separado por , </param>
    ''' <returns> true/false </returns>
    ''' <remarks>Ej.: PermisoModulo("1.Inicio,2.Nuevo informe,3.Configuracion")</remarks>
    Function PermisoModulo(ByVal modulos As String) As Boolean
        Dim itemsArray() As String
        ' Items are not trimmed: in "1.Inicio, 2.Nuevo informe" the second item is " 2.Nuevo
        ' informe" and will not match "2.Nuevo informe".
        itemsArray = Split(modulos, ",")
        For Each i As String In itemsArray
            ' The first item equal to My.Settings.modulo ends the scan with True; if none matches,
            ' the result is False.
            If i = My.Settings.modulo Then
                Return True
            End If
        Next
        Return False
    End Function
    ''' <summary>
    ''' Checks group membership of the process's Windows account, not of the name typed in the form.
    ''' </summary>
    Public Function UserInCustomRole(ByVal role As String) As Boolean
        ' Get the current Windows identity.
        Dim currentIdentity As WindowsIdentity = WindowsIdentity.GetCurrent()

        ' Create a WindowsPrincipal based on 
        ' the current Windows identity.
        Dim currentPrincipal As New WindowsPrincipal(currentIdentity)

        ' Determine if the user belongs
        ' to the specified role.
        Return currentPrincipal.IsInRole(role)
    End Function
    Protected Sub testConexion()
        Try
            Dim ta As New ds_mensajesTableAdapters.messagesTableAdapter
            ' Opening and closing at once only probes reachability; any failure is swallowed and
            ' shown solely in the status label.
            ta.Connection.Open()
            ta.Connection.Close()
            lbl_statusbar.Text = "Conectado..."
        Catch ex As Exception
            lbl_statusbar.Text = "Error al conectar a la Base de datos !"
        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only the username/password path is started from this form.
        autenticar(TipoAutenticacion.Usuario)
    End Sub
End Class
