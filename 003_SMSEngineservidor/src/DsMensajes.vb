''' <summary>
''' Typed DataSet of the server: the messages and their statuses (PENDIENTE, EN COLA, ENVIANDO,
''' ENVIADO or ERROR, ENTREGADO, DESCARTADO), the received ones, the loads and their sources, the
''' operators and the shared settings.
''' </summary>
Partial Public Class DsMensajes
    Inherits DataSet

    Public ReadOnly Property messages As New messagesDataTable
    Public ReadOnly Property messagesIn As New messagesInDataTable
    Public ReadOnly Property logCargadeDatos As New logCargadeDatosDataTable
    ''' <summary>
    ''' Rows of the spTraerCuotas database function for one day, read by spTraerCuotasTableAdapter.
    ''' </summary>
    Public ReadOnly Property spTraerCuotas As New spTraerCuotasDataTable
    ''' <summary>
    ''' Rows of spCargarMensajes for one day: a number and a text each.
    ''' </summary>
    Public ReadOnly Property spCargarMensajes As New spCargarMensajesDataTable
    Public ReadOnly Property usuarios As New usuariosDataTable
    Public ReadOnly Property parametros As New parametrosDataTable

    Public Sub New()
        DataSetName = "DsMensajes"
        ' Seven tables join the DataSet; the messagesMethods, messagesMethods2 and config tables
        ' are left out, so each stands alone when created.
        Tables.AddRange({messages, messagesIn, logCargadeDatos, spTraerCuotas, spCargarMensajes, usuarios, parametros})
    End Sub

    Public Class messagesDataTable
        Inherits TypedTable(Of DataRow)
        Public Sub New()
            ' TableColumns.Messages gives this table the same columns as the client's and the
            ' reports' messages tables.
            MyBase.New("messages", TableColumns.Messages)
        End Sub
    End Class

    Public Class messagesMethodsDataTable
        Inherits TypedTable(Of messagesMethodsRow)
        Public Sub New()
            ' Same columns as messages; being typed over messagesMethodsRow, its rows read id,
            ' recepient, body and scheduled as properties.
            MyBase.New("messagesMethods", TableColumns.Messages)
        End Sub
    End Class

    Public Class messagesMethods2DataTable
        Inherits TypedTable(Of messagesMethods2Row)
        Public Sub New()
            ' Same columns again, with rows of messagesMethods2Row, which adds priority.
            MyBase.New("messagesMethods2", TableColumns.Messages)
        End Sub
    End Class

    ''' <summary>A message read through messagesMethods.</summary>
    Public Class messagesMethodsRow
        Inherits DataRow
        ''' <summary>
        ''' Friend, so rows come from their table through a DataRowBuilder and not from callers
        ''' outside this assembly.
        ''' </summary>
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public ReadOnly Property id As Integer
            Get
                ' CInt of the stored value; a DBNull id throws InvalidCastException, as do the
                ' other getters on a DBNull.
                Return CInt(Me("id"))
            End Get
        End Property
        Public ReadOnly Property recepient As String
            Get
                Return CStr(Me("recepient"))
            End Get
        End Property
        Public ReadOnly Property body As String
            Get
                Return CStr(Me("body"))
            End Get
        End Property
        Public ReadOnly Property scheduled As Date
            Get
                ' scheduled with its time; FillByUltimoPendiente and the rescheduling queries
                ' compare only its day.
                Return CDate(Me("scheduled"))
            End Get
        End Property
    End Class

    ''' <summary>A pending message read through messagesMethods2.</summary>
    Public Class messagesMethods2Row
        Inherits messagesMethodsRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        ''' <summary>
        ''' FillByUltimoPendiente orders by this, lowest first, before id.
        ''' </summary>
        Public ReadOnly Property priority As Integer
            Get
                Return CInt(Me("priority"))
            End Get
        End Property
    End Class

    Public Class messagesInDataTable
        Inherits TypedTable(Of messagesInRow)
        Public Sub New()
            MyBase.New("messagesIn", TableColumns.MessagesIn)
        End Sub
    End Class

    ''' <summary>
    ''' No typed getters: the values of a received message are read by column name.
    ''' </summary>
    Public Class messagesInRow
        Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class

    Public Class logCargadeDatosDataTable
        Inherits TypedTable(Of DataRow)
        Public Sub New()
            MyBase.New("logCargadeDatos", TableColumns.LogCargadeDatos)
        End Sub
    End Class

    ''' <summary>The instalments whose reminder goes out on a day, as spTraerCuotas returns them.</summary>
    Public Class spTraerCuotasDataTable
        Inherits TypedTable(Of spTraerCuotasRow)
        Public Sub New()
            ' Eight name/type pairs; montocuota is Decimal, so amounts keep their decimal digits
            ' exactly, and the two dates are Date.
            MyBase.New("spTraerCuotas", {"nombre", GetType(String), "telefono1", GetType(String), "numerodeuda", GetType(Integer),
                                         "numerocuota", GetType(Integer), "montocuota", GetType(Decimal), "moneda", GetType(String),
                                         "fechapago", GetType(Date), "fechaenvio", GetType(Date)})
        End Sub
    End Class

    Public Class spTraerCuotasRow
        Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public ReadOnly Property nombre As String
            Get
                Return CStr(Me("nombre"))
            End Get
        End Property
        Public ReadOnly Property telefono1 As String
            Get
                Return CStr(Me("telefono1"))
            End Get
        End Property
        Public ReadOnly Property numerodeuda As Integer
            Get
                ' numerodeuda and numerocuota are whole numbers; a DBNull in either throws on
                ' read.
                Return CInt(Me("numerodeuda"))
            End Get
        End Property
        Public ReadOnly Property numerocuota As Integer
            Get
                Return CInt(Me("numerocuota"))
            End Get
        End Property
        Public ReadOnly Property montocuota As Decimal
            Get
                ' CDec of the stored value; a DBNull amount throws InvalidCastException.
                Return CDec(Me("montocuota"))
            End Get
        End Property
        Public ReadOnly Property moneda As String
            Get
                Return CStr(Me("moneda"))
            End Get
        End Property
        Public ReadOnly Property fechapago As Date
            Get
                Return CDate(Me("fechapago"))
            End Get
        End Property
        Public ReadOnly Property fechaenvio As Date
            Get
                Return CDate(Me("fechaenvio"))
            End Get
        End Property
    End Class

    ''' <summary>The texts to send on a day, as spCargarMensajes returns them.</summary>
    Public Class spCargarMensajesDataTable
        Inherits TypedTable(Of spCargarMensajesRow)
        Public Sub New()
            ' Two name/type pairs, upper case, the names spCargarMensajesRow reads.
            MyBase.New("spCargarMensajes", {"TELEFONO", GetType(String), "MENSAJE", GetType(String)})
        End Sub
    End Class

    Public Class spCargarMensajesRow
        Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
        Public ReadOnly Property TELEFONO As String
            Get
                Return CStr(Me("TELEFONO"))
            End Get
        End Property
        Public ReadOnly Property MENSAJE As String
            Get
                Return CStr(Me("MENSAJE"))
            End Get
        End Property
    End Class

    Public Class usuariosDataTable
        Inherits TypedTable(Of DataRow)
        Public Sub New()
            ' Six name/type pairs; modulos is one String, so an operator's modules are kept
            ' together in one value.
            MyBase.New("usuarios", {"id", GetType(Integer), "nombre", GetType(String), "habilitado", GetType(Boolean),
                                    "usuario", GetType(String), "password", GetType(String), "modulos", GetType(String)})
            ' New rows start enabled unless habilitado is set.
            Columns("habilitado").DefaultValue = True
            ' New operators get ids -1, -2… until the database gives them theirs.
            With Columns("id")
                .AutoIncrement = True
                ' A seed and step of -1 keep new ids below zero, so they can't meet a positive id
                ' loaded from the database; Update then swaps in the real one.
                .AutoIncrementSeed = -1
                .AutoIncrementStep = -1
            End With
        End Sub
    End Class

    Public Class parametrosDataTable
        Inherits TypedTable(Of DataRow)
        Public Sub New()
            ' tipo groups the rows; FillByMODULOS reads those of tipo MODULOS.
            MyBase.New("parametros", {"id", GetType(Integer), "tipo", GetType(String), "valor", GetType(String)})
        End Sub
    End Class

    Public Class configDataTable
        Inherits TypedTable(Of configRow)
        Public Sub New()
            ' Same shape as parametros, with nombre in place of tipo; configTableAdapter writes
            ' valor by nombre.
            MyBase.New("config", {"id", GetType(Integer), "nombre", GetType(String), "valor", GetType(String)})
        End Sub
    End Class

    Public Class configRow
        Inherits DataRow
        Friend Sub New(builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub
    End Class
End Class

Namespace DsMensajesTableAdapters

    ''' <summary>The messages of a range of days, and a new one.</summary>
    Public Class messagesTableAdapter
        Inherits TableAdapterBase

        Public Function FillByRangoFechas(table As DsMensajes.messagesDataTable, desde As Date, hasta As Date) As Integer
            ' Whole days from desde through hasta, both inclusive: .Date drops the arguments'
            ' times and the CAST drops scheduled's.
            Return Fill(table, "SELECT * FROM messages WHERE CAST(scheduled AS date) BETWEEN @p0 AND @p1 ORDER BY id", desde.Date, hasta.Date)
        End Function

        Public Function InsertMessages(status As String, scheduled As Date, lastupdate As Date, recepient As String, body As String,
                                       type As String, idcarga As Integer, priority As Integer) As Integer
            ' The new message's id is not read back; only InsertQuery below uses RETURNING.
            Return Execute("INSERT INTO messages (status, scheduled, lastupdate, recepient, body, type, idcarga, priority) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)",
                           status, scheduled, lastupdate, recepient, body, type, idcarga, priority)
        End Function
    End Class

    Public Class messagesInTableAdapter
        Inherits TableAdapterBase

        Public Function FillByRangoFechas(table As DsMensajes.messagesInDataTable, desde As Date, hasta As Date) As Integer
            ' Received messages are picked by the day of their fecha.
            Return Fill(table, "SELECT * FROM messagesIn WHERE CAST(fecha AS date) BETWEEN @p0 AND @p1 ORDER BY id", desde.Date, hasta.Date)
        End Function

        Public Function Insert(referencia As String, fecha As Date, tipo As String, telefono As String, mensaje As String) As Integer
            ' Stores a received message as given, with no status; returns Execute's result.
            Return Execute("INSERT INTO messagesIn (referencia, fecha, tipo, telefono, mensaje) VALUES (@p0, @p1, @p2, @p3, @p4)",
                           referencia, fecha, tipo, telefono, mensaje)
        End Function
    End Class

    Public Class logCargadeDatosTableAdapter
        Inherits TableAdapterBase

        Public Function FillByRangoFechas(table As DsMensajes.logCargadeDatosDataTable, desde As Date, hasta As Date) As Integer
            Return Fill(table, "SELECT * FROM logCargadeDatos WHERE CAST(fecha AS date) BETWEEN @p0 AND @p1 ORDER BY id", desde.Date, hasta.Date)
        End Function

        ''' <summary>Records a new load; returns its id.</summary>
        Public Function InsertQuery(fecha As Date, tipo As String, mensajes As Integer, enviados As Integer, comentarios As String,
                                    fechaCuotas As Date, tiporecordatorio As Integer, registros As Integer) As Integer
            ' RETURNING id makes the insert yield one value, the new load's id, which Scalar
            ' returns and CInt converts; it is the id UpdateQuerybyId takes later.
            Return CInt(Scalar("INSERT INTO logCargadeDatos (fecha, tipo, mensajes, enviados, comentarios, fechaCuotas, tiporecordatorio, registros) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7) RETURNING id",
                               fecha, tipo, mensajes, enviados, comentarios, fechaCuotas, tiporecordatorio, registros))
        End Function

        Public Function UpdateQuerybyId(mensajes As Integer, comentarios As String, registros As Integer, id As Integer) As Integer
            ' Changes only mensajes, comentarios and registros; fecha, tipo, enviados and the rest
            ' keep their inserted values. An id that matches no load changes nothing.
            Return Execute("UPDATE logCargadeDatos SET mensajes = @p0, comentarios = @p1, registros = @p2 WHERE id = @p3", mensajes, comentarios, registros, id)
        End Function
    End Class

    Public Class logCargadeDatos1TableAdapter
        Inherits TableAdapterBase
    End Class

    ''' <summary>The parameters of a kind: MODULOS lists the programs an operator may use.</summary>
    Public Class parametrosTableAdapter
        Inherits TableAdapterBase

        Public Function FillByMODULOS(table As DsMensajes.parametrosDataTable) As Integer
            ' MODULOS is written into the SQL, so no parameter is passed.
            Return Fill(table, "SELECT * FROM parametros WHERE tipo = 'MODULOS' ORDER BY id")
        End Function
    End Class

    ''' <summary>The operators, read and written back as they are edited.</summary>
    Public Class usuariosTableAdapter
        Inherits TableAdapterBase

        Public Overloads Function Fill(table As DsMensajes.usuariosDataTable) As Integer
            ' All operators, by id; Update below writes the edited table back.
            Return Fill(table, "SELECT * FROM usuarios ORDER BY id")
        End Function

        ''' <summary>
        ''' Builds a data adapter with three commands and lets it apply the table's changes: added
        ''' rows go through the insert, modified ones through the update, deleted ones through the
        ''' delete, and unchanged rows are skipped.
        ''' </summary>
        Public Function Update(table As DsMensajes.usuariosDataTable) As Integer
            ' The columns the insert and update write; id is left out, as the database gives it on
            ' insert.
            Dim columns As String() = {"nombre", "habilitado", "usuario", "password", "modulos"}
            Using da As New Npgsql.NpgsqlDataAdapter()
                da.InsertCommand = RowCommand("INSERT INTO usuarios (nombre, habilitado, usuario, password, modulos) VALUES (@nombre, @habilitado, @usuario, @password, @modulos) RETURNING id", columns)
                ' FirstReturnedRecord copies the RETURNING id into the new row, replacing its
                ' negative temporary id, so -1 becomes the id the database gave.
                da.InsertCommand.UpdatedRowSource = UpdateRowSource.FirstReturnedRecord
                ' Concat appends id for the WHERE, so this command has six parameters to the
                ' insert's five.
                da.UpdateCommand = RowCommand("UPDATE usuarios SET nombre = @nombre, habilitado = @habilitado, usuario = @usuario, password = @password, modulos = @modulos WHERE id = @id", columns.Concat({"id"}))
                ' Only id: a deleted row has no Current values, and id reads the Original one,
                ' which it keeps.
                da.DeleteCommand = RowCommand("DELETE FROM usuarios WHERE id = @id", {"id"})
                ' Returns the rows written; an update or delete that affects no row raises
                ' DBConcurrencyException.
                Return da.Update(table)
            End Using
        End Function

        ''' <summary>A command whose parameters take their values from the row's columns of the same names.</summary>
        Private Function RowCommand(sql As String, columns As IEnumerable(Of String)) As Npgsql.NpgsqlCommand
            ' Each command gets its own connection from NewConnection; the data adapter opens a
            ' closed one for the command and closes it after.
            Dim cmd As New Npgsql.NpgsqlCommand(sql, NewConnection())
            For Each column As String In columns
                ' ParameterName equals the column name, so @nombre in the SQL takes the row's
                ' nombre; id reads the Original version, so a row is found by the key it was
                ' loaded with even if its id was changed.
                cmd.Parameters.Add(New Npgsql.NpgsqlParameter With {.ParameterName = column, .SourceColumn = column,
                                   .SourceVersion = If(column = "id", DataRowVersion.Original, DataRowVersion.Current)})
            Next
            Return cmd
        End Function
    End Class

    ''' <summary>
    ''' The messages looked up and changed as a whole: the last one sent to a number, a load's
    ''' messages, and the old or today's unsent ones to reschedule (back to PENDIENTE for now) or
    ''' discard. Unsent means EN COLA, ENVIANDO or ERROR with no sent time, or PENDIENTE.
    ''' </summary>
    Public Class messagesMethodsTableAdapter
        Inherits TableAdapterBase

        ''' <summary>
        ''' A status from the modem queue steps (see messagesMethods1TableAdapter) with no sent
        ''' time; the text is pasted into the queries below, so it must stand as a condition on its
        ''' own.
        ''' </summary>
        Private Const Stuck As String = "status IN ('EN COLA', 'ENVIANDO', 'ERROR') AND sent IS NULL"
        ''' <summary>
        ''' Compares days only, so a message scheduled at any hour of an earlier day counts;
        ''' current_date is the database session's day.
        ''' </summary>
        Private Const Old As String = "CAST(scheduled AS date) < current_date"
        Private Const Today As String = "CAST(scheduled AS date) = current_date"

        Public Function FillUltimoEnviadobyTelefono(table As DsMensajes.messagesMethodsDataTable, telefono As String) As Integer
            ' Only ENVIADO or ENTREGADO rows, newest sent first, ties going to the highest id;
            ' LIMIT 1 gives one row at most, none if nothing was ever sent to the number.
            Return Fill(table, "SELECT * FROM messages WHERE recepient = @p0 AND status IN ('ENVIADO', 'ENTREGADO') ORDER BY sent DESC, id DESC LIMIT 1", telefono)
        End Function

        Public Function DeleteByIdCarga(idcarga As Integer) As Integer
            ' Removes all the load's messages, whatever their status, sent ones included.
            Return Execute("DELETE FROM messages WHERE idcarga = @p0", idcarga)
        End Function

        Public Function CantxReagendarAntiguos() As Integer
            ' The outer brackets make Old apply to both sides of the OR; without them a stuck
            ' message of any day would count. The same condition drives ReagendarSinEnviarAntiguos
            ' and DescartarSinEnviarAntiguos, so this count tells how many they change.
            Return CInt(Scalar("SELECT COUNT(*) FROM messages WHERE ((" & Stuck & ") OR status = 'PENDIENTE') AND " & Old))
        End Function

        Public Function CantxReagendarHoy() As Integer
            ' Today's PENDIENTE messages are left out: only stuck ones count.
            Return CInt(Scalar("SELECT COUNT(*) FROM messages WHERE " & Stuck & " AND " & Today))
        End Function

        Public Function ReagendarSinEnviarAntiguos() As Integer
            ' Moves the old unsent messages to today: PENDIENTE again and scheduled at now(), so
            ' FillByUltimoPendiente for today's date can pick them up.
            Return Execute("UPDATE messages SET status = 'PENDIENTE', scheduled = now(), lastupdate = now() WHERE ((" & Stuck & ") OR status = 'PENDIENTE') AND " & Old)
        End Function

        Public Function ReagendarSinEnviarHoy() As Integer
            ' scheduled is already today, so only the status goes back to PENDIENTE; sent stays
            ' NULL.
            Return Execute("UPDATE messages SET status = 'PENDIENTE', lastupdate = now() WHERE " & Stuck & " AND " & Today)
        End Function

        Public Function ReagendarPendientesAntiguos() As Integer
            ' Only PENDIENTE ones move to today; stuck old messages keep their status and day.
            ' After ReagendarSinEnviarAntiguos it finds none, as that one moved every old
            ' PENDIENTE message to today.
            Return Execute("UPDATE messages SET scheduled = now(), lastupdate = now() WHERE status = 'PENDIENTE' AND " & Old)
        End Function

        Public Function DescartarSinEnviarAntiguos() As Integer
            ' DESCARTADO takes the rows out of both Stuck and PENDIENTE, so no later count,
            ' rescheduling or pick finds them.
            Return Execute("UPDATE messages SET status = 'DESCARTADO', lastupdate = now() WHERE ((" & Stuck & ") OR status = 'PENDIENTE') AND " & Old)
        End Function

        Public Function DescartarSinEnviarHoy() As Integer
            ' Today's PENDIENTE messages stay as they are.
            Return Execute("UPDATE messages SET status = 'DESCARTADO', lastupdate = now() WHERE " & Stuck & " AND " & Today)
        End Function
    End Class

    ''' <summary>The status changes of a message on its way through the modem queue.</summary>
    Public Class messagesMethods1TableAdapter
        Inherits TableAdapterBase

        Public Function UpdateEnColaById(referenceid As String, id As Integer) As Integer
            ' Starts the queue path: the message gets the queue's referenceid here, and the
            ' ENVIANDO, ENVIADO and ERROR updates find it by that value.
            Return Execute("UPDATE messages SET status = 'EN COLA', referenceid = @p0, lastupdate = now() WHERE id = @p1", referenceid, id)
        End Function

        Public Function UpdateEnviandobyReferenceId(lastupdate As Date, referenceid As String) As Integer
            ' lastupdate is the caller's value here, while the other updates take now().
            Return Execute("UPDATE messages SET status = 'ENVIANDO', lastupdate = @p0 WHERE referenceid = @p1", lastupdate, referenceid)
        End Function

        Public Function UpdateEnviadobyReferenceId(referenceid As String) As Integer
            ' Setting sent takes the message out of Stuck, so the rescheduling and discarding
            ' queries no longer touch it.
            Return Execute("UPDATE messages SET status = 'ENVIADO', sent = now(), lastupdate = now() WHERE referenceid = @p0", referenceid)
        End Function

        Public Function UpdateResultByReferenceId(result As String, referenceid As String) As Integer
            ' ERROR sets no sent time, so the message stays Stuck and can be rescheduled or
            ' discarded.
            Return Execute("UPDATE messages SET status = 'ERROR', result = @p0, lastupdate = now() WHERE referenceid = @p1", result, referenceid)
        End Function

        ''' <summary>A delivery report names the number: the last message sent to it is marked delivered.</summary>
        Public Function UpdateEntregadobyReferenceId(result As String, received As Date, recepient As String) As Integer
            ' Found by number, not by referenceid: the highest id among ENVIADO rows to recepient.
            ' Of two sent to one number, the newer is marked. With none, MAX gives NULL, id = NULL
            ' matches nothing, and no row changes.
            Return Execute("UPDATE messages SET status = 'ENTREGADO', result = @p0, received = @p1, lastupdate = now() WHERE id = (SELECT MAX(id) FROM messages WHERE recepient = @p2 AND status = 'ENVIADO')",
                           result, received, recepient)
        End Function
    End Class

    Public Class messagesMethods2TableAdapter
        Inherits TableAdapterBase

        ''' <summary>The next PENDIENTE message scheduled for the day (dd/MM/yyyy), by priority.</summary>
        Public Function FillByUltimoPendiente(table As DsMensajes.messagesMethods2DataTable, day As String) As Integer
            ' to_date reads day as DD/MM/YYYY, day first, so a month-first string names another
            ' day or fails. Lowest priority, then lowest id, wins; LIMIT 1 gives at most one row,
            ' none when nothing is pending that day.
            Return Fill(table, "SELECT * FROM messages WHERE status = 'PENDIENTE' AND CAST(scheduled AS date) = to_date(@p0, 'DD/MM/YYYY') ORDER BY priority, id LIMIT 1", day)
        End Function
    End Class

    Public Class spTraerCuotasTableAdapter
        Inherits TableAdapterBase

        Public Overloads Function Fill(table As DsMensajes.spTraerCuotasDataTable, fecha As Date) As Integer
            ' .Date drops the time and the CAST passes a date, so the function gets the day alone.
            Return Fill(table, "SELECT * FROM spTraerCuotas(CAST(@p0 AS date))", fecha.Date)
        End Function
    End Class

    Public Class spCargarMensajesTableAdapter
        Inherits TableAdapterBase

        Public Overloads Function Fill(table As DsMensajes.spCargarMensajesDataTable, fecha As Date) As Integer
            ' As with spTraerCuotas, only the day goes to spCargarMensajes.
            Return Fill(table, "SELECT * FROM spCargarMensajes(CAST(@p0 AS date))", fecha.Date)
        End Function
    End Class

    ''' <summary>The addresses the server mails to, kept in config for the other programs.</summary>
    Public Class configTableAdapter
        Inherits TableAdapterBase

        Public Function UpdateEmailReportes(email As String) As Integer
            ' Each setter names one config row; a name with no row changes nothing, as SetValue
            ' only updates.
            Return SetValue("EMAIL_REPORTES", email)
        End Function

        Public Function UpdateEmailSmsRecibidos(email As String) As Integer
            Return SetValue("EMAIL_SMS_RECIBIDOS", email)
        End Function

        Public Function UpdateEmailCredito(email As String) As Integer
            Return SetValue("EMAIL_CREDITO", email)
        End Function

        Private Function SetValue(nombre As String, valor As String) As Integer
            ' Arguments go nombre then valor, so @p0 is nombre and @p1 valor, though the SQL names
            ' @p1 first.
            Return Execute("UPDATE config SET valor = @p1 WHERE nombre = @p0", nombre, valor)
        End Function
    End Class

    ''' <summary>
    ''' Holds the adapters as settable properties; UpdateAll uses only usuariosTableAdapter.
    ''' </summary>
    Public Class TableAdapterManager
        Inherits TableAdapterManagerBase

        Public Property messagesTableAdapter As messagesTableAdapter
        Public Property messagesInTableAdapter As messagesInTableAdapter
        Public Property logCargadeDatosTableAdapter As logCargadeDatosTableAdapter
        Public Property logCargadeDatos1TableAdapter As logCargadeDatos1TableAdapter
        Public Property messagesMethods2TableAdapter As messagesMethods2TableAdapter
        Public Property parametrosTableAdapter As parametrosTableAdapter
        Public Property plantillasTableAdapter As TableAdapterBase
        Public Property usuariosTableAdapter As usuariosTableAdapter

        ''' <summary>Writes the operators' changes back; the other tables here are only read.</summary>
        Public Function UpdateAll(dataSet As DsMensajes) As Integer
            ' A usuariosTableAdapter left Nothing makes this throw NullReferenceException.
            Return usuariosTableAdapter.Update(dataSet.usuarios)
        End Function
    End Class
End Namespace
