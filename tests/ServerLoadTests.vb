' Tests the server program's manual and timed loads of queued messages from two sources, plus its
' operator screen. The CUOTAS source reads instalments from cuotas and fills the configured
' template, while MENSAJES takes ready texts from cargamensajes. The constructor empties the
' tables and seeds four instalments and three texts with a mix of today's, tomorrow's and
' yesterday's dates and numbers in several formats. The loads run in the background, so tests poll
' with WaitFor before reading messages, which Texts flattens in id order. The operator test also
' signs in to the client program with the operator it has just made.
Imports SMSEngine_servidor

''' <summary>The server's loads (S9) and operators (S13).</summary>
Public Class ServerLoadTests
    Inherits ServerTest

    Public Sub New()
        TestDb.Empty("cuotas", "cargamensajes", "usuarios")
        ' Ana's number, written with a leading 591 and dashes, is queued as 70011223. Beto's is
        ' never queued, and Dario's send date is tomorrow, so today's load previews 3 rows and
        ' queues 2.
        TestDb.Exec("INSERT INTO cuotas (nombre, telefono1, numerodeuda, numerocuota, montocuota, moneda, fechapago, fechaenvio) VALUES " &
                    "('Ana', '591-7001-1223', 10, 3, 150.50, 'Bs', current_date + 5, current_date), " &
                    "('Beto', '6000-0000', 11, 1, 80, 'Bs', current_date + 5, current_date), " &
                    "('Carla', '7002-2334', 12, 2, 99, 'Bs', current_date + 5, current_date), " &
                    "('Dario', '7003-3445', 13, 1, 99, 'Bs', current_date + 6, current_date + 1)")
        ' Only the first text is queued, as 70044556. The second has no number and the third is
        ' dated yesterday, so the preview shows 2 rows.
        TestDb.Exec("INSERT INTO cargamensajes (fecha, telefono, mensaje) VALUES " &
                    "(current_date, '(591) 7004-4556', 'Su pedido llego'), (current_date, 'sin numero', 'x'), (current_date - 1, '70055667', 'ayer')")
        ' Each placeholder is filled from the column of that name. Per the expected bodies, 99 is
        ' written as 99.00.
        settings.plantillaMensajeAutomatico = "Sr <nombre>, cuota <numerocuota> por <montocuota> <moneda>"
    End Sub

    Private Shared Function Texts() As String()
        ' string_agg joins recepient, status, type and body for each message with '|', ordered by
        ' id, so index 0 is the first message queued.
        Return CStr(TestDb.Exec("SELECT string_agg(recepient || ' ' || status || ' ' || type || ' ' || body, '|' ORDER BY id) FROM messages")).Split("|"c)
    End Function

    Private Shared Sub Choose(f As Main, tipo As String)
        f.cboTipoPlantilla.Text = tipo
        ' The change handler is raised directly, so the switch of source runs before the next
        ' step.
        Raise(f, "cboTipoPlantilla_SelectedIndexChanged")
    End Sub

    <Fact>
    Public Sub S9_PreviewShowsTheRowsOfTheChosenSource()
        Dim f As Main = Started()
        Choose(f, "CUOTAS")
        Raise(f, "butprobarCargaManual_Click")
        Assert.Equal(3, f.DsMensajes.spTraerCuotas.Count)
        ' Fixed rows are subtracted, leaving only data rows.
        Assert.Equal(3, f.gridVistaPrevia.Rows.Count - f.gridVistaPrevia.Rows.Fixed)
        Assert.Equal("Se encontraron 3 filas para cargar", f.lblIgnorados.Text)
        Assert.Same(f.tabVistaprevia, f.C1DockingTab1.SelectedTab)

        Choose(f, "MENSAJES")
        Raise(f, "butprobarCargaManual_Click")
        Assert.Equal(2, f.DsMensajes.spCargarMensajes.Count)
        Assert.Equal("Se encontraron 2 filas para cargar", f.lblIgnorados.Text)
    End Sub

    <Fact>
    Public Sub S9_LoadByHandQueuesTheValidNumbersAndRecordsTheLoad()
        Dim f As Main = Started()
        Choose(f, "CUOTAS")
        Raise(f, "butCargaManual_Click")
        Assert.True(WaitFor(Function() CInt(TestDb.Exec("SELECT COUNT(*) FROM logCargadeDatos WHERE registros > 0")) = 1))
        Assert.Equal({"70011223 PENDIENTE MANUAL Sr Ana, cuota 3 por 150.50 Bs - ZALTENO", "70022334 PENDIENTE MANUAL Sr Carla, cuota 2 por 99.00 Bs - ZALTENO"}, Texts())
        Dim load As Integer = CInt(TestDb.Exec("SELECT id FROM logCargadeDatos"))
        ' The load row records 2 messages out of 3 records plus a comment. The queued messages
        ' carry that row's id as idcarga.
        Assert.Equal("MANUAL 2 3 Tipo de carga:MANUAL Registros:3 SMS:2 " & load, TestDb.Exec("SELECT tipo || ' ' || mensajes || ' ' || registros || ' ' || comentarios || ' ' || (SELECT MAX(idcarga) FROM messages) FROM logCargadeDatos"))

        Choose(f, "MENSAJES")
        ' This waits for the first load to finish, so the second is not started while it still
        ' runs.
        WaitFor(Function() Not f.ProcesoCargaManual.IsBusy)
        Raise(f, "butCargaManual_Click")
        Assert.True(WaitFor(Function() Texts().Length = 3))
        Assert.Equal("70044556 PENDIENTE MANUAL Su pedido llego-ZALTENO", Texts()(2))
    End Sub

    <Fact>
    Public Sub S9_AutomaticLoadRunsAtItsHour()
        Dim f As Main = Started()
        Choose(f, "MENSAJES")
        f.chkCargarAutomaticamente.Checked = False
        f.horaCarga.Value = New TimeSpan(Now.Hour, Now.Minute, 0)
        ' With the box unchecked, the current minute loads nothing. Checked but an hour away, it
        ' also loads nothing.
        Raise(f, "TimerCargar_Tick")
        f.chkCargarAutomaticamente.Checked = True
        ' Hour wraps from 23 to 0 through AddHours, so the hour can never match now.
        f.horaCarga.Value = New TimeSpan(Now.AddHours(1).Hour, Now.Minute, 0)
        Raise(f, "TimerCargar_Tick")
        ' The condition never holds, so this call only waits before checking that nothing was
        ' queued.
        WaitFor(Function() False, 1)
        Assert.Equal(0, CInt(TestDb.Exec("SELECT COUNT(*) FROM messages")))

        f.horaCarga.Value = New TimeSpan(Now.Hour, Now.Minute, 0)
        Raise(f, "TimerCargar_Tick")
        ' Box checked and hour and minute matching now, the tick loads today's valid text, typed
        ' AUTOMATICO.
        Assert.True(WaitFor(Function() CInt(TestDb.Exec("SELECT COUNT(*) FROM messages")) = 1))
        Assert.Equal("70044556 PENDIENTE AUTOMATICO Su pedido llego-ZALTENO", Texts()(0))
        ' A later tick in the same minute, after the load has ended, loads nothing again.
        WaitFor(Function() Not f.ProcesoCargaAutomaticaCuotas.IsBusy)
        Raise(f, "TimerCargar_Tick")
        WaitFor(Function() False, 1)
        Assert.Equal(1, CInt(TestDb.Exec("SELECT COUNT(*) FROM messages")))
    End Sub

    <Fact>
    Public Sub S9_DeleteALoadByIdAsksFirst()
        Dim f As Main = Started()
        Choose(f, "CUOTAS")
        Raise(f, "butCargaManual_Click")
        Assert.True(WaitFor(Function() CInt(TestDb.Exec("SELECT COUNT(*) FROM messages")) = 2))
        ' This row belongs to another load id and must survive deleting the seeded load.
        TestDb.Exec("INSERT INTO messages (status, recepient, idcarga, body) VALUES ('PENDIENTE', '70000001', 999, 'otra carga')")
        f.txtIdCargaEliminar.Value = CInt(TestDb.Exec("SELECT id FROM logCargadeDatos"))
        ' Answering No keeps all 3 messages. Yes removes just the 2 whose idcarga is the load's
        ' id.
        Using New Dialogs(Dialogs.Press("No"))
            Raise(f, "EliminarCarga_Click")
        End Using
        Assert.Equal(3, CInt(TestDb.Exec("SELECT COUNT(*) FROM messages")))
        Using boxes As New Dialogs(Dialogs.Press("Yes"))
            Raise(f, "EliminarCarga_Click")
            Assert.True(boxes.Saw("Se eliminaron 2 registros"))
        End Using
        Assert.Equal("otra carga", TestDb.Exec("SELECT string_agg(body, ',') FROM messages"))
    End Sub

    <Fact>
    Public Sub S13_OperatorsAreMadeWithTheirModulesAndSignInToTheClient()
        ' The module lists end in commas, the form crearlista writes.
        TestDb.Exec("INSERT INTO usuarios (nombre, habilitado, usuario, password, modulos) VALUES ('Dario', true, 'dario', 'x', 'REPORTES,'), ('Eva', true, 'eva', 'y', 'OPERADORES,WEB,')")
        Dim f As Main = Started()
        Raise(f, "RibbonButton20_Click")
        Assert.Equal(3, f.DsMensajes.parametros.Rows.Count)
        f.ActualizarGrid(True)

        f.C1Ribbon1.SelectedTab = f.rtUsuarios
        Application.DoEvents()
        Raise(f, "BtnNvoOperador_Click")
        f.NombreTextBox.Text = "Carla"
        f.UsuarioTextBox.Text = "carla"
        f.PasswordTextBox.Text = "clave"
        f.HabilitadoCheckBox.Checked = True
        ' Items run OPERADORES, REPORTES, WEB, as ModuleListRoundTrip shows, and ModulosTextBox
        ' follows the checks.
        f.chklistviewModulos.Items(0).Checked = True
        f.chklistviewModulos.Items(1).Checked = False
        Assert.Equal("OPERADORES,", f.ModulosTextBox.Text)
        ' Saved three times, as first made and after each change of the name.
        For Each nombre As String In {"Carla", "Carla B", "Carla C"}
            f.NombreTextBox.Text = nombre
            Raise(f, "BtnGuardOperador_Click")
        Next
        Application.DoEvents()
        Assert.Equal(3, f.C1FlexGrid4.Rows.Count - f.C1FlexGrid4.Rows.Fixed)
        Assert.Equal("Carla C carla clave OPERADORES, true", TestDb.Exec("SELECT nombre || ' ' || usuario || ' ' || password || ' ' || modulos || ' ' || habilitado FROM usuarios WHERE usuario = 'carla'"))

        ' Position 0 is Dario, with REPORTES checked, and position 2 is Carla, with OPERADORES.
        f.UsuariosBindingSource.Position = 0
        Assert.Equal({False, True, False}, f.chklistviewModulos.Items.Cast(Of ListViewItem)().Select(Function(i) i.Checked))
        f.UsuariosBindingSource.Position = 2
        Assert.Equal({True, False, False}, f.chklistviewModulos.Items.Cast(Of ListViewItem)().Select(Function(i) i.Checked))

        Dim client = SMSengine_cliente.My.MySettings.Default
        ' The client reads the same database, so the new operator can sign in there. Each form
        ' shown is accepted, and signedIn notes whether the client's Main appeared.
        client.conexion = TestDb.ConnectionString
        Dim signedIn As Boolean
        Using login As New SMSengine_cliente.Login
            Shown(login)
            login.UsernameTextBox.Text = "carla"
            login.PasswordTextBox.Text = "clave"
            Using New Dialogs(Sub(form)
                                  signedIn = signedIn OrElse TypeOf form Is SMSengine_cliente.Main
                                  Dialogs.Accept(form)
                              End Sub)
                Raise(login, "Button1_Click")
            End Using
        End Using
        Assert.True(signedIn)

        ' Once Eva is deleted, the operator shown has his own modules checked, and a module ticked is saved for him.
        f.UsuariosBindingSource.Position = 1
        Raise(f, "BtnElimOperador_Click")
        Assert.Equal("Carla C", f.NombreTextBox.Text)
        Assert.Equal({True, False, False}, f.chklistviewModulos.Items.Cast(Of ListViewItem)().Select(Function(i) i.Checked))
        f.chklistviewModulos.Items(1).Checked = True
        Raise(f, "BtnGuardOperador_Click")
        ' Eva is gone and Carla's list is rewritten in item order, so it reads
        ' OPERADORES,REPORTES.
        Assert.Equal("dario REPORTES,|carla OPERADORES,REPORTES,", TestDb.Exec("SELECT string_agg(usuario || ' ' || modulos, '|' ORDER BY id) FROM usuarios"))

        ' Sorted by user, as a click on the grid's header sorts it, the operator shown is the one deleted.
        f.UsuariosBindingSource.Sort = "usuario"
        ' Sorted by user, carla comes before dario, so position 0 is carla. She is the one
        ' deleted, not the first row in id order.
        f.UsuariosBindingSource.Position = 0
        Raise(f, "BtnElimOperador_Click")
        Assert.Equal("dario", TestDb.Exec("SELECT string_agg(usuario, '|') FROM usuarios"))
    End Sub

    <Fact>
    Public Sub ModuleListRoundTrip()
        Dim f As Main = Started()
        Dim text As New TextBox With {.Text = "WEB,OPERADORES,"}
        ' The order in the text does not matter for checking, and crearlista rewrites the list in
        ' item order with a trailing comma.
        f.separarlista(f.chklistviewModulos, text)
        Assert.Equal({True, False, True}, f.chklistviewModulos.Items.Cast(Of ListViewItem)().Select(Function(i) i.Checked))
        Assert.Equal("OPERADORES,WEB,", f.crearlista(f.chklistviewModulos))
        ' The space before REPORTES stops it from matching, so only OPERADORES is checked.
        text.Text = "OPERADORES, REPORTES"
        f.separarlista(f.chklistviewModulos, text)
        Assert.Equal({True, False, False}, f.chklistviewModulos.Items.Cast(Of ListViewItem)().Select(Function(i) i.Checked))
    End Sub
End Class
