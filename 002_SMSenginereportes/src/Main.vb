' Shows three date-filtered reports in grids: sent messages, received messages and the data-load
' log, each with its own from/to pickers, refresh button and Excel and PDF export. Each grid is
' filled through its table adapter's FillByfecha into a table of the shared dataset Dsreportes.
' The connection string lives in two settings: conexion is the stored value, and ConnectionString
' is set from it before every fill. Changing the connection saves both settings, refreshes all
' three grids and then tests the link. Ribbon tabs and form tabs select each other so the two stay
' in step.
Imports SMSengine_reportes.utils
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports SQL_Connection_Dialog

Public Class Main

    ''' <summary>
    ''' Captured once when the form is created, so the default ranges come from that moment's month,
    ''' not from when the form is shown.
    ''' </summary>
    Private fecha As Date = Now()

    Private Sub Main_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        ' All three reports start on the same range, the month of fecha; each pair can then be
        ' changed on its own.
        Me.desde1.Value = GetFirstDayOfMonth(fecha)
        Me.hasta1.Value = GetLastDayOfMonth(fecha)
        Me.desde2.Value = Me.desde1.Value
        Me.hasta2.Value = Me.hasta1.Value
        Me.desde3.Value = desde1.Value
        Me.hasta3.Value = hasta1.Value


        Try

            ' The active connection string is copied from the stored conexion value before any
            ' adapter is used.
            My.Settings.ConnectionString = My.Settings.conexion

            ' testConexion handles its own errors and returns False rather than throwing, so the
            ' fills below still run even when the test fails.
            testConexion()

            ' If any fill throws, the rest of the block is skipped, the AutoResize lines included,
            ' and only the status bar shows the error.
            MessagesTableAdapter.FillByfecha(Dsreportes.messages, desde1.Value, hasta1.Value)
            MessagesInTableAdapter.FillByfecha(Dsreportes.messagesIn, desde2.Value, hasta2.Value)
            LogCargadeDatosTableAdapter.FillByfecha(Dsreportes.logCargadeDatos, desde3.Value, hasta3.Value)

            gridCargas.AutoResize = True
            gridEnviados.AutoResize = True
            gridRecibidos.AutoResize = True

        Catch ex As Exception
            Me.lbl_statusbar.Text = "Error al conectar a la Base de datos !"
        End Try
    End Sub

    ''' <summary>
    ''' Has no error handling of its own, so exceptions reach the caller; cambiarConexion catches
    ''' them.
    ''' </summary>
    Public Sub ActualizarMensajes()

        ' Reload rereads the saved settings and drops any change made in memory but not saved,
        ' which is why cambiarConexion saves first.
        My.Settings.Reload()


        My.Settings.ConnectionString = My.Settings.conexion

        ' Each grid is refilled with its own pair of pickers, so all three ranges apply in one
        ' refresh.
        MessagesTableAdapter.FillByfecha(Dsreportes.messages, desde1.Value, hasta1.Value)
        gridEnviados.Update()


        MessagesInTableAdapter.FillByfecha(Dsreportes.messagesIn, desde2.Value, hasta2.Value)
        gridRecibidos.Update()


        LogCargadeDatosTableAdapter.FillByfecha(Dsreportes.logCargadeDatos, desde3.Value, hasta3.Value)
        gridCargas.Update()

    End Sub

    Private Sub actualizar1_Click(sender As System.Object, e As System.EventArgs) Handles actualizar1.Click
        Try
            ' Refreshes only the sent-messages grid; a failure shows the exception text and keeps
            ' the previous rows.
            MessagesTableAdapter.FillByfecha(Dsreportes.messages, Me.desde1.Value, Me.hasta1.Value)
            gridEnviados.Update()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub actualizar2_Click(sender As System.Object, e As System.EventArgs) Handles actualizar2.Click
        Try
            MessagesInTableAdapter.FillByfecha(Dsreportes.messagesIn, Me.desde2.Value, Me.hasta2.Value)
            Me.gridRecibidos.Update()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub
    Private Sub actualizar3_Click(sender As System.Object, e As System.EventArgs) Handles actualizar3.Click
        Try
            LogCargadeDatosTableAdapter.FillByfecha(Dsreportes.logCargadeDatos, Me.desde3.Value, Me.hasta3.Value)
            Me.gridCargas.Update()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ' EXPORTAR A EXCEL.
    Private Sub xls1_Click(sender As Object, e As EventArgs) Handles xls1.Click
        ' Prefilling the name with "*.xls" puts a pattern in the name box; DefaultExt adds .xls
        ' when the user types a name with no extension.
        Dim sfd As New SaveFileDialog
        sfd.DefaultExt = "xls"
        sfd.FileName = "*.xls"
        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim filename As String = sfd.FileName
            ' IncludeFixedCells writes the fixed header cells into the file along with the data.
            gridEnviados.SaveGrid(filename, FileFormatEnum.Excel, FileFlags.IncludeFixedCells)
        End If
    End Sub
    Private Sub xls2_Click(sender As Object, e As EventArgs) Handles xls2.Click
        Dim sfd As New SaveFileDialog
        sfd.DefaultExt = "xls"
        sfd.FileName = "*.xls"
        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim filename As String = sfd.FileName
            gridRecibidos.SaveGrid(filename, FileFormatEnum.Excel, FileFlags.IncludeFixedCells)
        End If
    End Sub
    Private Sub xls3_Click(sender As Object, e As EventArgs) Handles xls3.Click
        Dim sfd As New SaveFileDialog
        sfd.DefaultExt = "xls"
        sfd.FileName = "*.xls"
        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then
            Dim filename As String = sfd.FileName
            gridCargas.SaveGrid(filename, FileFormatEnum.Excel, FileFlags.IncludeFixedCells)
        End If
    End Sub

    ' EXPORTAR A PDF
    Private Sub pdf1_Click(sender As Object, e As EventArgs) Handles pdf1.Click

        Dim sfd As New SaveFileDialog
        sfd.DefaultExt = "pdf"
        sfd.FileName = "*.pdf"
        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then

            ' Rows are tagged for the PDF through UserData: every row whose index is a multiple of
            ' 60 gets "*" and the rest are cleared, e.g. rows 60 and 120 are tagged and row 61 is
            ' not.
            Dim gOutline As Integer = 60
            Dim gCount As Integer = gridEnviados.Cols.Count
            For r As Integer = gridEnviados.Rows.Fixed To gridEnviados.Rows.Count - 1

                gridEnviados.Rows(r).UserData = IIf(r Mod gOutline = 0, "*", Nothing)
            Next
            For c As Integer = gridEnviados.Cols.Fixed To gridEnviados.Cols.Count - 1

                ' c runs only up to Cols.Count - 1, so c Mod gCount equals c; only column 0 can be
                ' tagged, and only when Cols.Fixed is 0.
                gridEnviados.Cols(c).UserData = IIf(c Mod gCount = 0, "*", Nothing)
            Next

            Dim fpc As New FlexPdfCreator(gridEnviados)

            Dim filename As String = sfd.FileName
            fpc.Save(filename)

            ' Opens the saved file with the program Windows has set for .pdf files.
            System.Diagnostics.Process.Start(filename)
        End If
    End Sub
    Private Sub pdf2_Click(sender As Object, e As EventArgs) Handles pdf2.Click

        Dim sfd As New SaveFileDialog
        sfd.DefaultExt = "pdf"
        sfd.FileName = "*.pdf"
        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim gOutline As Integer = 60
            Dim gCount As Integer = gridRecibidos.Cols.Count
            For r As Integer = gridRecibidos.Rows.Fixed To gridRecibidos.Rows.Count - 1

                ' Same tagging as the sent-messages export: every 60th row index is marked.
                gridRecibidos.Rows(r).UserData = IIf(r Mod gOutline = 0, "*", Nothing)
            Next
            For c As Integer = gridRecibidos.Cols.Fixed To gridRecibidos.Cols.Count - 1

                gridRecibidos.Cols(c).UserData = IIf(c Mod gCount = 0, "*", Nothing)
            Next

            Dim fpc As New FlexPdfCreator(gridRecibidos)

            Dim filename As String = sfd.FileName
            fpc.Save(filename)

            System.Diagnostics.Process.Start(filename)
        End If
    End Sub
    Private Sub pdf3_Click(sender As Object, e As EventArgs) Handles pdf3.Click
        Dim sfd As New SaveFileDialog
        sfd.DefaultExt = "pdf"
        sfd.FileName = "*.pdf"
        If sfd.ShowDialog = Windows.Forms.DialogResult.OK Then

            Dim gOutline As Integer = 60
            Dim gCount As Integer = gridCargas.Cols.Count
            For r As Integer = gridCargas.Rows.Fixed To gridCargas.Rows.Count - 1

                ' Same tagging as the other PDF exports, run on the data-load grid.
                gridCargas.Rows(r).UserData = IIf(r Mod gOutline = 0, "*", Nothing)
            Next
            For c As Integer = gridCargas.Cols.Fixed To gridCargas.Cols.Count - 1

                gridCargas.Cols(c).UserData = IIf(c Mod gCount = 0, "*", Nothing)
            Next

            Dim fpc As New FlexPdfCreator(gridCargas)

            Dim filename As String = sfd.FileName
            fpc.Save(filename)

            System.Diagnostics.Process.Start(filename)
        End If
    End Sub


    ' SELECCIONA EL TAB CORRESPONDIENTE DEBEN IR SINCRONIZADOS LOS DOS TABS, UNO EN EL RIBBON Y OTRO EN MAIN FORM.
    Private Sub ribEnviados_Select(sender As System.Object, e As System.EventArgs) Handles ribEnviados.Select
        ' Picking a ribbon tab shows the grid tab with the matching report; tab1_Click and the
        ' handlers after it do the reverse.
        tabGrids.SelectedTab = tab1
    End Sub

    Private Sub ribRecibidos_Select(sender As System.Object, e As System.EventArgs) Handles ribRecibidos.Select
        tabGrids.SelectedTab = tab2
    End Sub

    Private Sub ribCargas_Select(sender As System.Object, e As System.EventArgs) Handles ribCargas.Select
        tabGrids.SelectedTab = tab3
    End Sub

    ' PROBAR CONEXION
    Private Sub btnConexion_Click(sender As System.Object, e As System.EventArgs) Handles btnConexion.Click

        ' The dialog starts from smsengineConnectionString, not from the conexion value that was
        ' last saved.
        Dim conex As New SQL_Connection_Dialog.SQL_Connection_Dialog

        conex.ConnectionString = My.Settings.smsengineConnectionString


        conex.Title = "Probar conexión"

        ' Any result other than Cancel applies the string from the dialog.
        If (conex.ShowDialog() <> Windows.Forms.DialogResult.Cancel) Then

            Me.cambiarConexion(conex.ConnectionString)
            ' Runs after the refresh, so a bad string first shows the refresh error and then the
            ' disconnected status.
            Me.testConexion()

        End If


    End Sub

    Public Sub cambiarConexion(ByVal connstring As String)

        Try

            ' Both settings are written and saved before the refresh, because ActualizarMensajes
            ' reloads settings and would otherwise lose the new value.
            My.Settings.conexion = connstring
            My.Settings.ConnectionString = connstring
            My.Settings.Save()

            ActualizarMensajes()

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Protected Function testConexion() As Boolean

        Try

            Dim testadapter As New SMSengine_reportes.dsreportesTableAdapters.messagesInTableAdapter
            ' Opening and at once closing a new adapter's connection checks only that the server
            ' is reachable; no query is run.
            testadapter.Connection.Open()
            testadapter.Connection.Close()

            lbl_statusbar.Text = "Conectado..."

            Return (True)

        Catch ex As Exception

            lbl_statusbar.Text = "Desconectado"
            ' The message shows smsengineConnectionString, which can differ from the conexion
            ' value in use.
            MsgBox("Error al conectar a la Base de datos..." & My.Settings.smsengineConnectionString, , "No se pudo conectar")
            Return (False)
        End Try


    End Function


    Private Sub tab1_Click(sender As Object, e As EventArgs) Handles tab1.Click
        RibMensajes.Ribbon.SelectedTab = ribEnviados
    End Sub

    Private Sub tab2_Click(sender As Object, e As EventArgs) Handles tab2.Click
        RibMensajes.Ribbon.SelectedTab = ribRecibidos
    End Sub
    Private Sub tab3_Click(sender As Object, e As EventArgs) Handles tab3.Click
        ' Unlike tab1 and tab2, this handler sets the tab on ribMenu directly rather than through
        ' RibMensajes.Ribbon.
        ribMenu.SelectedTab = ribCargas
    End Sub

End Class
