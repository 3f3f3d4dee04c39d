' Exercises the reports program's Main form, whose three tabs list sent messages, received
' messages and data loads, each with its own date range. Each tab also has refresh, Excel and PDF
' export, and there is a connection dialog. The constructor empties the three source tables and
' points the settings at the test database. Dispose saves that connection back because R5 accepts
' and saves others. The Add helpers insert one row with a chosen date. Tests then set the ranges,
' raise handlers by name, and count grid rows or read the exported file back. The grid counts run
' one above the data rows, since a failed start still leaves 1.
Imports NPOI.HSSF.UserModel
Imports SMSengine_reportes
Imports ReportSettings = SMSengine_reportes.My.MySettings

''' <summary>The reports program (002): jobs R1 to R6 and the rules they rest on.</summary>
Public Class ReportsTests
    Implements IDisposable

    ''' <summary>
    ''' GetFirstDayOfMonth keeps the time of day (see the last test), so .Date brings it down to
    ''' midnight on the 1st.
    ''' </summary>
    Private ReadOnly thisMonth As Date = Utils.GetFirstDayOfMonth(Now).Date

    Public Sub New()
        TestDb.Empty("messages", "messagesIn", "logCargadeDatos")
        ReportSettings.Default.conexion = TestDb.ConnectionString
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ReportSettings.Default.conexion = TestDb.ConnectionString
        ReportSettings.Default.Save()
    End Sub

    Private Shared Sub AddMessage(scheduled As Date, Optional body As String = "hola")
        ' Values bind in order to @p0 and @p1. Every message gets the same status, number and
        ' type, and only the date and text vary.
        TestDb.Exec("INSERT INTO messages (status, recepient, type, scheduled, body) VALUES ('ENVIADO', '70000001', 'PRUEBA', @p0, @p1)", scheduled, body)
    End Sub

    Private Shared Sub AddReceived(fecha As Date)
        TestDb.Exec("INSERT INTO messagesIn (referencia, fecha, tipo, telefono, mensaje) VALUES ('', @p0, 'SMS', '70000002', 'hola')", fecha)
    End Sub

    Private Shared Sub AddLoad(fecha As Date)
        TestDb.Exec("INSERT INTO logCargadeDatos (fecha, tipo, mensajes) VALUES (@p0, 'MANUAL', 1)", fecha)
    End Sub

    <Fact>
    Public Sub R1_StartShowsThisMonthInTheThreeTabs()
        AddMessage(thisMonth)
        ' The two messages sit on either side of the month's first instant. Only the one at
        ' exactly midnight falls in the start range, so the sent grid counts 1 data row, or 2 with
        ' the extra row.
        AddMessage(thisMonth.AddSeconds(-1))
        AddReceived(Now)
        AddLoad(Now)
        ' A load on the 1st of next month lies outside the start range, leaving one load row.
        AddLoad(thisMonth.AddMonths(1))
        Using f = Shown(New Main)
            Assert.Equal("Conectado...", f.lbl_statusbar.Text)
            Assert.Equal(thisMonth, f.desde3.Value.Date)
            Assert.Equal(thisMonth.AddMonths(1).AddDays(-1), f.hasta2.Value.Date)
            Assert.Equal(2, f.gridEnviados.Rows.Count)
            Assert.Equal(2, f.gridRecibidos.Rows.Count)
            Assert.Equal(2, f.gridCargas.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub R1_StartWithAFailingConnectionSaysSo()
        ReportSettings.Default.conexion = BadConnection
        Using boxes As New Dialogs, f = Shown(New Main)
            Assert.True(boxes.Saw("No se pudo conectar"))
            Assert.Equal("Error al conectar a la Base de datos !", f.lbl_statusbar.Text)
            Assert.Equal(1, f.gridEnviados.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub R2_EachTabRefreshesForItsOwnRange()
        Dim day As New Date(2025, 3, 10)
        ' Messages fall at 23:00 on days 10 to 13, while received rows and loads fall at midnight
        ' on those days.
        For i As Integer = 0 To 3
            AddMessage(day.AddDays(i).AddHours(23))
            AddReceived(day.AddDays(i))
            AddLoad(day.AddDays(i))
        Next
        Using f = Shown(New Main)
            f.desde1.Value = day.AddDays(1) : f.hasta1.Value = day.AddDays(2)
            ' Days 11 to 12 take the 23:00 messages of both days, so the range's end date counts
            ' whole. That gives 2 rows plus one, which is 3.
            Raise(f, "actualizar1_Click")
            f.desde2.Value = day : f.hasta2.Value = day.AddDays(3)
            ' Days 10 to 13 cover all four received rows, so the count is 5.
            Raise(f, "actualizar2_Click")
            f.desde3.Value = day.AddDays(3) : f.hasta3.Value = day.AddDays(9)
            ' Days 13 to 19 hold only the last load.
            Raise(f, "actualizar3_Click")
            Assert.Equal(3, f.gridEnviados.Rows.Count)
            Assert.Equal(5, f.gridRecibidos.Rows.Count)
            Assert.Equal(2, f.gridCargas.Rows.Count)

            ' A longer value, refreshed: its column widens to show it whole.
            AddMessage(day.AddDays(1), "un mensaje bastante mas largo que los otros")
            Raise(f, "actualizar1_Click")
            Assert.Equal(4, f.gridEnviados.Rows.Count)
            ' The column must be at least as wide as the long text measured in the grid's own
            ' font.
            Assert.InRange(TextRenderer.MeasureText("un mensaje bastante mas largo que los otros", f.gridEnviados.Font).Width, 1, f.gridEnviados.Columns("body").Width)
        End Using
    End Sub

    ''' <summary>Exports a tab to .xls as a user does and reads the sheet back.</summary>
    Private Shared Function ExportedSheet(f As Main, handler As String) As HSSFSheet
        ' The old file is deleted first, so a file left by an earlier run cannot pass for this
        ' export. The save dialog is answered with this path.
        Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "reporte-" & handler & ".xls")
        IO.File.Delete(path)
        Using New Dialogs(Dialogs.SaveAs(path))
            Raise(f, handler)
        End Using
        Using stream = IO.File.OpenRead(path)
            ' The workbook is read with NPOI's HSSF reader, so the export must be in the binary
            ' .xls format.
            Return CType(New HSSFWorkbook(stream).GetSheetAt(0), HSSFSheet)
        End Using
    End Function

    <Fact>
    Public Sub R3_EachTabExportsToExcelWithItsHeaderAndTheFilteredRows()
        AddMessage(Now, "texto enviado")
        AddReceived(Now)
        AddLoad(Now)
        Using f = Shown(New Main)
            ' Each tuple names the export handler, a header to find, and the value expected under
            ' it in the first data row.
            For Each export In {("xls1_Click", "body", "texto enviado"), ("xls2_Click", "telefono", "70000002"), ("xls3_Click", "tipo", "MANUAL")}
                Dim sheet = ExportedSheet(f, export.Item1)
                ' LastRowNum is zero-based, so 1 means a header row plus exactly one data row.
                Assert.Equal(1, sheet.LastRowNum)
                Dim header = sheet.GetRow(0).Cells.Select(Function(c) c.StringCellValue).ToList()
                Dim column As Integer = header.IndexOf(export.Item2)
                Assert.Equal(export.Item3, sheet.GetRow(1).GetCell(column).ToString())
            Next

            ' A column filter holds through a refresh; one that matches no row leaves none, and the
            ' next one shows just its rows.
            AddMessage(Now, "otro texto")
            ' The filter is set before the refresh and must still apply after it. "enviado"
            ' matches only "texto enviado", not "otro texto".
            Run(f.gridEnviados, "SetFilter", "body", "enviado")
            Raise(f, "actualizar1_Click")
            ' The empty first entry exports with the filter that survived the refresh. "NADA"
            ' matches nothing, so the sheet has only its header, and Range(1, 0) yields nothing to
            ' compare. "otro" then replaces it.
            For Each expected In {("", {"texto enviado"}), ("NADA", New String() {}), ("otro", {"otro texto"})}
                If expected.Item1 <> "" Then Run(f.gridEnviados, "SetFilter", "body", expected.Item1)
                Dim sheet = ExportedSheet(f, "xls1_Click")
                Dim column As Integer = sheet.GetRow(0).Cells.Select(Function(c) c.StringCellValue).ToList().IndexOf("body")
                Assert.Equal(expected.Item2, Enumerable.Range(1, sheet.LastRowNum).Select(Function(r) sheet.GetRow(r).GetCell(column).ToString()))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub R4_EachTabExportsToPdfPagedBySixtyRowsAndOpensIt()
        ' 130 sent messages at sixty rows a page give 60, 60 and 10, so three pages. The other two
        ' tabs have one row each and one page.
        For i As Integer = 1 To 130
            AddMessage(thisMonth.AddMinutes(i), "mensaje " & i)
        Next
        AddReceived(Now)
        AddLoad(Now)
        ' The test polls this file for up to five seconds, in 100 ms steps, until it lists the
        ' exported path.
        Dim opened As String = IO.Path.Combine(If(Environment.GetEnvironmentVariable("TMPDIR"), "/tmp"), "smsengine-opened.log")
        IO.File.Delete(opened)
        Using f = Shown(New Main)
            For Each export In {("pdf1_Click", 3), ("pdf2_Click", 1), ("pdf3_Click", 1)}
                Dim path As String = IO.Path.Combine(IO.Path.GetTempPath(), "reporte-" & export.Item1 & ".pdf")
                IO.File.Delete(path)
                Using New Dialogs(Dialogs.SaveAs(path))
                    Raise(f, export.Item1)
                End Using
                Dim reader As New iTextSharp.text.pdf.PdfReader(path)
                Assert.Equal(export.Item2, reader.NumberOfPages)
                ' PDF text is stored as literals in parentheses. Finding "(id)" in the last page's
                ' content shows the header is repeated there.
                Assert.Contains("(id)", Text.Encoding.ASCII.GetString(reader.GetPageContent(reader.NumberOfPages)))
                Dim waited As Integer = 0
                While Not (IO.File.Exists(opened) AndAlso IO.File.ReadAllText(opened).Contains(path)) AndAlso waited < 5000
                    Threading.Thread.Sleep(100) : waited += 100
                End While
                Assert.Contains(path, IO.File.ReadAllText(opened))
            Next
            Assert.Equal("*", f.gridEnviados.Rows(120).UserData)
            Assert.Null(f.gridEnviados.Rows(121).UserData)

            ' After a refresh with a longer text, filtered: the PDF holds the rows shown, whole.
            TestDb.Exec("INSERT INTO messages (status, recepient, type, scheduled, sent, received, lastupdate, result, body) VALUES ('ENTREGADO', '70000001', 'PRUEBA', @p0, @p0, @p0, @p0, 'ENTREGADO: ' || @p0, 'mensaje 1 bastante mas largo que los otros')", thisMonth)
            Raise(f, "actualizar1_Click")
            ' "mensaje 1" also matches 10 to 19 and 100 to 130, which is why "mensaje 129" must
            ' appear while "mensaje 2" must not.
            Run(f.gridEnviados, "SetFilter", "body", "mensaje 1")
            Dim filtered As String = IO.Path.Combine(IO.Path.GetTempPath(), "reporte-filtrado.pdf")
            IO.File.Delete(filtered)
            Using New Dialogs(Dialogs.SaveAs(filtered))
                Raise(f, "pdf1_Click")
            End Using
            Dim pdf As New iTextSharp.text.pdf.PdfReader(filtered)
            ' All pages are joined, so the checks do not depend on where the page breaks fall.
            Dim content As String = String.Join("", Enumerable.Range(1, pdf.NumberOfPages).Select(Function(p) Text.Encoding.ASCII.GetString(pdf.GetPageContent(p))))
            ' The long body must appear as one whole literal, not cut.
            Assert.Contains("(mensaje 1 bastante mas largo que los otros)", content)
            Assert.Contains("(mensaje 129)", content)
            Assert.DoesNotContain("(mensaje 2)", content)
        End Using
    End Sub

    <Fact>
    Public Sub R5_ConnectionDialogCancelKeepsAcceptSavesAndReloadsBadOneSaysSo()
        Using f = Shown(New Main)
            ' The message is added after the start, so only a reload can show it. The count stays
            ' 1 after Cancel and becomes 2 once an accepted connection reloads.
            AddMessage(Now)
            Using New Dialogs(Dialogs.Press("Cancelar"))
                Raise(f, "btnConexion_Click")
            End Using
            Assert.Equal(1, f.gridEnviados.Rows.Count)

            ' The extra Application Name makes the accepted string differ from the current one, so
            ' its being saved shows after Reload.
            Dim accepted As String = TestDb.ConnectionString & ";Application Name=reportes"
            Using New Dialogs(Dialogs.Connect(accepted))
                Raise(f, "btnConexion_Click")
            End Using
            ReportSettings.Default.Reload()
            Assert.Equal(accepted, ReportSettings.Default.conexion)
            Assert.Equal(2, f.gridEnviados.Rows.Count)
            Assert.Equal("Conectado...", f.lbl_statusbar.Text)

            Using boxes As New Dialogs(Dialogs.Connect(BadConnection))
                Raise(f, "btnConexion_Click")
                Assert.True(boxes.Saw("No se pudo conectar"))
            End Using
            ' A bad connection chosen in the dialog leaves "Desconectado", not the error text the
            ' start shows.
            Assert.Equal("Desconectado", f.lbl_statusbar.Text)
        End Using
    End Sub

    <Fact>
    Public Sub R6_RibbonTabAndGridTabFollowEachOther()
        Using f = Shown(New Main)
            ' Selecting a ribbon tab must select the matching grid tab. The loop below checks the
            ' other direction.
            f.ribMenu.SelectedTab = f.ribRecibidos
            Assert.Same(f.tab2, f.tabGrids.SelectedTab)
            f.ribMenu.SelectedTab = f.ribCargas
            Assert.Same(f.tab3, f.tabGrids.SelectedTab)
            f.ribMenu.SelectedTab = f.ribEnviados
            Assert.Same(f.tab1, f.tabGrids.SelectedTab)
            For Each pair In {("tab2_Click", f.ribRecibidos), ("tab3_Click", f.ribCargas), ("tab1_Click", f.ribEnviados)}
                Raise(f, pair.Item1)
                Assert.Same(pair.Item2, f.ribMenu.SelectedTab)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub MonthRangeKeepsTheTimeAndRollsOverTheYear()
        ' The first day keeps the time of 15:30, while the last day comes back at midnight. 2024
        ' is a leap year, so February ends on the 29th.
        Assert.Equal(New Date(2026, 12, 1, 15, 30, 0), Utils.GetFirstDayOfMonth(New Date(2026, 12, 18, 15, 30, 0)))
        Assert.Equal(New Date(2026, 12, 31), Utils.GetLastDayOfMonth(New Date(2026, 12, 18, 15, 30, 0)))
        Assert.Equal(New Date(2024, 2, 29), Utils.GetLastDayOfMonth(New Date(2024, 2, 1)))
    End Sub
End Class
