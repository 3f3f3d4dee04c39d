Partial Class Main
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeListsAndMessages()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Dim GridNumericColumn38 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridTextColumn31 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn32 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridNumericColumn39 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridTextColumn33 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridDateTimeColumn26 As Syncfusion.WinForms.DataGrid.GridDateTimeColumn = New Syncfusion.WinForms.DataGrid.GridDateTimeColumn()
        Dim GridDateTimeColumn27 As Syncfusion.WinForms.DataGrid.GridDateTimeColumn = New Syncfusion.WinForms.DataGrid.GridDateTimeColumn()
        Dim GridDateTimeColumn28 As Syncfusion.WinForms.DataGrid.GridDateTimeColumn = New Syncfusion.WinForms.DataGrid.GridDateTimeColumn()
        Dim GridDateTimeColumn29 As Syncfusion.WinForms.DataGrid.GridDateTimeColumn = New Syncfusion.WinForms.DataGrid.GridDateTimeColumn()
        Dim GridTextColumn34 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn35 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn36 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn37 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn38 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridCheckBoxColumn4 As Syncfusion.WinForms.DataGrid.GridCheckBoxColumn = New Syncfusion.WinForms.DataGrid.GridCheckBoxColumn()
        Dim GridNumericColumn40 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridTextColumn39 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn40 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridNumericColumn41 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridDateTimeColumn30 As Syncfusion.WinForms.DataGrid.GridDateTimeColumn = New Syncfusion.WinForms.DataGrid.GridDateTimeColumn()
        Dim GridDateTimeColumn31 As Syncfusion.WinForms.DataGrid.GridDateTimeColumn = New Syncfusion.WinForms.DataGrid.GridDateTimeColumn()
        Dim GridTextColumn41 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridNumericColumn42 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridTextColumn42 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Me.C1SplitterPanel2.Controls.Add(Me.TelefonoTextBox)
        Me.C1SplitterPanel2.Height = 483
        Me.C1SplitterPanel2.Location = New System.Drawing.Point(571, 21)
        Me.C1SplitterPanel2.Name = "C1SplitterPanel2"
        Me.C1SplitterPanel2.Size = New System.Drawing.Size(571, 462)
        Me.C1SplitterPanel2.TabIndex = 1
        Me.C1SplitterPanel2.Text = "Numeros"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.btnVaciarLista)
        Me.GroupBox3.Controls.Add(Me.Button1)
        Me.GroupBox3.Location = New System.Drawing.Point(359, 35)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 90)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Utilitarios"
        '
        'btnVaciarLista
        '
        Me.btnVaciarLista.Location = New System.Drawing.Point(102, 25)
        Me.btnVaciarLista.Name = "btnVaciarLista"
        Me.btnVaciarLista.Size = New System.Drawing.Size(75, 53)
        Me.btnVaciarLista.TabIndex = 1
        Me.btnVaciarLista.Text = "Vaciar Lista"
        Me.btnVaciarLista.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(6, 25)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(90, 53)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Eliminar duplicados"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'NavigatorListasNumeros
        '
        Me.NavigatorListasNumeros.AddNewItem = Me.btnNuevoListasNumeros1
        Me.NavigatorListasNumeros.BindingSource = Me.ListanumerosBindingSource
        Me.NavigatorListasNumeros.CountItem = Me.BindingNavigatorCountItem3
        Me.NavigatorListasNumeros.DeleteItem = Me.btnEliminarListasNumeros1
        Me.NavigatorListasNumeros.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.NavigatorListasNumeros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem3, Me.BindingNavigatorMovePreviousItem3, Me.BindingNavigatorSeparator9, Me.BindingNavigatorPositionItem3, Me.BindingNavigatorCountItem3, Me.BindingNavigatorSeparator10, Me.BindingNavigatorMoveNextItem3, Me.BindingNavigatorMoveLastItem3, Me.BindingNavigatorSeparator11, Me.btnNuevoListasNumeros1, Me.btnEliminarListasNumeros1, Me.btnGuardarListasNumeros1})
        Me.NavigatorListasNumeros.Location = New System.Drawing.Point(0, 0)
        Me.NavigatorListasNumeros.MoveFirstItem = Me.BindingNavigatorMoveFirstItem3
        Me.NavigatorListasNumeros.MoveLastItem = Me.BindingNavigatorMoveLastItem3
        Me.NavigatorListasNumeros.MoveNextItem = Me.BindingNavigatorMoveNextItem3
        Me.NavigatorListasNumeros.MovePreviousItem = Me.BindingNavigatorMovePreviousItem3
        Me.NavigatorListasNumeros.Name = "NavigatorListasNumeros"
        Me.NavigatorListasNumeros.PositionItem = Me.BindingNavigatorPositionItem3
        Me.NavigatorListasNumeros.Size = New System.Drawing.Size(571, 27)
        Me.NavigatorListasNumeros.TabIndex = 7
        Me.NavigatorListasNumeros.Text = "BindingNavigator4"
        '
        'btnNuevoListasNumeros1
        '
        Me.btnNuevoListasNumeros1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNuevoListasNumeros1.Image = CType(resources.GetObject("btnNuevoListasNumeros1.Image"), System.Drawing.Image)
        Me.btnNuevoListasNumeros1.Name = "btnNuevoListasNumeros1"
        Me.btnNuevoListasNumeros1.RightToLeftAutoMirrorImage = True
        Me.btnNuevoListasNumeros1.Size = New System.Drawing.Size(24, 24)
        Me.btnNuevoListasNumeros1.Text = "Agregar nuevo"
        '
        'ListanumerosBindingSource
        '
        Me.ListanumerosBindingSource.DataMember = "lista_numeros"
        Me.ListanumerosBindingSource.DataSource = Me.ds_plantillas
        '
        'BindingNavigatorCountItem3
        '
        Me.BindingNavigatorCountItem3.Name = "BindingNavigatorCountItem3"
        Me.BindingNavigatorCountItem3.Size = New System.Drawing.Size(37, 24)
        Me.BindingNavigatorCountItem3.Text = "de {0}"
        Me.BindingNavigatorCountItem3.ToolTipText = "Número total de elementos"
        '
        'btnEliminarListasNumeros1
        '
        Me.btnEliminarListasNumeros1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminarListasNumeros1.Image = CType(resources.GetObject("btnEliminarListasNumeros1.Image"), System.Drawing.Image)
        Me.btnEliminarListasNumeros1.Name = "btnEliminarListasNumeros1"
        Me.btnEliminarListasNumeros1.RightToLeftAutoMirrorImage = True
        Me.btnEliminarListasNumeros1.Size = New System.Drawing.Size(24, 24)
        Me.btnEliminarListasNumeros1.Text = "Eliminar"
        '
        'BindingNavigatorMoveFirstItem3
        '
        Me.BindingNavigatorMoveFirstItem3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem3.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem3.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem3.Name = "BindingNavigatorMoveFirstItem3"
        Me.BindingNavigatorMoveFirstItem3.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem3.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveFirstItem3.Text = "Mover primero"
        '
        'BindingNavigatorMovePreviousItem3
        '
        Me.BindingNavigatorMovePreviousItem3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem3.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem3.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem3.Name = "BindingNavigatorMovePreviousItem3"
        Me.BindingNavigatorMovePreviousItem3.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem3.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMovePreviousItem3.Text = "Mover anterior"
        '
        'BindingNavigatorSeparator9
        '
        Me.BindingNavigatorSeparator9.Name = "BindingNavigatorSeparator9"
        Me.BindingNavigatorSeparator9.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorPositionItem3
        '
        Me.BindingNavigatorPositionItem3.AccessibleName = "Posición"
        Me.BindingNavigatorPositionItem3.AutoSize = False
        Me.BindingNavigatorPositionItem3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BindingNavigatorPositionItem3.Name = "BindingNavigatorPositionItem3"
        Me.BindingNavigatorPositionItem3.Size = New System.Drawing.Size(50, 27)
        Me.BindingNavigatorPositionItem3.Text = "0"
        Me.BindingNavigatorPositionItem3.ToolTipText = "Posición actual"
        '
        'BindingNavigatorSeparator10
        '
        Me.BindingNavigatorSeparator10.Name = "BindingNavigatorSeparator10"
        Me.BindingNavigatorSeparator10.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorMoveNextItem3
        '
        Me.BindingNavigatorMoveNextItem3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem3.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem3.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem3.Name = "BindingNavigatorMoveNextItem3"
        Me.BindingNavigatorMoveNextItem3.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem3.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveNextItem3.Text = "Mover siguiente"
        '
        'BindingNavigatorMoveLastItem3
        '
        Me.BindingNavigatorMoveLastItem3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem3.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem3.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem3.Name = "BindingNavigatorMoveLastItem3"
        Me.BindingNavigatorMoveLastItem3.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem3.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveLastItem3.Text = "Mover último"
        '
        'BindingNavigatorSeparator11
        '
        Me.BindingNavigatorSeparator11.Name = "BindingNavigatorSeparator11"
        Me.BindingNavigatorSeparator11.Size = New System.Drawing.Size(6, 27)
        '
        'btnGuardarListasNumeros1
        '
        Me.btnGuardarListasNumeros1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGuardarListasNumeros1.Image = My.Resources.Resources.disk
        Me.btnGuardarListasNumeros1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardarListasNumeros1.Name = "btnGuardarListasNumeros1"
        Me.btnGuardarListasNumeros1.Size = New System.Drawing.Size(24, 24)
        Me.btnGuardarListasNumeros1.Text = "ToolStripButton1"
        '
        'C1FlexGrid5
        '
        Me.C1FlexGrid5.AllowEditing = False
        Me.C1FlexGrid5.AllowFiltering = True
        Me.C1FlexGrid5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C1FlexGrid5.ColumnInfo = resources.GetString("C1FlexGrid5.ColumnInfo")
        Me.C1FlexGrid5.DataSource = Me.ListanumerosBindingSource
        Me.C1FlexGrid5.Location = New System.Drawing.Point(3, 146)
        Me.C1FlexGrid5.Name = "C1FlexGrid5"
        Me.C1FlexGrid5.Rows.Count = 1
        Me.C1FlexGrid5.Rows.DefaultSize = 21
        Me.C1FlexGrid5.Size = New System.Drawing.Size(441, 462)
        Me.C1FlexGrid5.TabIndex = 6
        '
        'IdTextBox2
        '
        Me.IdTextBox2.BackColor = System.Drawing.SystemColors.Menu
        Me.IdTextBox2.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ListanumerosBindingSource, "id", True))
        Me.IdTextBox2.Location = New System.Drawing.Point(49, 35)
        Me.IdTextBox2.Name = "IdTextBox2"
        Me.IdTextBox2.Size = New System.Drawing.Size(60, 20)
        Me.IdTextBox2.TabIndex = 1
        '
        'IdlistaTextBox
        '
        Me.IdlistaTextBox.BackColor = System.Drawing.SystemColors.Menu
        Me.IdlistaTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ListanumerosBindingSource, "idlista", True))
        Me.IdlistaTextBox.Location = New System.Drawing.Point(111, 36)
        Me.IdlistaTextBox.Name = "IdlistaTextBox"
        Me.IdlistaTextBox.Size = New System.Drawing.Size(49, 20)
        Me.IdlistaTextBox.TabIndex = 3
        '
        'TelefonoTextBox
        '
        Me.TelefonoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ListanumerosBindingSource, "telefono", True))
        Me.TelefonoTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TelefonoTextBox.Location = New System.Drawing.Point(88, 61)
        Me.TelefonoTextBox.Name = "TelefonoTextBox"
        Me.TelefonoTextBox.Size = New System.Drawing.Size(200, 21)
        Me.TelefonoTextBox.TabIndex = 5
        '
        'tabMensajesEnviados
        '
        Me.tabMensajesEnviados.Controls.Add(Me.gridEnviando)
        Me.tabMensajesEnviados.Image = My.Resources.Resources.email_go
        Me.tabMensajesEnviados.Location = New System.Drawing.Point(1, 25)
        Me.tabMensajesEnviados.Name = "tabMensajesEnviados"
        Me.tabMensajesEnviados.Size = New System.Drawing.Size(1364, 391)
        Me.tabMensajesEnviados.TabIndex = 0
        Me.tabMensajesEnviados.Text = "Enviados"
        '
        'gridEnviando
        '
        Me.gridEnviando.AccessibleName = "Table"
        Me.gridEnviando.AllowFiltering = True
        Me.gridEnviando.AllowResizingColumns = True
        Me.gridEnviando.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridEnviando.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.AllCellsWithLastColumnFill
        GridNumericColumn38.AllowEditing = False
        GridNumericColumn38.AllowFiltering = True
        GridNumericColumn38.AllowResizing = True
        GridNumericColumn38.Format = "#"
        GridNumericColumn38.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridNumericColumn38.HeaderText = "Id"
        GridNumericColumn38.MappingName = "id"
        GridNumericColumn38.ShowHeaderToolTip = True
        GridNumericColumn38.ShowToolTip = True
        GridTextColumn31.AllowFiltering = True
        GridTextColumn31.AllowResizing = True
        GridTextColumn31.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn31.HeaderText = "Estado"
        GridTextColumn31.MappingName = "status"
        GridTextColumn31.ShowHeaderToolTip = True
        GridTextColumn31.ShowToolTip = True
        GridTextColumn32.AllowFiltering = True
        GridTextColumn32.AllowResizing = True
        GridTextColumn32.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn32.HeaderText = "Telefono"
        GridTextColumn32.MappingName = "recepient"
        GridTextColumn32.ShowHeaderToolTip = True
        GridTextColumn32.ShowToolTip = True
        GridNumericColumn39.AllowFiltering = True
        GridNumericColumn39.AllowResizing = True
        GridNumericColumn39.Format = "#"
        GridNumericColumn39.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridNumericColumn39.HeaderText = "IdCarga"
        GridNumericColumn39.MappingName = "idcarga"
        GridNumericColumn39.ShowHeaderToolTip = True
        GridNumericColumn39.ShowToolTip = True
        GridTextColumn33.AllowFiltering = True
        GridTextColumn33.AllowResizing = True
        GridTextColumn33.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.AllCells
        GridTextColumn33.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn33.HeaderText = "Tipo"
        GridTextColumn33.MappingName = "type"
        GridTextColumn33.ShowHeaderToolTip = True
        GridTextColumn33.ShowToolTip = True
        GridDateTimeColumn26.AllowFiltering = True
        GridDateTimeColumn26.AllowResizing = True
        GridDateTimeColumn26.Format = "dd/MM/yyyy"
        GridDateTimeColumn26.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridDateTimeColumn26.HeaderText = "Enviar el"
        GridDateTimeColumn26.MappingName = "scheduled"
        GridDateTimeColumn26.MaxDateTime = New Date(9999, 12, 31, 23, 59, 59, 999)
        GridDateTimeColumn26.ShowHeaderToolTip = True
        GridDateTimeColumn26.ShowToolTip = True
        GridDateTimeColumn27.AllowFiltering = True
        GridDateTimeColumn27.AllowResizing = True
        GridDateTimeColumn27.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridDateTimeColumn27.HeaderText = "Enviado"
        GridDateTimeColumn27.MappingName = "sent"
        GridDateTimeColumn27.MaxDateTime = New Date(9999, 12, 31, 23, 59, 59, 999)
        GridDateTimeColumn27.ShowHeaderToolTip = True
        GridDateTimeColumn27.ShowToolTip = True
        GridDateTimeColumn28.AllowFiltering = True
        GridDateTimeColumn28.AllowResizing = True
        GridDateTimeColumn28.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridDateTimeColumn28.HeaderText = "Recibido"
        GridDateTimeColumn28.MappingName = "received"
        GridDateTimeColumn28.MaxDateTime = New Date(9999, 12, 31, 23, 59, 59, 999)
        GridDateTimeColumn28.ShowHeaderToolTip = True
        GridDateTimeColumn28.ShowToolTip = True
        GridDateTimeColumn29.AllowFiltering = True
        GridDateTimeColumn29.AllowResizing = True
        GridDateTimeColumn29.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridDateTimeColumn29.HeaderText = "Actualizado"
        GridDateTimeColumn29.MappingName = "lastupdate"
        GridDateTimeColumn29.MaxDateTime = New Date(9999, 12, 31, 23, 59, 59, 999)
        GridDateTimeColumn29.ShowHeaderToolTip = True
        GridDateTimeColumn29.ShowToolTip = True
        GridTextColumn34.AllowFiltering = True
        GridTextColumn34.AllowResizing = True
        GridTextColumn34.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn34.HeaderText = "Resultado"
        GridTextColumn34.MappingName = "result"
        GridTextColumn34.ShowHeaderToolTip = True
        GridTextColumn34.ShowToolTip = True
        GridTextColumn35.AllowFiltering = True
        GridTextColumn35.AllowResizing = True
        GridTextColumn35.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn35.HeaderText = "Mensaje"
        GridTextColumn35.MappingName = "body"
        GridTextColumn35.ShowHeaderToolTip = True
        GridTextColumn35.ShowToolTip = True
        GridTextColumn36.AllowFiltering = True
        GridTextColumn36.AllowResizing = True
        GridTextColumn36.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn36.HeaderText = "referenceid"
        GridTextColumn36.MappingName = "referenceid"
        GridTextColumn36.ShowHeaderToolTip = True
        GridTextColumn36.ShowToolTip = True
        GridTextColumn36.Visible = False
        GridTextColumn37.AllowFiltering = True
        GridTextColumn37.AllowResizing = True
        GridTextColumn37.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn37.HeaderText = "channel"
        GridTextColumn37.MappingName = "channel"
        GridTextColumn37.ShowHeaderToolTip = True
        GridTextColumn37.ShowToolTip = True
        GridTextColumn37.Visible = False
        GridTextColumn38.AllowFiltering = True
        GridTextColumn38.AllowResizing = True
        GridTextColumn38.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn38.HeaderText = "sender"
        GridTextColumn38.MappingName = "sender"
        GridTextColumn38.ShowHeaderToolTip = True
        GridTextColumn38.ShowToolTip = True
        GridTextColumn38.Visible = False
        GridCheckBoxColumn4.AllowFiltering = True
        GridCheckBoxColumn4.AllowResizing = True
        GridCheckBoxColumn4.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridCheckBoxColumn4.HeaderText = "isalert"
        GridCheckBoxColumn4.MappingName = "isalert"
        GridCheckBoxColumn4.ShowHeaderToolTip = True
        GridCheckBoxColumn4.ShowToolTip = True
        GridCheckBoxColumn4.Visible = False
        GridNumericColumn40.AllowFiltering = True
        GridNumericColumn40.AllowResizing = True
        GridNumericColumn40.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridNumericColumn40.HeaderText = "idenvio"
        GridNumericColumn40.MappingName = "idenvio"
        GridNumericColumn40.ShowHeaderToolTip = True
        GridNumericColumn40.ShowToolTip = True
        GridNumericColumn40.Visible = False
        GridTextColumn39.AllowFiltering = True
        GridTextColumn39.AllowResizing = True
        GridTextColumn39.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn39.HeaderText = "codigo"
        GridTextColumn39.MappingName = "codigo"
        GridTextColumn39.ShowHeaderToolTip = True
        GridTextColumn39.ShowToolTip = True
        GridTextColumn39.Visible = False
        GridTextColumn40.AllowFiltering = True
        GridTextColumn40.AllowResizing = True
        GridTextColumn40.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        GridTextColumn40.HeaderText = "priority"
        GridTextColumn40.MappingName = "priority"
        GridTextColumn40.ShowHeaderToolTip = True
        GridTextColumn40.ShowToolTip = True
        GridTextColumn40.Visible = False
        Me.gridEnviando.Columns.Add(GridNumericColumn38)
        Me.gridEnviando.Columns.Add(GridTextColumn31)
        Me.gridEnviando.Columns.Add(GridTextColumn32)
        Me.gridEnviando.Columns.Add(GridNumericColumn39)
        Me.gridEnviando.Columns.Add(GridTextColumn33)
        Me.gridEnviando.Columns.Add(GridDateTimeColumn26)
        Me.gridEnviando.Columns.Add(GridDateTimeColumn27)
        Me.gridEnviando.Columns.Add(GridDateTimeColumn28)
        Me.gridEnviando.Columns.Add(GridDateTimeColumn29)
        Me.gridEnviando.Columns.Add(GridTextColumn34)
        Me.gridEnviando.Columns.Add(GridTextColumn35)
        Me.gridEnviando.Columns.Add(GridTextColumn36)
        Me.gridEnviando.Columns.Add(GridTextColumn37)
        Me.gridEnviando.Columns.Add(GridTextColumn38)
        Me.gridEnviando.Columns.Add(GridCheckBoxColumn4)
        Me.gridEnviando.Columns.Add(GridNumericColumn40)
        Me.gridEnviando.Columns.Add(GridTextColumn39)
        Me.gridEnviando.Columns.Add(GridTextColumn40)
        Me.gridEnviando.ContextMenuStrip = Me.MenuEnviando
        Me.gridEnviando.DataSource = Me.Messages2BindingSource
        Me.gridEnviando.Location = New System.Drawing.Point(8, 6)
        Me.gridEnviando.Name = "gridEnviando"
        Me.gridEnviando.PreviewRowHeight = 35
        Me.gridEnviando.ShowHeaderToolTip = True
        Me.gridEnviando.ShowToolTip = True
        Me.gridEnviando.Size = New System.Drawing.Size(1306, 361)
        Me.gridEnviando.Style.HeaderStyle.FilterIconColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer), CType(CType(29, Byte), Integer))
        Me.gridEnviando.TabIndex = 1
        Me.gridEnviando.Text = "SfDataGrid1"
        '
        'MenuEnviando
        '
        Me.MenuEnviando.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuEnviando.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReenviarMensajeToolStripMenuItem, Me.ToolStripSeparator1, Me.EliminarMensajeToolStripMenuItem, Me.ToolStripSeparator2, Me.CancelarMensajeToolStripMenuItem})
        Me.MenuEnviando.Name = "ContextMenuStrip2"
        Me.MenuEnviando.Size = New System.Drawing.Size(168, 82)
        '
        'ReenviarMensajeToolStripMenuItem
        '
        Me.ReenviarMensajeToolStripMenuItem.Name = "ReenviarMensajeToolStripMenuItem"
        Me.ReenviarMensajeToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ReenviarMensajeToolStripMenuItem.Text = "Reenviar mensaje"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(164, 6)
        '
        'EliminarMensajeToolStripMenuItem
        '
        Me.EliminarMensajeToolStripMenuItem.Name = "EliminarMensajeToolStripMenuItem"
        Me.EliminarMensajeToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.EliminarMensajeToolStripMenuItem.Text = "Eliminar Mensaje"
        Me.EliminarMensajeToolStripMenuItem.ToolTipText = "Borra el mensaje de la Base de datos, y registrar para auditoría"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(164, 6)
        '
        'CancelarMensajeToolStripMenuItem
        '
        Me.CancelarMensajeToolStripMenuItem.Name = "CancelarMensajeToolStripMenuItem"
        Me.CancelarMensajeToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.CancelarMensajeToolStripMenuItem.Text = "Cancelar Mensaje"
        Me.CancelarMensajeToolStripMenuItem.ToolTipText = "No enviar el mensaje, cambiar estado a CANCELADO"
        '
        'Messages2BindingSource
        '
        Me.Messages2BindingSource.DataMember = "messages2"
        Me.Messages2BindingSource.DataSource = Me.Ds_mensajes
        '
        'tabMensajesEntrantes
        '
        Me.tabMensajesEntrantes.Controls.Add(Me.C1FlexGrid1)
        Me.tabMensajesEntrantes.Image = My.Resources.Resources.email_add
        Me.tabMensajesEntrantes.Location = New System.Drawing.Point(1, 25)
        Me.tabMensajesEntrantes.Name = "tabMensajesEntrantes"
        Me.tabMensajesEntrantes.Size = New System.Drawing.Size(1364, 391)
        Me.tabMensajesEntrantes.TabIndex = 3
        Me.tabMensajesEntrantes.Text = "Recibidos"
        '
        'C1FlexGrid1
        '
        Me.C1FlexGrid1.AllowEditing = False
        Me.C1FlexGrid1.AllowFiltering = True
        Me.C1FlexGrid1.ColumnInfo = resources.GetString("C1FlexGrid1.ColumnInfo")
        Me.C1FlexGrid1.DataSource = Me.MessagesInBindingSource
        Me.C1FlexGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1FlexGrid1.Location = New System.Drawing.Point(0, 0)
        Me.C1FlexGrid1.Name = "C1FlexGrid1"
        Me.C1FlexGrid1.Rows.Count = 1
        Me.C1FlexGrid1.Rows.DefaultSize = 19
        Me.C1FlexGrid1.Size = New System.Drawing.Size(1364, 391)
        Me.C1FlexGrid1.TabIndex = 0
        Me.C1FlexGrid1.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2007Blue
        '
        'MessagesInBindingSource
        '
        Me.MessagesInBindingSource.DataMember = "messagesIn"
        Me.MessagesInBindingSource.DataSource = Me.Ds_mensajes
        '
        'tabCargas
        '
        Me.tabCargas.Controls.Add(Me.SfDataGrid2)
        Me.tabCargas.Image = My.Resources.Resources.calendar_view_month
        Me.tabCargas.Location = New System.Drawing.Point(1, 25)
        Me.tabCargas.Name = "tabCargas"
        Me.tabCargas.Size = New System.Drawing.Size(1364, 391)
        Me.tabCargas.TabIndex = 4
        Me.tabCargas.Text = "Historico cargas"
        '
        'SfDataGrid2
        '
        Me.SfDataGrid2.AccessibleName = "Table"
        Me.SfDataGrid2.AllowFiltering = True
        Me.SfDataGrid2.AllowResizingColumns = True
        Me.SfDataGrid2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SfDataGrid2.AutoGenerateColumns = False
        GridNumericColumn41.AllowEditing = False
        GridNumericColumn41.AllowFiltering = True
        GridNumericColumn41.AllowResizing = True
        GridNumericColumn41.Format = "#"
        GridNumericColumn41.HeaderText = "id"
        GridNumericColumn41.MappingName = "id"
        GridNumericColumn41.ShowHeaderToolTip = True
        GridNumericColumn41.ShowToolTip = True
        GridDateTimeColumn30.AllowFiltering = True
        GridDateTimeColumn30.AllowResizing = True
        GridDateTimeColumn30.HeaderText = "Fecha Carga"
        GridDateTimeColumn30.MappingName = "fecha"
        GridDateTimeColumn30.MaxDateTime = New Date(9999, 12, 31, 23, 59, 59, 999)
        GridDateTimeColumn30.ShowHeaderToolTip = True
        GridDateTimeColumn30.ShowToolTip = True
        GridDateTimeColumn31.AllowFiltering = True
        GridDateTimeColumn31.AllowResizing = True
        GridDateTimeColumn31.HeaderText = "Fecha Envío"
        GridDateTimeColumn31.MappingName = "fechaCuotas"
        GridDateTimeColumn31.MaxDateTime = New Date(9999, 12, 31, 23, 59, 59, 999)
        GridDateTimeColumn31.ShowHeaderToolTip = True
        GridDateTimeColumn31.ShowToolTip = True
        GridTextColumn41.AllowFiltering = True
        GridTextColumn41.AllowResizing = True
        GridTextColumn41.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.AllCellsWithLastColumnFill
        GridTextColumn41.HeaderText = "Tipo"
        GridTextColumn41.MappingName = "tipo"
        GridTextColumn41.ShowHeaderToolTip = True
        GridTextColumn41.ShowToolTip = True
        GridNumericColumn42.AllowFiltering = True
        GridNumericColumn42.AllowResizing = True
        GridNumericColumn42.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.AllCells
        GridNumericColumn42.Format = "#"
        GridNumericColumn42.HeaderText = "Cant Mensajes"
        GridNumericColumn42.MappingName = "mensajes"
        GridNumericColumn42.ShowHeaderToolTip = True
        GridNumericColumn42.ShowToolTip = True
        GridTextColumn42.AllowFiltering = True
        GridTextColumn42.AllowResizing = True
        GridTextColumn42.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.Fill
        GridTextColumn42.HeaderText = "Comentarios"
        GridTextColumn42.MappingName = "comentarios"
        GridTextColumn42.ShowHeaderToolTip = True
        GridTextColumn42.ShowToolTip = True
        Me.SfDataGrid2.Columns.Add(GridNumericColumn41)
        Me.SfDataGrid2.Columns.Add(GridDateTimeColumn30)
        Me.SfDataGrid2.Columns.Add(GridDateTimeColumn31)
        Me.SfDataGrid2.Columns.Add(GridTextColumn41)
        Me.SfDataGrid2.Columns.Add(GridNumericColumn42)
        Me.SfDataGrid2.Columns.Add(GridTextColumn42)
        Me.SfDataGrid2.DataMember = "LogCargadeDatos"
        Me.SfDataGrid2.DataSource = Me.DsmensajesBindingSource
        Me.SfDataGrid2.Location = New System.Drawing.Point(3, 3)
        Me.SfDataGrid2.Name = "SfDataGrid2"
        Me.SfDataGrid2.PreviewRowHeight = 35
        Me.SfDataGrid2.ShowHeaderToolTip = True
        Me.SfDataGrid2.ShowToolTip = True
        Me.SfDataGrid2.Size = New System.Drawing.Size(1696, 376)
        Me.SfDataGrid2.TabIndex = 0
        Me.SfDataGrid2.Text = "SfDataGrid2"
        '
        'LogCargadeDatosBindingSource
        '
        Me.LogCargadeDatosBindingSource.DataMember = "logCargadeDatos"
        Me.LogCargadeDatosBindingSource.DataSource = Me.Ds_mensajes
        '
        'C1SuperTooltip1
        '
        Me.C1SuperTooltip1.BackgroundGradient = C1.Win.C1SuperTooltip.BackgroundGradient.Light
        Me.C1SuperTooltip1.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.C1SuperTooltip1.IsBalloon = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(27, 218)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 100)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'miniToolStrip
        '
        Me.miniToolStrip.AddNewItem = Nothing
        Me.miniToolStrip.AutoSize = False
        Me.miniToolStrip.CanOverflow = False
        Me.miniToolStrip.CountItem = Nothing
        Me.miniToolStrip.DeleteItem = Nothing
        Me.miniToolStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.miniToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.miniToolStrip.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.miniToolStrip.Location = New System.Drawing.Point(288, 4)
        Me.miniToolStrip.MoveFirstItem = Nothing
        Me.miniToolStrip.MoveLastItem = Nothing
        Me.miniToolStrip.MoveNextItem = Nothing
        Me.miniToolStrip.MovePreviousItem = Nothing
        Me.miniToolStrip.Name = "miniToolStrip"
        Me.miniToolStrip.PositionItem = Nothing
        Me.miniToolStrip.Size = New System.Drawing.Size(619, 27)
        Me.miniToolStrip.TabIndex = 8
        '
        'BindingNavigatorMoveFirstItem2
        '
        Me.BindingNavigatorMoveFirstItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem2.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem2.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem2.Name = "BindingNavigatorMoveFirstItem2"
        Me.BindingNavigatorMoveFirstItem2.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem2.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveFirstItem2.Text = "Mover primero"
        '
        'BindingNavigatorMovePreviousItem2
        '
        Me.BindingNavigatorMovePreviousItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem2.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem2.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem2.Name = "BindingNavigatorMovePreviousItem2"
        Me.BindingNavigatorMovePreviousItem2.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem2.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMovePreviousItem2.Text = "Mover anterior"
        '
        'BindingNavigatorSeparator6
        '
        Me.BindingNavigatorSeparator6.Name = "BindingNavigatorSeparator6"
        Me.BindingNavigatorSeparator6.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorPositionItem2
        '
        Me.BindingNavigatorPositionItem2.AccessibleName = "Posición"
        Me.BindingNavigatorPositionItem2.AutoSize = False
        Me.BindingNavigatorPositionItem2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BindingNavigatorPositionItem2.Name = "BindingNavigatorPositionItem2"
        Me.BindingNavigatorPositionItem2.Size = New System.Drawing.Size(50, 27)
        Me.BindingNavigatorPositionItem2.Text = "0"
        Me.BindingNavigatorPositionItem2.ToolTipText = "Posición actual"
        '
        'BindingNavigatorCountItem2
        '
        Me.BindingNavigatorCountItem2.Name = "BindingNavigatorCountItem2"
        Me.BindingNavigatorCountItem2.Size = New System.Drawing.Size(37, 24)
        Me.BindingNavigatorCountItem2.Text = "de {0}"
        Me.BindingNavigatorCountItem2.ToolTipText = "Número total de elementos"
        '
        'BindingNavigatorSeparator7
        '
        Me.BindingNavigatorSeparator7.Name = "BindingNavigatorSeparator7"
        Me.BindingNavigatorSeparator7.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorMoveNextItem2
        '
        Me.BindingNavigatorMoveNextItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem2.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem2.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem2.Name = "BindingNavigatorMoveNextItem2"
        Me.BindingNavigatorMoveNextItem2.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem2.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveNextItem2.Text = "Mover siguiente"
        '
        'BindingNavigatorMoveLastItem2
        '
        Me.BindingNavigatorMoveLastItem2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem2.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem2.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem2.Name = "BindingNavigatorMoveLastItem2"
        Me.BindingNavigatorMoveLastItem2.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem2.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveLastItem2.Text = "Mover último"
        '
        'BindingNavigatorSeparator8
        '
        Me.BindingNavigatorSeparator8.Name = "BindingNavigatorSeparator8"
        Me.BindingNavigatorSeparator8.Size = New System.Drawing.Size(6, 27)
        '
        'btnNuevoListasNumeros
        '
        Me.btnNuevoListasNumeros.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNuevoListasNumeros.Image = CType(resources.GetObject("btnNuevoListasNumeros.Image"), System.Drawing.Image)
        Me.btnNuevoListasNumeros.Name = "btnNuevoListasNumeros"
        Me.btnNuevoListasNumeros.RightToLeftAutoMirrorImage = True
        Me.btnNuevoListasNumeros.Size = New System.Drawing.Size(24, 24)
        Me.btnNuevoListasNumeros.Text = "Agregar nuevo"
    End Sub

End Class
