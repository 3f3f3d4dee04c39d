<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.ribMenu = New C1.Win.C1Ribbon.C1Ribbon()
        Me.RibbonApplicationMenu1 = New C1.Win.C1Ribbon.RibbonApplicationMenu()
        Me.RibbonConfigToolBar1 = New C1.Win.C1Ribbon.RibbonConfigToolBar()
        Me.RibMensajes = New C1.Win.C1Ribbon.RibbonContextualTabGroup()
        Me.ribEnviados = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup2 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.desde1 = New C1.Win.C1Ribbon.RibbonDatePicker()
        Me.hasta1 = New C1.Win.C1Ribbon.RibbonDatePicker()
        Me.actualizar1 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup1 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.pdf1 = New C1.Win.C1Ribbon.RibbonButton()
        Me.xls1 = New C1.Win.C1Ribbon.RibbonButton()
        Me.ribRecibidos = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup21 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.desde2 = New C1.Win.C1Ribbon.RibbonDatePicker()
        Me.hasta2 = New C1.Win.C1Ribbon.RibbonDatePicker()
        Me.actualizar2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup11 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.pdf2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.xls2 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonContextualTabGroup2 = New C1.Win.C1Ribbon.RibbonContextualTabGroup()
        Me.ribCargas = New C1.Win.C1Ribbon.RibbonTab()
        Me.RibbonGroup211 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.desde3 = New C1.Win.C1Ribbon.RibbonDatePicker()
        Me.hasta3 = New C1.Win.C1Ribbon.RibbonDatePicker()
        Me.actualizar3 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonGroup111 = New C1.Win.C1Ribbon.RibbonGroup()
        Me.pdf3 = New C1.Win.C1Ribbon.RibbonButton()
        Me.xls3 = New C1.Win.C1Ribbon.RibbonButton()
        Me.RibbonQat1 = New C1.Win.C1Ribbon.RibbonQat()
        Me.tabGrids = New C1.Win.C1Command.C1DockingTab()
        Me.tab1 = New C1.Win.C1Command.C1DockingTabPage()
        Me.gridEnviados = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.MessagesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Dsreportes = New SMSengine_reportes.dsreportes()
        Me.tab2 = New C1.Win.C1Command.C1DockingTabPage()
        Me.gridRecibidos = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.MessagesInBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tab3 = New C1.Win.C1Command.C1DockingTabPage()
        Me.gridCargas = New C1.Win.C1FlexGrid.C1FlexGrid()
        Me.LogCargadeDatosBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.C1StatusBar1 = New C1.Win.C1Ribbon.C1StatusBar()
        Me.btnConexion = New C1.Win.C1Ribbon.RibbonButton()
        Me.lbl_statusbar = New C1.Win.C1Ribbon.RibbonLabel()
        Me.C1PdfDocument1 = New C1.C1Pdf.C1PdfDocument()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MessagesTableAdapter = New SMSengine_reportes.dsreportesTableAdapters.messagesTableAdapter()
        Me.MessagesInTableAdapter = New SMSengine_reportes.dsreportesTableAdapters.messagesInTableAdapter()
        Me.LogCargadeDatosTableAdapter = New SMSengine_reportes.dsreportesTableAdapters.logCargadeDatosTableAdapter()
        CType(Me.ribMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabGrids, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabGrids.SuspendLayout()
        Me.tab1.SuspendLayout()
        CType(Me.gridEnviados, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MessagesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Dsreportes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab2.SuspendLayout()
        CType(Me.gridRecibidos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MessagesInBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab3.SuspendLayout()
        CType(Me.gridCargas, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogCargadeDatosBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ribMenu
        '
        Me.ribMenu.ApplicationMenuHolder = Me.RibbonApplicationMenu1
        Me.ribMenu.ConfigToolBarHolder = Me.RibbonConfigToolBar1
        Me.ribMenu.ContextualTabGroups.Add(Me.RibMensajes)
        Me.ribMenu.ContextualTabGroups.Add(Me.RibbonContextualTabGroup2)
        Me.ribMenu.Location = New System.Drawing.Point(0, 0)
        Me.ribMenu.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ribMenu.Name = "ribMenu"
        Me.ribMenu.QatHolder = Me.RibbonQat1
        Me.ribMenu.Size = New System.Drawing.Size(1237, 156)
        '
        'RibbonApplicationMenu1
        '
        Me.RibbonApplicationMenu1.LargeImage = CType(resources.GetObject("RibbonApplicationMenu1.LargeImage"), System.Drawing.Image)
        Me.RibbonApplicationMenu1.Name = "RibbonApplicationMenu1"
        '
        'RibbonConfigToolBar1
        '
        Me.RibbonConfigToolBar1.Name = "RibbonConfigToolBar1"
        '
        'RibMensajes
        '
        Me.RibMensajes.Color = CType(2, C1.Win.C1Ribbon.ContextualTabColor)
        Me.RibMensajes.Name = "RibMensajes"
        Me.RibMensajes.Tabs.Add(Me.ribEnviados)
        Me.RibMensajes.Tabs.Add(Me.ribRecibidos)
        Me.RibMensajes.Text = "Mensajes"
        '
        'ribEnviados
        '
        Me.ribEnviados.Groups.Add(Me.RibbonGroup2)
        Me.ribEnviados.Groups.Add(Me.RibbonGroup1)
        Me.ribEnviados.Name = "ribEnviados"
        Me.ribEnviados.Text = "Enviados"
        '
        'RibbonGroup2
        '
        Me.RibbonGroup2.Items.Add(Me.desde1)
        Me.RibbonGroup2.Items.Add(Me.hasta1)
        Me.RibbonGroup2.Items.Add(Me.actualizar1)
        Me.RibbonGroup2.Name = "RibbonGroup2"
        Me.RibbonGroup2.Text = "Mostrar datos por fecha"
        '
        'desde1
        '
        Me.desde1.Label = "Desde"
        Me.desde1.Name = "desde1"
        Me.desde1.TextAreaWidth = 80
        '
        'hasta1
        '
        Me.hasta1.Label = "Hasta "
        Me.hasta1.Name = "hasta1"
        Me.hasta1.TextAreaWidth = 80
        '
        'actualizar1
        '
        Me.actualizar1.LargeImage = CType(resources.GetObject("actualizar1.LargeImage"), System.Drawing.Image)
        Me.actualizar1.Name = "actualizar1"
        Me.actualizar1.SmallImage = CType(resources.GetObject("actualizar1.SmallImage"), System.Drawing.Image)
        Me.actualizar1.Text = "Actualizar"
        '
        'RibbonGroup1
        '
        Me.RibbonGroup1.Items.Add(Me.pdf1)
        Me.RibbonGroup1.Items.Add(Me.xls1)
        Me.RibbonGroup1.Name = "RibbonGroup1"
        Me.RibbonGroup1.Text = "Exportar"
        '
        'pdf1
        '
        Me.pdf1.LargeImage = CType(resources.GetObject("pdf1.LargeImage"), System.Drawing.Image)
        Me.pdf1.Name = "pdf1"
        Me.pdf1.SmallImage = CType(resources.GetObject("pdf1.SmallImage"), System.Drawing.Image)
        Me.pdf1.Text = ".PDF"
        Me.pdf1.ToolTip = "Exportar en PDF"
        '
        'xls1
        '
        Me.xls1.LargeImage = CType(resources.GetObject("xls1.LargeImage"), System.Drawing.Image)
        Me.xls1.Name = "xls1"
        Me.xls1.SmallImage = CType(resources.GetObject("xls1.SmallImage"), System.Drawing.Image)
        Me.xls1.Text = ".XLS"
        Me.xls1.ToolTip = "Exportar en formato Excel"
        '
        'ribRecibidos
        '
        Me.ribRecibidos.Groups.Add(Me.RibbonGroup21)
        Me.ribRecibidos.Groups.Add(Me.RibbonGroup11)
        Me.ribRecibidos.Name = "ribRecibidos"
        Me.ribRecibidos.Text = "Recibidos"
        '
        'RibbonGroup21
        '
        Me.RibbonGroup21.Items.Add(Me.desde2)
        Me.RibbonGroup21.Items.Add(Me.hasta2)
        Me.RibbonGroup21.Items.Add(Me.actualizar2)
        Me.RibbonGroup21.Name = "RibbonGroup21"
        Me.RibbonGroup21.Text = "Mostrar datos por fecha"
        '
        'desde2
        '
        Me.desde2.Label = "Desde"
        Me.desde2.Name = "desde2"
        Me.desde2.TextAreaWidth = 80
        '
        'hasta2
        '
        Me.hasta2.Label = "Hasta "
        Me.hasta2.Name = "hasta2"
        Me.hasta2.TextAreaWidth = 80
        '
        'actualizar2
        '
        Me.actualizar2.LargeImage = CType(resources.GetObject("actualizar2.LargeImage"), System.Drawing.Image)
        Me.actualizar2.Name = "actualizar2"
        Me.actualizar2.SmallImage = CType(resources.GetObject("actualizar2.SmallImage"), System.Drawing.Image)
        Me.actualizar2.Text = "Actualizar"
        '
        'RibbonGroup11
        '
        Me.RibbonGroup11.Items.Add(Me.pdf2)
        Me.RibbonGroup11.Items.Add(Me.xls2)
        Me.RibbonGroup11.Name = "RibbonGroup11"
        Me.RibbonGroup11.Text = "Exportar"
        '
        'pdf2
        '
        Me.pdf2.LargeImage = CType(resources.GetObject("pdf2.LargeImage"), System.Drawing.Image)
        Me.pdf2.Name = "pdf2"
        Me.pdf2.SmallImage = CType(resources.GetObject("pdf2.SmallImage"), System.Drawing.Image)
        Me.pdf2.Text = ".PDF"
        Me.pdf2.ToolTip = "Exportar en PDF"
        '
        'xls2
        '
        Me.xls2.LargeImage = CType(resources.GetObject("xls2.LargeImage"), System.Drawing.Image)
        Me.xls2.Name = "xls2"
        Me.xls2.SmallImage = CType(resources.GetObject("xls2.SmallImage"), System.Drawing.Image)
        Me.xls2.Text = ".XLS"
        Me.xls2.ToolTip = "Exportar en formato Excel"
        '
        'RibbonContextualTabGroup2
        '
        Me.RibbonContextualTabGroup2.Name = "RibbonContextualTabGroup2"
        Me.RibbonContextualTabGroup2.Tabs.Add(Me.ribCargas)
        Me.RibbonContextualTabGroup2.Text = "Estadisticas"
        '
        'ribCargas
        '
        Me.ribCargas.Groups.Add(Me.RibbonGroup211)
        Me.ribCargas.Groups.Add(Me.RibbonGroup111)
        Me.ribCargas.Name = "ribCargas"
        Me.ribCargas.Text = "Datos cargados"
        '
        'RibbonGroup211
        '
        Me.RibbonGroup211.Items.Add(Me.desde3)
        Me.RibbonGroup211.Items.Add(Me.hasta3)
        Me.RibbonGroup211.Items.Add(Me.actualizar3)
        Me.RibbonGroup211.Name = "RibbonGroup211"
        Me.RibbonGroup211.Text = "Mostrar datos por fecha"
        '
        'desde3
        '
        Me.desde3.Label = "Desde"
        Me.desde3.Name = "desde3"
        Me.desde3.TextAreaWidth = 80
        '
        'hasta3
        '
        Me.hasta3.Label = "Hasta "
        Me.hasta3.Name = "hasta3"
        Me.hasta3.TextAreaWidth = 80
        '
        'actualizar3
        '
        Me.actualizar3.LargeImage = CType(resources.GetObject("actualizar3.LargeImage"), System.Drawing.Image)
        Me.actualizar3.Name = "actualizar3"
        Me.actualizar3.SmallImage = CType(resources.GetObject("actualizar3.SmallImage"), System.Drawing.Image)
        Me.actualizar3.Text = "Actualizar"
        '
        'RibbonGroup111
        '
        Me.RibbonGroup111.Items.Add(Me.pdf3)
        Me.RibbonGroup111.Items.Add(Me.xls3)
        Me.RibbonGroup111.Name = "RibbonGroup111"
        Me.RibbonGroup111.Text = "Exportar"
        '
        'pdf3
        '
        Me.pdf3.LargeImage = CType(resources.GetObject("pdf3.LargeImage"), System.Drawing.Image)
        Me.pdf3.Name = "pdf3"
        Me.pdf3.SmallImage = CType(resources.GetObject("pdf3.SmallImage"), System.Drawing.Image)
        Me.pdf3.Text = ".PDF"
        Me.pdf3.ToolTip = "Exportar en PDF"
        '
        'xls3
        '
        Me.xls3.LargeImage = CType(resources.GetObject("xls3.LargeImage"), System.Drawing.Image)
        Me.xls3.Name = "xls3"
        Me.xls3.SmallImage = CType(resources.GetObject("xls3.SmallImage"), System.Drawing.Image)
        Me.xls3.Text = ".XLS"
        Me.xls3.ToolTip = "Exportar en formato Excel"
        '
        'RibbonQat1
        '
        Me.RibbonQat1.Name = "RibbonQat1"
        '
        'tabGrids
        '
        Me.tabGrids.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabGrids.Controls.Add(Me.tab1)
        Me.tabGrids.Controls.Add(Me.tab2)
        Me.tabGrids.Controls.Add(Me.tab3)
        Me.tabGrids.Location = New System.Drawing.Point(0, 192)
        Me.tabGrids.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabGrids.Name = "tabGrids"
        Me.tabGrids.SelectedIndex = 2
        Me.tabGrids.Size = New System.Drawing.Size(1237, 539)
        Me.tabGrids.TabIndex = 1
        Me.tabGrids.TabsSpacing = 5
        Me.tabGrids.TabStyle = CType(6, C1.Win.C1Command.TabStyleEnum)
        Me.tabGrids.VisualStyle = C1.Win.C1Command.VisualStyle.Office2007Blue
        Me.tabGrids.VisualStyleBase = C1.Win.C1Command.VisualStyle.Office2007Blue
        '
        'tab1
        '
        Me.tab1.Controls.Add(Me.gridEnviados)
        Me.tab1.Location = New System.Drawing.Point(1, 26)
        Me.tab1.Name = "tab1"
        Me.tab1.Size = New System.Drawing.Size(1235, 512)
        Me.tab1.TabIndex = 0
        Me.tab1.Text = "Mensajes enviados"
        '
        'gridEnviados
        '
        Me.gridEnviados.AllowEditing = False
        Me.gridEnviados.AllowFiltering = True
        Me.gridEnviados.ColumnInfo = resources.GetString("gridEnviados.ColumnInfo")
        Me.gridEnviados.DataSource = Me.MessagesBindingSource
        Me.gridEnviados.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridEnviados.Location = New System.Drawing.Point(0, 0)
        Me.gridEnviados.Name = "gridEnviados"
        Me.gridEnviados.Rows.Count = 1
        Me.gridEnviados.Rows.DefaultSize = 19
        Me.gridEnviados.Size = New System.Drawing.Size(1235, 512)
        Me.gridEnviados.TabIndex = 0
        Me.gridEnviados.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'MessagesBindingSource
        '
        Me.MessagesBindingSource.DataMember = "messages"
        Me.MessagesBindingSource.DataSource = Me.Dsreportes
        '
        'Dsreportes
        '
        Me.Dsreportes.DataSetName = "dsreportes"
        Me.Dsreportes.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'tab2
        '
        Me.tab2.Controls.Add(Me.gridRecibidos)
        Me.tab2.Location = New System.Drawing.Point(1, 26)
        Me.tab2.Name = "tab2"
        Me.tab2.Size = New System.Drawing.Size(1235, 512)
        Me.tab2.TabIndex = 1
        Me.tab2.Text = "Mensajes recibidos"
        '
        'gridRecibidos
        '
        Me.gridRecibidos.AllowEditing = False
        Me.gridRecibidos.AllowFiltering = True
        Me.gridRecibidos.ColumnInfo = resources.GetString("gridRecibidos.ColumnInfo")
        Me.gridRecibidos.DataSource = Me.MessagesInBindingSource
        Me.gridRecibidos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridRecibidos.Location = New System.Drawing.Point(0, 0)
        Me.gridRecibidos.Name = "gridRecibidos"
        Me.gridRecibidos.Rows.Count = 1
        Me.gridRecibidos.Rows.DefaultSize = 19
        Me.gridRecibidos.Size = New System.Drawing.Size(1235, 512)
        Me.gridRecibidos.TabIndex = 0
        Me.gridRecibidos.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'MessagesInBindingSource
        '
        Me.MessagesInBindingSource.DataMember = "messagesIn"
        Me.MessagesInBindingSource.DataSource = Me.Dsreportes
        '
        'tab3
        '
        Me.tab3.Controls.Add(Me.gridCargas)
        Me.tab3.Location = New System.Drawing.Point(1, 26)
        Me.tab3.Name = "tab3"
        Me.tab3.Size = New System.Drawing.Size(1235, 512)
        Me.tab3.TabIndex = 2
        Me.tab3.Text = "Carga de datos"
        '
        'gridCargas
        '
        Me.gridCargas.ColumnInfo = resources.GetString("gridCargas.ColumnInfo")
        Me.gridCargas.DataSource = Me.LogCargadeDatosBindingSource
        Me.gridCargas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridCargas.Location = New System.Drawing.Point(0, 0)
        Me.gridCargas.Name = "gridCargas"
        Me.gridCargas.Rows.Count = 1
        Me.gridCargas.Rows.DefaultSize = 19
        Me.gridCargas.Size = New System.Drawing.Size(1235, 512)
        Me.gridCargas.TabIndex = 0
        Me.gridCargas.VisualStyle = C1.Win.C1FlexGrid.VisualStyle.Office2010Blue
        '
        'LogCargadeDatosBindingSource
        '
        Me.LogCargadeDatosBindingSource.DataMember = "logCargadeDatos"
        Me.LogCargadeDatosBindingSource.DataSource = Me.Dsreportes
        '
        'C1StatusBar1
        '
        Me.C1StatusBar1.LeftPaneItems.Add(Me.btnConexion)
        Me.C1StatusBar1.LeftPaneItems.Add(Me.lbl_statusbar)
        Me.C1StatusBar1.Location = New System.Drawing.Point(0, 740)
        Me.C1StatusBar1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.C1StatusBar1.Name = "C1StatusBar1"
        Me.C1StatusBar1.Size = New System.Drawing.Size(1237, 27)
        '
        'btnConexion
        '
        Me.btnConexion.Name = "btnConexion"
        Me.btnConexion.SmallImage = CType(resources.GetObject("btnConexion.SmallImage"), System.Drawing.Image)
        '
        'lbl_statusbar
        '
        Me.lbl_statusbar.Name = "lbl_statusbar"
        Me.lbl_statusbar.Text = "EvteVan.com"
        '
        'C1PdfDocument1
        '
        Me.C1PdfDocument1.RotateAngle = 0!
        Me.C1PdfDocument1.UseFastTextOut = False
        Me.C1PdfDocument1.UseFileCaching = False
        '
        'MessagesTableAdapter
        '
        Me.MessagesTableAdapter.ClearBeforeFill = True
        '
        'MessagesInTableAdapter
        '
        Me.MessagesInTableAdapter.ClearBeforeFill = True
        '
        'LogCargadeDatosTableAdapter
        '
        Me.LogCargadeDatosTableAdapter.ClearBeforeFill = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1237, 767)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.tabGrids)
        Me.Controls.Add(Me.ribMenu)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "Main"
        Me.Text = "Motor SMS - Modulo Reportes                                                    " & _
    "EvteVan.com"
        CType(Me.ribMenu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabGrids, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabGrids.ResumeLayout(False)
        Me.tab1.ResumeLayout(False)
        CType(Me.gridEnviados, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MessagesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Dsreportes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab2.ResumeLayout(False)
        CType(Me.gridRecibidos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MessagesInBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab3.ResumeLayout(False)
        CType(Me.gridCargas, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogCargadeDatosBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1StatusBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ribMenu As C1.Win.C1Ribbon.C1Ribbon
    Friend WithEvents RibbonApplicationMenu1 As C1.Win.C1Ribbon.RibbonApplicationMenu
    Friend WithEvents RibbonConfigToolBar1 As C1.Win.C1Ribbon.RibbonConfigToolBar
    Friend WithEvents RibbonQat1 As C1.Win.C1Ribbon.RibbonQat
    Friend WithEvents RibMensajes As C1.Win.C1Ribbon.RibbonContextualTabGroup
    Friend WithEvents ribEnviados As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents RibbonGroup2 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents desde1 As C1.Win.C1Ribbon.RibbonDatePicker
    Friend WithEvents hasta1 As C1.Win.C1Ribbon.RibbonDatePicker
    Friend WithEvents actualizar1 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup1 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents RibbonContextualTabGroup2 As C1.Win.C1Ribbon.RibbonContextualTabGroup
    Friend WithEvents ribCargas As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents tabGrids As C1.Win.C1Command.C1DockingTab
    Friend WithEvents tab1 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents tab2 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents tab3 As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents pdf1 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents xls1 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents ribRecibidos As C1.Win.C1Ribbon.RibbonTab
    Friend WithEvents RibbonGroup21 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents desde2 As C1.Win.C1Ribbon.RibbonDatePicker
    Friend WithEvents hasta2 As C1.Win.C1Ribbon.RibbonDatePicker
    Friend WithEvents actualizar2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup11 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents pdf2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents xls2 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup211 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents desde3 As C1.Win.C1Ribbon.RibbonDatePicker
    Friend WithEvents hasta3 As C1.Win.C1Ribbon.RibbonDatePicker
    Friend WithEvents actualizar3 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents RibbonGroup111 As C1.Win.C1Ribbon.RibbonGroup
    Friend WithEvents pdf3 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents xls3 As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents gridEnviados As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents gridRecibidos As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents gridCargas As C1.Win.C1FlexGrid.C1FlexGrid
    Friend WithEvents C1StatusBar1 As C1.Win.C1Ribbon.C1StatusBar
    Friend WithEvents C1PdfDocument1 As C1.C1Pdf.C1PdfDocument
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Dsreportes As SMSengine_reportes.dsreportes
    Friend WithEvents MessagesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MessagesTableAdapter As SMSengine_reportes.dsreportesTableAdapters.messagesTableAdapter
    Friend WithEvents MessagesInBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MessagesInTableAdapter As SMSengine_reportes.dsreportesTableAdapters.messagesInTableAdapter
    Friend WithEvents LogCargadeDatosBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LogCargadeDatosTableAdapter As SMSengine_reportes.dsreportesTableAdapters.logCargadeDatosTableAdapter
    Friend WithEvents btnConexion As C1.Win.C1Ribbon.RibbonButton
    Friend WithEvents lbl_statusbar As C1.Win.C1Ribbon.RibbonLabel

End Class
