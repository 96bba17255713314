Imports Recursos.Comun.ControlUX
Partial Class AvisosRegistroForm
    Inherits GalvaraFormBusqueda20

    Friend WithEvents uxStatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents uxToolStripStatusLabelFiltro As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripStatusLabelRegistros As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents uxToolStripProgressBar As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents uxfltAsunto As Recursos.FiltroText
    Friend WithEvents uxfltFechaInsercionDesde As Recursos.FiltroDateDesdeHasta
    Friend WithEvents uxgbxFiltros As System.Windows.Forms.GroupBox
    Friend WithEvents uxToolStripGeneral As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents uxToolStripButtonSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripDatos As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonFiltrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonVer As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxbtnBuscar As System.Windows.Forms.Button
    Friend WithEvents uxToolStripContainer As System.Windows.Forms.ToolStripContainer
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxfltIdAviso As Recursos.FiltroBuscar
    Friend WithEvents uxfltDestinatariosCCO As Recursos.FiltroText
    Friend WithEvents uxfltDestinatariosCC As Recursos.FiltroText
    Friend WithEvents uxfltDestinatario As Recursos.FiltroText
    Friend WithEvents uxfltTexto As Recursos.FiltroText
    Friend WithEvents uxfltFechaEnvioRealDesde As Recursos.FiltroDateDesdeHasta
    Friend WithEvents uxfltRemitente As Recursos.FiltroCombo
    Friend WithEvents uxfltIdTipoEstadoEnvio As Recursos.FiltroCombo
    Friend WithEvents uxfltDescripcionUltimoError As Recursos.FiltroText
    Friend WithEvents uxfltIdTipoEjecucion As Recursos.FiltroCombo
    Friend WithEvents uxToolStripOtros As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonEnviar As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxToolStripButtonEnviarCopia As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxfltIdTipoPropietario As Recursos.FiltroCombo
    Friend WithEvents uxToolStripButtonVerFormularioModificacion As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxSplitContainer As System.Windows.Forms.SplitContainer
    Friend WithEvents uxgrd As System.Windows.Forms.DataGridView
    Friend WithEvents uxgrdRegistroAvisosErrores As System.Windows.Forms.DataGridView
    Friend WithEvents uxToolStripArchivosAdjuntos As System.Windows.Forms.ToolStrip
    Friend WithEvents uxToolStripButtonArchivosAdjuntos As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxgbxLeyendaAdjuntos As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblAvisoSinAdjuntos As System.Windows.Forms.Label
    Friend WithEvents uxlblAvisoConAdjuntos As System.Windows.Forms.Label
    Friend WithEvents uxlblAvisoSinAdjuntosImagen As System.Windows.Forms.Label
    Friend WithEvents uxlblAvisoConAdjuntosImagen As System.Windows.Forms.Label
    Friend WithEvents uxgbxLeyendaNoVisible As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblNoVisibleColor As System.Windows.Forms.Label
    Friend WithEvents uxlblNoVisible As System.Windows.Forms.Label
    Friend WithEvents uxToolStripButtonVerAviso As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxgbxLeyendaTipoEnvio As System.Windows.Forms.GroupBox
    Friend WithEvents uxlblAvisoPorSms As System.Windows.Forms.Label
    Friend WithEvents uxlblAvisoPorMail As System.Windows.Forms.Label
    Friend WithEvents uxlblAvisoPorSmsImagen As System.Windows.Forms.Label
    Friend WithEvents uxlblAvisoPorMailImagen As System.Windows.Forms.Label
    Friend WithEvents uxToolStripButtonReintentarEnvio As System.Windows.Forms.ToolStripButton
    Friend WithEvents uxColumnIdRegistroAviso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoEstadoEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreAviso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTipoEnvioImagen As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnFechaInsercion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEnviarAPartirDeFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEnviarAPartirDeHora As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEnviarAPartirDe As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnEstadoImagen As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnEstadoEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFechaEnvioReal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTieneArchivosAdjuntos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTieneArchivosAdjuntosImagen As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnCuentaRemitente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDestinatario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDestinatariosCC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDestinatariosCCO As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnAsunto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnTexto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnDescripcionUltimoError As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnErrores As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents uxColumnIdAviso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnCodigoInsercion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdRemitente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdentificadorInterno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnNombreSubTipoEnvio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdDestinatario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnFormularioModificacionDestinatario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoAccesoAviso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoAccesoRegistroAviso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents uxColumnIdTipoEnvio As System.Windows.Forms.DataGridViewTextBoxColumn

    'Requerido por el Diseñador de Windows Forms
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.uxStatusStrip = New System.Windows.Forms.StatusStrip()
        Me.uxToolStripStatusLabelFiltro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripStatusLabelRegistros = New System.Windows.Forms.ToolStripStatusLabel()
        Me.uxToolStripProgressBar = New System.Windows.Forms.ToolStripProgressBar()
        Me.uxfltAsunto = New Recursos.FiltroText()
        Me.uxfltFechaInsercionDesde = New Recursos.FiltroDateDesdeHasta()
        Me.uxgbxFiltros = New System.Windows.Forms.GroupBox()
        Me.uxToolStripGeneral = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonNuevo = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonModificar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonEliminar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.uxToolStripButtonSalir = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripDatos = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonFiltrar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonBuscar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonVer = New System.Windows.Forms.ToolStripButton()
        Me.uxbtnBuscar = New System.Windows.Forms.Button()
        Me.uxToolStripContainer = New System.Windows.Forms.ToolStripContainer()
        Me.uxMenuGrid = New Recursos.MenuGrid()
        Me.uxfltIdAviso = New Recursos.FiltroBuscar()
        Me.uxfltDestinatariosCCO = New Recursos.FiltroText()
        Me.uxfltDestinatariosCC = New Recursos.FiltroText()
        Me.uxfltDestinatario = New Recursos.FiltroText()
        Me.uxfltTexto = New Recursos.FiltroText()
        Me.uxfltFechaEnvioRealDesde = New Recursos.FiltroDateDesdeHasta()
        Me.uxfltRemitente = New Recursos.FiltroCombo()
        Me.uxfltIdTipoEstadoEnvio = New Recursos.FiltroCombo()
        Me.uxfltDescripcionUltimoError = New Recursos.FiltroText()
        Me.uxfltIdTipoEjecucion = New Recursos.FiltroCombo()
        Me.uxToolStripOtros = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonEnviar = New System.Windows.Forms.ToolStripButton()
        Me.uxToolStripButtonEnviarCopia = New System.Windows.Forms.ToolStripButton()
        Me.uxfltIdTipoPropietario = New Recursos.FiltroCombo()
        Me.uxToolStripButtonVerFormularioModificacion = New System.Windows.Forms.ToolStripButton()
        Me.uxSplitContainer = New System.Windows.Forms.SplitContainer()
        Me.uxgrd = New System.Windows.Forms.DataGridView()
        Me.uxgrdRegistroAvisosErrores = New System.Windows.Forms.DataGridView()
        Me.uxToolStripArchivosAdjuntos = New System.Windows.Forms.ToolStrip()
        Me.uxToolStripButtonArchivosAdjuntos = New System.Windows.Forms.ToolStripButton()
        Me.uxgbxLeyendaAdjuntos = New System.Windows.Forms.GroupBox()
        Me.uxlblAvisoSinAdjuntos = New System.Windows.Forms.Label()
        Me.uxlblAvisoConAdjuntos = New System.Windows.Forms.Label()
        Me.uxlblAvisoSinAdjuntosImagen = New System.Windows.Forms.Label()
        Me.uxlblAvisoConAdjuntosImagen = New System.Windows.Forms.Label()
        Me.uxgbxLeyendaNoVisible = New System.Windows.Forms.GroupBox()
        Me.uxlblNoVisibleColor = New System.Windows.Forms.Label()
        Me.uxlblNoVisible = New System.Windows.Forms.Label()
        Me.uxToolStripButtonVerAviso = New System.Windows.Forms.ToolStripButton()
        Me.uxgbxLeyendaTipoEnvio = New System.Windows.Forms.GroupBox()
        Me.uxlblAvisoPorSms = New System.Windows.Forms.Label()
        Me.uxlblAvisoPorMail = New System.Windows.Forms.Label()
        Me.uxlblAvisoPorSmsImagen = New System.Windows.Forms.Label()
        Me.uxlblAvisoPorMailImagen = New System.Windows.Forms.Label()
        Me.uxToolStripButtonReintentarEnvio = New System.Windows.Forms.ToolStripButton()
        Me.uxColumnIdRegistroAviso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoEstadoEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombreAviso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTipoEnvioImagen = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnFechaInsercion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnEnviarAPartirDeFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnEnviarAPartirDeHora = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnEnviarAPartirDe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnEstadoImagen = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnEstadoEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFechaEnvioReal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTieneArchivosAdjuntos = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTieneArchivosAdjuntosImagen = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnCuentaRemitente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDestinatario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDestinatariosCC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDestinatariosCCO = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnAsunto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnTexto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnDescripcionUltimoError = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnErrores = New System.Windows.Forms.DataGridViewImageColumn()
        Me.uxColumnIdAviso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnCodigoInsercion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdRemitente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdentificadorInterno = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnNombreSubTipoEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdDestinatario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnFormularioModificacionDestinatario = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoAccesoAviso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoAccesoRegistroAviso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.uxColumnIdTipoEnvio = New System.Windows.Forms.DataGridViewTextBoxColumn()
        '
        'Barras de herramientas
        '
        Me.uxToolStripGeneral.Name = "uxToolStripGeneral"
        Me.uxToolStripGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonNuevo, Me.uxToolStripButtonVer, Me.uxToolStripButtonModificar, Me.uxToolStripButtonEliminar, Me.uxToolStripSeparator, Me.uxToolStripButtonSalir})
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripGeneral)
        Me.uxToolStripButtonNuevo.Name = "uxToolStripButtonNuevo"
        Me.uxToolStripButtonNuevo.Text = "Nuevo"
        Me.uxToolStripButtonVer.Name = "uxToolStripButtonVer"
        Me.uxToolStripButtonVer.Text = "Ver"
        Me.uxToolStripButtonModificar.Name = "uxToolStripButtonModificar"
        Me.uxToolStripButtonModificar.Text = "Modificar"
        Me.uxToolStripButtonEliminar.Name = "uxToolStripButtonEliminar"
        Me.uxToolStripButtonEliminar.Text = "Eliminar"
        Me.uxToolStripButtonSalir.Name = "uxToolStripButtonSalir"
        Me.uxToolStripButtonSalir.Text = "Salir"
        Me.uxToolStripDatos.Name = "uxToolStripDatos"
        Me.uxToolStripDatos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonFiltrar, Me.uxToolStripButtonBuscar})
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripDatos)
        Me.uxToolStripButtonFiltrar.Name = "uxToolStripButtonFiltrar"
        Me.uxToolStripButtonFiltrar.Text = "Filtrar"
        Me.uxToolStripButtonBuscar.Name = "uxToolStripButtonBuscar"
        Me.uxToolStripButtonBuscar.Text = "Buscar"
        Me.uxToolStripOtros.Name = "uxToolStripOtros"
        Me.uxToolStripOtros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonEnviar, Me.uxToolStripButtonEnviarCopia, Me.uxToolStripButtonReintentarEnvio, Me.uxToolStripButtonVerFormularioModificacion, Me.uxToolStripButtonVerAviso})
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripOtros)
        Me.uxToolStripButtonEnviar.Name = "uxToolStripButtonEnviar"
        Me.uxToolStripButtonEnviar.Text = "Enviar"
        Me.uxToolStripButtonEnviarCopia.Name = "uxToolStripButtonEnviarCopia"
        Me.uxToolStripButtonEnviarCopia.Text = "Enviar copia"
        Me.uxToolStripButtonReintentarEnvio.Name = "uxToolStripButtonReintentarEnvio"
        Me.uxToolStripButtonReintentarEnvio.Text = "Reintentar envío"
        Me.uxToolStripButtonVerFormularioModificacion.Name = "uxToolStripButtonVerFormularioModificacion"
        Me.uxToolStripButtonVerFormularioModificacion.Text = "Ver destinatario"
        Me.uxToolStripButtonVerAviso.Name = "uxToolStripButtonVerAviso"
        Me.uxToolStripButtonVerAviso.Text = "Ver aviso"
        Me.uxToolStripArchivosAdjuntos.Name = "uxToolStripArchivosAdjuntos"
        Me.uxToolStripArchivosAdjuntos.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripButtonArchivosAdjuntos})
        Me.uxToolStripContainer.TopToolStripPanel.Controls.Add(Me.uxToolStripArchivosAdjuntos)
        Me.uxToolStripButtonArchivosAdjuntos.Name = "uxToolStripButtonArchivosAdjuntos"
        Me.uxToolStripButtonArchivosAdjuntos.Text = "Archivos adjuntos"
        '
        'Filtros
        '
        Me.uxfltIdAviso.Name = "uxfltIdAviso"
        Me.uxfltIdAviso.CheckBox.Text = "Aviso"
        Me.uxfltIdAviso.Location = New System.Drawing.Point(6, 18)
        Me.uxfltIdAviso.Size = New System.Drawing.Size(290, 24)
        Me.uxfltIdAviso.NombreParametro = "@IdAviso"
        Me.uxgbxFiltros.Controls.Add(Me.uxfltIdAviso)
        Me.uxfltIdTipoEstadoEnvio.Name = "uxfltIdTipoEstadoEnvio"
        Me.uxfltIdTipoEstadoEnvio.CheckBox.Text = "Estado"
        Me.uxfltIdTipoEstadoEnvio.Location = New System.Drawing.Point(306, 18)
        Me.uxfltIdTipoEstadoEnvio.Size = New System.Drawing.Size(290, 24)
        Me.uxfltIdTipoEstadoEnvio.NombreParametro = "@IdTipoEstadoEnvio"
        Me.uxgbxFiltros.Controls.Add(Me.uxfltIdTipoEstadoEnvio)
        Me.uxfltIdTipoEjecucion.Name = "uxfltIdTipoEjecucion"
        Me.uxfltIdTipoEjecucion.CheckBox.Text = "Tipo de ejecución"
        Me.uxfltIdTipoEjecucion.Location = New System.Drawing.Point(606, 18)
        Me.uxfltIdTipoEjecucion.Size = New System.Drawing.Size(290, 24)
        Me.uxfltIdTipoEjecucion.NombreParametro = "@IdTipoEjecucion"
        Me.uxgbxFiltros.Controls.Add(Me.uxfltIdTipoEjecucion)
        Me.uxfltRemitente.Name = "uxfltRemitente"
        Me.uxfltRemitente.CheckBox.Text = "Remitente"
        Me.uxfltRemitente.Location = New System.Drawing.Point(6, 44)
        Me.uxfltRemitente.Size = New System.Drawing.Size(290, 24)
        Me.uxfltRemitente.NombreParametro = "@IdRemitente"
        Me.uxgbxFiltros.Controls.Add(Me.uxfltRemitente)
        Me.uxfltIdTipoPropietario.Name = "uxfltIdTipoPropietario"
        Me.uxfltIdTipoPropietario.CheckBox.Text = "Tipo de propietario"
        Me.uxfltIdTipoPropietario.Location = New System.Drawing.Point(306, 44)
        Me.uxfltIdTipoPropietario.Size = New System.Drawing.Size(290, 24)
        Me.uxfltIdTipoPropietario.NombreParametro = "@IdTipoPropietario"
        Me.uxgbxFiltros.Controls.Add(Me.uxfltIdTipoPropietario)
        Me.uxfltDestinatario.Name = "uxfltDestinatario"
        Me.uxfltDestinatario.CheckBox.Text = "Destinatario"
        Me.uxfltDestinatario.Location = New System.Drawing.Point(606, 44)
        Me.uxfltDestinatario.Size = New System.Drawing.Size(290, 24)
        Me.uxfltDestinatario.NombreParametro = "@Destinatario"
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDestinatario)
        Me.uxfltDestinatariosCC.Name = "uxfltDestinatariosCC"
        Me.uxfltDestinatariosCC.CheckBox.Text = "Destinatarios CC"
        Me.uxfltDestinatariosCC.Location = New System.Drawing.Point(6, 70)
        Me.uxfltDestinatariosCC.Size = New System.Drawing.Size(290, 24)
        Me.uxfltDestinatariosCC.NombreParametro = "@DestinatariosCC"
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDestinatariosCC)
        Me.uxfltDestinatariosCCO.Name = "uxfltDestinatariosCCO"
        Me.uxfltDestinatariosCCO.CheckBox.Text = "Destinatarios CCO"
        Me.uxfltDestinatariosCCO.Location = New System.Drawing.Point(306, 70)
        Me.uxfltDestinatariosCCO.Size = New System.Drawing.Size(290, 24)
        Me.uxfltDestinatariosCCO.NombreParametro = "@DestinatariosCCO"
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDestinatariosCCO)
        Me.uxfltAsunto.Name = "uxfltAsunto"
        Me.uxfltAsunto.CheckBox.Text = "Asunto"
        Me.uxfltAsunto.Location = New System.Drawing.Point(606, 70)
        Me.uxfltAsunto.Size = New System.Drawing.Size(290, 24)
        Me.uxfltAsunto.NombreParametro = "@Asunto"
        Me.uxgbxFiltros.Controls.Add(Me.uxfltAsunto)
        Me.uxfltTexto.Name = "uxfltTexto"
        Me.uxfltTexto.CheckBox.Text = "Texto"
        Me.uxfltTexto.Location = New System.Drawing.Point(6, 96)
        Me.uxfltTexto.Size = New System.Drawing.Size(290, 24)
        Me.uxfltTexto.NombreParametro = "@Texto"
        Me.uxgbxFiltros.Controls.Add(Me.uxfltTexto)
        Me.uxfltDescripcionUltimoError.Name = "uxfltDescripcionUltimoError"
        Me.uxfltDescripcionUltimoError.CheckBox.Text = "Último error"
        Me.uxfltDescripcionUltimoError.Location = New System.Drawing.Point(306, 96)
        Me.uxfltDescripcionUltimoError.Size = New System.Drawing.Size(290, 24)
        Me.uxfltDescripcionUltimoError.NombreParametro = "@DescripcionUltimoError"
        Me.uxgbxFiltros.Controls.Add(Me.uxfltDescripcionUltimoError)
        Me.uxfltFechaInsercionDesde.Name = "uxfltFechaInsercionDesde"
        Me.uxfltFechaInsercionDesde.CheckBox.Text = "Fecha de inserción"
        Me.uxfltFechaInsercionDesde.Location = New System.Drawing.Point(606, 96)
        Me.uxfltFechaInsercionDesde.Size = New System.Drawing.Size(290, 24)
        Me.uxfltFechaInsercionDesde.NombreParametroDesde = "@FechaInsercionDesde"
        Me.uxfltFechaInsercionDesde.NombreParametroHasta = "@FechaInsercionHasta"
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFechaInsercionDesde)
        Me.uxfltFechaEnvioRealDesde.Name = "uxfltFechaEnvioRealDesde"
        Me.uxfltFechaEnvioRealDesde.CheckBox.Text = "Fecha de envío"
        Me.uxfltFechaEnvioRealDesde.Location = New System.Drawing.Point(6, 122)
        Me.uxfltFechaEnvioRealDesde.Size = New System.Drawing.Size(290, 24)
        Me.uxfltFechaEnvioRealDesde.NombreParametroDesde = "@FechaEnvioRealDesde"
        Me.uxfltFechaEnvioRealDesde.NombreParametroHasta = "@FechaEnvioRealHasta"
        Me.uxgbxFiltros.Controls.Add(Me.uxfltFechaEnvioRealDesde)
        Me.uxfltIdAviso.ProcSelect = "up_av_Avisos_Select"
        Me.uxfltIdAviso.MiembroMostrar = "Nombre"
        Me.uxfltIdAviso.MiembroValor = "IdAviso"
        Me.uxfltIdTipoEstadoEnvio.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxfltIdTipoEstadoEnvio.MiembroMostrar = "Nombre"
        Me.uxfltIdTipoEstadoEnvio.MiembroValor = "IdTipo"
        Me.uxfltIdTipoEstadoEnvio.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", 5))
        Me.uxfltIdTipoEjecucion.ProcSelect = "up_av_TiposCerrados_Select"
        Me.uxfltIdTipoEjecucion.MiembroMostrar = "Nombre"
        Me.uxfltIdTipoEjecucion.MiembroValor = "IdTipo"
        Me.uxfltIdTipoEjecucion.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", 1))
        Me.uxfltRemitente.ProcSelect = "up_av_Remitentes_Select"
        Me.uxfltRemitente.MiembroMostrar = "Cuenta"
        Me.uxfltRemitente.MiembroValor = "IdRemitente"
        Me.uxfltIdTipoPropietario.ProcSelect = "up_av_TiposPropietarios_Select"
        Me.uxfltIdTipoPropietario.MiembroMostrar = "Nombre"
        Me.uxfltIdTipoPropietario.MiembroValor = "IdTipoPropietario"
        Me.uxbtnBuscar.Name = "uxbtnBuscar"
        Me.uxbtnBuscar.Text = "Buscar"
        Me.uxbtnBuscar.Location = New System.Drawing.Point(906, 18)
        Me.uxgbxFiltros.Controls.Add(Me.uxbtnBuscar)
        Me.uxgbxFiltros.Name = "uxgbxFiltros"
        Me.uxgbxFiltros.Text = "Filtros"
        Me.uxgbxFiltros.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'Leyendas
        '
        Me.uxgbxLeyendaTipoEnvio.Name = "uxgbxLeyendaTipoEnvio"
        Me.uxgbxLeyendaTipoEnvio.Text = "Tipo de envío"
        Me.uxgbxLeyendaTipoEnvio.Size = New System.Drawing.Size(220, 40)
        Me.uxgbxLeyendaTipoEnvio.Dock = System.Windows.Forms.DockStyle.Left
        Me.uxlblAvisoPorMail.Name = "uxlblAvisoPorMail"
        Me.uxlblAvisoPorMail.Text = "Correo"
        Me.uxlblAvisoPorMail.AutoSize = True
        Me.uxlblAvisoPorMail.Location = New System.Drawing.Point(22, 18)
        Me.uxlblAvisoPorMailImagen.Name = "uxlblAvisoPorMailImagen"
        Me.uxlblAvisoPorMailImagen.Size = New System.Drawing.Size(16, 16)
        Me.uxlblAvisoPorMailImagen.Location = New System.Drawing.Point(4, 16)
        Me.uxgbxLeyendaTipoEnvio.Controls.AddRange(New System.Windows.Forms.Control() {Me.uxlblAvisoPorMail, Me.uxlblAvisoPorMailImagen})
        Me.uxlblAvisoPorSms.Name = "uxlblAvisoPorSms"
        Me.uxlblAvisoPorSms.Text = "SMS"
        Me.uxlblAvisoPorSms.AutoSize = True
        Me.uxlblAvisoPorSms.Location = New System.Drawing.Point(132, 18)
        Me.uxlblAvisoPorSmsImagen.Name = "uxlblAvisoPorSmsImagen"
        Me.uxlblAvisoPorSmsImagen.Size = New System.Drawing.Size(16, 16)
        Me.uxlblAvisoPorSmsImagen.Location = New System.Drawing.Point(114, 16)
        Me.uxgbxLeyendaTipoEnvio.Controls.AddRange(New System.Windows.Forms.Control() {Me.uxlblAvisoPorSms, Me.uxlblAvisoPorSmsImagen})
        Me.uxgbxLeyendaAdjuntos.Name = "uxgbxLeyendaAdjuntos"
        Me.uxgbxLeyendaAdjuntos.Text = "Adjuntos"
        Me.uxgbxLeyendaAdjuntos.Size = New System.Drawing.Size(220, 40)
        Me.uxgbxLeyendaAdjuntos.Dock = System.Windows.Forms.DockStyle.Left
        Me.uxlblAvisoConAdjuntos.Name = "uxlblAvisoConAdjuntos"
        Me.uxlblAvisoConAdjuntos.Text = "Con adjuntos"
        Me.uxlblAvisoConAdjuntos.AutoSize = True
        Me.uxlblAvisoConAdjuntos.Location = New System.Drawing.Point(22, 18)
        Me.uxlblAvisoConAdjuntosImagen.Name = "uxlblAvisoConAdjuntosImagen"
        Me.uxlblAvisoConAdjuntosImagen.Size = New System.Drawing.Size(16, 16)
        Me.uxlblAvisoConAdjuntosImagen.Location = New System.Drawing.Point(4, 16)
        Me.uxgbxLeyendaAdjuntos.Controls.AddRange(New System.Windows.Forms.Control() {Me.uxlblAvisoConAdjuntos, Me.uxlblAvisoConAdjuntosImagen})
        Me.uxlblAvisoSinAdjuntos.Name = "uxlblAvisoSinAdjuntos"
        Me.uxlblAvisoSinAdjuntos.Text = "Sin adjuntos"
        Me.uxlblAvisoSinAdjuntos.AutoSize = True
        Me.uxlblAvisoSinAdjuntos.Location = New System.Drawing.Point(132, 18)
        Me.uxlblAvisoSinAdjuntosImagen.Name = "uxlblAvisoSinAdjuntosImagen"
        Me.uxlblAvisoSinAdjuntosImagen.Size = New System.Drawing.Size(16, 16)
        Me.uxlblAvisoSinAdjuntosImagen.Location = New System.Drawing.Point(114, 16)
        Me.uxgbxLeyendaAdjuntos.Controls.AddRange(New System.Windows.Forms.Control() {Me.uxlblAvisoSinAdjuntos, Me.uxlblAvisoSinAdjuntosImagen})
        Me.uxgbxLeyendaNoVisible.Name = "uxgbxLeyendaNoVisible"
        Me.uxgbxLeyendaNoVisible.Text = "No visible"
        Me.uxgbxLeyendaNoVisible.Size = New System.Drawing.Size(220, 40)
        Me.uxgbxLeyendaNoVisible.Dock = System.Windows.Forms.DockStyle.Left
        Me.uxlblNoVisible.Name = "uxlblNoVisible"
        Me.uxlblNoVisible.Text = "Registro no visible"
        Me.uxlblNoVisible.AutoSize = True
        Me.uxlblNoVisible.Location = New System.Drawing.Point(22, 18)
        Me.uxlblNoVisibleColor.Name = "uxlblNoVisibleColor"
        Me.uxlblNoVisibleColor.Size = New System.Drawing.Size(16, 16)
        Me.uxlblNoVisibleColor.Location = New System.Drawing.Point(4, 16)
        Me.uxgbxLeyendaNoVisible.Controls.AddRange(New System.Windows.Forms.Control() {Me.uxlblNoVisible, Me.uxlblNoVisibleColor})
        Me.uxlblNoVisibleColor.ForeColor = System.Drawing.Color.Gray
        Me.uxlblNoVisibleColor.Text = "Abc"
        Me.uxlblNoVisibleColor.AutoSize = True
        Me.uxgbxLeyendaNoVisible.Visible = False
        '
        'Rejillas
        '
        Me.uxColumnIdRegistroAviso.DataPropertyName = "IdRegistroAviso"
        Me.uxColumnIdRegistroAviso.HeaderText = "Id"
        Me.uxColumnIdRegistroAviso.Name = "uxColumnIdRegistroAviso"
        Me.uxColumnIdTipoEstadoEnvio.DataPropertyName = "IdTipoEstadoEnvio"
        Me.uxColumnIdTipoEstadoEnvio.HeaderText = "IdTipoEstadoEnvio"
        Me.uxColumnIdTipoEstadoEnvio.Visible = False
        Me.uxColumnIdTipoEstadoEnvio.Name = "uxColumnIdTipoEstadoEnvio"
        Me.uxColumnNombreAviso.DataPropertyName = "NombreAviso"
        Me.uxColumnNombreAviso.HeaderText = "Aviso"
        Me.uxColumnNombreAviso.Name = "uxColumnNombreAviso"
        Me.uxColumnTipoEnvioImagen.HeaderText = ""
        Me.uxColumnTipoEnvioImagen.Width = 24
        Me.uxColumnTipoEnvioImagen.Name = "uxColumnTipoEnvioImagen"
        Me.uxColumnFechaInsercion.DataPropertyName = "FechaInsercion"
        Me.uxColumnFechaInsercion.HeaderText = "Fecha de inserción"
        Me.uxColumnFechaInsercion.Name = "uxColumnFechaInsercion"
        Me.uxColumnEnviarAPartirDeFecha.DataPropertyName = "EnviarAPartirDeFecha"
        Me.uxColumnEnviarAPartirDeFecha.HeaderText = "EnviarAPartirDeFecha"
        Me.uxColumnEnviarAPartirDeFecha.Visible = False
        Me.uxColumnEnviarAPartirDeFecha.Name = "uxColumnEnviarAPartirDeFecha"
        Me.uxColumnEnviarAPartirDeHora.DataPropertyName = "EnviarAPartirDeHora"
        Me.uxColumnEnviarAPartirDeHora.HeaderText = "EnviarAPartirDeHora"
        Me.uxColumnEnviarAPartirDeHora.Visible = False
        Me.uxColumnEnviarAPartirDeHora.Name = "uxColumnEnviarAPartirDeHora"
        Me.uxColumnEnviarAPartirDe.DataPropertyName = "EnviarAPartirDe"
        Me.uxColumnEnviarAPartirDe.HeaderText = "Enviar a partir de"
        Me.uxColumnEnviarAPartirDe.Name = "uxColumnEnviarAPartirDe"
        Me.uxColumnEstadoImagen.HeaderText = ""
        Me.uxColumnEstadoImagen.Width = 24
        Me.uxColumnEstadoImagen.Name = "uxColumnEstadoImagen"
        Me.uxColumnEstadoEnvio.DataPropertyName = "EstadoEnvio"
        Me.uxColumnEstadoEnvio.HeaderText = "Estado"
        Me.uxColumnEstadoEnvio.Name = "uxColumnEstadoEnvio"
        Me.uxColumnFechaEnvioReal.DataPropertyName = "FechaEnvioReal"
        Me.uxColumnFechaEnvioReal.HeaderText = "Fecha de envío"
        Me.uxColumnFechaEnvioReal.Name = "uxColumnFechaEnvioReal"
        Me.uxColumnTieneArchivosAdjuntos.DataPropertyName = "TieneArchivosAdjuntos"
        Me.uxColumnTieneArchivosAdjuntos.HeaderText = "TieneArchivosAdjuntos"
        Me.uxColumnTieneArchivosAdjuntos.Visible = False
        Me.uxColumnTieneArchivosAdjuntos.Name = "uxColumnTieneArchivosAdjuntos"
        Me.uxColumnTieneArchivosAdjuntosImagen.HeaderText = ""
        Me.uxColumnTieneArchivosAdjuntosImagen.Width = 24
        Me.uxColumnTieneArchivosAdjuntosImagen.Name = "uxColumnTieneArchivosAdjuntosImagen"
        Me.uxColumnCuentaRemitente.DataPropertyName = "CuentaRemitente"
        Me.uxColumnCuentaRemitente.HeaderText = "Remitente"
        Me.uxColumnCuentaRemitente.Name = "uxColumnCuentaRemitente"
        Me.uxColumnDestinatario.DataPropertyName = "Destinatario"
        Me.uxColumnDestinatario.HeaderText = "Destinatario"
        Me.uxColumnDestinatario.Name = "uxColumnDestinatario"
        Me.uxColumnDestinatariosCC.DataPropertyName = "DestinatariosCC"
        Me.uxColumnDestinatariosCC.HeaderText = "CC"
        Me.uxColumnDestinatariosCC.Name = "uxColumnDestinatariosCC"
        Me.uxColumnDestinatariosCCO.DataPropertyName = "DestinatariosCCO"
        Me.uxColumnDestinatariosCCO.HeaderText = "CCO"
        Me.uxColumnDestinatariosCCO.Name = "uxColumnDestinatariosCCO"
        Me.uxColumnAsunto.DataPropertyName = "Asunto"
        Me.uxColumnAsunto.HeaderText = "Asunto"
        Me.uxColumnAsunto.Name = "uxColumnAsunto"
        Me.uxColumnTexto.DataPropertyName = "Texto"
        Me.uxColumnTexto.HeaderText = "Texto"
        Me.uxColumnTexto.Visible = False
        Me.uxColumnTexto.Name = "uxColumnTexto"
        Me.uxColumnDescripcionUltimoError.DataPropertyName = "DescripcionUltimoError"
        Me.uxColumnDescripcionUltimoError.HeaderText = "Último error"
        Me.uxColumnDescripcionUltimoError.Name = "uxColumnDescripcionUltimoError"
        Me.uxColumnErrores.HeaderText = ""
        Me.uxColumnErrores.Width = 24
        Me.uxColumnErrores.Name = "uxColumnErrores"
        Me.uxColumnIdAviso.DataPropertyName = "IdAviso"
        Me.uxColumnIdAviso.HeaderText = "IdAviso"
        Me.uxColumnIdAviso.Visible = False
        Me.uxColumnIdAviso.Name = "uxColumnIdAviso"
        Me.uxColumnCodigoInsercion.DataPropertyName = "CodigoInsercion"
        Me.uxColumnCodigoInsercion.HeaderText = "CodigoInsercion"
        Me.uxColumnCodigoInsercion.Visible = False
        Me.uxColumnCodigoInsercion.Name = "uxColumnCodigoInsercion"
        Me.uxColumnIdRemitente.DataPropertyName = "IdRemitente"
        Me.uxColumnIdRemitente.HeaderText = "IdRemitente"
        Me.uxColumnIdRemitente.Visible = False
        Me.uxColumnIdRemitente.Name = "uxColumnIdRemitente"
        Me.uxColumnIdentificadorInterno.DataPropertyName = "IdentificadorInterno"
        Me.uxColumnIdentificadorInterno.HeaderText = "IdentificadorInterno"
        Me.uxColumnIdentificadorInterno.Visible = False
        Me.uxColumnIdentificadorInterno.Name = "uxColumnIdentificadorInterno"
        Me.uxColumnNombreSubTipoEnvio.DataPropertyName = "NombreSubTipoEnvio"
        Me.uxColumnNombreSubTipoEnvio.HeaderText = "NombreSubTipoEnvio"
        Me.uxColumnNombreSubTipoEnvio.Visible = False
        Me.uxColumnNombreSubTipoEnvio.Name = "uxColumnNombreSubTipoEnvio"
        Me.uxColumnIdDestinatario.DataPropertyName = "IdDestinatario"
        Me.uxColumnIdDestinatario.HeaderText = "IdDestinatario"
        Me.uxColumnIdDestinatario.Visible = False
        Me.uxColumnIdDestinatario.Name = "uxColumnIdDestinatario"
        Me.uxColumnFormularioModificacionDestinatario.DataPropertyName = "FormularioModificacionDestinatario"
        Me.uxColumnFormularioModificacionDestinatario.HeaderText = "FormularioModificacionDestinatario"
        Me.uxColumnFormularioModificacionDestinatario.Visible = False
        Me.uxColumnFormularioModificacionDestinatario.Name = "uxColumnFormularioModificacionDestinatario"
        Me.uxColumnIdTipoAccesoAviso.DataPropertyName = "IdTipoAccesoAviso"
        Me.uxColumnIdTipoAccesoAviso.HeaderText = "IdTipoAccesoAviso"
        Me.uxColumnIdTipoAccesoAviso.Visible = False
        Me.uxColumnIdTipoAccesoAviso.Name = "uxColumnIdTipoAccesoAviso"
        Me.uxColumnIdTipoAccesoRegistroAviso.DataPropertyName = "IdTipoAccesoRegistroAviso"
        Me.uxColumnIdTipoAccesoRegistroAviso.HeaderText = "IdTipoAccesoRegistroAviso"
        Me.uxColumnIdTipoAccesoRegistroAviso.Visible = False
        Me.uxColumnIdTipoAccesoRegistroAviso.Name = "uxColumnIdTipoAccesoRegistroAviso"
        Me.uxColumnIdTipoEnvio.DataPropertyName = "IdTipoEnvio"
        Me.uxColumnIdTipoEnvio.HeaderText = "IdTipoEnvio"
        Me.uxColumnIdTipoEnvio.Visible = False
        Me.uxColumnIdTipoEnvio.Name = "uxColumnIdTipoEnvio"
        Me.uxgrd.Name = "uxgrd"
        Me.uxgrd.AllowUserToAddRows = False
        Me.uxgrd.ReadOnly = True
        Me.uxgrd.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.uxgrd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxgrd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.uxColumnIdRegistroAviso, Me.uxColumnIdTipoEstadoEnvio, Me.uxColumnNombreAviso, Me.uxColumnTipoEnvioImagen, Me.uxColumnFechaInsercion, Me.uxColumnEnviarAPartirDeFecha, Me.uxColumnEnviarAPartirDeHora, Me.uxColumnEnviarAPartirDe, Me.uxColumnEstadoImagen, Me.uxColumnEstadoEnvio, Me.uxColumnFechaEnvioReal, Me.uxColumnTieneArchivosAdjuntos, Me.uxColumnTieneArchivosAdjuntosImagen, Me.uxColumnCuentaRemitente, Me.uxColumnDestinatario, Me.uxColumnDestinatariosCC, Me.uxColumnDestinatariosCCO, Me.uxColumnAsunto, Me.uxColumnTexto, Me.uxColumnDescripcionUltimoError, Me.uxColumnErrores, Me.uxColumnIdAviso, Me.uxColumnCodigoInsercion, Me.uxColumnIdRemitente, Me.uxColumnIdentificadorInterno, Me.uxColumnNombreSubTipoEnvio, Me.uxColumnIdDestinatario, Me.uxColumnFormularioModificacionDestinatario, Me.uxColumnIdTipoAccesoAviso, Me.uxColumnIdTipoAccesoRegistroAviso, Me.uxColumnIdTipoEnvio})
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Grid = Me.uxgrd
        Me.uxgrdRegistroAvisosErrores.Name = "uxgrdRegistroAvisosErrores"
        Me.uxgrdRegistroAvisosErrores.AllowUserToAddRows = False
        Me.uxgrdRegistroAvisosErrores.ReadOnly = True
        Me.uxgrdRegistroAvisosErrores.Size = New System.Drawing.Size(500, 120)
        Me.uxgrdRegistroAvisosErrores.Visible = False
        Me.uxgrdRegistroAvisosErrores.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {})
        '
        'Contenedores
        '
        Me.uxSplitContainer.Name = "uxSplitContainer"
        Me.uxSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxSplitContainer.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.uxSplitContainer.SplitterDistance = 140
        Me.uxSplitContainer.Panel1.Controls.Add(Me.uxgbxFiltros)
        Me.uxSplitContainer.Panel2.Controls.AddRange(New System.Windows.Forms.Control() {Me.uxgrdRegistroAvisosErrores, Me.uxgrd, Me.uxgbxLeyendaNoVisible, Me.uxgbxLeyendaAdjuntos, Me.uxgbxLeyendaTipoEnvio})
        Me.uxgbxLeyendaNoVisible.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.uxgbxLeyendaAdjuntos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.uxgbxLeyendaTipoEnvio.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.uxToolStripStatusLabelFiltro.Name = "uxToolStripStatusLabelFiltro"
        Me.uxToolStripStatusLabelRegistros.Name = "uxToolStripStatusLabelRegistros"
        Me.uxToolStripProgressBar.Name = "uxToolStripProgressBar"
        Me.uxStatusStrip.Name = "uxStatusStrip"
        Me.uxStatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.uxToolStripStatusLabelFiltro, Me.uxToolStripStatusLabelRegistros, Me.uxToolStripProgressBar})
        Me.uxToolStripContainer.Name = "uxToolStripContainer"
        Me.uxToolStripContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uxToolStripContainer.ContentPanel.Controls.Add(Me.uxSplitContainer)
        Me.uxToolStripContainer.BottomToolStripPanel.Controls.Add(Me.uxStatusStrip)
        '
        'AvisosRegistroForm
        '
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.uxToolStripContainer)
        Me.Name = "AvisosRegistroForm"
        Me.Text = "Registro de avisos"
        Me.NombreId = "@IdRegistroAviso"
        Me.NombreIdRegistro = "IdRegistroAviso"
        Me.ProcDelete = "up_av_RegistroAvisos_Delete"
        Me.ProcSelect = "up_av_RegistroAvisos_Select"
        Me.GridPrincipal = Me.uxgrd
        Me.BotonBuscar = Me.uxbtnBuscar
        Me.GroupBoxFiltros = Me.uxgbxFiltros
        Me.ToolStripContainer = Me.uxToolStripContainer
        Me.ToolStripProgressBar = Me.uxToolStripProgressBar
        Me.ToolStripStatusLabelFiltro = Me.uxToolStripStatusLabelFiltro
        Me.ToolStripStatusLabelRegistros = Me.uxToolStripStatusLabelRegistros
    End Sub

End Class
