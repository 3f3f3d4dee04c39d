Partial Class Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeRibbonAndTabs()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Dim GridTextColumn1 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridNumericColumn1 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridTextColumn2 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridNumericColumn2 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn3 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn4 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn5 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn6 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn7 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn8 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn9 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn10 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn11 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridTextColumn3 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridNumericColumn12 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridTextColumn4 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridTextColumn5 As Syncfusion.WinForms.DataGrid.GridTextColumn = New Syncfusion.WinForms.DataGrid.GridTextColumn()
        Dim GridNumericColumn13 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn14 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn15 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn16 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn17 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn18 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn19 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn20 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn21 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim GridNumericColumn22 As Syncfusion.WinForms.DataGrid.GridNumericColumn = New Syncfusion.WinForms.DataGrid.GridNumericColumn()
        Dim metroColorStyleClass1 As Syncfusion.Windows.Forms.MetroColorTable = New Syncfusion.Windows.Forms.MetroColorTable()
        Dim IdLabel1 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim NombreLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim TipoLabel1 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim TelefonoLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim IdLabel2 As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim IdLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim TextoLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim FechaLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim TipoLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        Dim IdusuarioLabel As System.Windows.Forms.Label = New System.Windows.Forms.Label()
        '
        'IdLabel1
        '
        IdLabel1.AutoSize = True
        IdLabel1.Location = New System.Drawing.Point(13, 38)
        IdLabel1.Name = "IdLabel1"
        IdLabel1.Size = New System.Drawing.Size(18, 13)
        IdLabel1.TabIndex = 0
        IdLabel1.Text = "id:"
        '
        'NombreLabel
        '
        NombreLabel.AutoSize = True
        NombreLabel.Location = New System.Drawing.Point(6, 66)
        NombreLabel.Name = "NombreLabel"
        NombreLabel.Size = New System.Drawing.Size(63, 13)
        NombreLabel.TabIndex = 2
        NombreLabel.Text = "Descripción"
        '
        'TipoLabel1
        '
        TipoLabel1.AutoSize = True
        TipoLabel1.Location = New System.Drawing.Point(7, 93)
        TipoLabel1.Name = "TipoLabel1"
        TipoLabel1.Size = New System.Drawing.Size(27, 13)
        TipoLabel1.TabIndex = 8
        TipoLabel1.Text = "tipo:"
        '
        'TelefonoLabel
        '
        TelefonoLabel.AutoSize = True
        TelefonoLabel.Location = New System.Drawing.Point(22, 63)
        TelefonoLabel.Name = "TelefonoLabel"
        TelefonoLabel.Size = New System.Drawing.Size(49, 13)
        TelefonoLabel.TabIndex = 4
        TelefonoLabel.Text = "Teléfono"
        '
        'IdLabel2
        '
        IdLabel2.AutoSize = True
        IdLabel2.Location = New System.Drawing.Point(22, 38)
        IdLabel2.Name = "IdLabel2"
        IdLabel2.Size = New System.Drawing.Size(18, 13)
        IdLabel2.TabIndex = 0
        IdLabel2.Text = "id:"
        '
        'IdLabel
        '
        IdLabel.AutoSize = True
        IdLabel.Location = New System.Drawing.Point(685, 31)
        IdLabel.Name = "IdLabel"
        IdLabel.Size = New System.Drawing.Size(18, 13)
        IdLabel.TabIndex = 49
        IdLabel.Text = "id:"
        '
        'TextoLabel
        '
        TextoLabel.AutoSize = True
        TextoLabel.Location = New System.Drawing.Point(22, 43)
        TextoLabel.Name = "TextoLabel"
        TextoLabel.Size = New System.Drawing.Size(37, 13)
        TextoLabel.TabIndex = 51
        TextoLabel.Text = "Texto:"
        '
        'FechaLabel
        '
        FechaLabel.AutoSize = True
        FechaLabel.Location = New System.Drawing.Point(788, 37)
        FechaLabel.Name = "FechaLabel"
        FechaLabel.Size = New System.Drawing.Size(37, 13)
        FechaLabel.TabIndex = 53
        FechaLabel.Text = "fecha:"
        FechaLabel.Visible = False
        '
        'TipoLabel
        '
        TipoLabel.AutoSize = True
        TipoLabel.Location = New System.Drawing.Point(788, 62)
        TipoLabel.Name = "TipoLabel"
        TipoLabel.Size = New System.Drawing.Size(27, 13)
        TipoLabel.TabIndex = 55
        TipoLabel.Text = "tipo:"
        TipoLabel.Visible = False
        '
        'IdusuarioLabel
        '
        IdusuarioLabel.AutoSize = True
        IdusuarioLabel.Location = New System.Drawing.Point(788, 88)
        IdusuarioLabel.Name = "IdusuarioLabel"
        IdusuarioLabel.Size = New System.Drawing.Size(52, 13)
        IdusuarioLabel.TabIndex = 57
        IdusuarioLabel.Text = "idusuario:"
        IdusuarioLabel.Visible = False
        '
        'ds_plantillas
        '
        Me.ds_plantillas.DataSetName = "ds_plantillas"
        Me.ds_plantillas.EnforceConstraints = false
        Me.ds_plantillas.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'tabMenu
        '
        Me.tabMenu.ApplicationMenuHolder = Me.RibbonApplicationMenu1
        Me.tabMenu.ConfigToolBarHolder = Me.RibbonConfigToolBar1
        Me.tabMenu.ContextualTabGroups.Add(Me.CrearMensajeTabGroup)
        Me.tabMenu.ContextualTabGroups.Add(Me.ListasTabGroup)
        Me.tabMenu.ContextualTabGroups.Add(Me.SeguimientoTabGroup)
        Me.tabMenu.ContextualTabGroups.Add(Me.ConfiguracionTabGroup)
        Me.tabMenu.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabMenu.Location = New System.Drawing.Point(0, 0)
        Me.tabMenu.Name = "tabMenu"
        Me.tabMenu.QatHolder = Me.RibbonQat1
        Me.tabMenu.Size = New System.Drawing.Size(1366, 153)
        Me.tabMenu.ToolTipSettings.IsBalloon = True
        Me.tabMenu.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2016Colorful
        '
        'RibbonApplicationMenu1
        '
        Me.RibbonApplicationMenu1.LargeImage = My.Resources.Resources.iphone
        Me.RibbonApplicationMenu1.Name = "RibbonApplicationMenu1"
        '
        'RibbonConfigToolBar1
        '
        Me.RibbonConfigToolBar1.Name = "RibbonConfigToolBar1"
        '
        'CrearMensajeTabGroup
        '
        Me.CrearMensajeTabGroup.Color = C1.Win.C1Ribbon.ContextualTabColor.Purple
        Me.CrearMensajeTabGroup.Name = "CrearMensajeTabGroup"
        Me.CrearMensajeTabGroup.Tabs.Add(Me.tabMenuImpExcel)
        Me.CrearMensajeTabGroup.Tabs.Add(Me.tabMenuImpServidor)
        Me.CrearMensajeTabGroup.Tabs.Add(Me.TabMenuPlantillas)
        Me.CrearMensajeTabGroup.Text = "Crear Mensajes"
        '
        'tabMenuImpExcel
        '
        Me.tabMenuImpExcel.Groups.Add(Me.RibbonGroup71)
        Me.tabMenuImpExcel.Groups.Add(Me.RibbonGroup21)
        Me.tabMenuImpExcel.Groups.Add(Me.RibbonGroup63)
        Me.tabMenuImpExcel.Groups.Add(Me.RibbonGroup32)
        Me.tabMenuImpExcel.Groups.Add(Me.RibbonGroup8)
        Me.tabMenuImpExcel.Image = My.Resources.Resources.page_white_excel
        Me.tabMenuImpExcel.Name = "tabMenuImpExcel"
        Me.tabMenuImpExcel.Text = "Desde  Excel"
        '
        'RibbonGroup71
        '
        Me.RibbonGroup71.Items.Add(Me.RibbonLabel11)
        Me.RibbonGroup71.Items.Add(Me.RibbonLabel21)
        Me.RibbonGroup71.Items.Add(Me.RibbonLabel31)
        Me.RibbonGroup71.Name = "RibbonGroup71"
        Me.RibbonGroup71.Text = "Pasos"
        '
        'RibbonLabel11
        '
        Me.RibbonLabel11.Name = "RibbonLabel11"
        Me.RibbonLabel11.SmallImage = My.Resources.Resources.page_white_excel
        Me.RibbonLabel11.Text = "Paso 1: Cargar archivo Excel "
        '
        'RibbonLabel21
        '
        Me.RibbonLabel21.Name = "RibbonLabel21"
        Me.RibbonLabel21.SmallImage = CType(resources.GetObject("RibbonLabel21.SmallImage"), System.Drawing.Image)
        Me.RibbonLabel21.Text = "Paso 2: Configurar y Generar mensajes"
        '
        'RibbonLabel31
        '
        Me.RibbonLabel31.Name = "RibbonLabel31"
        Me.RibbonLabel31.SmallImage = CType(resources.GetObject("RibbonLabel31.SmallImage"), System.Drawing.Image)
        Me.RibbonLabel31.Text = "Paso 3: Enviar mensajes"
        '
        'RibbonGroup21
        '
        Me.RibbonGroup21.Items.Add(Me.btnSeleccionaArchivo)
        Me.RibbonGroup21.Items.Add(Me.txt_archivo_excel)
        Me.RibbonGroup21.Items.Add(Me.num_ignorarfilas)
        Me.RibbonGroup21.Name = "RibbonGroup21"
        Me.RibbonGroup21.Text = "Paso 1: Cargar Archivo"
        '
        'btnSeleccionaArchivo
        '
        Me.btnSeleccionaArchivo.LargeImage = My.Resources.Resources.add_page
        Me.btnSeleccionaArchivo.Name = "btnSeleccionaArchivo"
        Me.btnSeleccionaArchivo.Text = "Seleccionar Archivo"
        Me.btnSeleccionaArchivo.ToolTip = "Elija un archivo Excel (.xls)  automaticamente se cargara en la vista previa"
        '
        'txt_archivo_excel
        '
        Me.txt_archivo_excel.Label = "Archivo"
        Me.txt_archivo_excel.Name = "txt_archivo_excel"
        Me.txt_archivo_excel.SmallImage = CType(resources.GetObject("txt_archivo_excel.SmallImage"), System.Drawing.Image)
        Me.txt_archivo_excel.TextAreaWidth = 150
        Me.txt_archivo_excel.ToolTip = "El ultimo archivo que cargó"
        '
        'num_ignorarfilas
        '
        Me.num_ignorarfilas.Label = "Ignorar filas"
        Me.num_ignorarfilas.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.num_ignorarfilas.Name = "num_ignorarfilas"
        Me.num_ignorarfilas.SmallImage = CType(resources.GetObject("num_ignorarfilas.SmallImage"), System.Drawing.Image)
        Me.num_ignorarfilas.ToolTip = "Excluir las primeras filas al procesar"
        Me.num_ignorarfilas.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'RibbonGroup63
        '
        Me.RibbonGroup63.Items.Add(Me.btnGenerarMensajes)
        Me.RibbonGroup63.Items.Add(Me.date_cambiarfecha)
        Me.RibbonGroup63.Items.Add(Me.btn_cambiarfecha)
        Me.RibbonGroup63.Name = "RibbonGroup63"
        Me.RibbonGroup63.Text = "Paso 2: Generar mensajes/plantilla"
        '
        'btnGenerarMensajes
        '
        Me.btnGenerarMensajes.Enabled = False
        Me.btnGenerarMensajes.LargeImage = CType(resources.GetObject("btnGenerarMensajes.LargeImage"), System.Drawing.Image)
        Me.btnGenerarMensajes.Name = "btnGenerarMensajes"
        Me.btnGenerarMensajes.SmallImage = CType(resources.GetObject("btnGenerarMensajes.SmallImage"), System.Drawing.Image)
        Me.btnGenerarMensajes.Text = "Generar Mensajes"
        '
        'date_cambiarfecha
        '
        Me.date_cambiarfecha.Label = "Fecha"
        Me.date_cambiarfecha.Name = "date_cambiarfecha"
        Me.date_cambiarfecha.SmallImage = CType(resources.GetObject("date_cambiarfecha.SmallImage"), System.Drawing.Image)
        Me.date_cambiarfecha.TextAreaWidth = 80
        Me.date_cambiarfecha.ToolTip = "Para enviar en fecha fija"
        '
        'btn_cambiarfecha
        '
        Me.btn_cambiarfecha.Name = "btn_cambiarfecha"
        Me.btn_cambiarfecha.SmallImage = CType(resources.GetObject("btn_cambiarfecha.SmallImage"), System.Drawing.Image)
        Me.btn_cambiarfecha.Text = "Cambiar fecha a todos los mensajes"
        Me.btn_cambiarfecha.ToolTip = "Para programar el envío a una sola fecha<br>"
        '
        'RibbonGroup32
        '
        Me.RibbonGroup32.Items.Add(Me.btnVistaPrevia)
        Me.RibbonGroup32.Items.Add(Me.btnEnviar)
        Me.RibbonGroup32.Name = "RibbonGroup32"
        Me.RibbonGroup32.Text = "Paso 3: Enviar mensajes"
        '
        'btnVistaPrevia
        '
        Me.btnVistaPrevia.Enabled = False
        Me.btnVistaPrevia.LargeImage = CType(resources.GetObject("btnVistaPrevia.LargeImage"), System.Drawing.Image)
        Me.btnVistaPrevia.Name = "btnVistaPrevia"
        Me.btnVistaPrevia.SmallImage = CType(resources.GetObject("btnVistaPrevia.SmallImage"), System.Drawing.Image)
        Me.btnVistaPrevia.Text = "Vista Previa"
        '
        'btnEnviar
        '
        Me.btnEnviar.Enabled = False
        Me.btnEnviar.LargeImage = My.Resources.Resources.yellow_mail_send
        Me.btnEnviar.Name = "btnEnviar"
        Me.btnEnviar.SmallImage = CType(resources.GetObject("btnEnviar.SmallImage"), System.Drawing.Image)
        Me.btnEnviar.Text = "Enviar mensajes"
        Me.btnEnviar.ToolTip = "Registrar los mensajes cargados en Vista Previa para agendar el envío"
        '
        'RibbonGroup8
        '
        Me.RibbonGroup8.Items.Add(Me.RibbonButton1)
        Me.RibbonGroup8.Name = "RibbonGroup8"
        Me.RibbonGroup8.Text = "Ejemplo de archivo"
        '
        'RibbonButton1
        '
        Me.RibbonButton1.LargeImage = CType(resources.GetObject("RibbonButton1.LargeImage"), System.Drawing.Image)
        Me.RibbonButton1.Name = "RibbonButton1"
        Me.RibbonButton1.SmallImage = CType(resources.GetObject("RibbonButton1.SmallImage"), System.Drawing.Image)
        Me.RibbonButton1.Text = "Abrir ejemplo"
        '
        'tabMenuImpServidor
        '
        Me.tabMenuImpServidor.Groups.Add(Me.RibbonGroup6)
        Me.tabMenuImpServidor.Groups.Add(Me.RibbonGroup51)
        Me.tabMenuImpServidor.Groups.Add(Me.RibbonGroup611)
        Me.tabMenuImpServidor.Groups.Add(Me.RibbonGroup311)
        Me.tabMenuImpServidor.Image = CType(resources.GetObject("tabMenuImpServidor.Image"), System.Drawing.Image)
        Me.tabMenuImpServidor.Name = "tabMenuImpServidor"
        Me.tabMenuImpServidor.Text = "Desde listas del Servidor"
        '
        'RibbonGroup6
        '
        Me.RibbonGroup6.Name = "RibbonGroup6"
        Me.RibbonGroup6.Text = "Pasos"
        '
        'RibbonGroup51
        '
        Me.RibbonGroup51.Items.Add(Me.RibbonLabel51)
        Me.RibbonGroup51.Items.Add(Me.RibbonComboBox11)
        Me.RibbonGroup51.Name = "RibbonGroup51"
        Me.RibbonGroup51.Text = "Lista de clientes"
        '
        'RibbonLabel51
        '
        Me.RibbonLabel51.Name = "RibbonLabel51"
        Me.RibbonLabel51.SmallImage = CType(resources.GetObject("RibbonLabel51.SmallImage"), System.Drawing.Image)
        Me.RibbonLabel51.Text = "Elija una lista de clientes"
        '
        'RibbonComboBox11
        '
        Me.RibbonComboBox11.Name = "RibbonComboBox11"
        Me.RibbonComboBox11.TextAreaWidth = 200
        '
        'RibbonGroup611
        '
        Me.RibbonGroup611.Items.Add(Me.RibbonLabel41)
        Me.RibbonGroup611.Items.Add(Me.date_cambiarfecha11)
        Me.RibbonGroup611.Name = "RibbonGroup611"
        Me.RibbonGroup611.Text = "Fecha envio"
        '
        'RibbonLabel41
        '
        Me.RibbonLabel41.Name = "RibbonLabel41"
        Me.RibbonLabel41.SmallImage = CType(resources.GetObject("RibbonLabel41.SmallImage"), System.Drawing.Image)
        Me.RibbonLabel41.Text = "Enviar el"
        '
        'date_cambiarfecha11
        '
        Me.date_cambiarfecha11.Name = "date_cambiarfecha11"
        Me.date_cambiarfecha11.TextAreaWidth = 80
        Me.date_cambiarfecha11.ToolTip = "Para enviar en fecha fija"
        '
        'RibbonGroup311
        '
        Me.RibbonGroup311.Items.Add(Me.btn_enviar11)
        Me.RibbonGroup311.Name = "RibbonGroup311"
        Me.RibbonGroup311.Text = "Cargar Mensajes"
        '
        'btn_enviar11
        '
        Me.btn_enviar11.Enabled = False
        Me.btn_enviar11.LargeImage = CType(resources.GetObject("btn_enviar11.LargeImage"), System.Drawing.Image)
        Me.btn_enviar11.Name = "btn_enviar11"
        Me.btn_enviar11.SmallImage = CType(resources.GetObject("btn_enviar11.SmallImage"), System.Drawing.Image)
        Me.btn_enviar11.Text = "Procesar carga"
        Me.btn_enviar11.ToolTip = "Para ejecutar el envio de mensajes debe ejecutar la prueba sin errores"
        '
        'TabMenuPlantillas
        '
        Me.TabMenuPlantillas.Groups.Add(Me.RibbonGroup3)
        Me.TabMenuPlantillas.Groups.Add(Me.RibbonGroup5)
        Me.TabMenuPlantillas.Image = CType(resources.GetObject("TabMenuPlantillas.Image"), System.Drawing.Image)
        Me.TabMenuPlantillas.Name = "TabMenuPlantillas"
        Me.TabMenuPlantillas.Text = "Plantillas"
        '
        'RibbonGroup3
        '
        Me.RibbonGroup3.Items.Add(Me.RibbonLabel1)
        Me.RibbonGroup3.Items.Add(Me.txtBuscarPlantilla)
        Me.RibbonGroup3.Items.Add(Me.btnBuscarPlantillas)
        Me.RibbonGroup3.Name = "RibbonGroup3"
        Me.RibbonGroup3.Text = "Buscar"
        '
        'RibbonLabel1
        '
        Me.RibbonLabel1.Name = "RibbonLabel1"
        Me.RibbonLabel1.SmallImage = CType(resources.GetObject("RibbonLabel1.SmallImage"), System.Drawing.Image)
        Me.RibbonLabel1.Text = "Buscar un texto en la lista de plantillas"
        '
        'txtBuscarPlantilla
        '
        Me.txtBuscarPlantilla.Label = "Buscar"
        Me.txtBuscarPlantilla.Name = "txtBuscarPlantilla"
        Me.txtBuscarPlantilla.TextAreaWidth = 150
        '
        'btnBuscarPlantillas
        '
        Me.btnBuscarPlantillas.LargeImage = CType(resources.GetObject("btnBuscarPlantillas.LargeImage"), System.Drawing.Image)
        Me.btnBuscarPlantillas.Name = "btnBuscarPlantillas"
        Me.btnBuscarPlantillas.SmallImage = CType(resources.GetObject("btnBuscarPlantillas.SmallImage"), System.Drawing.Image)
        Me.btnBuscarPlantillas.Text = "Buscar"
        '
        'RibbonGroup5
        '
        Me.RibbonGroup5.Items.Add(Me.btnMostrarTodasPlantillas)
        Me.RibbonGroup5.Name = "RibbonGroup5"
        Me.RibbonGroup5.Text = "Restablecer"
        '
        'btnMostrarTodasPlantillas
        '
        Me.btnMostrarTodasPlantillas.LargeImage = CType(resources.GetObject("btnMostrarTodasPlantillas.LargeImage"), System.Drawing.Image)
        Me.btnMostrarTodasPlantillas.Name = "btnMostrarTodasPlantillas"
        Me.btnMostrarTodasPlantillas.SmallImage = CType(resources.GetObject("btnMostrarTodasPlantillas.SmallImage"), System.Drawing.Image)
        Me.btnMostrarTodasPlantillas.Text = "Mostrar todos"
        '
        'ListasTabGroup
        '
        Me.ListasTabGroup.Name = "ListasTabGroup"
        Me.ListasTabGroup.Tabs.Add(Me.tabMenuListas)
        Me.ListasTabGroup.Text = "Listas"
        Me.ListasTabGroup.Visible = false
        '
        'tabMenuListas
        '
        Me.tabMenuListas.Groups.Add(Me.RibbonGroup2)
        Me.tabMenuListas.Groups.Add(Me.RibbonGroup7)
        Me.tabMenuListas.Groups.Add(Me.RibbonGroup111)
        Me.tabMenuListas.Groups.Add(Me.RibbonGroup9)
        Me.tabMenuListas.Groups.Add(Me.RibbonGroup1)
        Me.tabMenuListas.Image = CType(resources.GetObject("tabMenuListas.Image"), System.Drawing.Image)
        Me.tabMenuListas.Name = "tabMenuListas"
        Me.tabMenuListas.Text = "Manejar Listas"
        '
        'RibbonGroup2
        '
        Me.RibbonGroup2.Items.Add(Me.RibbonLabel2)
        Me.RibbonGroup2.Items.Add(Me.RibbonLabel3)
        Me.RibbonGroup2.Items.Add(Me.RibbonLabel4)
        Me.RibbonGroup2.Name = "RibbonGroup2"
        Me.RibbonGroup2.Text = "Pasos"
        '
        'RibbonLabel2
        '
        Me.RibbonLabel2.Name = "RibbonLabel2"
        Me.RibbonLabel2.SmallImage = My.Resources.Resources.page_white_excel
        Me.RibbonLabel2.Text = " 1 Elija archivo con los numeros de teléfono"
        '
        'RibbonLabel3
        '
        Me.RibbonLabel3.Name = "RibbonLabel3"
        Me.RibbonLabel3.SmallImage = CType(resources.GetObject("RibbonLabel3.SmallImage"), System.Drawing.Image)
        Me.RibbonLabel3.Text = "2 Elija la lista en la que cargará los números"
        '
        'RibbonLabel4
        '
        Me.RibbonLabel4.Name = "RibbonLabel4"
        Me.RibbonLabel4.SmallImage = My.Resources.Resources.database_accept
        Me.RibbonLabel4.Text = "3 Haga clic en cargar números"
        '
        'RibbonGroup7
        '
        Me.RibbonGroup7.Items.Add(Me.bt_cargar_lista)
        Me.RibbonGroup7.Items.Add(Me.txt_archivo_excel1)
        Me.RibbonGroup7.Items.Add(Me.num_ignorarfilas1)
        Me.RibbonGroup7.Name = "RibbonGroup7"
        Me.RibbonGroup7.Text = "Paso 1... Elejir archivo"
        '
        'bt_cargar_lista
        '
        Me.bt_cargar_lista.LargeImage = CType(resources.GetObject("bt_cargar_lista.LargeImage"), System.Drawing.Image)
        Me.bt_cargar_lista.Name = "bt_cargar_lista"
        Me.bt_cargar_lista.Text = "Cargar archivo con numeros"
        Me.bt_cargar_lista.ToolTip = "Elija un archivo Excel (.xls)  automaticamente se cargara en la vista previa"
        '
        'txt_archivo_excel1
        '
        Me.txt_archivo_excel1.Label = "Archivo"
        Me.txt_archivo_excel1.Name = "txt_archivo_excel1"
        Me.txt_archivo_excel1.SmallImage = CType(resources.GetObject("txt_archivo_excel1.SmallImage"), System.Drawing.Image)
        Me.txt_archivo_excel1.TextAreaWidth = 150
        Me.txt_archivo_excel1.ToolTip = "El ultimo archivo que cargó"
        '
        'num_ignorarfilas1
        '
        Me.num_ignorarfilas1.Label = "Ignorar filas"
        Me.num_ignorarfilas1.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.num_ignorarfilas1.Name = "num_ignorarfilas1"
        Me.num_ignorarfilas1.SmallImage = CType(resources.GetObject("num_ignorarfilas1.SmallImage"), System.Drawing.Image)
        Me.num_ignorarfilas1.ToolTip = "Excluir las primeras filas al procesar"
        Me.num_ignorarfilas1.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'RibbonGroup111
        '
        Me.RibbonGroup111.Items.Add(Me.txtListaSeleccionada)
        Me.RibbonGroup111.Items.Add(Me.RibbonLabel5)
        Me.RibbonGroup111.Name = "RibbonGroup111"
        Me.RibbonGroup111.Text = "Paso 2.... Elejir Lista"
        '
        'txtListaSeleccionada
        '
        Me.txtListaSeleccionada.GapBeforeTextArea = 10
        Me.txtListaSeleccionada.Label = "Lista seleccionada"
        Me.txtListaSeleccionada.Name = "txtListaSeleccionada"
        Me.txtListaSeleccionada.SmallImage = CType(resources.GetObject("txtListaSeleccionada.SmallImage"), System.Drawing.Image)
        Me.txtListaSeleccionada.TextAreaWidth = 200
        '
        'RibbonLabel5
        '
        Me.RibbonLabel5.Name = "RibbonLabel5"
        Me.RibbonLabel5.Text = "Para seleccionar haga clic en un item de la tabla de listas"
        '
        'RibbonGroup9
        '
        Me.RibbonGroup9.Items.Add(Me.RibbonButton3)
        Me.RibbonGroup9.Name = "RibbonGroup9"
        Me.RibbonGroup9.Text = "Paso 3...  Cargar numeros"
        '
        'RibbonButton3
        '
        Me.RibbonButton3.LargeImage = My.Resources.Resources.database_accept
        Me.RibbonButton3.Name = "RibbonButton3"
        Me.RibbonButton3.SmallImage = CType(resources.GetObject("RibbonButton3.SmallImage"), System.Drawing.Image)
        Me.RibbonButton3.Text = "Cargar numeros"
        '
        'RibbonGroup1
        '
        Me.RibbonGroup1.Items.Add(Me.RibbonButton2)
        Me.RibbonGroup1.Name = "RibbonGroup1"
        Me.RibbonGroup1.Text = "Ejemplo de archivo"
        '
        'RibbonButton2
        '
        Me.RibbonButton2.LargeImage = CType(resources.GetObject("RibbonButton2.LargeImage"), System.Drawing.Image)
        Me.RibbonButton2.Name = "RibbonButton2"
        Me.RibbonButton2.SmallImage = CType(resources.GetObject("RibbonButton2.SmallImage"), System.Drawing.Image)
        Me.RibbonButton2.Text = "Mostrar Archivo Ejemplo"
        '
        'SeguimientoTabGroup
        '
        Me.SeguimientoTabGroup.Color = C1.Win.C1Ribbon.ContextualTabColor.Yellow
        Me.SeguimientoTabGroup.Name = "SeguimientoTabGroup"
        Me.SeguimientoTabGroup.Tabs.Add(Me.tabMenuEstadoEnvios)
        Me.SeguimientoTabGroup.Tabs.Add(Me.tabMenuEnviados)
        Me.SeguimientoTabGroup.Tabs.Add(Me.tabMenuRecibidos)
        Me.SeguimientoTabGroup.Tabs.Add(Me.tabMenuCargas)
        Me.SeguimientoTabGroup.Text = "Seguimiento Mensajes"
        '
        'tabMenuEstadoEnvios
        '
        Me.tabMenuEstadoEnvios.Groups.Add(Me.RibbonGroup12)
        Me.tabMenuEstadoEnvios.Image = CType(resources.GetObject("tabMenuEstadoEnvios.Image"), System.Drawing.Image)
        Me.tabMenuEstadoEnvios.Name = "tabMenuEstadoEnvios"
        Me.tabMenuEstadoEnvios.Text = "Estado de envios"
        '
        'RibbonGroup12
        '
        Me.RibbonGroup12.Items.Add(Me.btnActualizarDashboard)
        Me.RibbonGroup12.Name = "RibbonGroup12"
        Me.RibbonGroup12.Text = "Datos en pantalla"
        '
        'btnActualizarDashboard
        '
        Me.btnActualizarDashboard.LargeImage = My.Resources.Resources.refresh
        Me.btnActualizarDashboard.Name = "btnActualizarDashboard"
        Me.btnActualizarDashboard.SmallImage = CType(resources.GetObject("btnActualizarDashboard.SmallImage"), System.Drawing.Image)
        Me.btnActualizarDashboard.Text = "Actualizar datos"
        '
        'tabMenuEnviados
        '
        Me.tabMenuEnviados.Groups.Add(Me.RibbonGroup11)
        Me.tabMenuEnviados.Groups.Add(Me.RibbonGroup10)
        Me.tabMenuEnviados.Image = CType(resources.GetObject("tabMenuEnviados.Image"), System.Drawing.Image)
        Me.tabMenuEnviados.Name = "tabMenuEnviados"
        Me.tabMenuEnviados.Text = "Enviando"
        '
        'RibbonGroup11
        '
        Me.RibbonGroup11.Items.Add(Me.dateDesde)
        Me.RibbonGroup11.Items.Add(Me.dateHasta)
        Me.RibbonGroup11.Items.Add(Me.butActualizar)
        Me.RibbonGroup11.Name = "RibbonGroup11"
        Me.RibbonGroup11.Text = "Mostrar por rango de fechas"
        '
        'dateDesde
        '
        Me.dateDesde.Label = "Desde"
        Me.dateDesde.Name = "dateDesde"
        Me.dateDesde.TextAreaWidth = 80
        '
        'dateHasta
        '
        Me.dateHasta.Label = "Hasta "
        Me.dateHasta.Name = "dateHasta"
        Me.dateHasta.TextAreaWidth = 80
        '
        'butActualizar
        '
        Me.butActualizar.LargeImage = CType(resources.GetObject("butActualizar.LargeImage"), System.Drawing.Image)
        Me.butActualizar.Name = "butActualizar"
        Me.butActualizar.SmallImage = CType(resources.GetObject("butActualizar.SmallImage"), System.Drawing.Image)
        Me.butActualizar.Text = "Actualizar datos"
        '
        'RibbonGroup10
        '
        Me.RibbonGroup10.Items.Add(Me.RibbonLabel6)
        Me.RibbonGroup10.Items.Add(Me.enviandoIdMensaje)
        Me.RibbonGroup10.Items.Add(Me.EnviandoBtnCancelar)
        Me.RibbonGroup10.Name = "RibbonGroup10"
        Me.RibbonGroup10.Text = "Cancelar mensaje"
        '
        'RibbonLabel6
        '
        Me.RibbonLabel6.Name = "RibbonLabel6"
        Me.RibbonLabel6.Text = "Id Mensaje"
        '
        'enviandoIdMensaje
        '
        Me.enviandoIdMensaje.Label = "."
        Me.enviandoIdMensaje.Maximum = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.enviandoIdMensaje.Name = "enviandoIdMensaje"
        '
        'EnviandoBtnCancelar
        '
        Me.EnviandoBtnCancelar.LargeImage = CType(resources.GetObject("EnviandoBtnCancelar.LargeImage"), System.Drawing.Image)
        Me.EnviandoBtnCancelar.Name = "EnviandoBtnCancelar"
        Me.EnviandoBtnCancelar.SmallImage = CType(resources.GetObject("EnviandoBtnCancelar.SmallImage"), System.Drawing.Image)
        Me.EnviandoBtnCancelar.Text = "Cancelar Mensaje"
        '
        'tabMenuRecibidos
        '
        Me.tabMenuRecibidos.Groups.Add(Me.RibbonGroup112)
        Me.tabMenuRecibidos.Image = CType(resources.GetObject("tabMenuRecibidos.Image"), System.Drawing.Image)
        Me.tabMenuRecibidos.Name = "tabMenuRecibidos"
        Me.tabMenuRecibidos.Text = "Recibiendo"
        '
        'RibbonGroup112
        '
        Me.RibbonGroup112.Items.Add(Me.dateDesde2)
        Me.RibbonGroup112.Items.Add(Me.dateHasta2)
        Me.RibbonGroup112.Items.Add(Me.butActualizar2)
        Me.RibbonGroup112.Name = "RibbonGroup112"
        Me.RibbonGroup112.Text = "Mostrar por rango de fechas"
        '
        'dateDesde2
        '
        Me.dateDesde2.Label = "Desde"
        Me.dateDesde2.Name = "dateDesde2"
        Me.dateDesde2.TextAreaWidth = 80
        '
        'dateHasta2
        '
        Me.dateHasta2.Label = "Hasta "
        Me.dateHasta2.Name = "dateHasta2"
        Me.dateHasta2.TextAreaWidth = 80
        '
        'butActualizar2
        '
        Me.butActualizar2.LargeImage = CType(resources.GetObject("butActualizar2.LargeImage"), System.Drawing.Image)
        Me.butActualizar2.Name = "butActualizar2"
        Me.butActualizar2.SmallImage = CType(resources.GetObject("butActualizar2.SmallImage"), System.Drawing.Image)
        Me.butActualizar2.Text = "Actualizar datos"
        '
        'tabMenuCargas
        '
        Me.tabMenuCargas.Groups.Add(Me.RibbonGroup1121)
        Me.tabMenuCargas.Image = CType(resources.GetObject("tabMenuCargas.Image"), System.Drawing.Image)
        Me.tabMenuCargas.Name = "tabMenuCargas"
        Me.tabMenuCargas.Text = "Historico de Cargas"
        '
        'RibbonGroup1121
        '
        Me.RibbonGroup1121.Items.Add(Me.dateDesde3)
        Me.RibbonGroup1121.Items.Add(Me.dateHasta3)
        Me.RibbonGroup1121.Items.Add(Me.butActualizar21)
        Me.RibbonGroup1121.Name = "RibbonGroup1121"
        Me.RibbonGroup1121.Text = "Mostrar por rango de fechas"
        '
        'dateDesde3
        '
        Me.dateDesde3.Label = "Desde"
        Me.dateDesde3.Name = "dateDesde3"
        Me.dateDesde3.TextAreaWidth = 80
        '
        'dateHasta3
        '
        Me.dateHasta3.Label = "Hasta "
        Me.dateHasta3.Name = "dateHasta3"
        Me.dateHasta3.TextAreaWidth = 80
        '
        'butActualizar21
        '
        Me.butActualizar21.LargeImage = CType(resources.GetObject("butActualizar21.LargeImage"), System.Drawing.Image)
        Me.butActualizar21.Name = "butActualizar21"
        Me.butActualizar21.SmallImage = CType(resources.GetObject("butActualizar21.SmallImage"), System.Drawing.Image)
        Me.butActualizar21.Text = "Actualizar datos"
        '
        'ConfiguracionTabGroup
        '
        Me.ConfiguracionTabGroup.Color = C1.Win.C1Ribbon.ContextualTabColor.Orange
        Me.ConfiguracionTabGroup.Name = "ConfiguracionTabGroup"
        Me.ConfiguracionTabGroup.Tabs.Add(Me.tabMenuServidor)
        Me.ConfiguracionTabGroup.Text = "Configuracion"
        '
        'tabMenuServidor
        '
        Me.tabMenuServidor.Groups.Add(Me.RibbonGroup4)
        Me.tabMenuServidor.Groups.Add(Me.RibbonGroup113)
        Me.tabMenuServidor.Image = CType(resources.GetObject("tabMenuServidor.Image"), System.Drawing.Image)
        Me.tabMenuServidor.Name = "tabMenuServidor"
        Me.tabMenuServidor.Text = "Servidor"
        '
        'RibbonGroup4
        '
        Me.RibbonGroup4.Items.Add(Me.btnConexion)
        Me.RibbonGroup4.Items.Add(Me.textConnstring)
        Me.RibbonGroup4.Items.Add(Me.rib_status2)
        Me.RibbonGroup4.Name = "RibbonGroup4"
        Me.RibbonGroup4.Text = "Servidor"
        '
        'btnConexion
        '
        Me.btnConexion.LargeImage = CType(resources.GetObject("btnConexion.LargeImage"), System.Drawing.Image)
        Me.btnConexion.Name = "btnConexion"
        Me.btnConexion.SmallImage = CType(resources.GetObject("btnConexion.SmallImage"), System.Drawing.Image)
        Me.btnConexion.Text = "Conexion a servidor"
        Me.btnConexion.ToolTip = "Abre el asistente para conectarse al servidor de datos"
        '
        'textConnstring
        '
        Me.textConnstring.Label = "ConnString"
        Me.textConnstring.Name = "textConnstring"
        Me.textConnstring.TextAreaWidth = 350
        Me.textConnstring.ToolTip = "Cadena de conexion, para el servidor de datos"
        '
        'rib_status2
        '
        Me.rib_status2.Name = "rib_status2"
        Me.rib_status2.SmallImage = CType(resources.GetObject("rib_status2.SmallImage"), System.Drawing.Image)
        Me.rib_status2.Text = "Desconectado"
        '
        'RibbonGroup113
        '
        Me.RibbonGroup113.Items.Add(Me.chk_guardarLog)
        Me.RibbonGroup113.Items.Add(Me.btn_abrirLog)
        Me.RibbonGroup113.Items.Add(Me.btn_vaciarLog)
        Me.RibbonGroup113.Name = "RibbonGroup113"
        Me.RibbonGroup113.Text = "Registrar eventos"
        '
        'chk_guardarLog
        '
        Me.chk_guardarLog.Name = "chk_guardarLog"
        Me.chk_guardarLog.Text = "Guardar historico"
        '
        'btn_abrirLog
        '
        Me.btn_abrirLog.Name = "btn_abrirLog"
        Me.btn_abrirLog.SmallImage = CType(resources.GetObject("btn_abrirLog.SmallImage"), System.Drawing.Image)
        Me.btn_abrirLog.Text = "Abrir archivo"
        '
        'btn_vaciarLog
        '
        Me.btn_vaciarLog.Name = "btn_vaciarLog"
        Me.btn_vaciarLog.SmallImage = CType(resources.GetObject("btn_vaciarLog.SmallImage"), System.Drawing.Image)
        Me.btn_vaciarLog.Text = "Vaciar /Limpiar"
        '
        'RibbonQat1
        '
        Me.RibbonQat1.Name = "RibbonQat1"
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.LeftPaneItems.Add(Me.rib_status)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.RibbonSeparator1)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.lblStatus)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 570)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.Size = New System.Drawing.Size(1366, 22)
        Me.C1StatusBar1.VisualStyle = C1.Win.C1Ribbon.VisualStyle.Office2016Colorful
        '
        'rib_status
        '
        Me.rib_status.Name = "rib_status"
        Me.rib_status.SmallImage = CType(resources.GetObject("rib_status.SmallImage"), System.Drawing.Image)
        Me.rib_status.Text = "Desconectado.."
        '
        'RibbonSeparator1
        '
        Me.RibbonSeparator1.Name = "RibbonSeparator1"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Text = ".."
        '
        'C1CommandHolder1
        '
        Me.C1CommandHolder1.Commands.Add(Me.C1Command1)
        Me.C1CommandHolder1.Commands.Add(Me.C1Command2)
        Me.C1CommandHolder1.Owner = Me
        '
        'C1Command1
        '
        Me.C1Command1.Name = "C1Command1"
        Me.C1Command1.ShortcutText = ""
        Me.C1Command1.Text = "Mensajes programados"
        '
        'C1Command2
        '
        Me.C1Command2.Name = "C1Command2"
        Me.C1Command2.ShortcutText = ""
        Me.C1Command2.Text = "Enviados"
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(80, 40)
        Me.Panel1.TabIndex = 0
        '
        '_book
        '
        Me._Book.CompatibilityMode = C1.C1Excel.CompatibilityMode.Excel2007
        Me._Book.KeepFormulas = false
        '
        'tabCont
        '
        Me.tabCont.Controls.Add(Me.tabDashboardEnvios)
        Me.tabCont.Controls.Add(Me.tabImpExcel)
        Me.tabCont.Controls.Add(Me.tabImpServidor)
        Me.tabCont.Controls.Add(Me.tabPlantillas)
        Me.tabCont.Controls.Add(Me.tabListas)
        Me.tabCont.Controls.Add(Me.tabMensajesEnviados)
        Me.tabCont.Controls.Add(Me.tabMensajesEntrantes)
        Me.tabCont.Controls.Add(Me.tabCargas)
        Me.tabCont.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabCont.Location = New System.Drawing.Point(0, 153)
        Me.tabCont.Name = "tabCont"
        Me.tabCont.SelectedIndex = 7
        Me.tabCont.SelectedTabBold = True
        Me.tabCont.Size = New System.Drawing.Size(1366, 417)
        Me.tabCont.TabIndex = 0
        Me.tabCont.TabsSpacing = 5
        Me.tabCont.TabStyle = C1.Win.C1Command.TabStyleEnum.NonTransparent
        Me.tabCont.VisualStyle = C1.Win.C1Command.VisualStyle.Office2016Colorful
        Me.tabCont.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2016Colorful
        '
        'tabDashboardEnvios
        '
        Me.tabDashboardEnvios.Controls.Add(Me.TabControlAdv1)
        Me.tabDashboardEnvios.Controls.Add(Me.GroupBox5)
        Me.tabDashboardEnvios.Image = My.Resources.Resources.chart_pie
        Me.tabDashboardEnvios.Location = New System.Drawing.Point(1, 25)
        Me.tabDashboardEnvios.Name = "tabDashboardEnvios"
        Me.tabDashboardEnvios.Size = New System.Drawing.Size(1364, 391)
        Me.tabDashboardEnvios.TabIndex = 6
        Me.tabDashboardEnvios.Text = "Dashboard envios"
        '
        'TabControlAdv1
        '
        Me.TabControlAdv1.ActiveTabFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TabControlAdv1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControlAdv1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.TabControlAdv1.BeforeTouchSize = New System.Drawing.Size(1297, 314)
        Me.TabControlAdv1.Controls.Add(Me.enviadosHoy)
        Me.TabControlAdv1.Controls.Add(Me.enviadosTodos)
        Me.TabControlAdv1.Location = New System.Drawing.Point(12, 128)
        Me.TabControlAdv1.Name = "TabControlAdv1"
        Me.TabControlAdv1.Size = New System.Drawing.Size(1297, 314)
        Me.TabControlAdv1.TabIndex = 15
        Me.TabControlAdv1.TabPanelBackColor = System.Drawing.SystemColors.ControlLight
        Me.TabControlAdv1.TabStyle = GetType(Syncfusion.Windows.Forms.Tools.TabRendererDockingWhidbey)
        Me.TabControlAdv1.ThemeName = "TabRendererDockingWhidbey"
        '
        'enviadosHoy
        '
        Me.enviadosHoy.BackColor = System.Drawing.SystemColors.Control
        Me.enviadosHoy.Controls.Add(Me.SfDataGrid1)
        Me.enviadosHoy.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.enviadosHoy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.enviadosHoy.Image = Nothing
        Me.enviadosHoy.ImageSize = New System.Drawing.Size(16, 16)
        Me.enviadosHoy.Location = New System.Drawing.Point(1, 0)
        Me.enviadosHoy.Name = "enviadosHoy"
        Me.enviadosHoy.ShowCloseButton = True
        Me.enviadosHoy.Size = New System.Drawing.Size(1294, 312)
        Me.enviadosHoy.TabIndex = 1
        Me.enviadosHoy.Text = "Resumen de mensajes que se enviarán hoy"
        Me.enviadosHoy.ThemesEnabled = false
        '
        'SfDataGrid1
        '
        Me.SfDataGrid1.AccessibleName = "Table"
        Me.SfDataGrid1.AllowResizingColumns = true
        Me.SfDataGrid1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SfDataGrid1.AutoGenerateColumns = false
        Me.SfDataGrid1.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.Fill
        GridTextColumn1.AllowEditing = false
        GridTextColumn1.AllowResizing = true
        GridTextColumn1.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.Fill
        GridTextColumn1.HeaderText = "Fecha"
        GridTextColumn1.MappingName = "Fecha"
        GridTextColumn1.ShowHeaderToolTip = true
        GridTextColumn1.ShowToolTip = true
        GridNumericColumn1.AllowResizing = true
        GridNumericColumn1.Format = "#"
        GridNumericColumn1.HeaderText = "Id"
        GridNumericColumn1.MappingName = "Id"
        GridNumericColumn1.ShowHeaderToolTip = true
        GridNumericColumn1.ShowToolTip = true
        GridTextColumn2.AllowResizing = true
        GridTextColumn2.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.Fill
        GridTextColumn2.HeaderText = "Tipo"
        GridTextColumn2.MappingName = "Tipo"
        GridTextColumn2.ShowHeaderToolTip = true
        GridTextColumn2.ShowToolTip = true
        GridNumericColumn2.AllowEditing = false
        GridNumericColumn2.AllowResizing = true
        GridNumericColumn2.Format = "#"
        GridNumericColumn2.HeaderText = "Total Cargados"
        GridNumericColumn2.MappingName = "TotalSmsCargados"
        GridNumericColumn2.ShowHeaderToolTip = true
        GridNumericColumn2.ShowToolTip = true
        GridNumericColumn3.AllowEditing = false
        GridNumericColumn3.AllowResizing = true
        GridNumericColumn3.Format = "#"
        GridNumericColumn3.HeaderText = "Procesados"
        GridNumericColumn3.MappingName = "Procesados"
        GridNumericColumn3.ShowHeaderToolTip = true
        GridNumericColumn3.ShowToolTip = true
        GridNumericColumn4.AllowEditing = false
        GridNumericColumn4.AllowResizing = true
        GridNumericColumn4.Format = "#"
        GridNumericColumn4.HeaderText = "Pendientes"
        GridNumericColumn4.MappingName = "Pendientes"
        GridNumericColumn4.ShowHeaderToolTip = true
        GridNumericColumn4.ShowToolTip = true
        GridNumericColumn5.AllowEditing = false
        GridNumericColumn5.AllowResizing = true
        GridNumericColumn5.Format = "#"
        GridNumericColumn5.HeaderText = "En Cola"
        GridNumericColumn5.MappingName = "EnCola"
        GridNumericColumn5.ShowHeaderToolTip = true
        GridNumericColumn5.ShowToolTip = true
        GridNumericColumn6.AllowEditing = false
        GridNumericColumn6.AllowResizing = true
        GridNumericColumn6.Format = "#"
        GridNumericColumn6.HeaderText = "Enviando"
        GridNumericColumn6.MappingName = "Enviando"
        GridNumericColumn6.ShowHeaderToolTip = true
        GridNumericColumn6.ShowToolTip = true
        GridNumericColumn7.AllowEditing = false
        GridNumericColumn7.AllowResizing = true
        GridNumericColumn7.Format = "#"
        GridNumericColumn7.HeaderText = "Enviados"
        GridNumericColumn7.MappingName = "Enviados"
        GridNumericColumn7.ShowHeaderToolTip = true
        GridNumericColumn7.ShowToolTip = true
        GridNumericColumn8.AllowEditing = false
        GridNumericColumn8.AllowResizing = true
        GridNumericColumn8.Format = "#"
        GridNumericColumn8.HeaderText = "Cancelados"
        GridNumericColumn8.MappingName = "Cancelados"
        GridNumericColumn8.ShowHeaderToolTip = true
        GridNumericColumn8.ShowToolTip = true
        GridNumericColumn9.AllowEditing = false
        GridNumericColumn9.AllowResizing = true
        GridNumericColumn9.Format = "#"
        GridNumericColumn9.HeaderText = "Entregados"
        GridNumericColumn9.MappingName = "Entregados"
        GridNumericColumn9.ShowHeaderToolTip = true
        GridNumericColumn9.ShowToolTip = true
        GridNumericColumn10.AllowEditing = false
        GridNumericColumn10.AllowResizing = true
        GridNumericColumn10.Format = "#"
        GridNumericColumn10.HeaderText = "Entrega Confirmada"
        GridNumericColumn10.MappingName = "EntregaConfirmada"
        GridNumericColumn10.ShowHeaderToolTip = true
        GridNumericColumn10.ShowToolTip = true
        GridNumericColumn11.AllowEditing = false
        GridNumericColumn11.AllowResizing = true
        GridNumericColumn11.Format = "#"
        GridNumericColumn11.HeaderText = "Sin Entregar Confirmado"
        GridNumericColumn11.MappingName = "SinEntregarConfirmado"
        GridNumericColumn11.ShowHeaderToolTip = true
        GridNumericColumn11.ShowToolTip = true
        Me.SfDataGrid1.Columns.Add(GridTextColumn1)
        Me.SfDataGrid1.Columns.Add(GridNumericColumn1)
        Me.SfDataGrid1.Columns.Add(GridTextColumn2)
        Me.SfDataGrid1.Columns.Add(GridNumericColumn2)
        Me.SfDataGrid1.Columns.Add(GridNumericColumn3)
        Me.SfDataGrid1.Columns.Add(GridNumericColumn4)
        Me.SfDataGrid1.Columns.Add(GridNumericColumn5)
        Me.SfDataGrid1.Columns.Add(GridNumericColumn6)
        Me.SfDataGrid1.Columns.Add(GridNumericColumn7)
        Me.SfDataGrid1.Columns.Add(GridNumericColumn8)
        Me.SfDataGrid1.Columns.Add(GridNumericColumn9)
        Me.SfDataGrid1.Columns.Add(GridNumericColumn10)
        Me.SfDataGrid1.Columns.Add(GridNumericColumn11)
        Me.SfDataGrid1.ContextMenuStrip = Me.MenuCargados
        Me.SfDataGrid1.DataMember = "estadoEnviosHoy"
        Me.SfDataGrid1.DataSource = Me.DsmensajesBindingSource
        Me.SfDataGrid1.Location = New System.Drawing.Point(3, 3)
        Me.SfDataGrid1.Name = "SfDataGrid1"
        Me.SfDataGrid1.PreviewRowHeight = 35
        Me.SfDataGrid1.ShowHeaderToolTip = true
        Me.SfDataGrid1.ShowToolTip = true
        Me.SfDataGrid1.Size = New System.Drawing.Size(1288, 231)
        Me.SfDataGrid1.TabIndex = 14
        Me.SfDataGrid1.Text = "SfDataGrid1"
        '
        'MenuCargados
        '
        Me.MenuCargados.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuCargados.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEliminarCarga, Me.mnuReenviarCola})
        Me.MenuCargados.Name = "ContextMenuStrip1"
        Me.MenuCargados.Size = New System.Drawing.Size(196, 48)
        '
        'mnuEliminarCarga
        '
        Me.mnuEliminarCarga.Name = "mnuEliminarCarga"
        Me.mnuEliminarCarga.Size = New System.Drawing.Size(195, 22)
        Me.mnuEliminarCarga.Text = "Eliminar no enviados"
        Me.mnuEliminarCarga.ToolTipText = "Elimina solo mensajes pendientes o en cola, los enviados no se eliminan"
        '
        'mnuReenviarCola
        '
        Me.mnuReenviarCola.Name = "mnuReenviarCola"
        Me.mnuReenviarCola.Size = New System.Drawing.Size(195, 22)
        Me.mnuReenviarCola.Text = "Reintentar no enviados"
        Me.mnuReenviarCola.ToolTipText = "Procesar mensajes congelados en cola."
        '
        'DsmensajesBindingSource
        '
        Me.DsmensajesBindingSource.DataSource = Me.Ds_mensajes
        Me.DsmensajesBindingSource.Position = 0
        '
        'Ds_mensajes
        '
        Me.Ds_mensajes.DataSetName = "ds_mensajes"
        Me.Ds_mensajes.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'enviadosTodos
        '
        Me.enviadosTodos.BackColor = System.Drawing.SystemColors.ControlLight
        Me.enviadosTodos.Controls.Add(Me.gridCargados)
        Me.enviadosTodos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.enviadosTodos.Image = Nothing
        Me.enviadosTodos.ImageSize = New System.Drawing.Size(16, 16)
        Me.enviadosTodos.Location = New System.Drawing.Point(1, 0)
        Me.enviadosTodos.Name = "enviadosTodos"
        Me.enviadosTodos.ShowCloseButton = True
        Me.enviadosTodos.Size = New System.Drawing.Size(1294, 312)
        Me.enviadosTodos.TabIndex = 2
        Me.enviadosTodos.Text = "Todos los mensajes cargados"
        Me.enviadosTodos.ThemesEnabled = false
        '
        'gridCargados
        '
        Me.gridCargados.AccessibleName = "Table"
        Me.gridCargados.AllowResizingColumns = true
        Me.gridCargados.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gridCargados.AutoSizeColumnsMode = Syncfusion.WinForms.DataGrid.Enums.AutoSizeColumnsMode.Fill
        GridTextColumn3.AllowEditing = false
        GridTextColumn3.AllowResizing = true
        GridTextColumn3.HeaderText = "Fecha"
        GridTextColumn3.MappingName = "Fecha"
        GridTextColumn3.ShowHeaderToolTip = true
        GridTextColumn3.ShowToolTip = true
        GridNumericColumn12.AllowResizing = true
        GridNumericColumn12.Format = "#"
        GridNumericColumn12.HeaderText = "Id"
        GridNumericColumn12.MappingName = "id"
        GridNumericColumn12.ShowHeaderToolTip = true
        GridNumericColumn12.ShowToolTip = true
        GridTextColumn4.AllowResizing = true
        GridTextColumn4.HeaderText = "Tipo"
        GridTextColumn4.MappingName = "Tipo"
        GridTextColumn4.ShowHeaderToolTip = true
        GridTextColumn4.ShowToolTip = true
        GridTextColumn5.AllowResizing = true
        GridTextColumn5.HeaderText = "Comentarios"
        GridTextColumn5.MappingName = "comentarios"
        GridTextColumn5.ShowHeaderToolTip = true
        GridTextColumn5.ShowToolTip = true
        GridNumericColumn13.AllowEditing = false
        GridNumericColumn13.AllowResizing = true
        GridNumericColumn13.Format = "#"
        GridNumericColumn13.HeaderText = "Total Cargados"
        GridNumericColumn13.MappingName = "TotalSmsCargados"
        GridNumericColumn13.ShowHeaderToolTip = true
        GridNumericColumn13.ShowToolTip = true
        GridNumericColumn14.AllowEditing = false
        GridNumericColumn14.AllowResizing = true
        GridNumericColumn14.Format = "#"
        GridNumericColumn14.HeaderText = "Procesados"
        GridNumericColumn14.MappingName = "Procesados"
        GridNumericColumn14.ShowHeaderToolTip = true
        GridNumericColumn14.ShowToolTip = true
        GridNumericColumn15.AllowEditing = false
        GridNumericColumn15.AllowResizing = true
        GridNumericColumn15.Format = "#"
        GridNumericColumn15.HeaderText = "Pendientes"
        GridNumericColumn15.MappingName = "Pendientes"
        GridNumericColumn15.ShowHeaderToolTip = true
        GridNumericColumn15.ShowToolTip = true
        GridNumericColumn16.AllowEditing = false
        GridNumericColumn16.AllowResizing = true
        GridNumericColumn16.Format = "#"
        GridNumericColumn16.HeaderText = "En Cola"
        GridNumericColumn16.MappingName = "EnCola"
        GridNumericColumn16.ShowHeaderToolTip = true
        GridNumericColumn16.ShowToolTip = true
        GridNumericColumn17.AllowEditing = false
        GridNumericColumn17.AllowResizing = true
        GridNumericColumn17.Format = "#"
        GridNumericColumn17.HeaderText = "Enviando"
        GridNumericColumn17.MappingName = "Enviando"
        GridNumericColumn17.ShowHeaderToolTip = true
        GridNumericColumn17.ShowToolTip = true
        GridNumericColumn18.AllowEditing = false
        GridNumericColumn18.AllowResizing = true
        GridNumericColumn18.Format = "#"
        GridNumericColumn18.HeaderText = "Enviados"
        GridNumericColumn18.MappingName = "Enviados"
        GridNumericColumn18.ShowHeaderToolTip = true
        GridNumericColumn18.ShowToolTip = true
        GridNumericColumn19.AllowEditing = false
        GridNumericColumn19.AllowResizing = true
        GridNumericColumn19.Format = "#"
        GridNumericColumn19.HeaderText = "Cancelados"
        GridNumericColumn19.MappingName = "Cancelados"
        GridNumericColumn19.ShowHeaderToolTip = true
        GridNumericColumn19.ShowToolTip = true
        GridNumericColumn20.AllowEditing = false
        GridNumericColumn20.AllowResizing = true
        GridNumericColumn20.Format = "#"
        GridNumericColumn20.HeaderText = "Entregados"
        GridNumericColumn20.MappingName = "Entregados"
        GridNumericColumn20.ShowHeaderToolTip = true
        GridNumericColumn20.ShowToolTip = true
        GridNumericColumn21.AllowEditing = false
        GridNumericColumn21.AllowResizing = true
        GridNumericColumn21.Format = "#"
        GridNumericColumn21.HeaderText = "Entrega Confirmada"
        GridNumericColumn21.MappingName = "EntregaConfirmada"
        GridNumericColumn21.ShowHeaderToolTip = true
        GridNumericColumn21.ShowToolTip = true
        GridNumericColumn22.AllowEditing = false
        GridNumericColumn22.AllowResizing = true
        GridNumericColumn22.Format = "#"
        GridNumericColumn22.HeaderText = "Sin Entregar Confirmado"
        GridNumericColumn22.MappingName = "SinEntregarConfirmado"
        GridNumericColumn22.ShowHeaderToolTip = true
        GridNumericColumn22.ShowToolTip = true
        Me.gridCargados.Columns.Add(GridTextColumn3)
        Me.gridCargados.Columns.Add(GridNumericColumn12)
        Me.gridCargados.Columns.Add(GridTextColumn4)
        Me.gridCargados.Columns.Add(GridTextColumn5)
        Me.gridCargados.Columns.Add(GridNumericColumn13)
        Me.gridCargados.Columns.Add(GridNumericColumn14)
        Me.gridCargados.Columns.Add(GridNumericColumn15)
        Me.gridCargados.Columns.Add(GridNumericColumn16)
        Me.gridCargados.Columns.Add(GridNumericColumn17)
        Me.gridCargados.Columns.Add(GridNumericColumn18)
        Me.gridCargados.Columns.Add(GridNumericColumn19)
        Me.gridCargados.Columns.Add(GridNumericColumn20)
        Me.gridCargados.Columns.Add(GridNumericColumn21)
        Me.gridCargados.Columns.Add(GridNumericColumn22)
        Me.gridCargados.DataMember = "estadoTodosEnvios"
        Me.gridCargados.DataSource = Me.DsmensajesBindingSource
        Me.gridCargados.Location = New System.Drawing.Point(3, 3)
        Me.gridCargados.Name = "gridCargados"
        Me.gridCargados.PreviewRowHeight = 35
        Me.gridCargados.ShowHeaderToolTip = true
        Me.gridCargados.ShowToolTip = true
        Me.gridCargados.Size = New System.Drawing.Size(1284, 330)
        Me.gridCargados.TabIndex = 12
        Me.gridCargados.Text = "SfDataGrid2"
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.txtContarTodosMisSmsHoy)
        Me.GroupBox5.Controls.Add(Me.Label15)
        Me.GroupBox5.Controls.Add(Me.contarMisSinEnviar)
        Me.GroupBox5.Controls.Add(Me.contarMisEnviadosHoy)
        Me.GroupBox5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(11, 13)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(383, 108)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = false
        Me.GroupBox5.Text = "Estado de mis envíos de hoy"
        '
        'Label14
        '
        Me.Label14.AutoSize = true
        Me.Label14.BackColor = System.Drawing.Color.YellowGreen
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(152, 28)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 16)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "Enviados"
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.Label16.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(19, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(92, 17)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Por enviar hoy"
        '
        'txtContarTodosMisSmsHoy
        '
        Me.txtContarTodosMisSmsHoy.AccessibleName = "Button"
        Me.txtContarTodosMisSmsHoy.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.txtContarTodosMisSmsHoy.Font = New System.Drawing.Font("Segoe UI Symbol", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContarTodosMisSmsHoy.ForeColor = System.Drawing.Color.White
        Me.txtContarTodosMisSmsHoy.Location = New System.Drawing.Point(18, 26)
        Me.txtContarTodosMisSmsHoy.Name = "txtContarTodosMisSmsHoy"
        Me.txtContarTodosMisSmsHoy.Size = New System.Drawing.Size(116, 59)
        Me.txtContarTodosMisSmsHoy.Style.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.txtContarTodosMisSmsHoy.Style.ForeColor = System.Drawing.Color.White
        Me.txtContarTodosMisSmsHoy.TabIndex = 15
        Me.txtContarTodosMisSmsHoy.Text = "0"
        Me.txtContarTodosMisSmsHoy.UseVisualStyleBackColor = false
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.BackColor = System.Drawing.Color.HotPink
        Me.Label15.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(270, 27)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 17)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Sin enviar"
        '
        'contarMisSinEnviar
        '
        Me.contarMisSinEnviar.AccessibleName = "Button"
        Me.contarMisSinEnviar.BackColor = System.Drawing.Color.HotPink
        Me.contarMisSinEnviar.Font = New System.Drawing.Font("Segoe UI Symbol", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contarMisSinEnviar.ForeColor = System.Drawing.Color.White
        Me.contarMisSinEnviar.Location = New System.Drawing.Point(256, 26)
        Me.contarMisSinEnviar.Name = "contarMisSinEnviar"
        Me.contarMisSinEnviar.Size = New System.Drawing.Size(109, 59)
        Me.contarMisSinEnviar.Style.BackColor = System.Drawing.Color.HotPink
        Me.contarMisSinEnviar.Style.ForeColor = System.Drawing.Color.White
        Me.contarMisSinEnviar.TabIndex = 13
        Me.contarMisSinEnviar.Text = "0"
        Me.contarMisSinEnviar.UseVisualStyleBackColor = false
        '
        'contarMisEnviadosHoy
        '
        Me.contarMisEnviadosHoy.AccessibleName = "Button"
        Me.contarMisEnviadosHoy.BackColor = System.Drawing.Color.YellowGreen
        Me.contarMisEnviadosHoy.Font = New System.Drawing.Font("Segoe UI Symbol", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.contarMisEnviadosHoy.ForeColor = System.Drawing.Color.White
        Me.contarMisEnviadosHoy.Location = New System.Drawing.Point(140, 27)
        Me.contarMisEnviadosHoy.Name = "contarMisEnviadosHoy"
        Me.contarMisEnviadosHoy.Size = New System.Drawing.Size(110, 58)
        Me.contarMisEnviadosHoy.Style.BackColor = System.Drawing.Color.YellowGreen
        Me.contarMisEnviadosHoy.Style.ForeColor = System.Drawing.Color.White
        Me.contarMisEnviadosHoy.TabIndex = 1
        Me.contarMisEnviadosHoy.Text = "0"
        Me.contarMisEnviadosHoy.UseVisualStyleBackColor = false
        '
        'tabImpExcel
        '
        Me.tabImpExcel.Controls.Add(Me.C1DockingTab2)
        Me.tabImpExcel.Image = My.Resources.Resources.page_white_excel
        Me.tabImpExcel.Location = New System.Drawing.Point(1, 25)
        Me.tabImpExcel.Name = "tabImpExcel"
        Me.tabImpExcel.Size = New System.Drawing.Size(1364, 391)
        Me.tabImpExcel.TabIndex = 1
        Me.tabImpExcel.Text = "Crear sms desde Excel"
        '
        'C1DockingTab2
        '
        Me.C1DockingTab2.Controls.Add(Me.tab_plantilladelmensaje)
        Me.C1DockingTab2.Controls.Add(Me.tab_datosdelarchivo)
        Me.C1DockingTab2.Controls.Add(Me.tab_mensajesparaenviar)
        Me.C1DockingTab2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1DockingTab2.Location = New System.Drawing.Point(0, 0)
        Me.C1DockingTab2.Name = "C1DockingTab2"
        Me.C1DockingTab2.SelectedTabBold = True
        Me.C1DockingTab2.Size = New System.Drawing.Size(1364, 391)
        Me.C1DockingTab2.TabIndex = 10
        Me.C1DockingTab2.TabsSpacing = 5
        Me.C1DockingTab2.TabStyle = C1.Win.C1Command.TabStyleEnum.NonTransparent
        Me.C1DockingTab2.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2016Colorful
        '
        'tab_plantilladelmensaje
        '
        Me.tab_plantilladelmensaje.Controls.Add(Me.pnl_notificError)
        Me.tab_plantilladelmensaje.Controls.Add(Me.FlowLayoutPanel1)
        Me.tab_plantilladelmensaje.Controls.Add(Me.grpTextoMensaje)
        Me.tab_plantilladelmensaje.Controls.Add(Me.LinkLabel3)
        Me.tab_plantilladelmensaje.Controls.Add(Me.grp_plantilla)
        Me.tab_plantilladelmensaje.Controls.Add(Me.GroupBox2)
        Me.tab_plantilladelmensaje.Controls.Add(Me.grid_previewMensajes)
        Me.tab_plantilladelmensaje.Controls.Add(Me.Label5)
        Me.tab_plantilladelmensaje.Controls.Add(Me.grid_previewExcel)
        Me.tab_plantilladelmensaje.Controls.Add(Me.Label3)
        Me.tab_plantilladelmensaje.Location = New System.Drawing.Point(1, 24)
        Me.tab_plantilladelmensaje.Name = "tab_plantilladelmensaje"
        Me.tab_plantilladelmensaje.Size = New System.Drawing.Size(1362, 366)
        Me.tab_plantilladelmensaje.TabIndex = 0
        Me.tab_plantilladelmensaje.Text = "Plantilla del mensaje"
        '
        'pnl_notificError
        '
        Me.pnl_notificError.BackColor = System.Drawing.Color.Transparent
        Me.pnl_notificError.Controls.Add(Me.lblErrores)
        Me.pnl_notificError.Controls.Add(Me.lblIgnorados)
        Me.pnl_notificError.Location = New System.Drawing.Point(731, 362)
        Me.pnl_notificError.Name = "pnl_notificError"
        Me.pnl_notificError.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.pnl_notificError.Size = New System.Drawing.Size(583, 18)
        Me.pnl_notificError.TabIndex = 35
        Me.pnl_notificError.Visible = false
        '
        'lblErrores
        '
        Me.lblErrores.AutoSize = true
        Me.lblErrores.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.lblErrores.ForeColor = System.Drawing.Color.Red
        Me.lblErrores.Location = New System.Drawing.Point(409, 0)
        Me.lblErrores.Name = "lblErrores"
        Me.lblErrores.Size = New System.Drawing.Size(171, 13)
        Me.lblErrores.TabIndex = 22
        Me.lblErrores.Text = "Se encontraron errores en la carga"
        '
        'lblIgnorados
        '
        Me.lblIgnorados.AutoSize = true
        Me.lblIgnorados.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.lblIgnorados.ForeColor = System.Drawing.Color.Red
        Me.lblIgnorados.Location = New System.Drawing.Point(249, 0)
        Me.lblIgnorados.Name = "lblIgnorados"
        Me.lblIgnorados.Size = New System.Drawing.Size(154, 13)
        Me.lblIgnorados.TabIndex = 24
        Me.lblIgnorados.Text = "Se ignoraron X filas con errores"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Controls.Add(Me.lblCargados)
        Me.FlowLayoutPanel1.Controls.Add(Me.lbl)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(278, 362)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(447, 18)
        Me.FlowLayoutPanel1.TabIndex = 34
        '
        'lblCargados
        '
        Me.lblCargados.AutoSize = true
        Me.lblCargados.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.lblCargados.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCargados.Location = New System.Drawing.Point(3, 0)
        Me.lblCargados.Name = "lblCargados"
        Me.lblCargados.Size = New System.Drawing.Size(144, 13)
        Me.lblCargados.TabIndex = 32
        Me.lblCargados.TabStop = true
        Me.lblCargados.Text = "Se cargaron X mensajes"
        '
        'lbl
        '
        Me.lbl.AutoSize = true
        Me.lbl.BackColor = System.Drawing.Color.Transparent
        Me.lbl.Location = New System.Drawing.Point(153, 0)
        Me.lbl.Name = "lbl"
        Me.lbl.Size = New System.Drawing.Size(115, 13)
        Me.lbl.TabIndex = 19
        Me.lbl.TabStop = true
        Me.lbl.Text = "Ver todos los mensajes"
        Me.lbl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpTextoMensaje
        '
        Me.grpTextoMensaje.BackColor = System.Drawing.Color.Transparent
        Me.grpTextoMensaje.Controls.Add(Me.txtTextoMensaje)
        Me.grpTextoMensaje.Controls.Add(Me.lbl_caracteresRestantes)
        Me.grpTextoMensaje.Controls.Add(Me.guardarPlantilla)
        Me.grpTextoMensaje.Controls.Add(Me.chkUsarPlantilla)
        Me.grpTextoMensaje.Controls.Add(Me.Label10)
        Me.grpTextoMensaje.Location = New System.Drawing.Point(469, 3)
        Me.grpTextoMensaje.Name = "grpTextoMensaje"
        Me.grpTextoMensaje.Size = New System.Drawing.Size(867, 82)
        Me.grpTextoMensaje.TabIndex = 33
        Me.grpTextoMensaje.TabStop = false
        Me.grpTextoMensaje.Text = "Texto del mensaje"
        '
        'txtTextoMensaje
        '
        Me.txtTextoMensaje.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTextoMensaje.Location = New System.Drawing.Point(9, 19)
        Me.txtTextoMensaje.MaxLength = 200
        Me.txtTextoMensaje.Multiline = true
        Me.txtTextoMensaje.Name = "txtTextoMensaje"
        Me.txtTextoMensaje.Size = New System.Drawing.Size(849, 35)
        Me.txtTextoMensaje.TabIndex = 3
        Me.txtTextoMensaje.Tag = Nothing
        Me.C1SuperTooltip1.SetToolTip(Me.txtTextoMensaje, "Escriba la plantilla para la construcción de la lista de mensajes")
        Me.txtTextoMensaje.Value = My.MySettings.Default.ultimoMensaje
        Me.txtTextoMensaje.VisualStyle = C1.Win.C1Input.VisualStyle.Professional
        Me.txtTextoMensaje.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Professional
        '
        'lbl_caracteresRestantes
        '
        Me.lbl_caracteresRestantes.AutoSize = true
        Me.lbl_caracteresRestantes.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.lbl_caracteresRestantes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.lbl_caracteresRestantes.Location = New System.Drawing.Point(13, 59)
        Me.lbl_caracteresRestantes.Name = "lbl_caracteresRestantes"
        Me.lbl_caracteresRestantes.Size = New System.Drawing.Size(25, 13)
        Me.lbl_caracteresRestantes.TabIndex = 24
        Me.lbl_caracteresRestantes.Text = "160"
        '
        'guardarPlantilla
        '
        Me.guardarPlantilla.AutoSize = true
        Me.guardarPlantilla.BackColor = System.Drawing.Color.Transparent
        Me.guardarPlantilla.Location = New System.Drawing.Point(606, 61)
        Me.guardarPlantilla.Name = "guardarPlantilla"
        Me.guardarPlantilla.Size = New System.Drawing.Size(112, 13)
        Me.guardarPlantilla.TabIndex = 27
        Me.guardarPlantilla.TabStop = true
        Me.guardarPlantilla.Text = "Guardar como plantilla"
        '
        'chkUsarPlantilla
        '
        Me.chkUsarPlantilla.AutoSize = true
        Me.chkUsarPlantilla.BackColor = System.Drawing.Color.Transparent
        Me.chkUsarPlantilla.Location = New System.Drawing.Point(314, 60)
        Me.chkUsarPlantilla.Name = "chkUsarPlantilla"
        Me.chkUsarPlantilla.Size = New System.Drawing.Size(221, 17)
        Me.chkUsarPlantilla.TabIndex = 30
        Me.chkUsarPlantilla.Text = "Usar una plantilla para crear los mensajes"
        Me.C1SuperTooltip1.SetToolTip(Me.chkUsarPlantilla, "Los mensajes ya están en una columna")
        Me.chkUsarPlantilla.UseVisualStyleBackColor = false
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(44, 59)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(103, 13)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "caracteres restantes"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = true
        Me.LinkLabel3.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel3.Location = New System.Drawing.Point(257, 199)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(97, 13)
        Me.LinkLabel3.TabIndex = 26
        Me.LinkLabel3.TabStop = true
        Me.LinkLabel3.Text = "Ver todos los datos"
        Me.LinkLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grp_plantilla
        '
        Me.grp_plantilla.BackColor = System.Drawing.Color.Transparent
        Me.grp_plantilla.Controls.Add(Me.Label13)
        Me.grp_plantilla.Controls.Add(Me.listPlantillas)
        Me.grp_plantilla.Controls.Add(Me.txtTextoEjemplo)
        Me.grp_plantilla.Controls.Add(Me.Label1)
        Me.grp_plantilla.Controls.Add(Me.link_copiarejemplo)
        Me.grp_plantilla.Location = New System.Drawing.Point(469, 90)
        Me.grp_plantilla.Name = "grp_plantilla"
        Me.grp_plantilla.Size = New System.Drawing.Size(867, 110)
        Me.grp_plantilla.TabIndex = 31
        Me.grp_plantilla.TabStop = false
        Me.grp_plantilla.Text = "Seleccione una plantilla"
        Me.grp_plantilla.Visible = false
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(6, 23)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 29
        Me.Label13.Text = "Plantillas"
        '
        'listPlantillas
        '
        Me.listPlantillas.AllowFiltering = false
        Me.listPlantillas.AllowNewText = false
        Me.listPlantillas.AlphaBlendSelectionColor = System.Drawing.Color.FromArgb(CType(CType(130,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer), CType(CType(240,Byte),Integer))
        Me.listPlantillas.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.listPlantillas.BeforeTouchSize = New System.Drawing.Size(788, 21)
        Me.listPlantillas.Border3DStyle = System.Windows.Forms.Border3DStyle.RaisedInner
        Me.listPlantillas.DataSource = Me.misPlantillasBindingSource
        Me.listPlantillas.DisplayMember = "texto"
        Me.listPlantillas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.listPlantillas.Filter = Nothing
        Me.listPlantillas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(68,Byte),Integer), CType(CType(68,Byte),Integer), CType(CType(68,Byte),Integer))
        Me.listPlantillas.Location = New System.Drawing.Point(70, 20)
        Me.listPlantillas.MaxDropDownItems = 19
        Me.listPlantillas.MetroColor = System.Drawing.Color.FromArgb(CType(CType(22,Byte),Integer), CType(CType(165,Byte),Integer), CType(CType(220,Byte),Integer))
        Me.listPlantillas.Name = "listPlantillas"
        Me.listPlantillas.ScrollMetroColorTable = metroColorStyleClass1
        Me.listPlantillas.Size = New System.Drawing.Size(788, 21)
        Me.listPlantillas.Style = Syncfusion.Windows.Forms.VisualStyle.Metro
        Me.listPlantillas.TabIndex = 28
        Me.listPlantillas.ThemeName = "Office2016White"
        Me.C1SuperTooltip1.SetToolTip(Me.listPlantillas, "Elija una plantilla de la lista")
        Me.listPlantillas.ValueMember = "texto"
        '
        'misPlantillasBindingSource
        '
        Me.misPlantillasBindingSource.AllowNew = false
        Me.misPlantillasBindingSource.DataMember = "misPlantillas"
        Me.misPlantillasBindingSource.DataSource = Me.ds_plantillas
        '
        'txtTextoEjemplo
        '
        Me.txtTextoEjemplo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.txtTextoEjemplo.Location = New System.Drawing.Point(8, 62)
        Me.txtTextoEjemplo.Multiline = true
        Me.txtTextoEjemplo.Name = "txtTextoEjemplo"
        Me.txtTextoEjemplo.ReadOnly = true
        Me.txtTextoEjemplo.Size = New System.Drawing.Size(757, 41)
        Me.txtTextoEjemplo.TabIndex = 2
        Me.txtTextoEjemplo.Text = "Estimado <columna3>, Cooperativa le recuerda que su cuota #<columna4> por <columna"& _ 
    "6> <columna7> vence en fecha <columna5>. Contactenos al 355-5555" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(6, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Ejemplo"
        '
        'link_copiarejemplo
        '
        Me.link_copiarejemplo.AutoSize = true
        Me.link_copiarejemplo.BackColor = System.Drawing.Color.Transparent
        Me.link_copiarejemplo.Location = New System.Drawing.Point(67, 43)
        Me.link_copiarejemplo.Name = "link_copiarejemplo"
        Me.link_copiarejemplo.Size = New System.Drawing.Size(78, 13)
        Me.link_copiarejemplo.TabIndex = 6
        Me.link_copiarejemplo.TabStop = true
        Me.link_copiarejemplo.Text = "Usar este texto"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.num_columnamensajes)
        Me.GroupBox2.Controls.Add(Me.chkUsarColumna)
        Me.GroupBox2.Controls.Add(Me.chkVerificarDatos)
        Me.GroupBox2.Controls.Add(Me.chk_enviarahora)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.num_columnaFechas)
        Me.GroupBox2.Controls.Add(Me.num_columnaTelefonos)
        Me.GroupBox2.Controls.Add(Me.lblColumnaFechas)
        Me.GroupBox2.Location = New System.Drawing.Point(13, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(450, 122)
        Me.GroupBox2.TabIndex = 27
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "Paso 2: Configurar columnas/plantillas de mensajes"
        '
        'num_columnamensajes
        '
        Me.num_columnamensajes.Enabled = false
        Me.num_columnamensajes.Location = New System.Drawing.Point(382, 53)
        Me.num_columnamensajes.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.num_columnamensajes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_columnamensajes.Name = "num_columnamensajes"
        Me.num_columnamensajes.Size = New System.Drawing.Size(50, 20)
        Me.num_columnamensajes.TabIndex = 23
        Me.num_columnamensajes.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'chkUsarColumna
        '
        Me.chkUsarColumna.AutoSize = true
        Me.chkUsarColumna.BackColor = System.Drawing.Color.Transparent
        Me.chkUsarColumna.Location = New System.Drawing.Point(11, 54)
        Me.chkUsarColumna.Name = "chkUsarColumna"
        Me.chkUsarColumna.Size = New System.Drawing.Size(256, 17)
        Me.chkUsarColumna.TabIndex = 33
        Me.chkUsarColumna.Text = "Usar texto del mensaje sin plantilla en la columna"
        Me.C1SuperTooltip1.SetToolTip(Me.chkUsarColumna, "Usar el texto sin plantilla  según una columna del archivo excel<br>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chkUsarColumna.UseVisualStyleBackColor = false
        '
        'chkVerificarDatos
        '
        Me.chkVerificarDatos.AutoSize = true
        Me.chkVerificarDatos.BackColor = System.Drawing.Color.Transparent
        Me.chkVerificarDatos.Checked = true
        Me.chkVerificarDatos.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVerificarDatos.Location = New System.Drawing.Point(11, 23)
        Me.chkVerificarDatos.Name = "chkVerificarDatos"
        Me.chkVerificarDatos.Size = New System.Drawing.Size(104, 17)
        Me.chkVerificarDatos.TabIndex = 31
        Me.chkVerificarDatos.Text = "Verificar y limpiar"
        Me.C1SuperTooltip1.SetToolTip(Me.chkVerificarDatos, "detectar y limpiar numeros incorrectos, fechas invalidas y mensajes demasiado larg"& _ 
    "os<br>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.chkVerificarDatos.UseVisualStyleBackColor = false
        '
        'chk_enviarahora
        '
        Me.chk_enviarahora.AutoSize = true
        Me.chk_enviarahora.BackColor = System.Drawing.Color.Transparent
        Me.chk_enviarahora.Checked = true
        Me.chk_enviarahora.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk_enviarahora.Location = New System.Drawing.Point(11, 86)
        Me.chk_enviarahora.Name = "chk_enviarahora"
        Me.chk_enviarahora.Size = New System.Drawing.Size(86, 17)
        Me.chk_enviarahora.TabIndex = 29
        Me.chk_enviarahora.Text = "Enviar ahora"
        Me.C1SuperTooltip1.SetToolTip(Me.chk_enviarahora, "Enviar todos los mensajes en fecha seleccionada")
        Me.chk_enviarahora.UseVisualStyleBackColor = false
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(240, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Columna de telefonos"
        '
        'num_columnaFechas
        '
        Me.num_columnaFechas.Enabled = false
        Me.num_columnaFechas.Location = New System.Drawing.Point(382, 84)
        Me.num_columnaFechas.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.num_columnaFechas.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_columnaFechas.Name = "num_columnaFechas"
        Me.num_columnaFechas.Size = New System.Drawing.Size(50, 20)
        Me.num_columnaFechas.TabIndex = 20
        Me.num_columnaFechas.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'num_columnaTelefonos
        '
        Me.num_columnaTelefonos.Location = New System.Drawing.Point(382, 22)
        Me.num_columnaTelefonos.Maximum = New Decimal(New Integer() {99999, 0, 0, 0})
        Me.num_columnaTelefonos.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_columnaTelefonos.Name = "num_columnaTelefonos"
        Me.num_columnaTelefonos.Size = New System.Drawing.Size(50, 20)
        Me.num_columnaTelefonos.TabIndex = 21
        Me.num_columnaTelefonos.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblColumnaFechas
        '
        Me.lblColumnaFechas.AutoSize = true
        Me.lblColumnaFechas.BackColor = System.Drawing.Color.Transparent
        Me.lblColumnaFechas.Location = New System.Drawing.Point(188, 87)
        Me.lblColumnaFechas.Name = "lblColumnaFechas"
        Me.lblColumnaFechas.Size = New System.Drawing.Size(149, 13)
        Me.lblColumnaFechas.TabIndex = 17
        Me.lblColumnaFechas.Text = "Usar las fechas de la columna"
        '
        'grid_previewMensajes
        '
        Me.grid_previewMensajes.AllowEditing = false
        Me.grid_previewMensajes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grid_previewMensajes.AutoResize = true
        Me.grid_previewMensajes.ColumnInfo = "10,1,0,0,0,95,Columns:1{Width:79;Caption:""Fecha"";Style:""Format:""""d"""";"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Width:84;Caption:""Nro telefono"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "3{Width:910;Caption:""Mensaje"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.grid_previewMensajes.Location = New System.Drawing.Point(13, 383)
        Me.grid_previewMensajes.Name = "grid_previewMensajes"
        Me.grid_previewMensajes.Rows.Count = 12
        Me.grid_previewMensajes.Rows.DefaultSize = 19
        Me.grid_previewMensajes.Size = New System.Drawing.Size(1330, 0)
        Me.grid_previewMensajes.TabIndex = 13
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(12, 199)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(178, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Vista previa del Excel (solo 100 filas)"
        '
        'grid_previewExcel
        '
        Me.grid_previewExcel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grid_previewExcel.AutoResize = true
        Me.grid_previewExcel.ColumnInfo = "10,1,0,0,0,95,Columns:"
        Me.grid_previewExcel.Location = New System.Drawing.Point(13, 219)
        Me.grid_previewExcel.Name = "grid_previewExcel"
        Me.grid_previewExcel.Rows.Count = 12
        Me.grid_previewExcel.Rows.DefaultSize = 19
        Me.grid_previewExcel.Size = New System.Drawing.Size(1332, 137)
        Me.grid_previewExcel.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(12, 364)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(194, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Vista previa de mensajes (solo 100 filas)"
        '
        'tab_datosdelarchivo
        '
        Me.tab_datosdelarchivo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tab_datosdelarchivo.Controls.Add(Me._tab)
        Me.tab_datosdelarchivo.Location = New System.Drawing.Point(1, 24)
        Me.tab_datosdelarchivo.Name = "tab_datosdelarchivo"
        Me.tab_datosdelarchivo.Size = New System.Drawing.Size(1362, 366)
        Me.tab_datosdelarchivo.TabIndex = 1
        Me.tab_datosdelarchivo.Text = "Datos del archivo"
        '
        '_tab
        '
        Me._tab.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me._tab.Controls.Add(Me.tabPage1)
        Me._tab.Dock = System.Windows.Forms.DockStyle.Fill
        Me._tab.Location = New System.Drawing.Point(0, 0)
        Me._tab.Multiline = true
        Me._tab.Name = "_tab"
        Me._tab.Padding = New System.Drawing.Point(0, 0)
        Me._tab.SelectedIndex = 0
        Me._tab.Size = New System.Drawing.Size(1362, 366)
        Me._tab.TabIndex = 9
        '
        'tabPage1
        '
        Me.tabPage1.Controls.Add(Me._flex_excel)
        Me.tabPage1.Location = New System.Drawing.Point(4, 4)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Size = New System.Drawing.Size(1354, 340)
        Me.tabPage1.TabIndex = 0
        Me.tabPage1.Text = "Sheet 1"
        '
        '_flex_excel
        '
        Me._flex_excel.AllowMerging = C1.Win.C1FlexGrid.AllowMergingEnum.Spill
        Me._flex_excel.AutoResize = true
        Me._flex_excel.BorderStyle = C1.Win.C1FlexGrid.Util.BaseControls.BorderStyleEnum.None
        Me._flex_excel.ColumnInfo = "10,1,0,0,0,85,Columns:0{AllowResizing:False;}" & Global.Microsoft.VisualBasic.ChrW(9) & "4{AllowResizing:False;}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me._flex_excel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._flex_excel.ExtendLastCol = true
        Me._flex_excel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me._flex_excel.Location = New System.Drawing.Point(0, 0)
        Me._flex_excel.Name = "_flex_excel"
        Me._flex_excel.Rows.DefaultSize = 19
        Me._flex_excel.Size = New System.Drawing.Size(1354, 340)
        Me._flex_excel.StyleInfo = resources.GetString("_flex_excel.StyleInfo")
        Me._flex_excel.TabIndex = 0
        Me._flex_excel.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2016Colorful
        '
        'tab_mensajesparaenviar
        '
        Me.tab_mensajesparaenviar.Controls.Add(Me.SplitContainer1)
        Me.tab_mensajesparaenviar.Controls.Add(Me.lblCargados2)
        Me.tab_mensajesparaenviar.Controls.Add(Me.lblIgnorados2)
        Me.tab_mensajesparaenviar.Controls.Add(Me.lblErrores2)
        Me.tab_mensajesparaenviar.Location = New System.Drawing.Point(1, 24)
        Me.tab_mensajesparaenviar.Name = "tab_mensajesparaenviar"
        Me.tab_mensajesparaenviar.Size = New System.Drawing.Size(1362, 366)
        Me.tab_mensajesparaenviar.TabIndex = 2
        Me.tab_mensajesparaenviar.Text = "Vista previa de envío"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label7)
        Me.SplitContainer1.Panel1.Controls.Add(Me.grid_errores)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Label8)
        Me.SplitContainer1.Panel2.Controls.Add(Me.grid_mensajesparaenviar)
        Me.SplitContainer1.Size = New System.Drawing.Size(1362, 366)
        Me.SplitContainer1.SplitterDistance = 106
        Me.SplitContainer1.TabIndex = 34
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(3, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Errores:"
        '
        'grid_errores
        '
        Me.grid_errores.ColumnInfo = "10,1,0,0,0,95,Columns:1{Width:817;Caption:""Errores"";Style:""Font:Microsoft Sans S"& _ 
    "erif, 8.25pt;Margins:1, 0, 0, 0;TextEffect:Flat;TextDirection:Normal;Trimming:N"& _ 
    "one;WordWrap:True;"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.grid_errores.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid_errores.ExtendLastCol = true
        Me.grid_errores.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.grid_errores.ForeColor = System.Drawing.Color.Red
        Me.grid_errores.Location = New System.Drawing.Point(0, 0)
        Me.grid_errores.Name = "grid_errores"
        Me.grid_errores.Rows.Count = 100
        Me.grid_errores.Rows.DefaultSize = 19
        Me.grid_errores.Size = New System.Drawing.Size(1362, 106)
        Me.grid_errores.StyleInfo = resources.GetString("grid_errores.StyleInfo")
        Me.grid_errores.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(3, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Mensajes:"
        '
        'grid_mensajesparaenviar
        '
        Me.grid_mensajesparaenviar.ColumnInfo = "10,1,0,0,0,95,Columns:1{Width:116;Caption:""Fecha"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "2{Width:123;Caption:""Telefono"";}" & Global.Microsoft.VisualBasic.ChrW(9) & "3{Width:1034;Capt"& _ 
    "ion:""Mensaje"";}" & Global.Microsoft.VisualBasic.ChrW(9)
        Me.grid_mensajesparaenviar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid_mensajesparaenviar.ExtendLastCol = true
        Me.grid_mensajesparaenviar.Location = New System.Drawing.Point(0, 0)
        Me.grid_mensajesparaenviar.Name = "grid_mensajesparaenviar"
        Me.grid_mensajesparaenviar.Rows.DefaultSize = 19
        Me.grid_mensajesparaenviar.Size = New System.Drawing.Size(1362, 256)
        Me.grid_mensajesparaenviar.TabIndex = 0
        '
        'lblCargados2
        '
        Me.lblCargados2.AutoSize = true
        Me.lblCargados2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.lblCargados2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCargados2.Location = New System.Drawing.Point(64, 144)
        Me.lblCargados2.Name = "lblCargados2"
        Me.lblCargados2.Size = New System.Drawing.Size(0, 13)
        Me.lblCargados2.TabIndex = 33
        '
        'lblIgnorados2
        '
        Me.lblIgnorados2.AutoSize = true
        Me.lblIgnorados2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.lblIgnorados2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIgnorados2.ForeColor = System.Drawing.Color.Red
        Me.lblIgnorados2.Location = New System.Drawing.Point(295, 4)
        Me.lblIgnorados2.Name = "lblIgnorados2"
        Me.lblIgnorados2.Size = New System.Drawing.Size(0, 13)
        Me.lblIgnorados2.TabIndex = 25
        '
        'lblErrores2
        '
        Me.lblErrores2.AutoSize = true
        Me.lblErrores2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.lblErrores2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErrores2.ForeColor = System.Drawing.Color.Red
        Me.lblErrores2.Location = New System.Drawing.Point(54, 4)
        Me.lblErrores2.Name = "lblErrores2"
        Me.lblErrores2.Size = New System.Drawing.Size(0, 13)
        Me.lblErrores2.TabIndex = 4
        '
        'tabImpServidor
        '
        Me.tabImpServidor.Controls.Add(Me.C1DockingTab3)
        Me.tabImpServidor.Image = My.Resources.Resources.page_package
        Me.tabImpServidor.Location = New System.Drawing.Point(1, 25)
        Me.tabImpServidor.Name = "tabImpServidor"
        Me.tabImpServidor.Size = New System.Drawing.Size(1364, 391)
        Me.tabImpServidor.TabIndex = 0
        Me.tabImpServidor.TabVisible = false
        Me.tabImpServidor.Text = "Crear sms desde listas"
        '
        'C1DockingTab3
        '
        Me.C1DockingTab3.Controls.Add(Me.conftexto)
        Me.C1DockingTab3.Controls.Add(Me.datoslista)
        Me.C1DockingTab3.Controls.Add(Me.mensajesenviar)
        Me.C1DockingTab3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1DockingTab3.Location = New System.Drawing.Point(0, 0)
        Me.C1DockingTab3.Name = "C1DockingTab3"
        Me.C1DockingTab3.SelectedTabBold = True
        Me.C1DockingTab3.Size = New System.Drawing.Size(1364, 391)
        Me.C1DockingTab3.TabIndex = 0
        Me.C1DockingTab3.TabsSpacing = 5
        Me.C1DockingTab3.TabStyle = C1.Win.C1Command.TabStyleEnum.NonTransparent
        Me.C1DockingTab3.VisualStyle = C1.Win.C1Command.VisualStyle.Office2016Colorful
        Me.C1DockingTab3.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2016Colorful
        '
        'conftexto
        '
        Me.conftexto.Location = New System.Drawing.Point(1, 24)
        Me.conftexto.Name = "conftexto"
        Me.conftexto.Size = New System.Drawing.Size(1362, 366)
        Me.conftexto.TabIndex = 0
        Me.conftexto.Text = "Configurar Texto del mensaje"
        '
        'datoslista
        '
        Me.datoslista.Location = New System.Drawing.Point(1, 24)
        Me.datoslista.Name = "datoslista"
        Me.datoslista.Size = New System.Drawing.Size(1362, 366)
        Me.datoslista.TabIndex = 1
        Me.datoslista.Text = "Datos de la lista"
        '
        'mensajesenviar
        '
        Me.mensajesenviar.Location = New System.Drawing.Point(1, 24)
        Me.mensajesenviar.Name = "mensajesenviar"
        Me.mensajesenviar.Size = New System.Drawing.Size(1362, 366)
        Me.mensajesenviar.TabIndex = 2
        Me.mensajesenviar.Text = "Mensajes para enviar"
        '
        'tabPlantillas
        '
        Me.tabPlantillas.Controls.Add(Me.PlantillasDataGridView)
        Me.tabPlantillas.Controls.Add(IdLabel)
        Me.tabPlantillas.Controls.Add(Me.IdTextBox)
        Me.tabPlantillas.Controls.Add(TextoLabel)
        Me.tabPlantillas.Controls.Add(Me.TextoTextBox)
        Me.tabPlantillas.Controls.Add(FechaLabel)
        Me.tabPlantillas.Controls.Add(Me.FechaDateTimePicker)
        Me.tabPlantillas.Controls.Add(TipoLabel)
        Me.tabPlantillas.Controls.Add(Me.TipoTextBox)
        Me.tabPlantillas.Controls.Add(IdusuarioLabel)
        Me.tabPlantillas.Controls.Add(Me.IdusuarioTextBox)
        Me.tabPlantillas.Controls.Add(Me.PlantillasBindingNavigatorConfig)
        Me.tabPlantillas.Controls.Add(Me.Label11)
        Me.tabPlantillas.Controls.Add(Me.lblcaracteresGestPlantillas)
        Me.tabPlantillas.Image = My.Resources.Resources.application_form_edit
        Me.tabPlantillas.Location = New System.Drawing.Point(1, 25)
        Me.tabPlantillas.Name = "tabPlantillas"
        Me.tabPlantillas.Size = New System.Drawing.Size(1364, 391)
        Me.tabPlantillas.TabIndex = 0
        Me.tabPlantillas.Text = "Editar plantillas"
        '
        'PlantillasDataGridView
        '
        Me.PlantillasDataGridView.AllowUserToAddRows = false
        Me.PlantillasDataGridView.AllowUserToDeleteRows = false
        Me.PlantillasDataGridView.AllowUserToOrderColumns = true
        Me.PlantillasDataGridView.AllowUserToResizeRows = false
        Me.PlantillasDataGridView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.PlantillasDataGridView.AutoGenerateColumns = false
        Me.PlantillasDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PlantillasDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn2})
        Me.PlantillasDataGridView.DataSource = Me.PlantillasBindingSourceConfig
        Me.PlantillasDataGridView.Location = New System.Drawing.Point(3, 127)
        Me.PlantillasDataGridView.Name = "PlantillasDataGridView"
        Me.PlantillasDataGridView.ReadOnly = true
        Me.PlantillasDataGridView.RowHeadersVisible = false
        Me.PlantillasDataGridView.RowHeadersWidth = 51
        Me.PlantillasDataGridView.Size = New System.Drawing.Size(1314, 248)
        Me.PlantillasDataGridView.TabIndex = 58
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "id"
        Me.DataGridViewTextBoxColumn1.HeaderText = "id"
        Me.DataGridViewTextBoxColumn1.MinimumWidth = 8
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = true
        Me.DataGridViewTextBoxColumn1.Width = 40
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "fecha"
        Me.DataGridViewTextBoxColumn3.HeaderText = "fecha"
        Me.DataGridViewTextBoxColumn3.MinimumWidth = 15
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = true
        Me.DataGridViewTextBoxColumn3.Width = 59
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "texto"
        Me.DataGridViewTextBoxColumn2.HeaderText = "texto"
        Me.DataGridViewTextBoxColumn2.MinimumWidth = 50
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = true
        '
        'PlantillasBindingSourceConfig
        '
        Me.PlantillasBindingSourceConfig.DataMember = "plantillas"
        Me.PlantillasBindingSourceConfig.DataSource = Me.Ds_configuracion
        '
        'Ds_configuracion
        '
        Me.Ds_configuracion.DataSetName = "ds_configuracion"
        Me.Ds_configuracion.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'IdTextBox
        '
        Me.IdTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PlantillasBindingSourceConfig, "id", true))
        Me.IdTextBox.Enabled = false
        Me.IdTextBox.Location = New System.Drawing.Point(709, 28)
        Me.IdTextBox.Name = "IdTextBox"
        Me.IdTextBox.Size = New System.Drawing.Size(54, 20)
        Me.IdTextBox.TabIndex = 50
        '
        'TextoTextBox
        '
        Me.TextoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PlantillasBindingSourceConfig, "texto", true))
        Me.TextoTextBox.Location = New System.Drawing.Point(25, 59)
        Me.TextoTextBox.Multiline = true
        Me.TextoTextBox.Name = "TextoTextBox"
        Me.TextoTextBox.Size = New System.Drawing.Size(737, 46)
        Me.TextoTextBox.TabIndex = 52
        '
        'FechaDateTimePicker
        '
        Me.FechaDateTimePicker.DataBindings.Add(New System.Windows.Forms.Binding("Value", Me.PlantillasBindingSourceConfig, "fecha", true))
        Me.FechaDateTimePicker.Location = New System.Drawing.Point(846, 33)
        Me.FechaDateTimePicker.Name = "FechaDateTimePicker"
        Me.FechaDateTimePicker.Size = New System.Drawing.Size(200, 20)
        Me.FechaDateTimePicker.TabIndex = 54
        Me.FechaDateTimePicker.Visible = false
        '
        'TipoTextBox
        '
        Me.TipoTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PlantillasBindingSourceConfig, "tipo", true))
        Me.TipoTextBox.Location = New System.Drawing.Point(846, 59)
        Me.TipoTextBox.Name = "TipoTextBox"
        Me.TipoTextBox.Size = New System.Drawing.Size(200, 20)
        Me.TipoTextBox.TabIndex = 56
        Me.TipoTextBox.Text = "Excel"
        Me.TipoTextBox.Visible = false
        '
        'IdusuarioTextBox
        '
        Me.IdusuarioTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.PlantillasBindingSourceConfig, "idusuario", true))
        Me.IdusuarioTextBox.Location = New System.Drawing.Point(846, 85)
        Me.IdusuarioTextBox.Name = "IdusuarioTextBox"
        Me.IdusuarioTextBox.Size = New System.Drawing.Size(200, 20)
        Me.IdusuarioTextBox.TabIndex = 58
        Me.IdusuarioTextBox.Visible = false
        '
        'PlantillasBindingNavigatorConfig
        '
        Me.PlantillasBindingNavigatorConfig.AddNewItem = Me.BindingNavigatorAddNewItem
        Me.PlantillasBindingNavigatorConfig.BindingSource = Me.PlantillasBindingSourceConfig
        Me.PlantillasBindingNavigatorConfig.CountItem = Me.BindingNavigatorCountItem
        Me.PlantillasBindingNavigatorConfig.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.PlantillasBindingNavigatorConfig.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.PlantillasBindingNavigatorConfig.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.btnGuardarPlantillas})
        Me.PlantillasBindingNavigatorConfig.Location = New System.Drawing.Point(0, 0)
        Me.PlantillasBindingNavigatorConfig.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.PlantillasBindingNavigatorConfig.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.PlantillasBindingNavigatorConfig.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.PlantillasBindingNavigatorConfig.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.PlantillasBindingNavigatorConfig.Name = "PlantillasBindingNavigatorConfig"
        Me.PlantillasBindingNavigatorConfig.PositionItem = Me.BindingNavigatorPositionItem
        Me.PlantillasBindingNavigatorConfig.Size = New System.Drawing.Size(1364, 27)
        Me.PlantillasBindingNavigatorConfig.TabIndex = 49
        Me.PlantillasBindingNavigatorConfig.Text = "BindingNavigator1"
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = true
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorAddNewItem.Text = "Agregar nuevo"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(37, 24)
        Me.BindingNavigatorCountItem.Text = "de {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Número total de elementos"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = true
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorDeleteItem.Text = "Eliminar"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = true
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveFirstItem.Text = "Mover primero"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = true
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMovePreviousItem.Text = "Mover anterior"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Posición"
        Me.BindingNavigatorPositionItem.AutoSize = false
        Me.BindingNavigatorPositionItem.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 23)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Posición actual"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = true
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveNextItem.Text = "Mover siguiente"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = true
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveLastItem.Text = "Mover último"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 27)
        '
        'btnGuardarPlantillas
        '
        Me.btnGuardarPlantillas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGuardarPlantillas.Image = My.Resources.Resources.disk
        Me.btnGuardarPlantillas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardarPlantillas.Name = "btnGuardarPlantillas"
        Me.btnGuardarPlantillas.Size = New System.Drawing.Size(24, 24)
        Me.btnGuardarPlantillas.Text = "ToolStripButton1"
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(386, 108)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(189, 13)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "caracteres restantes aproximadamente"
        '
        'lblcaracteresGestPlantillas
        '
        Me.lblcaracteresGestPlantillas.AutoSize = true
        Me.lblcaracteresGestPlantillas.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.lblcaracteresGestPlantillas.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.lblcaracteresGestPlantillas.Location = New System.Drawing.Point(353, 108)
        Me.lblcaracteresGestPlantillas.Name = "lblcaracteresGestPlantillas"
        Me.lblcaracteresGestPlantillas.Size = New System.Drawing.Size(25, 13)
        Me.lblcaracteresGestPlantillas.TabIndex = 36
        Me.lblcaracteresGestPlantillas.Text = "150"
        '
        'tabListas
        '
        Me.tabListas.Controls.Add(Me.C1SplitContainer1)
        Me.tabListas.Image = My.Resources.Resources.text_list_bullets
        Me.tabListas.Location = New System.Drawing.Point(1, 25)
        Me.tabListas.Name = "tabListas"
        Me.tabListas.Size = New System.Drawing.Size(1364, 391)
        Me.tabListas.TabIndex = 5
        Me.tabListas.TabVisible = false
        Me.tabListas.Text = "Listas"
        Me.tabListas.Visible = false
        '
        'C1SplitContainer1
        '
        Me.C1SplitContainer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(233,Byte),Integer), CType(CType(237,Byte),Integer), CType(CType(241,Byte),Integer))
        Me.C1SplitContainer1.CollapsingAreaColor = System.Drawing.Color.FromArgb(CType(CType(248,Byte),Integer), CType(CType(251,Byte),Integer), CType(CType(255,Byte),Integer))
        Me.C1SplitContainer1.CollapsingCueColor = System.Drawing.Color.FromArgb(CType(CType(160,Byte),Integer), CType(CType(164,Byte),Integer), CType(CType(168,Byte),Integer))
        Me.C1SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.C1SplitContainer1.FixedLineColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(195,Byte),Integer), CType(CType(199,Byte),Integer))
        Me.C1SplitContainer1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(59,Byte),Integer), CType(CType(59,Byte),Integer), CType(CType(59,Byte),Integer))
        Me.C1SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.C1SplitContainer1.Name = "C1SplitContainer1"
        Me.C1SplitContainer1.Panels.Add(Me.C1SplitterPanel1)
        Me.C1SplitContainer1.Panels.Add(Me.C1SplitterPanel2)
        Me.C1SplitContainer1.Size = New System.Drawing.Size(1364, 391)
        Me.C1SplitContainer1.SplitterColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(195,Byte),Integer), CType(CType(199,Byte),Integer))
        Me.C1SplitContainer1.TabIndex = 12
        Me.C1SplitContainer1.ToolTipGradient = C1.Win.C1SplitContainer.ToolTipGradient.Blue
        Me.C1SplitContainer1.UseParentVisualStyle = false
        '
        'C1SplitterPanel1
        '
        Me.C1SplitterPanel1.Controls.Add(Me.Label12)
        Me.C1SplitterPanel1.Controls.Add(Me.C1FlexGrid4)
        Me.C1SplitterPanel1.Controls.Add(Me.NavigatorListas)
        Me.C1SplitterPanel1.Controls.Add(Me.TipoTextBox1)
        Me.C1SplitterPanel1.Controls.Add(TipoLabel1)
        Me.C1SplitterPanel1.Controls.Add(IdLabel1)
        Me.C1SplitterPanel1.Controls.Add(Me.IdusuarioTextBox1)
        Me.C1SplitterPanel1.Controls.Add(Me.txtIdLista)
        Me.C1SplitterPanel1.Controls.Add(Me.NombreTextBox)
        Me.C1SplitterPanel1.Controls.Add(NombreLabel)
        Me.C1SplitterPanel1.Controls.Add(Me.GroupBox4)
        Me.C1SplitterPanel1.Dock = C1.Win.C1SplitContainer.PanelDockStyle.Top
        Me.C1SplitterPanel1.Height = 483
        Me.C1SplitterPanel1.Location = New System.Drawing.Point(0, 21)
        Me.C1SplitterPanel1.Name = "C1SplitterPanel1"
        Me.C1SplitterPanel1.Size = New System.Drawing.Size(567, 462)
        Me.C1SplitterPanel1.SizeRatio = 49.84R
        Me.C1SplitterPanel1.TabIndex = 0
        Me.C1SplitterPanel1.Text = "Listas"
        Me.C1SplitterPanel1.Width = 567
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.BackColor = System.Drawing.Color.LightGray
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(9, 126)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(221, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Haga clic sobre una lista para ver los números"
        '
        'C1FlexGrid4
        '
        Me.C1FlexGrid4.AllowEditing = false
        Me.C1FlexGrid4.AllowFiltering = true
        Me.C1FlexGrid4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.C1FlexGrid4.ColumnInfo = resources.GetString("C1FlexGrid4.ColumnInfo")
        Me.C1FlexGrid4.DataSource = Me.ListasBindingSource
        Me.C1FlexGrid4.Location = New System.Drawing.Point(10, 146)
        Me.C1FlexGrid4.Name = "C1FlexGrid4"
        Me.C1FlexGrid4.Rows.Count = 1
        Me.C1FlexGrid4.Rows.DefaultSize = 21
        Me.C1FlexGrid4.Size = New System.Drawing.Size(553, 472)
        Me.C1FlexGrid4.TabIndex = 11
        Me.C1SuperTooltip1.SetToolTip(Me.C1FlexGrid4, "Fecha de último cambio en la lista")
        '
        'ListasBindingSource
        '
        Me.ListasBindingSource.DataMember = "listas"
        Me.ListasBindingSource.DataSource = Me.ds_plantillas
        '
        'NavigatorListas
        '
        Me.NavigatorListas.AddNewItem = Me.btnNuevaLista
        Me.NavigatorListas.BindingSource = Me.ListasBindingSource
        Me.NavigatorListas.CountItem = Me.BindingNavigatorCountItem1
        Me.NavigatorListas.DeleteItem = Me.btnEliminarLista
        Me.NavigatorListas.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.NavigatorListas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem1, Me.BindingNavigatorMovePreviousItem1, Me.BindingNavigatorSeparator3, Me.BindingNavigatorPositionItem1, Me.BindingNavigatorCountItem1, Me.BindingNavigatorSeparator4, Me.BindingNavigatorMoveNextItem1, Me.BindingNavigatorMoveLastItem1, Me.BindingNavigatorSeparator5, Me.btnNuevaLista, Me.btnEliminarLista, Me.btnGuardarListas})
        Me.NavigatorListas.Location = New System.Drawing.Point(0, 0)
        Me.NavigatorListas.MoveFirstItem = Me.BindingNavigatorMoveFirstItem1
        Me.NavigatorListas.MoveLastItem = Me.BindingNavigatorMoveLastItem1
        Me.NavigatorListas.MoveNextItem = Me.BindingNavigatorMoveNextItem1
        Me.NavigatorListas.MovePreviousItem = Me.BindingNavigatorMovePreviousItem1
        Me.NavigatorListas.Name = "NavigatorListas"
        Me.NavigatorListas.PositionItem = Me.BindingNavigatorPositionItem1
        Me.NavigatorListas.Size = New System.Drawing.Size(567, 27)
        Me.NavigatorListas.TabIndex = 10
        Me.NavigatorListas.Text = "BindingNavigator2"
        '
        'btnNuevaLista
        '
        Me.btnNuevaLista.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNuevaLista.Image = CType(resources.GetObject("btnNuevaLista.Image"), System.Drawing.Image)
        Me.btnNuevaLista.Name = "btnNuevaLista"
        Me.btnNuevaLista.RightToLeftAutoMirrorImage = true
        Me.btnNuevaLista.Size = New System.Drawing.Size(24, 24)
        Me.btnNuevaLista.Text = "Agregar nuevo"
        '
        'BindingNavigatorCountItem1
        '
        Me.BindingNavigatorCountItem1.Name = "BindingNavigatorCountItem1"
        Me.BindingNavigatorCountItem1.Size = New System.Drawing.Size(37, 24)
        Me.BindingNavigatorCountItem1.Text = "de {0}"
        Me.BindingNavigatorCountItem1.ToolTipText = "Número total de elementos"
        '
        'btnEliminarLista
        '
        Me.btnEliminarLista.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminarLista.Image = CType(resources.GetObject("btnEliminarLista.Image"), System.Drawing.Image)
        Me.btnEliminarLista.Name = "btnEliminarLista"
        Me.btnEliminarLista.RightToLeftAutoMirrorImage = true
        Me.btnEliminarLista.Size = New System.Drawing.Size(24, 24)
        Me.btnEliminarLista.Text = "Eliminar"
        '
        'BindingNavigatorMoveFirstItem1
        '
        Me.BindingNavigatorMoveFirstItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem1.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem1.Name = "BindingNavigatorMoveFirstItem1"
        Me.BindingNavigatorMoveFirstItem1.RightToLeftAutoMirrorImage = true
        Me.BindingNavigatorMoveFirstItem1.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveFirstItem1.Text = "Mover primero"
        '
        'BindingNavigatorMovePreviousItem1
        '
        Me.BindingNavigatorMovePreviousItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem1.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem1.Name = "BindingNavigatorMovePreviousItem1"
        Me.BindingNavigatorMovePreviousItem1.RightToLeftAutoMirrorImage = true
        Me.BindingNavigatorMovePreviousItem1.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMovePreviousItem1.Text = "Mover anterior"
        '
        'BindingNavigatorSeparator3
        '
        Me.BindingNavigatorSeparator3.Name = "BindingNavigatorSeparator3"
        Me.BindingNavigatorSeparator3.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorPositionItem1
        '
        Me.BindingNavigatorPositionItem1.AccessibleName = "Posición"
        Me.BindingNavigatorPositionItem1.AutoSize = false
        Me.BindingNavigatorPositionItem1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.BindingNavigatorPositionItem1.Name = "BindingNavigatorPositionItem1"
        Me.BindingNavigatorPositionItem1.Size = New System.Drawing.Size(50, 27)
        Me.BindingNavigatorPositionItem1.Text = "0"
        Me.BindingNavigatorPositionItem1.ToolTipText = "Posición actual"
        '
        'BindingNavigatorSeparator4
        '
        Me.BindingNavigatorSeparator4.Name = "BindingNavigatorSeparator4"
        Me.BindingNavigatorSeparator4.Size = New System.Drawing.Size(6, 27)
        '
        'BindingNavigatorMoveNextItem1
        '
        Me.BindingNavigatorMoveNextItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem1.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem1.Name = "BindingNavigatorMoveNextItem1"
        Me.BindingNavigatorMoveNextItem1.RightToLeftAutoMirrorImage = true
        Me.BindingNavigatorMoveNextItem1.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveNextItem1.Text = "Mover siguiente"
        '
        'BindingNavigatorMoveLastItem1
        '
        Me.BindingNavigatorMoveLastItem1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem1.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem1.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem1.Name = "BindingNavigatorMoveLastItem1"
        Me.BindingNavigatorMoveLastItem1.RightToLeftAutoMirrorImage = true
        Me.BindingNavigatorMoveLastItem1.Size = New System.Drawing.Size(24, 24)
        Me.BindingNavigatorMoveLastItem1.Text = "Mover último"
        '
        'BindingNavigatorSeparator5
        '
        Me.BindingNavigatorSeparator5.Name = "BindingNavigatorSeparator5"
        Me.BindingNavigatorSeparator5.Size = New System.Drawing.Size(6, 27)
        '
        'btnGuardarListas
        '
        Me.btnGuardarListas.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGuardarListas.Image = My.Resources.Resources.disk
        Me.btnGuardarListas.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardarListas.Name = "btnGuardarListas"
        Me.btnGuardarListas.Size = New System.Drawing.Size(24, 24)
        Me.btnGuardarListas.Text = "ToolStripButton1"
        Me.btnGuardarListas.ToolTipText = "Guardar"
        '
        'TipoTextBox1
        '
        Me.TipoTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ListasBindingSource, "tipo", true))
        Me.TipoTextBox1.Location = New System.Drawing.Point(89, 94)
        Me.TipoTextBox1.Name = "TipoTextBox1"
        Me.TipoTextBox1.Size = New System.Drawing.Size(200, 20)
        Me.TipoTextBox1.TabIndex = 9
        '
        'IdusuarioTextBox1
        '
        Me.IdusuarioTextBox1.BackColor = System.Drawing.SystemColors.Menu
        Me.IdusuarioTextBox1.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ListasBindingSource, "idusuario", true))
        Me.IdusuarioTextBox1.Enabled = false
        Me.IdusuarioTextBox1.Location = New System.Drawing.Point(123, 35)
        Me.IdusuarioTextBox1.Name = "IdusuarioTextBox1"
        Me.IdusuarioTextBox1.Size = New System.Drawing.Size(37, 20)
        Me.IdusuarioTextBox1.TabIndex = 5
        '
        'txtIdLista
        '
        Me.txtIdLista.BackColor = System.Drawing.SystemColors.Menu
        Me.txtIdLista.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ListasBindingSource, "id", true))
        Me.txtIdLista.Enabled = false
        Me.txtIdLista.Location = New System.Drawing.Point(89, 35)
        Me.txtIdLista.Name = "txtIdLista"
        Me.txtIdLista.Size = New System.Drawing.Size(30, 20)
        Me.txtIdLista.TabIndex = 1
        '
        'NombreTextBox
        '
        Me.NombreTextBox.DataBindings.Add(New System.Windows.Forms.Binding("Text", Me.ListasBindingSource, "nombre", true))
        Me.NombreTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NombreTextBox.Location = New System.Drawing.Point(89, 63)
        Me.NombreTextBox.Name = "NombreTextBox"
        Me.NombreTextBox.Size = New System.Drawing.Size(200, 23)
        Me.NombreTextBox.TabIndex = 3
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255,Byte),Integer), CType(CType(255,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.GroupBox4.Controls.Add(Me.lblUltimaCarga)
        Me.GroupBox4.Controls.Add(Me.lblContNumeros)
        Me.GroupBox4.Location = New System.Drawing.Point(277, 35)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(270, 85)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = false
        Me.GroupBox4.Text = "Resumen de la lista"
        '
        'lblUltimaCarga
        '
        Me.lblUltimaCarga.AutoSize = true
        Me.lblUltimaCarga.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUltimaCarga.ForeColor = System.Drawing.Color.Blue
        Me.lblUltimaCarga.Location = New System.Drawing.Point(5, 38)
        Me.lblUltimaCarga.Name = "lblUltimaCarga"
        Me.lblUltimaCarga.Size = New System.Drawing.Size(70, 13)
        Me.lblUltimaCarga.TabIndex = 1
        Me.lblUltimaCarga.Text = "Ultima Carga:"
        '
        'lblContNumeros
        '
        Me.lblContNumeros.AutoSize = true
        Me.lblContNumeros.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContNumeros.ForeColor = System.Drawing.Color.Blue
        Me.lblContNumeros.Location = New System.Drawing.Point(4, 18)
        Me.lblContNumeros.Name = "lblContNumeros"
        Me.lblContNumeros.Size = New System.Drawing.Size(79, 13)
        Me.lblContNumeros.TabIndex = 0
        Me.lblContNumeros.Text = "Total Numeros:"
        '
        'C1SplitterPanel2
        '
        Me.C1SplitterPanel2.Controls.Add(Me.GroupBox3)
        Me.C1SplitterPanel2.Controls.Add(Me.NavigatorListasNumeros)
        Me.C1SplitterPanel2.Controls.Add(Me.C1FlexGrid5)
        Me.C1SplitterPanel2.Controls.Add(IdLabel2)
        Me.C1SplitterPanel2.Controls.Add(Me.IdTextBox2)
        Me.C1SplitterPanel2.Controls.Add(Me.IdlistaTextBox)
        Me.C1SplitterPanel2.Controls.Add(TelefonoLabel)
    End Sub

End Class
