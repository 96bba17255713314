<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArchivosMovimientosModiForm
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
        Dim ToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim ToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxlblTexto = New System.Windows.Forms.Label()
        Me.uxbtnExaminarDestino = New System.Windows.Forms.Button()
        Me.uxbtnExaminarActual = New System.Windows.Forms.Button()
        Me.uxtxtRutaDestino = New Recursos.LabelText()
        Me.uxpckFecha = New Recursos.LabelDate()
        Me.uxtxtRutaActual = New Recursos.LabelText()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        Me.uxFolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(252, 204)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(318, 204)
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
        Me.uxgbx.Controls.Add(Me.uxlblTexto)
        Me.uxgbx.Controls.Add(Me.uxbtnExaminarDestino)
        Me.uxgbx.Controls.Add(Me.uxbtnExaminarActual)
        Me.uxgbx.Controls.Add(Me.uxtxtRutaDestino)
        Me.uxgbx.Controls.Add(Me.uxpckFecha)
        Me.uxgbx.Controls.Add(Me.uxtxtRutaActual)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(372, 194)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos del movimiento de archivos"
        '
        'uxlblTexto
        '
        Me.uxlblTexto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxlblTexto.Location = New System.Drawing.Point(15, 125)
        Me.uxlblTexto.Name = "uxlblTexto"
        Me.uxlblTexto.Size = New System.Drawing.Size(343, 46)
        Me.uxlblTexto.TabIndex = 10
        Me.uxlblTexto.Text = "Se procederá a la modificación de la ruta en Base de Datos  de los archivos guard" & _
            "ados en Ruta destino y los accesos directos. Se deberá modificar la ubicación de" & _
            " los archivos manualmente. "
        '
        'uxbtnExaminarDestino
        '
        Me.uxbtnExaminarDestino.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnExaminarDestino.Location = New System.Drawing.Point(329, 79)
        Me.uxbtnExaminarDestino.Name = "uxbtnExaminarDestino"
        Me.uxbtnExaminarDestino.Size = New System.Drawing.Size(32, 24)
        Me.uxbtnExaminarDestino.TabIndex = 9
        Me.uxbtnExaminarDestino.Tag = "CarpetaAmarillaVarios16"
        Me.uxbtnExaminarDestino.UseVisualStyleBackColor = True
        '
        'uxbtnExaminarActual
        '
        Me.uxbtnExaminarActual.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnExaminarActual.Location = New System.Drawing.Point(329, 55)
        Me.uxbtnExaminarActual.Name = "uxbtnExaminarActual"
        Me.uxbtnExaminarActual.Size = New System.Drawing.Size(32, 24)
        Me.uxbtnExaminarActual.TabIndex = 8
        Me.uxbtnExaminarActual.Tag = "CarpetaAmarillaVarios16"
        Me.uxbtnExaminarActual.UseVisualStyleBackColor = True
        '
        'uxtxtRutaDestino
        '
        Me.uxtxtRutaDestino.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRutaDestino.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaDestino.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtRutaDestino.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtRutaDestino.Estilo = Recursos.LabelBase.EstiloControl.def
        Me.uxtxtRutaDestino.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.def
        Me.uxtxtRutaDestino.Formato = Nothing
        Me.uxtxtRutaDestino.Label.AutoSize = True
        Me.uxtxtRutaDestino.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaDestino.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtRutaDestino.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtRutaDestino.Label.Name = "uxlblEtiqueta"
        Me.uxtxtRutaDestino.Label.Size = New System.Drawing.Size(67, 13)
        Me.uxtxtRutaDestino.Label.TabIndex = 0
        Me.uxtxtRutaDestino.Label.Text = "Ruta destino"
        Me.uxtxtRutaDestino.Location = New System.Drawing.Point(13, 79)
        Me.uxtxtRutaDestino.MargenPanelControles = -40
        Me.uxtxtRutaDestino.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtRutaDestino.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtRutaDestino.Name = "uxtxtRutaDestino"
        Me.uxtxtRutaDestino.NombreCampo = "RutaDestino"
        Me.uxtxtRutaDestino.NombreParametro = "@RutaDestino"
        Me.uxtxtRutaDestino.Size = New System.Drawing.Size(312, 24)
        Me.uxtxtRutaDestino.TabIndex = 2
        Me.uxtxtRutaDestino.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtRutaDestino.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
        '
        'uxpckFecha
        '
        Me.uxpckFecha.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxpckFecha.DiaInicial = Recursos.DateTimePickerI.TipoDiaInicial.Hoy
        Me.uxpckFecha.Estilo = Recursos.LabelBase.EstiloControl.def
        Me.uxpckFecha.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.def
        Me.uxpckFecha.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.uxpckFecha.Label.AutoSize = True
        Me.uxpckFecha.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxpckFecha.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxpckFecha.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxpckFecha.Label.Name = "uxlblEtiqueta"
        Me.uxpckFecha.Label.Size = New System.Drawing.Size(37, 13)
        Me.uxpckFecha.Label.TabIndex = 0
        Me.uxpckFecha.Label.Text = "Fecha"
        Me.uxpckFecha.Location = New System.Drawing.Point(18, 31)
        Me.uxpckFecha.MargenPanelControles = -45
        Me.uxpckFecha.Margin = New System.Windows.Forms.Padding(0)
        Me.uxpckFecha.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxpckFecha.Name = "uxpckFecha"
        Me.uxpckFecha.NombreCampo = "Fecha"
        Me.uxpckFecha.NombreParametro = "@Fecha"
        Me.uxpckFecha.ShowCheckBox = False
        Me.uxpckFecha.Size = New System.Drawing.Size(153, 24)
        Me.uxpckFecha.TabIndex = 1
        '
        'uxtxtRutaActual
        '
        Me.uxtxtRutaActual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxtxtRutaActual.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaActual.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtRutaActual.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtRutaActual.Estilo = Recursos.LabelBase.EstiloControl.def
        Me.uxtxtRutaActual.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.def
        Me.uxtxtRutaActual.Formato = Nothing
        Me.uxtxtRutaActual.Label.AutoSize = True
        Me.uxtxtRutaActual.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtRutaActual.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtRutaActual.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtRutaActual.Label.Name = "uxlblEtiqueta"
        Me.uxtxtRutaActual.Label.Size = New System.Drawing.Size(62, 13)
        Me.uxtxtRutaActual.Label.TabIndex = 0
        Me.uxtxtRutaActual.Label.Text = "Ruta actual"
        Me.uxtxtRutaActual.Location = New System.Drawing.Point(13, 55)
        Me.uxtxtRutaActual.MargenPanelControles = -40
        Me.uxtxtRutaActual.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtRutaActual.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtRutaActual.Name = "uxtxtRutaActual"
        Me.uxtxtRutaActual.NombreCampo = "RutaActual"
        Me.uxtxtRutaActual.NombreParametro = "@RutaActual"
        Me.uxtxtRutaActual.Size = New System.Drawing.Size(312, 24)
        Me.uxtxtRutaActual.TabIndex = 0
        Me.uxtxtRutaActual.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtRutaActual.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Normal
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
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'ArchivosMovimientosModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(383, 262)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ArchivosMovimientosModiForm"
        Me.NombreId = "@IdArchivoMovimiento"
        Me.NombreIdRegistro = "IdArchivoMovimiento"
        Me.ProcDelete = "up_ArchivosMovimientos_Delete"
        Me.ProcInsert = "up_ArchivosMovimientos_Insert"
        Me.ProcSelect = "up_ArchivosMovimientos_Select"
        Me.ProcUpdate = "up_ArchivosMovimientos_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "Varios16"
        Me.Text = "Añadir / modificar movimiento de archivos"
        ToolTipRow1.Control = Me.uxbtnGuardar
        ToolTipRow1.Texto = "Guarda los cambios realizados."
        ToolTipRow2.Control = Me.uxbtnSalir
        ToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(ToolTipRow1)
        Me.ToolTipColeccion.Add(ToolTipRow2)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uxgbx.ResumeLayout(False)
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uxErrorProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents uxMenuGrid As Recursos.MenuGrid
    Friend WithEvents uxbtnSalir As System.Windows.Forms.Button
    Friend WithEvents uxbtnGuardar As System.Windows.Forms.Button
    Friend WithEvents uxgbx As System.Windows.Forms.GroupBox
    Friend WithEvents uxpckFecha As Recursos.LabelDate
    Friend WithEvents uxtxtRutaActual As Recursos.LabelText
    Friend WithEvents uxtxtRutaDestino As Recursos.LabelText
    Friend WithEvents uxFolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents uxbtnExaminarDestino As System.Windows.Forms.Button
    Friend WithEvents uxbtnExaminarActual As System.Windows.Forms.Button
    Friend WithEvents uxlblTexto As System.Windows.Forms.Label
End Class
