<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArchivosAgrupacionesModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxgrdDetalles = New System.Windows.Forms.DataGridView()
        Me.uxColumnIdArchivoPropietario2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCodigo2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdArchivoPadre2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCarpeta2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDocumento2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnVersion2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIcono2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnAbrir2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnDescargar2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnImprimir2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnEnviarCorreo2 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnUsuarioModificacion2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoUsuarioModificacion2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaCreacion2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaModificacion2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaCreacionRegistro2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaModificacionRegistro2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnModoTrabajo2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnModoGuardado2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnRutaDestinoTexto2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnServidorFtp2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnUsuarioFtp2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnContraseñaFtp2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDireccionWeb2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxbtnEliminar = New System.Windows.Forms.Button()
        Me.uxbtnAñadir = New System.Windows.Forms.Button()
        Me.uxfndArchivo = New Recursos.LabelBuscar()
        Me.uxtxtObservaciones = New Recursos.LabelText()
        Me.uxpckFechaCreacion = New Recursos.LabelDate()
        Me.uxtxtNombre = New Recursos.LabelText()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxSaveFileDialog = New System.Windows.Forms.SaveFileDialog()
        Me.uxColumnIdArchivoAgrupacionArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnVerVersiones = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnVersionTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIcono = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnAbrir = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnDescargar = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnImprimir = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnEnviarCorreo = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnArchivoTipo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDocumento = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdArchivoPadre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnMostrarOcultar = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDibujoCarpeta = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnVersionPrincipal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnVersionSecundaria = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnUsuarioMod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoUsuarioMod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaCreacionArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaModificacionArchivo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaCreacionRegistro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaModificacionRegistro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnRutaDestino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnRutaDestinoOculta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnModoGuardado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnModoTrabajo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCarpeta = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTamano = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDireccionWeb = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDireccionFtp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnServidorFtp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnUsuarioFtp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnContrasenaFtp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxgrdDetalles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(461, 358)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 1
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(527, 358)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxgrdDetalles)
        Me.uxgbx.Controls.Add(Me.uxgrd)
        Me.uxgbx.Controls.Add(Me.uxbtnEliminar)
        Me.uxgbx.Controls.Add(Me.uxbtnAñadir)
        Me.uxgbx.Controls.Add(Me.uxfndArchivo)
        Me.uxgbx.Controls.Add(Me.uxtxtObservaciones)
        Me.uxgbx.Controls.Add(Me.uxpckFechaCreacion)
        Me.uxgbx.Controls.Add(Me.uxtxtNombre)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(581, 348)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos de la agrupación de archivo"
        '
        'uxgrdDetalles
        '
        Me.uxgrdDetalles.AllowDrop = True
        Me.uxgrdDetalles.AllowUserToAddRows = False
        Me.uxgrdDetalles.AllowUserToDeleteRows = False
        Me.uxgrdDetalles.AllowUserToResizeRows = False
        Me.uxgrdDetalles.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrdDetalles.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrdDetalles.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdArchivoPropietario2, Me.uxColumnCodigo2, Me.uxColumnIdArchivoPadre2, Me.uxColumnCarpeta2, Me.uxColumnNombre2, Me.uxColumnDocumento2, Me.uxColumnVersion2, Me.uxColumnIcono2, Me.uxColumnAbrir2, Me.uxColumnDescargar2, Me.uxColumnImprimir2, Me.uxColumnEnviarCorreo2, Me.uxColumnUsuarioModificacion2, Me.uxColumnTipoUsuarioModificacion2, Me.uxColumnFechaCreacion2, Me.uxColumnFechaModificacion2, Me.uxColumnFechaCreacionRegistro2, Me.uxColumnFechaModificacionRegistro2, Me.uxColumnModoTrabajo2, Me.uxColumnModoGuardado2, Me.uxColumnRutaDestinoTexto2, Me.uxColumnServidorFtp2, Me.uxColumnUsuarioFtp2, Me.uxColumnContraseñaFtp2, Me.uxColumnDireccionWeb2})
        Me.uxgrdDetalles.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrdDetalles.Location = New System.Drawing.Point(179, 208)
        Me.uxgrdDetalles.Name = "uxgrdDetalles"
        Me.uxgrdDetalles.ReadOnly = True
        Me.uxgrdDetalles.Size = New System.Drawing.Size(336, 84)
        Me.uxgrdDetalles.TabIndex = 12
        Me.uxgrdDetalles.Visible = False
        '
        'uxColumnIdArchivoPropietario2
        '
        Me.uxColumnIdArchivoPropietario2.DataPropertyName = "IdArchivoPropietario"
        Me.uxColumnIdArchivoPropietario2.HeaderText = "IdArchivoPropietario"
        Me.uxColumnIdArchivoPropietario2.Name = "uxColumnIdArchivoPropietario2"
        Me.uxColumnIdArchivoPropietario2.ReadOnly = True
        Me.uxColumnIdArchivoPropietario2.Visible = False
        '
        'uxColumnCodigo2
        '
        Me.uxColumnCodigo2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCodigo2.DataPropertyName = "IdArchivo"
        Me.uxColumnCodigo2.HeaderText = "Código"
        Me.uxColumnCodigo2.Name = "uxColumnCodigo2"
        Me.uxColumnCodigo2.ReadOnly = True
        Me.uxColumnCodigo2.Width = 60
        '
        'uxColumnIdArchivoPadre2
        '
        Me.uxColumnIdArchivoPadre2.DataPropertyName = "IdArchivoPadre"
        Me.uxColumnIdArchivoPadre2.HeaderText = "IdArchivoPadre"
        Me.uxColumnIdArchivoPadre2.Name = "uxColumnIdArchivoPadre2"
        Me.uxColumnIdArchivoPadre2.ReadOnly = True
        Me.uxColumnIdArchivoPadre2.Visible = False
        '
        'uxColumnCarpeta2
        '
        Me.uxColumnCarpeta2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCarpeta2.DataPropertyName = "Carpeta"
        Me.uxColumnCarpeta2.HeaderText = "Carpeta"
        Me.uxColumnCarpeta2.Name = "uxColumnCarpeta2"
        Me.uxColumnCarpeta2.ReadOnly = True
        Me.uxColumnCarpeta2.Width = 55
        '
        'uxColumnNombre2
        '
        Me.uxColumnNombre2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre2.DataPropertyName = "Nombre"
        Me.uxColumnNombre2.HeaderText = "Nombre"
        Me.uxColumnNombre2.Name = "uxColumnNombre2"
        Me.uxColumnNombre2.ReadOnly = True
        Me.uxColumnNombre2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNombre2.Width = 200
        '
        'uxColumnDocumento2
        '
        Me.uxColumnDocumento2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDocumento2.DataPropertyName = "Documento"
        DataGridViewCellStyle1.Format = "d"
        DataGridViewCellStyle1.NullValue = Nothing
        Me.uxColumnDocumento2.DefaultCellStyle = DataGridViewCellStyle1
        Me.uxColumnDocumento2.HeaderText = "Documento"
        Me.uxColumnDocumento2.Name = "uxColumnDocumento2"
        Me.uxColumnDocumento2.ReadOnly = True
        Me.uxColumnDocumento2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnVersion2
        '
        Me.uxColumnVersion2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnVersion2.DataPropertyName = "VersionTotal"
        Me.uxColumnVersion2.HeaderText = "Versión"
        Me.uxColumnVersion2.Name = "uxColumnVersion2"
        Me.uxColumnVersion2.ReadOnly = True
        Me.uxColumnVersion2.Width = 24
        '
        'uxColumnIcono2
        '
        Me.uxColumnIcono2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIcono2.HeaderText = ""
        Me.uxColumnIcono2.Name = "uxColumnIcono2"
        Me.uxColumnIcono2.ReadOnly = True
        Me.uxColumnIcono2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnIcono2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnIcono2.ToolTipText = "Icono"
        Me.uxColumnIcono2.Width = 23
        '
        'uxColumnAbrir2
        '
        Me.uxColumnAbrir2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnAbrir2.HeaderText = ""
        Me.uxColumnAbrir2.Name = "uxColumnAbrir2"
        Me.uxColumnAbrir2.ReadOnly = True
        Me.uxColumnAbrir2.ToolTipText = "Abrir"
        Me.uxColumnAbrir2.Width = 23
        '
        'uxColumnDescargar2
        '
        Me.uxColumnDescargar2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDescargar2.HeaderText = ""
        Me.uxColumnDescargar2.Name = "uxColumnDescargar2"
        Me.uxColumnDescargar2.ReadOnly = True
        Me.uxColumnDescargar2.ToolTipText = "Descargar"
        Me.uxColumnDescargar2.Width = 23
        '
        'uxColumnImprimir2
        '
        Me.uxColumnImprimir2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnImprimir2.HeaderText = ""
        Me.uxColumnImprimir2.Name = "uxColumnImprimir2"
        Me.uxColumnImprimir2.ReadOnly = True
        Me.uxColumnImprimir2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnImprimir2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnImprimir2.ToolTipText = "Imprimir"
        Me.uxColumnImprimir2.Width = 23
        '
        'uxColumnEnviarCorreo2
        '
        Me.uxColumnEnviarCorreo2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEnviarCorreo2.HeaderText = ""
        Me.uxColumnEnviarCorreo2.Name = "uxColumnEnviarCorreo2"
        Me.uxColumnEnviarCorreo2.ReadOnly = True
        Me.uxColumnEnviarCorreo2.ToolTipText = "Enviar correo"
        Me.uxColumnEnviarCorreo2.Width = 23
        '
        'uxColumnUsuarioModificacion2
        '
        Me.uxColumnUsuarioModificacion2.DataPropertyName = "UsuarioModificacion"
        Me.uxColumnUsuarioModificacion2.HeaderText = "Usuario mod."
        Me.uxColumnUsuarioModificacion2.Name = "uxColumnUsuarioModificacion2"
        Me.uxColumnUsuarioModificacion2.ReadOnly = True
        '
        'uxColumnTipoUsuarioModificacion2
        '
        Me.uxColumnTipoUsuarioModificacion2.DataPropertyName = "TipoUsuarioModificacion"
        Me.uxColumnTipoUsuarioModificacion2.HeaderText = "T.usu. mod."
        Me.uxColumnTipoUsuarioModificacion2.Name = "uxColumnTipoUsuarioModificacion2"
        Me.uxColumnTipoUsuarioModificacion2.ReadOnly = True
        '
        'uxColumnFechaCreacion2
        '
        Me.uxColumnFechaCreacion2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaCreacion2.DataPropertyName = "FechaCreacionArchivo"
        Me.uxColumnFechaCreacion2.HeaderText = "F. creación arch."
        Me.uxColumnFechaCreacion2.Name = "uxColumnFechaCreacion2"
        Me.uxColumnFechaCreacion2.ReadOnly = True
        Me.uxColumnFechaCreacion2.Width = 120
        '
        'uxColumnFechaModificacion2
        '
        Me.uxColumnFechaModificacion2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaModificacion2.DataPropertyName = "FechaModificacionArchivo"
        Me.uxColumnFechaModificacion2.HeaderText = "F. modificación arch."
        Me.uxColumnFechaModificacion2.Name = "uxColumnFechaModificacion2"
        Me.uxColumnFechaModificacion2.ReadOnly = True
        Me.uxColumnFechaModificacion2.Width = 135
        '
        'uxColumnFechaCreacionRegistro2
        '
        Me.uxColumnFechaCreacionRegistro2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaCreacionRegistro2.DataPropertyName = "FechaCreacionRegistro"
        Me.uxColumnFechaCreacionRegistro2.HeaderText = "F. creación reg."
        Me.uxColumnFechaCreacionRegistro2.Name = "uxColumnFechaCreacionRegistro2"
        Me.uxColumnFechaCreacionRegistro2.ReadOnly = True
        Me.uxColumnFechaCreacionRegistro2.Width = 115
        '
        'uxColumnFechaModificacionRegistro2
        '
        Me.uxColumnFechaModificacionRegistro2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaModificacionRegistro2.DataPropertyName = "FechaModificacionRegistro"
        Me.uxColumnFechaModificacionRegistro2.HeaderText = "F.modificación reg."
        Me.uxColumnFechaModificacionRegistro2.Name = "uxColumnFechaModificacionRegistro2"
        Me.uxColumnFechaModificacionRegistro2.ReadOnly = True
        Me.uxColumnFechaModificacionRegistro2.Width = 135
        '
        'uxColumnModoTrabajo2
        '
        Me.uxColumnModoTrabajo2.DataPropertyName = "ModoTrabajo"
        Me.uxColumnModoTrabajo2.HeaderText = "ModoTrabajo"
        Me.uxColumnModoTrabajo2.Name = "uxColumnModoTrabajo2"
        Me.uxColumnModoTrabajo2.ReadOnly = True
        Me.uxColumnModoTrabajo2.Visible = False
        '
        'uxColumnModoGuardado2
        '
        Me.uxColumnModoGuardado2.DataPropertyName = "ModoGuardado"
        Me.uxColumnModoGuardado2.HeaderText = "ModoGuaradado"
        Me.uxColumnModoGuardado2.Name = "uxColumnModoGuardado2"
        Me.uxColumnModoGuardado2.ReadOnly = True
        Me.uxColumnModoGuardado2.Visible = False
        '
        'uxColumnRutaDestinoTexto2
        '
        Me.uxColumnRutaDestinoTexto2.DataPropertyName = "RutaDestinoTexto"
        Me.uxColumnRutaDestinoTexto2.HeaderText = "RutaDestinoTexto"
        Me.uxColumnRutaDestinoTexto2.Name = "uxColumnRutaDestinoTexto2"
        Me.uxColumnRutaDestinoTexto2.ReadOnly = True
        Me.uxColumnRutaDestinoTexto2.Visible = False
        '
        'uxColumnServidorFtp2
        '
        Me.uxColumnServidorFtp2.DataPropertyName = "ServidorFtp"
        Me.uxColumnServidorFtp2.HeaderText = "ServidorFtp"
        Me.uxColumnServidorFtp2.Name = "uxColumnServidorFtp2"
        Me.uxColumnServidorFtp2.ReadOnly = True
        Me.uxColumnServidorFtp2.Visible = False
        '
        'uxColumnUsuarioFtp2
        '
        Me.uxColumnUsuarioFtp2.DataPropertyName = "UsuarioFtp"
        Me.uxColumnUsuarioFtp2.HeaderText = "UsuarioFtp"
        Me.uxColumnUsuarioFtp2.Name = "uxColumnUsuarioFtp2"
        Me.uxColumnUsuarioFtp2.ReadOnly = True
        Me.uxColumnUsuarioFtp2.Visible = False
        '
        'uxColumnContraseñaFtp2
        '
        Me.uxColumnContraseñaFtp2.DataPropertyName = "ContrasenaFtp"
        Me.uxColumnContraseñaFtp2.HeaderText = "ContraseñaFtp"
        Me.uxColumnContraseñaFtp2.Name = "uxColumnContraseñaFtp2"
        Me.uxColumnContraseñaFtp2.ReadOnly = True
        Me.uxColumnContraseñaFtp2.Visible = False
        '
        'uxColumnDireccionWeb2
        '
        Me.uxColumnDireccionWeb2.DataPropertyName = "DireccionWeb"
        Me.uxColumnDireccionWeb2.HeaderText = "DireccionWeb"
        Me.uxColumnDireccionWeb2.Name = "uxColumnDireccionWeb2"
        Me.uxColumnDireccionWeb2.ReadOnly = True
        Me.uxColumnDireccionWeb2.Visible = False
        '
        'uxgrd
        '
        Me.uxgrd.AllowDrop = True
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.AllowUserToDeleteRows = False
        Me.uxgrd.AllowUserToResizeRows = False
        Me.uxgrd.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.uxgrd.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(120, Byte), Integer), CType(CType(167, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.uxgrd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdArchivoAgrupacionArchivo, Me.uxColumnVerVersiones, Me.uxColumnVersionTotal, Me.uxColumnIcono, Me.uxColumnAbrir, Me.uxColumnDescargar, Me.uxColumnImprimir, Me.uxColumnEnviarCorreo, Me.uxColumnArchivoTipo, Me.uxColumnNombre, Me.uxColumnDocumento, Me.uxColumnIdArchivo, Me.uxColumnIdArchivoPadre, Me.uxColumnMostrarOcultar, Me.uxColumnDibujoCarpeta, Me.uxColumnVersionPrincipal, Me.uxColumnVersionSecundaria, Me.uxColumnUsuarioMod, Me.uxColumnTipoUsuarioMod, Me.uxColumnFechaCreacionArchivo, Me.uxColumnFechaModificacionArchivo, Me.uxColumnFechaCreacionRegistro, Me.uxColumnFechaModificacionRegistro, Me.uxColumnRutaDestino, Me.uxColumnRutaDestinoOculta, Me.uxColumnModoGuardado, Me.uxColumnModoTrabajo, Me.uxColumnCarpeta, Me.uxColumnTamano, Me.uxColumnDireccionWeb, Me.uxColumnDireccionFtp, Me.uxColumnServidorFtp, Me.uxColumnUsuarioFtp, Me.uxColumnContrasenaFtp})
        Me.uxgrd.GridColor = System.Drawing.Color.LightSkyBlue
        Me.uxgrd.Location = New System.Drawing.Point(6, 169)
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.uxgrd.Size = New System.Drawing.Size(562, 168)
        Me.uxgrd.TabIndex = 11
        '
        'uxbtnEliminar
        '
        Me.uxbtnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnEliminar.Location = New System.Drawing.Point(545, 145)
        Me.uxbtnEliminar.Name = "uxbtnEliminar"
        Me.uxbtnEliminar.Size = New System.Drawing.Size(23, 21)
        Me.uxbtnEliminar.TabIndex = 10
        Me.uxbtnEliminar.Tag = "CheckNo16"
        Me.uxbtnEliminar.UseVisualStyleBackColor = True
        '
        'uxbtnAñadir
        '
        Me.uxbtnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnAñadir.Location = New System.Drawing.Point(516, 145)
        Me.uxbtnAñadir.Name = "uxbtnAñadir"
        Me.uxbtnAñadir.Size = New System.Drawing.Size(23, 21)
        Me.uxbtnAñadir.TabIndex = 7
        Me.uxbtnAñadir.Tag = "Anadir16"
        Me.uxbtnAñadir.UseVisualStyleBackColor = True
        '
        'uxfndArchivo
        '
        Me.uxfndArchivo.AnchoListBox = 0
        Me.uxfndArchivo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndArchivo.AutoCargarDatos = True
        Me.uxfndArchivo.AutoCubrir = False
        Me.uxfndArchivo.AutoGuardar = False
        Me.uxfndArchivo.BackColor = System.Drawing.Color.Transparent
        Me.uxfndArchivo.Buscador = True
        Me.uxfndArchivo.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.ADO
        Me.uxfndArchivo.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndArchivo.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndArchivo.ControlEnlazado = Nothing
        Me.uxfndArchivo.DataTable = Nothing
        Me.uxfndArchivo.Estilo = Recursos.LabelBase.EstiloControl.Estándar
        Me.uxfndArchivo.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Estándar
        Me.uxfndArchivo.Habilitado = True
        Me.uxfndArchivo.IgnorarAcentos = False
        Me.uxfndArchivo.Label.AutoSize = True
        Me.uxfndArchivo.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndArchivo.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndArchivo.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndArchivo.Label.Name = "uxlblEtiqueta"
        Me.uxfndArchivo.Label.Size = New System.Drawing.Size(43, 13)
        Me.uxfndArchivo.Label.TabIndex = 0
        Me.uxfndArchivo.Label.Text = "Archivo"
        Me.uxfndArchivo.Location = New System.Drawing.Point(6, 142)
        Me.uxfndArchivo.MargenPanelControles = -65
        Me.uxfndArchivo.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndArchivo.MiembroFiltrar = Nothing
        Me.uxfndArchivo.MiembroMostrar = "CodigoNombre"
        Me.uxfndArchivo.MiembroValor = "IdArchivo"
        Me.uxfndArchivo.MiembroValorSecundario = Nothing
        Me.uxfndArchivo.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndArchivo.Name = "uxfndArchivo"
        Me.uxfndArchivo.NombreCampo = Nothing
        Me.uxfndArchivo.NombreCampoMostrar = Nothing
        Me.uxfndArchivo.NombreParametro = Nothing
        Me.uxfndArchivo.NombreParametroFiltrado = "@CodigoNombre"
        Me.uxfndArchivo.ProcSelect = "up_Archivos_Select_SinArchivo"
        Me.uxfndArchivo.Size = New System.Drawing.Size(493, 24)
        Me.uxfndArchivo.TabIndex = 8
        Me.uxfndArchivo.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndArchivo.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Otros
        '
        'uxtxtObservaciones
        '
        Me.uxtxtObservaciones.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtObservaciones.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtObservaciones.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtObservaciones.Estilo = Recursos.LabelBase.EstiloControl.Texto
        Me.uxtxtObservaciones.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Estándar
        Me.uxtxtObservaciones.Formato = Nothing
        Me.uxtxtObservaciones.Label.AutoSize = True
        Me.uxtxtObservaciones.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtObservaciones.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtObservaciones.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtObservaciones.Label.Name = "uxlblEtiqueta"
        Me.uxtxtObservaciones.Label.Size = New System.Drawing.Size(78, 13)
        Me.uxtxtObservaciones.Label.TabIndex = 0
        Me.uxtxtObservaciones.Label.Text = "Observaciones"
        Me.uxtxtObservaciones.Location = New System.Drawing.Point(6, 65)
        Me.uxtxtObservaciones.MargenPanelControles = -50
        Me.uxtxtObservaciones.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtObservaciones.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtObservaciones.Multiline = True
        Me.uxtxtObservaciones.Name = "uxtxtObservaciones"
        Me.uxtxtObservaciones.NombreCampo = "Observaciones"
        Me.uxtxtObservaciones.NombreParametro = "@Observaciones"
        Me.uxtxtObservaciones.Size = New System.Drawing.Size(562, 68)
        Me.uxtxtObservaciones.TabIndex = 2
        Me.uxtxtObservaciones.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtObservaciones.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Otros
        '
        'uxpckFechaCreacion
        '
        Me.uxpckFechaCreacion.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxpckFechaCreacion.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaCreacion.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFechaCreacion.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.PrimeroMesAnterior
        Me.uxpckFechaCreacion.Estilo = Recursos.LabelBase.EstiloControl.Estándar
        Me.uxpckFechaCreacion.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Estándar
        Me.uxpckFechaCreacion.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFechaCreacion.Label.AutoSize = True
        Me.uxpckFechaCreacion.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFechaCreacion.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFechaCreacion.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFechaCreacion.Label.Name = "uxlblEtiqueta"
        Me.uxpckFechaCreacion.Label.Size = New System.Drawing.Size(60, 13)
        Me.uxpckFechaCreacion.Label.TabIndex = 0
        Me.uxpckFechaCreacion.Label.Text = "F. creación"
        Me.uxpckFechaCreacion.Location = New System.Drawing.Point(410, 28)
        Me.uxpckFechaCreacion.MargenPanelControles = -50
        Me.uxpckFechaCreacion.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFechaCreacion.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFechaCreacion.Name = "uxpckFechaCreacion"
        Me.uxpckFechaCreacion.NombreCampo = "FechaCreacion"
        Me.uxpckFechaCreacion.NombreParametro = "@FechaCreacion"
        Me.uxpckFechaCreacion.Size = New System.Drawing.Size(158, 24)
        Me.uxpckFechaCreacion.TabIndex = 1
        '
        'uxtxtNombre
        '
        Me.uxtxtNombre.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtNombre.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtNombre.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtNombre.Estilo = Recursos.LabelBase.EstiloControl.Estándar
        Me.uxtxtNombre.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Estándar
        Me.uxtxtNombre.Formato = Nothing
        Me.uxtxtNombre.Label.AutoSize = True
        Me.uxtxtNombre.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtNombre.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtNombre.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtNombre.Label.Name = "uxlblEtiqueta"
        Me.uxtxtNombre.Label.Size = New System.Drawing.Size(44, 13)
        Me.uxtxtNombre.Label.TabIndex = 0
        Me.uxtxtNombre.Label.Text = "Nombre"
        Me.uxtxtNombre.Location = New System.Drawing.Point(6, 28)
        Me.uxtxtNombre.MargenPanelControles = -65
        Me.uxtxtNombre.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtNombre.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtNombre.Name = "uxtxtNombre"
        Me.uxtxtNombre.NombreCampo = "Nombre"
        Me.uxtxtNombre.NombreParametro = "@Nombre"
        Me.uxtxtNombre.Size = New System.Drawing.Size(375, 24)
        Me.uxtxtNombre.TabIndex = 0
        Me.uxtxtNombre.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtNombre.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Otros
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.DataTableTodo = Nothing
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.ModificandoDataSource = False
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'uxColumnIdArchivoAgrupacionArchivo
        '
        Me.uxColumnIdArchivoAgrupacionArchivo.DataPropertyName = "IdArchivoAgrupacionArchivo"
        Me.uxColumnIdArchivoAgrupacionArchivo.HeaderText = "IdArchivoAgrupacionArchivo"
        Me.uxColumnIdArchivoAgrupacionArchivo.Name = "uxColumnIdArchivoAgrupacionArchivo"
        Me.uxColumnIdArchivoAgrupacionArchivo.ReadOnly = True
        Me.uxColumnIdArchivoAgrupacionArchivo.Visible = False
        '
        'uxColumnVerVersiones
        '
        Me.uxColumnVerVersiones.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnVerVersiones.HeaderText = ""
        Me.uxColumnVerVersiones.Name = "uxColumnVerVersiones"
        Me.uxColumnVerVersiones.ReadOnly = True
        Me.uxColumnVerVersiones.Width = 23
        '
        'uxColumnVersionTotal
        '
        Me.uxColumnVersionTotal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnVersionTotal.DataPropertyName = "VersionTotal"
        Me.uxColumnVersionTotal.HeaderText = "Versión"
        Me.uxColumnVersionTotal.Name = "uxColumnVersionTotal"
        Me.uxColumnVersionTotal.ReadOnly = True
        Me.uxColumnVersionTotal.Width = 24
        '
        'uxColumnIcono
        '
        Me.uxColumnIcono.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIcono.HeaderText = ""
        Me.uxColumnIcono.Name = "uxColumnIcono"
        Me.uxColumnIcono.ReadOnly = True
        Me.uxColumnIcono.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnIcono.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnIcono.ToolTipText = "Icono"
        Me.uxColumnIcono.Width = 23
        '
        'uxColumnAbrir
        '
        Me.uxColumnAbrir.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnAbrir.HeaderText = ""
        Me.uxColumnAbrir.Name = "uxColumnAbrir"
        Me.uxColumnAbrir.ReadOnly = True
        Me.uxColumnAbrir.ToolTipText = "Abrir"
        Me.uxColumnAbrir.Width = 23
        '
        'uxColumnDescargar
        '
        Me.uxColumnDescargar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDescargar.HeaderText = ""
        Me.uxColumnDescargar.Name = "uxColumnDescargar"
        Me.uxColumnDescargar.ReadOnly = True
        Me.uxColumnDescargar.ToolTipText = "Descargar"
        Me.uxColumnDescargar.Width = 23
        '
        'uxColumnImprimir
        '
        Me.uxColumnImprimir.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnImprimir.HeaderText = ""
        Me.uxColumnImprimir.Name = "uxColumnImprimir"
        Me.uxColumnImprimir.ReadOnly = True
        Me.uxColumnImprimir.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnImprimir.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnImprimir.ToolTipText = "Imprimir"
        Me.uxColumnImprimir.Width = 23
        '
        'uxColumnEnviarCorreo
        '
        Me.uxColumnEnviarCorreo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnEnviarCorreo.HeaderText = ""
        Me.uxColumnEnviarCorreo.Name = "uxColumnEnviarCorreo"
        Me.uxColumnEnviarCorreo.ReadOnly = True
        Me.uxColumnEnviarCorreo.ToolTipText = "Enviar correo"
        Me.uxColumnEnviarCorreo.Width = 23
        '
        'uxColumnArchivoTipo
        '
        Me.uxColumnArchivoTipo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnArchivoTipo.DataPropertyName = "NombreArchivoTipo"
        Me.uxColumnArchivoTipo.HeaderText = "Tipo de archivo"
        Me.uxColumnArchivoTipo.Name = "uxColumnArchivoTipo"
        Me.uxColumnArchivoTipo.ReadOnly = True
        Me.uxColumnArchivoTipo.Width = 120
        '
        'uxColumnNombre
        '
        Me.uxColumnNombre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnNombre.DataPropertyName = "Nombre"
        Me.uxColumnNombre.HeaderText = "Nombre"
        Me.uxColumnNombre.Name = "uxColumnNombre"
        Me.uxColumnNombre.ReadOnly = True
        Me.uxColumnNombre.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnNombre.Width = 200
        '
        'uxColumnDocumento
        '
        Me.uxColumnDocumento.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDocumento.DataPropertyName = "Documento"
        DataGridViewCellStyle2.Format = "d"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.uxColumnDocumento.DefaultCellStyle = DataGridViewCellStyle2
        Me.uxColumnDocumento.HeaderText = "Documento"
        Me.uxColumnDocumento.Name = "uxColumnDocumento"
        Me.uxColumnDocumento.ReadOnly = True
        Me.uxColumnDocumento.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'uxColumnIdArchivo
        '
        Me.uxColumnIdArchivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnIdArchivo.DataPropertyName = "IdArchivo"
        Me.uxColumnIdArchivo.HeaderText = "Código"
        Me.uxColumnIdArchivo.Name = "uxColumnIdArchivo"
        Me.uxColumnIdArchivo.ReadOnly = True
        Me.uxColumnIdArchivo.Width = 60
        '
        'uxColumnIdArchivoPadre
        '
        Me.uxColumnIdArchivoPadre.DataPropertyName = "IdArchivoPadre"
        Me.uxColumnIdArchivoPadre.HeaderText = "IdArchivoPadre"
        Me.uxColumnIdArchivoPadre.Name = "uxColumnIdArchivoPadre"
        Me.uxColumnIdArchivoPadre.ReadOnly = True
        Me.uxColumnIdArchivoPadre.Visible = False
        '
        'uxColumnMostrarOcultar
        '
        Me.uxColumnMostrarOcultar.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnMostrarOcultar.DataPropertyName = "MostrarOcultar"
        Me.uxColumnMostrarOcultar.HeaderText = ""
        Me.uxColumnMostrarOcultar.Name = "uxColumnMostrarOcultar"
        Me.uxColumnMostrarOcultar.ReadOnly = True
        Me.uxColumnMostrarOcultar.Visible = False
        Me.uxColumnMostrarOcultar.Width = 30
        '
        'uxColumnDibujoCarpeta
        '
        Me.uxColumnDibujoCarpeta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnDibujoCarpeta.HeaderText = ""
        Me.uxColumnDibujoCarpeta.Name = "uxColumnDibujoCarpeta"
        Me.uxColumnDibujoCarpeta.ReadOnly = True
        Me.uxColumnDibujoCarpeta.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.uxColumnDibujoCarpeta.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.uxColumnDibujoCarpeta.Visible = False
        Me.uxColumnDibujoCarpeta.Width = 30
        '
        'uxColumnVersionPrincipal
        '
        Me.uxColumnVersionPrincipal.DataPropertyName = "VersionPrincipal"
        Me.uxColumnVersionPrincipal.HeaderText = "VersionPrincipal"
        Me.uxColumnVersionPrincipal.Name = "uxColumnVersionPrincipal"
        Me.uxColumnVersionPrincipal.ReadOnly = True
        Me.uxColumnVersionPrincipal.Visible = False
        '
        'uxColumnVersionSecundaria
        '
        Me.uxColumnVersionSecundaria.DataPropertyName = "VersionSecundaria"
        Me.uxColumnVersionSecundaria.HeaderText = "VersionSecundara"
        Me.uxColumnVersionSecundaria.Name = "uxColumnVersionSecundaria"
        Me.uxColumnVersionSecundaria.ReadOnly = True
        Me.uxColumnVersionSecundaria.Visible = False
        '
        'uxColumnUsuarioMod
        '
        Me.uxColumnUsuarioMod.DataPropertyName = "UsuarioModificacion"
        Me.uxColumnUsuarioMod.HeaderText = "Usuario mod."
        Me.uxColumnUsuarioMod.Name = "uxColumnUsuarioMod"
        Me.uxColumnUsuarioMod.ReadOnly = True
        '
        'uxColumnTipoUsuarioMod
        '
        Me.uxColumnTipoUsuarioMod.DataPropertyName = "TipoUsuarioModificacion"
        Me.uxColumnTipoUsuarioMod.HeaderText = "T.usu. mod."
        Me.uxColumnTipoUsuarioMod.Name = "uxColumnTipoUsuarioMod"
        Me.uxColumnTipoUsuarioMod.ReadOnly = True
        '
        'uxColumnFechaCreacionArchivo
        '
        Me.uxColumnFechaCreacionArchivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaCreacionArchivo.DataPropertyName = "FechaCreacionArchivo"
        Me.uxColumnFechaCreacionArchivo.HeaderText = "F. creación arch."
        Me.uxColumnFechaCreacionArchivo.Name = "uxColumnFechaCreacionArchivo"
        Me.uxColumnFechaCreacionArchivo.ReadOnly = True
        Me.uxColumnFechaCreacionArchivo.Width = 120
        '
        'uxColumnFechaModificacionArchivo
        '
        Me.uxColumnFechaModificacionArchivo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaModificacionArchivo.DataPropertyName = "FechaModificacionArchivo"
        Me.uxColumnFechaModificacionArchivo.HeaderText = "F. modificación arch."
        Me.uxColumnFechaModificacionArchivo.Name = "uxColumnFechaModificacionArchivo"
        Me.uxColumnFechaModificacionArchivo.ReadOnly = True
        Me.uxColumnFechaModificacionArchivo.Width = 135
        '
        'uxColumnFechaCreacionRegistro
        '
        Me.uxColumnFechaCreacionRegistro.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaCreacionRegistro.DataPropertyName = "FechaCreacionRegistro"
        Me.uxColumnFechaCreacionRegistro.HeaderText = "F. creación reg."
        Me.uxColumnFechaCreacionRegistro.Name = "uxColumnFechaCreacionRegistro"
        Me.uxColumnFechaCreacionRegistro.ReadOnly = True
        Me.uxColumnFechaCreacionRegistro.Width = 115
        '
        'uxColumnFechaModificacionRegistro
        '
        Me.uxColumnFechaModificacionRegistro.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnFechaModificacionRegistro.DataPropertyName = "FechaModificacionRegistro"
        Me.uxColumnFechaModificacionRegistro.HeaderText = "F.modificación reg."
        Me.uxColumnFechaModificacionRegistro.Name = "uxColumnFechaModificacionRegistro"
        Me.uxColumnFechaModificacionRegistro.ReadOnly = True
        Me.uxColumnFechaModificacionRegistro.Width = 135
        '
        'uxColumnRutaDestino
        '
        Me.uxColumnRutaDestino.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnRutaDestino.DataPropertyName = "RutaDestinoTexto"
        Me.uxColumnRutaDestino.HeaderText = "Ruta destino"
        Me.uxColumnRutaDestino.Name = "uxColumnRutaDestino"
        Me.uxColumnRutaDestino.ReadOnly = True
        Me.uxColumnRutaDestino.Width = 200
        '
        'uxColumnRutaDestinoOculta
        '
        Me.uxColumnRutaDestinoOculta.DataPropertyName = "RutaDestino"
        Me.uxColumnRutaDestinoOculta.HeaderText = "RutaDestino"
        Me.uxColumnRutaDestinoOculta.Name = "uxColumnRutaDestinoOculta"
        Me.uxColumnRutaDestinoOculta.ReadOnly = True
        Me.uxColumnRutaDestinoOculta.Visible = False
        '
        'uxColumnModoGuardado
        '
        Me.uxColumnModoGuardado.DataPropertyName = "ModoGuardado"
        Me.uxColumnModoGuardado.HeaderText = "ModoGuardado"
        Me.uxColumnModoGuardado.Name = "uxColumnModoGuardado"
        Me.uxColumnModoGuardado.ReadOnly = True
        Me.uxColumnModoGuardado.Visible = False
        '
        'uxColumnModoTrabajo
        '
        Me.uxColumnModoTrabajo.DataPropertyName = "ModoTrabajo"
        Me.uxColumnModoTrabajo.HeaderText = "ModoTrabajo"
        Me.uxColumnModoTrabajo.Name = "uxColumnModoTrabajo"
        Me.uxColumnModoTrabajo.ReadOnly = True
        Me.uxColumnModoTrabajo.Visible = False
        '
        'uxColumnCarpeta
        '
        Me.uxColumnCarpeta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.uxColumnCarpeta.DataPropertyName = "Carpeta"
        Me.uxColumnCarpeta.HeaderText = "Carpeta"
        Me.uxColumnCarpeta.Name = "uxColumnCarpeta"
        Me.uxColumnCarpeta.ReadOnly = True
        Me.uxColumnCarpeta.Width = 55
        '
        'uxColumnTamano
        '
        Me.uxColumnTamano.DataPropertyName = "TamanoTexto"
        Me.uxColumnTamano.HeaderText = "Tamaño"
        Me.uxColumnTamano.Name = "uxColumnTamano"
        Me.uxColumnTamano.ReadOnly = True
        '
        'uxColumnDireccionWeb
        '
        Me.uxColumnDireccionWeb.DataPropertyName = "DireccionWeb"
        Me.uxColumnDireccionWeb.HeaderText = "DireccionWeb"
        Me.uxColumnDireccionWeb.Name = "uxColumnDireccionWeb"
        Me.uxColumnDireccionWeb.ReadOnly = True
        Me.uxColumnDireccionWeb.Visible = False
        '
        'uxColumnDireccionFtp
        '
        Me.uxColumnDireccionFtp.DataPropertyName = "DireccionFtp"
        Me.uxColumnDireccionFtp.HeaderText = "DireccionFtp"
        Me.uxColumnDireccionFtp.Name = "uxColumnDireccionFtp"
        Me.uxColumnDireccionFtp.ReadOnly = True
        Me.uxColumnDireccionFtp.Visible = False
        '
        'uxColumnServidorFtp
        '
        Me.uxColumnServidorFtp.DataPropertyName = "ServidorFtp"
        Me.uxColumnServidorFtp.HeaderText = "ServidorFtp"
        Me.uxColumnServidorFtp.Name = "uxColumnServidorFtp"
        Me.uxColumnServidorFtp.ReadOnly = True
        Me.uxColumnServidorFtp.Visible = False
        '
        'uxColumnUsuarioFtp
        '
        Me.uxColumnUsuarioFtp.DataPropertyName = "UsuarioFtp"
        Me.uxColumnUsuarioFtp.HeaderText = "UsuarioFtp"
        Me.uxColumnUsuarioFtp.Name = "uxColumnUsuarioFtp"
        Me.uxColumnUsuarioFtp.ReadOnly = True
        Me.uxColumnUsuarioFtp.Visible = False
        '
        'uxColumnContrasenaFtp
        '
        Me.uxColumnContrasenaFtp.DataPropertyName = "ContrasenaFtp"
        Me.uxColumnContrasenaFtp.HeaderText = "ContrasenaFtp"
        Me.uxColumnContrasenaFtp.Name = "uxColumnContrasenaFtp"
        Me.uxColumnContrasenaFtp.ReadOnly = True
        Me.uxColumnContrasenaFtp.Visible = False
        '
        'ArchivosAgrupacionesModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(592, 416)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ArchivosAgrupacionesModiForm"
        Me.NombreId = "@IdArchivoAgrupacion"
        Me.NombreIdRegistro = "IdArchivoAgrupacion"
        Me.ProcDelete = "up_ArchivosAgrupaciones_Delete"
        Me.ProcInsert = "up_ArchivosAgrupaciones_Insert"
        Me.ProcSelect = "up_ArchivosAgrupaciones_Select"
        Me.ProcUpdate = "up_ArchivosAgrupaciones_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "MaletinNegro16"
        Me.Text = "Añadir / modificar agrupaciones de archivos"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxgrdDetalles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxgrd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxpckFechaCreacion As Recursos.LabelDate
    Friend WithEvents uxtxtNombre As Recursos.LabelText
    Friend WithEvents uxtxtObservaciones As Recursos.LabelText
    Friend WithEvents uxfndArchivo As Recursos.LabelBuscar
    Friend WithEvents uxbtnAñadir As System.Windows.Forms.Button
    Friend WithEvents uxbtnEliminar As System.Windows.Forms.Button
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxgrdDetalles As System.Windows.Forms.DataGridView
    Friend WithEvents uxColumnIdArchivoPropietario2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdArchivoPadre2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCarpeta2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDocumento2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersion2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIcono2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnAbrir2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnDescargar2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnImprimir2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnEnviarCorreo2 As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnUsuarioModificacion2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoUsuarioModificacion2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaCreacion2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaModificacion2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaCreacionRegistro2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaModificacionRegistro2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnModoTrabajo2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnModoGuardado2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRutaDestinoTexto2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnServidorFtp2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnUsuarioFtp2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnContraseñaFtp2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDireccionWeb2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxSaveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents uxColumnIdArchivoAgrupacionArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVerVersiones As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnVersionTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIcono As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnAbrir As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnDescargar As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnImprimir As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnEnviarCorreo As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnArchivoTipo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDocumento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdArchivoPadre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnMostrarOcultar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDibujoCarpeta As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnVersionPrincipal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnVersionSecundaria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnUsuarioMod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoUsuarioMod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaCreacionArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaModificacionArchivo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaCreacionRegistro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaModificacionRegistro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRutaDestino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnRutaDestinoOculta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnModoGuardado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnModoTrabajo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCarpeta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTamano As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDireccionWeb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDireccionFtp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnServidorFtp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnUsuarioFtp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnContrasenaFtp As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
