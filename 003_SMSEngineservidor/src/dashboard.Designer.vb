<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dashboard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GradientPanel2 = New Syncfusion.Windows.Forms.Tools.GradientPanel()
        Me.lblParaEnviarHoy = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.IconPictureBox1 = New FontAwesome.Sharp.IconPictureBox()
        Me.IconButton1 = New FontAwesome.Sharp.IconButton()
        Me.lblPendientes = New Syncfusion.Windows.Forms.Tools.GradientPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.IconPictureBox2 = New FontAwesome.Sharp.IconPictureBox()
        Me.GradientPanel3 = New Syncfusion.Windows.Forms.Tools.GradientPanel()
        Me.lblEnviadosHoy = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.IconPictureBox3 = New FontAwesome.Sharp.IconPictureBox()
        Me.GradientPanel4 = New Syncfusion.Windows.Forms.Tools.GradientPanel()
        Me.lblNoEntregados = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.IconPictureBox4 = New FontAwesome.Sharp.IconPictureBox()
        CType(Me.GradientPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GradientPanel2.SuspendLayout()
        CType(Me.IconPictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPendientes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lblPendientes.SuspendLayout()
        CType(Me.IconPictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GradientPanel3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GradientPanel3.SuspendLayout()
        CType(Me.IconPictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GradientPanel4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GradientPanel4.SuspendLayout()
        CType(Me.IconPictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GradientPanel2
        '
        Me.GradientPanel2.BackColor = System.Drawing.Color.White
        Me.GradientPanel2.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.ForwardDiagonal, New System.Drawing.Color() {System.Drawing.Color.SlateBlue, System.Drawing.Color.Indigo, System.Drawing.Color.Indigo})
        Me.GradientPanel2.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.GradientPanel2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanel2.Controls.Add(Me.IconPictureBox1)
        Me.GradientPanel2.Controls.Add(Me.lblParaEnviarHoy)
        Me.GradientPanel2.Controls.Add(Me.Label4)
        Me.GradientPanel2.Location = New System.Drawing.Point(8, 12)
        Me.GradientPanel2.Name = "GradientPanel2"
        Me.GradientPanel2.Size = New System.Drawing.Size(195, 55)
        Me.GradientPanel2.TabIndex = 2
        '
        'lblParaEnviarHoy
        '
        Me.lblParaEnviarHoy.AutoSize = True
        Me.lblParaEnviarHoy.BackColor = System.Drawing.Color.Transparent
        Me.lblParaEnviarHoy.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblParaEnviarHoy.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblParaEnviarHoy.Location = New System.Drawing.Point(4, 25)
        Me.lblParaEnviarHoy.Name = "lblParaEnviarHoy"
        Me.lblParaEnviarHoy.Size = New System.Drawing.Size(65, 23)
        Me.lblParaEnviarHoy.TabIndex = 8
        Me.lblParaEnviarHoy.Text = "12345"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label4.Location = New System.Drawing.Point(3, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(125, 20)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Para enviar hoy"
        '
        'IconPictureBox1
        '
        Me.IconPictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.IconPictureBox1.ForeColor = System.Drawing.Color.GhostWhite
        Me.IconPictureBox1.IconChar = FontAwesome.Sharp.IconChar.PaperPlane
        Me.IconPictureBox1.IconColor = System.Drawing.Color.GhostWhite
        Me.IconPictureBox1.IconFont = FontAwesome.Sharp.IconFont.Auto
        Me.IconPictureBox1.IconSize = 52
        Me.IconPictureBox1.Location = New System.Drawing.Point(131, 3)
        Me.IconPictureBox1.Name = "IconPictureBox1"
        Me.IconPictureBox1.Size = New System.Drawing.Size(61, 52)
        Me.IconPictureBox1.TabIndex = 3
        Me.IconPictureBox1.TabStop = False
        '
        'IconButton1
        '
        Me.IconButton1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.IconButton1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IconButton1.ForeColor = System.Drawing.Color.DarkSlateBlue
        Me.IconButton1.IconChar = FontAwesome.Sharp.IconChar.PaperPlane
        Me.IconButton1.IconColor = System.Drawing.Color.Indigo
        Me.IconButton1.IconFont = FontAwesome.Sharp.IconFont.Auto
        Me.IconButton1.IconSize = 32
        Me.IconButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.IconButton1.Location = New System.Drawing.Point(8, 73)
        Me.IconButton1.Name = "IconButton1"
        Me.IconButton1.Size = New System.Drawing.Size(122, 38)
        Me.IconButton1.TabIndex = 3
        Me.IconButton1.Text = "Mensajes"
        Me.IconButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.IconButton1.UseVisualStyleBackColor = True
        '
        'lblPendientes
        '
        Me.lblPendientes.BackColor = System.Drawing.Color.White
        Me.lblPendientes.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.ForwardDiagonal, New System.Drawing.Color() {System.Drawing.Color.CornflowerBlue, System.Drawing.Color.RoyalBlue, System.Drawing.Color.MidnightBlue})
        Me.lblPendientes.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.lblPendientes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblPendientes.Controls.Add(Me.Label2)
        Me.lblPendientes.Controls.Add(Me.Label1)
        Me.lblPendientes.Controls.Add(Me.IconPictureBox2)
        Me.lblPendientes.Location = New System.Drawing.Point(210, 12)
        Me.lblPendientes.Name = "lblPendientes"
        Me.lblPendientes.Size = New System.Drawing.Size(195, 55)
        Me.lblPendientes.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label2.Location = New System.Drawing.Point(4, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 23)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "12345"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label1.Location = New System.Drawing.Point(4, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Pendientes"
        '
        'IconPictureBox2
        '
        Me.IconPictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.IconPictureBox2.ForeColor = System.Drawing.Color.GhostWhite
        Me.IconPictureBox2.IconChar = FontAwesome.Sharp.IconChar.MailBulk
        Me.IconPictureBox2.IconColor = System.Drawing.Color.GhostWhite
        Me.IconPictureBox2.IconFont = FontAwesome.Sharp.IconFont.Auto
        Me.IconPictureBox2.IconSize = 45
        Me.IconPictureBox2.Location = New System.Drawing.Point(147, 7)
        Me.IconPictureBox2.Name = "IconPictureBox2"
        Me.IconPictureBox2.Size = New System.Drawing.Size(45, 45)
        Me.IconPictureBox2.TabIndex = 3
        Me.IconPictureBox2.TabStop = False
        '
        'GradientPanel3
        '
        Me.GradientPanel3.BackColor = System.Drawing.Color.White
        Me.GradientPanel3.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.ForwardDiagonal, New System.Drawing.Color() {System.Drawing.Color.YellowGreen, System.Drawing.Color.ForestGreen, System.Drawing.Color.Green})
        Me.GradientPanel3.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.GradientPanel3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanel3.Controls.Add(Me.lblEnviadosHoy)
        Me.GradientPanel3.Controls.Add(Me.Label6)
        Me.GradientPanel3.Controls.Add(Me.IconPictureBox3)
        Me.GradientPanel3.Location = New System.Drawing.Point(418, 12)
        Me.GradientPanel3.Name = "GradientPanel3"
        Me.GradientPanel3.Size = New System.Drawing.Size(195, 55)
        Me.GradientPanel3.TabIndex = 7
        '
        'lblEnviadosHoy
        '
        Me.lblEnviadosHoy.AutoSize = True
        Me.lblEnviadosHoy.BackColor = System.Drawing.Color.Transparent
        Me.lblEnviadosHoy.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnviadosHoy.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblEnviadosHoy.Location = New System.Drawing.Point(3, 26)
        Me.lblEnviadosHoy.Name = "lblEnviadosHoy"
        Me.lblEnviadosHoy.Size = New System.Drawing.Size(65, 23)
        Me.lblEnviadosHoy.TabIndex = 6
        Me.lblEnviadosHoy.Text = "12345"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Location = New System.Drawing.Point(3, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 20)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Enviados hoy"
        '
        'IconPictureBox3
        '
        Me.IconPictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.IconPictureBox3.IconChar = FontAwesome.Sharp.IconChar.Share
        Me.IconPictureBox3.IconColor = System.Drawing.Color.White
        Me.IconPictureBox3.IconFont = FontAwesome.Sharp.IconFont.Auto
        Me.IconPictureBox3.IconSize = 45
        Me.IconPictureBox3.Location = New System.Drawing.Point(147, 6)
        Me.IconPictureBox3.Name = "IconPictureBox3"
        Me.IconPictureBox3.Size = New System.Drawing.Size(45, 45)
        Me.IconPictureBox3.TabIndex = 3
        Me.IconPictureBox3.TabStop = False
        '
        'GradientPanel4
        '
        Me.GradientPanel4.BackColor = System.Drawing.Color.White
        Me.GradientPanel4.BackgroundColor = New Syncfusion.Drawing.BrushInfo(Syncfusion.Drawing.GradientStyle.ForwardDiagonal, New System.Drawing.Color() {System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer)), System.Drawing.Color.DarkRed})
        Me.GradientPanel4.Border3DStyle = System.Windows.Forms.Border3DStyle.Flat
        Me.GradientPanel4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GradientPanel4.Controls.Add(Me.lblNoEntregados)
        Me.GradientPanel4.Controls.Add(Me.Label8)
        Me.GradientPanel4.Controls.Add(Me.IconPictureBox4)
        Me.GradientPanel4.Location = New System.Drawing.Point(620, 12)
        Me.GradientPanel4.Name = "GradientPanel4"
        Me.GradientPanel4.Size = New System.Drawing.Size(195, 55)
        Me.GradientPanel4.TabIndex = 8
        '
        'lblNoEntregados
        '
        Me.lblNoEntregados.AutoSize = True
        Me.lblNoEntregados.BackColor = System.Drawing.Color.Transparent
        Me.lblNoEntregados.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoEntregados.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblNoEntregados.Location = New System.Drawing.Point(3, 26)
        Me.lblNoEntregados.Name = "lblNoEntregados"
        Me.lblNoEntregados.Size = New System.Drawing.Size(65, 23)
        Me.lblNoEntregados.TabIndex = 6
        Me.lblNoEntregados.Text = "12345"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label8.Location = New System.Drawing.Point(-1, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(113, 20)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "No entregado"
        '
        'IconPictureBox4
        '
        Me.IconPictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.IconPictureBox4.ForeColor = System.Drawing.Color.GhostWhite
        Me.IconPictureBox4.IconChar = FontAwesome.Sharp.IconChar.ExclamationTriangle
        Me.IconPictureBox4.IconColor = System.Drawing.Color.GhostWhite
        Me.IconPictureBox4.IconFont = FontAwesome.Sharp.IconFont.Auto
        Me.IconPictureBox4.IconSize = 45
        Me.IconPictureBox4.Location = New System.Drawing.Point(147, 4)
        Me.IconPictureBox4.Name = "IconPictureBox4"
        Me.IconPictureBox4.Size = New System.Drawing.Size(45, 45)
        Me.IconPictureBox4.TabIndex = 3
        Me.IconPictureBox4.TabStop = False
        '
        'dashboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(830, 669)
        Me.Controls.Add(Me.GradientPanel4)
        Me.Controls.Add(Me.GradientPanel3)
        Me.Controls.Add(Me.lblPendientes)
        Me.Controls.Add(Me.GradientPanel2)
        Me.Controls.Add(Me.IconButton1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "dashboard"
        Me.Text = "Dashboard"
        CType(Me.GradientPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GradientPanel2.ResumeLayout(False)
        Me.GradientPanel2.PerformLayout()
        CType(Me.IconPictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPendientes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lblPendientes.ResumeLayout(False)
        Me.lblPendientes.PerformLayout()
        CType(Me.IconPictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GradientPanel3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GradientPanel3.ResumeLayout(False)
        Me.GradientPanel3.PerformLayout()
        CType(Me.IconPictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GradientPanel4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GradientPanel4.ResumeLayout(False)
        Me.GradientPanel4.PerformLayout()
        CType(Me.IconPictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GradientPanel2 As Syncfusion.Windows.Forms.Tools.GradientPanel
    Friend WithEvents IconPictureBox1 As FontAwesome.Sharp.IconPictureBox
    Friend WithEvents IconButton1 As FontAwesome.Sharp.IconButton
    Friend WithEvents lblParaEnviarHoy As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents lblPendientes As Syncfusion.Windows.Forms.Tools.GradientPanel
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents IconPictureBox2 As FontAwesome.Sharp.IconPictureBox
    Friend WithEvents GradientPanel3 As Syncfusion.Windows.Forms.Tools.GradientPanel
    Friend WithEvents lblEnviadosHoy As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents IconPictureBox3 As FontAwesome.Sharp.IconPictureBox
    Friend WithEvents GradientPanel4 As Syncfusion.Windows.Forms.Tools.GradientPanel
    Friend WithEvents lblNoEntregados As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents IconPictureBox4 As FontAwesome.Sharp.IconPictureBox
End Class
