' Stand-in for the outside connection dialog SQL_Connection_Dialog (not available here), written
' for this project: a person edits the PostgreSQL connection string, tests it, and accepts or
' cancels.
Imports Npgsql

Namespace SQL_Connection_Dialog

    Public Class SQL_Connection_Dialog
        Inherits Form

        Private ReadOnly txtConnection As New TextBox With {.Dock = DockStyle.Top}
        Private ReadOnly lblResult As New Label With {.Dock = DockStyle.Top, .Height = 40}
        Private ReadOnly btnTest As New Button With {.Text = "Probar"}
        Private ReadOnly btnOk As New Button With {.Text = "Aceptar", .DialogResult = DialogResult.OK}
        Private ReadOnly btnCancel As New Button With {.Text = "Cancelar", .DialogResult = DialogResult.Cancel}

        Public Sub New()
            Dim buttons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 36, .FlowDirection = FlowDirection.RightToLeft}
            buttons.Controls.AddRange({btnCancel, btnOk, btnTest})
            Controls.AddRange({lblResult, txtConnection, New Label With {.Text = "Cadena de conexión (PostgreSQL):", .Dock = DockStyle.Top}, buttons})
            AcceptButton = btnOk
            CancelButton = btnCancel
            FormBorderStyle = FormBorderStyle.FixedDialog
            StartPosition = FormStartPosition.CenterParent
            ClientSize = New Size(520, 130)
            AddHandler btnTest.Click, AddressOf TestConnection
        End Sub

        Public Property ConnectionString As String
            Get
                Return txtConnection.Text
            End Get
            Set(value As String)
                txtConnection.Text = value
            End Set
        End Property

        Public Property Title As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Private Sub TestConnection(sender As Object, e As EventArgs)
            Try
                Using cn As New NpgsqlConnection(txtConnection.Text)
                    cn.Open()
                End Using
                lblResult.Text = "Conexión correcta."
            Catch ex As Exception
                lblResult.Text = ex.Message
            End Try
        End Sub
    End Class
End Namespace
