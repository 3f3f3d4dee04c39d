Partial Class Main
    Inherits System.Windows.Forms.Form



    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeDataAndForm()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        '
        'btnEliminarListasNumeros
        '
        Me.btnEliminarListasNumeros.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminarListasNumeros.Image = CType(resources.GetObject("btnEliminarListasNumeros.Image"), System.Drawing.Image)
        Me.btnEliminarListasNumeros.Name = "btnEliminarListasNumeros"
        Me.btnEliminarListasNumeros.RightToLeftAutoMirrorImage = True
        Me.btnEliminarListasNumeros.Size = New System.Drawing.Size(24, 24)
        Me.btnEliminarListasNumeros.Text = "Eliminar"
        '
        'btnGuardarListasnumeros
        '
        Me.btnGuardarListasnumeros.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGuardarListasnumeros.Image = My.Resources.Resources.disk
        Me.btnGuardarListasnumeros.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardarListasnumeros.Name = "btnGuardarListasnumeros"
        Me.btnGuardarListasnumeros.Size = New System.Drawing.Size(24, 24)
        Me.btnGuardarListasnumeros.Text = "ToolStripButton1"
        '
        'BindingNavigator3
        '
        Me.BindingNavigator3.AddNewItem = Me.btnNuevoListasNumeros
        Me.BindingNavigator3.BindingSource = Me.ListanumerosBindingSource
        Me.BindingNavigator3.CountItem = Me.BindingNavigatorCountItem2
        Me.BindingNavigator3.DeleteItem = Me.btnEliminarListasNumeros
        Me.BindingNavigator3.Dock = System.Windows.Forms.DockStyle.None
        Me.BindingNavigator3.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.BindingNavigator3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem2, Me.BindingNavigatorMovePreviousItem2, Me.BindingNavigatorSeparator6, Me.BindingNavigatorPositionItem2, Me.BindingNavigatorCountItem2, Me.BindingNavigatorSeparator7, Me.BindingNavigatorMoveNextItem2, Me.BindingNavigatorMoveLastItem2, Me.BindingNavigatorSeparator8, Me.btnNuevoListasNumeros, Me.btnEliminarListasNumeros, Me.btnGuardarListasnumeros})
        Me.BindingNavigator3.Location = New System.Drawing.Point(0, 0)
        Me.BindingNavigator3.MoveFirstItem = Me.BindingNavigatorMoveFirstItem2
        Me.BindingNavigator3.MoveLastItem = Me.BindingNavigatorMoveLastItem2
        Me.BindingNavigator3.MoveNextItem = Me.BindingNavigatorMoveNextItem2
        Me.BindingNavigator3.MovePreviousItem = Me.BindingNavigatorMovePreviousItem2
        Me.BindingNavigator3.Name = "BindingNavigator3"
        Me.BindingNavigator3.PositionItem = Me.BindingNavigatorPositionItem2
        Me.BindingNavigator3.Size = New System.Drawing.Size(619, 27)
        Me.BindingNavigator3.TabIndex = 8
        Me.BindingNavigator3.Text = "BindingNavigator3"
        '
        'dsPlantillasTableAdapterManager
        '
        Me.dsPlantillasTableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.dsPlantillasTableAdapterManager.lista_numerosTableAdapter = Me.Lista_numerosTableAdapter1
        Me.dsPlantillasTableAdapterManager.listasTableAdapter = Me.ListasTableAdapter1
        Me.dsPlantillasTableAdapterManager.misPlantillasTableAdapter = Me.MisPlantillasTableAdapter
        Me.dsPlantillasTableAdapterManager.plantillasTableAdapter = Nothing
        Me.dsPlantillasTableAdapterManager.UpdateOrder = SMSengine_cliente.ds_plantillasTableAdapters.TableAdapterManager.UpdateOrderOption.UpdateInsertDelete
        '
        'Lista_numerosTableAdapter1
        '
        Me.Lista_numerosTableAdapter1.ClearBeforeFill = True
        '
        'ListasTableAdapter1
        '
        Me.ListasTableAdapter1.ClearBeforeFill = True
        '
        'MisPlantillasTableAdapter
        '
        Me.MisPlantillasTableAdapter.ClearBeforeFill = True
        '
        'EnviosProgramadosBindingSource
        '
        Me.EnviosProgramadosBindingSource.DataMember = "EnviosProgramados"
        Me.EnviosProgramadosBindingSource.DataSource = Me.Ds_mensajes
        '
        'MessagesBindingSource
        '
        Me.MessagesBindingSource.DataMember = "messages"
        Me.MessagesBindingSource.DataSource = Me.Ds_mensajes
        '
        'MessagesTableAdapter
        '
        Me.MessagesTableAdapter.ClearBeforeFill = True
        '
        'Messages2TableAdapter
        '
        Me.Messages2TableAdapter.ClearBeforeFill = True
        '
        'MessagesInTableAdapter
        '
        Me.MessagesInTableAdapter.ClearBeforeFill = True
        '
        'EnviosProgramadosTableAdapter
        '
        Me.EnviosProgramadosTableAdapter.ClearBeforeFill = True
        '
        'LogCargadeDatosTableAdapter
        '
        Me.LogCargadeDatosTableAdapter.ClearBeforeFill = True
        '
        'timerIndicadores
        '
        Me.timerIndicadores.Interval = 5000
        '
        'EstadoEnviosHoyBindingSource
        '
        Me.EstadoEnviosHoyBindingSource.DataMember = "estadoEnviosHoy"
        Me.EstadoEnviosHoyBindingSource.DataSource = Me.DsmensajesBindingSource
        '
        'EstadoEnviosHoyTableAdapter
        '
        Me.EstadoEnviosHoyTableAdapter.ClearBeforeFill = True
        '
        'EstadoTodosEnviosBindingSource
        '
        Me.EstadoTodosEnviosBindingSource.DataMember = "estadoTodosEnvios"
        Me.EstadoTodosEnviosBindingSource.DataSource = Me.Ds_mensajes
        '
        'EstadoTodosEnviosTableAdapter
        '
        Me.EstadoTodosEnviosTableAdapter.ClearBeforeFill = True
        '
        'dsMensajesTableAdapterManager
        '
        Me.dsMensajesTableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.dsMensajesTableAdapterManager.EnviosProgramadosTableAdapter = Me.EnviosProgramadosTableAdapter
        Me.dsMensajesTableAdapterManager.logCargadeDatosTableAdapter = Me.LogCargadeDatosTableAdapter
        Me.dsMensajesTableAdapterManager.messages2TableAdapter = Me.Messages2TableAdapter
        Me.dsMensajesTableAdapterManager.messagesInTableAdapter = Me.MessagesInTableAdapter
        Me.dsMensajesTableAdapterManager.messagesNuevoTableAdapter = Nothing
        Me.dsMensajesTableAdapterManager.messagesTableAdapter = Me.MessagesTableAdapter
        Me.dsMensajesTableAdapterManager.UpdateOrder = SMSengine_cliente.ds_mensajesTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'PlantillasTableAdapterConfig
        '
        Me.PlantillasTableAdapterConfig.ClearBeforeFill = True
        '
        'dsConfiguracionTableAdapterManager
        '
        Me.dsConfiguracionTableAdapterManager.BackupDataSetBeforeUpdate = False
        Me.dsConfiguracionTableAdapterManager.plantillasTableAdapter = Me.PlantillasTableAdapterConfig
        Me.dsConfiguracionTableAdapterManager.UpdateOrder = SMSengine_cliente.ds_configuracionTableAdapters.TableAdapterManager.UpdateOrderOption.InsertUpdateDelete
        '
        'PlantillasBindingSource
        '
        Me.PlantillasBindingSource.DataMember = "plantillas"
        Me.PlantillasBindingSource.DataSource = Me.ds_plantillas
        '
        'PlantillasTableAdapter
        '
        Me.PlantillasTableAdapter.ClearBeforeFill = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1366, 592)
        Me.Controls.Add(Me.tabCont)
        Me.Controls.Add(Me.C1StatusBar1)
        Me.Controls.Add(Me.tabMenu)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Main"
        Me.Text = "Motor SMS  - Modulo Operador                     proveedor.example"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.ds_plantillas, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabMenu, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1StatusBar1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1CommandHolder1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabCont, ComponentModel.ISupportInitialize).EndInit()
        Me.tabCont.ResumeLayout(False)
        Me.tabDashboardEnvios.ResumeLayout(False)
        CType(Me.TabControlAdv1, ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlAdv1.ResumeLayout(False)
        Me.enviadosHoy.ResumeLayout(False)
        CType(Me.SfDataGrid1, ComponentModel.ISupportInitialize).EndInit()
        Me.MenuCargados.ResumeLayout(False)
        CType(Me.DsmensajesBindingSource, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_mensajes, ComponentModel.ISupportInitialize).EndInit()
        Me.enviadosTodos.ResumeLayout(False)
        CType(Me.gridCargados, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.tabImpExcel.ResumeLayout(False)
        CType(Me.C1DockingTab2, ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab2.ResumeLayout(False)
        Me.tab_plantilladelmensaje.ResumeLayout(False)
        Me.tab_plantilladelmensaje.PerformLayout()
        Me.pnl_notificError.ResumeLayout(False)
        Me.pnl_notificError.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.grpTextoMensaje.ResumeLayout(False)
        Me.grpTextoMensaje.PerformLayout()
        CType(Me.txtTextoMensaje, ComponentModel.ISupportInitialize).EndInit()
        Me.grp_plantilla.ResumeLayout(False)
        Me.grp_plantilla.PerformLayout()
        CType(Me.listPlantillas, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.misPlantillasBindingSource, ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.num_columnamensajes, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_columnaFechas, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_columnaTelefonos, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grid_previewMensajes, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grid_previewExcel, ComponentModel.ISupportInitialize).EndInit()
        Me.tab_datosdelarchivo.ResumeLayout(False)
        Me._tab.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        CType(Me._flex_excel, ComponentModel.ISupportInitialize).EndInit()
        Me.tab_mensajesparaenviar.ResumeLayout(False)
        Me.tab_mensajesparaenviar.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.grid_errores, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grid_mensajesparaenviar, ComponentModel.ISupportInitialize).EndInit()
        Me.tabImpServidor.ResumeLayout(False)
        CType(Me.C1DockingTab3, ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab3.ResumeLayout(False)
        Me.tabPlantillas.ResumeLayout(False)
        Me.tabPlantillas.PerformLayout()
        CType(Me.PlantillasDataGridView, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlantillasBindingSourceConfig, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ds_configuracion, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlantillasBindingNavigatorConfig, ComponentModel.ISupportInitialize).EndInit()
        Me.PlantillasBindingNavigatorConfig.ResumeLayout(False)
        Me.PlantillasBindingNavigatorConfig.PerformLayout()
        Me.tabListas.ResumeLayout(False)
        CType(Me.C1SplitContainer1, ComponentModel.ISupportInitialize).EndInit()
        Me.C1SplitContainer1.ResumeLayout(False)
        Me.C1SplitterPanel1.ResumeLayout(False)
        Me.C1SplitterPanel1.PerformLayout()
        CType(Me.C1FlexGrid4, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListasBindingSource, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NavigatorListas, ComponentModel.ISupportInitialize).EndInit()
        Me.NavigatorListas.ResumeLayout(False)
        Me.NavigatorListas.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.C1SplitterPanel2.ResumeLayout(False)
        Me.C1SplitterPanel2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.NavigatorListasNumeros, ComponentModel.ISupportInitialize).EndInit()
        Me.NavigatorListasNumeros.ResumeLayout(False)
        Me.NavigatorListasNumeros.PerformLayout()
        CType(Me.ListanumerosBindingSource, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1FlexGrid5, ComponentModel.ISupportInitialize).EndInit()
        Me.tabMensajesEnviados.ResumeLayout(False)
        CType(Me.gridEnviando, ComponentModel.ISupportInitialize).EndInit()
        Me.MenuEnviando.ResumeLayout(False)
        CType(Me.Messages2BindingSource, ComponentModel.ISupportInitialize).EndInit()
        Me.tabMensajesEntrantes.ResumeLayout(False)
        CType(Me.C1FlexGrid1, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MessagesInBindingSource, ComponentModel.ISupportInitialize).EndInit()
        Me.tabCargas.ResumeLayout(False)
        CType(Me.SfDataGrid2, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogCargadeDatosBindingSource, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.miniToolStrip, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingNavigator3, ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigator3.ResumeLayout(False)
        Me.BindingNavigator3.PerformLayout()
        CType(Me.EnviosProgramadosBindingSource, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MessagesBindingSource, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EstadoEnviosHoyBindingSource, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EstadoTodosEnviosBindingSource, ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlantillasBindingSource, ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
