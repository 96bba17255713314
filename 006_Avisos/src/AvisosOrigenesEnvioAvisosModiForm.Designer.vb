<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AvisosOrigenesEnvioAvisosModiForm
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
        Me.uxcmbPredeterminado = New Recursos.LabelCombo()
        Me.uxfndIdAviso = New Recursos.LabelBuscar()
        Me.uxfndIdOrigenEnvio = New Recursos.LabelBuscar()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxbtnGuardar.Location = New System.Drawing.Point(501, 208)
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
        Me.uxbtnSalir.Location = New System.Drawing.Point(567, 208)
        Me.uxbtnSalir.Name = "uxbtnSalir"
        Me.uxbtnSalir.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnSalir.TabIndex = 2
        Me.uxbtnSalir.Tag = "Salir"
        Me.uxbtnSalir.Text = "Salir"
        Me.uxbtnSalir.UseVisualStyleBackColor = True
        '
        'uxgbx
        '
        Me.uxgbx.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxgbx.Controls.Add(Me.uxcmbPredeterminado)
        Me.uxgbx.Controls.Add(Me.uxfndIdAviso)
        Me.uxgbx.Controls.Add(Me.uxfndIdOrigenEnvio)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(621, 198)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Datos"
        '
        'uxcmbPredeterminado
        '
        Me.uxcmbPredeterminado.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPredeterminado.CargarConSiNo = True
        Me.uxcmbPredeterminado.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbPredeterminado.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.uxcmbPredeterminado.Estilo = Recursos.LabelBase.EstiloControl.EstiloVertical
        Me.uxcmbPredeterminado.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxcmbPredeterminado.Label.AutoSize = True
        Me.uxcmbPredeterminado.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbPredeterminado.Label.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.uxcmbPredeterminado.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbPredeterminado.Label.Name = "uxlblEtiqueta"
        Me.uxcmbPredeterminado.Label.Size = New System.Drawing.Size(83, 13)
        Me.uxcmbPredeterminado.Label.TabIndex = 0
        Me.uxcmbPredeterminado.Label.Text = "Predeterminado"
        Me.uxcmbPredeterminado.Location = New System.Drawing.Point(12, 108)
        Me.uxcmbPredeterminado.MargenPanelControles = 10
        Me.uxcmbPredeterminado.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbPredeterminado.MiembroMostrar = Nothing
        Me.uxcmbPredeterminado.MiembroValor = Nothing
        Me.uxcmbPredeterminado.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbPredeterminado.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Manual
        Me.uxcmbPredeterminado.Name = "uxcmbPredeterminado"
        Me.uxcmbPredeterminado.NombreCampo = "Predeterminado"
        Me.uxcmbPredeterminado.NombreParametro = "@Predeterminado"
        Me.uxcmbPredeterminado.ProcSelect = Nothing
        Me.uxcmbPredeterminado.Size = New System.Drawing.Size(167, 24)
        Me.uxcmbPredeterminado.TabIndex = 2
        '
        'uxfndIdAviso
        '
        Me.uxfndIdAviso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdAviso.AutoCubrir = False
        Me.uxfndIdAviso.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdAviso.Buscador = True
        Me.uxfndIdAviso.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.CargaObligatoria
        Me.uxfndIdAviso.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdAviso.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdAviso.ControlEnlazado = Nothing
        Me.uxfndIdAviso.DataTable = Nothing
        Me.uxfndIdAviso.Estilo = Recursos.LabelBase.EstiloControl.EstiloVertical
        Me.uxfndIdAviso.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdAviso.Label.AutoSize = True
        Me.uxfndIdAviso.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdAviso.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdAviso.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdAviso.Label.Name = "uxlblFiltro"
        Me.uxfndIdAviso.Label.Size = New System.Drawing.Size(33, 13)
        Me.uxfndIdAviso.Label.TabIndex = 0
        Me.uxfndIdAviso.Label.Text = "Aviso"
        Me.uxfndIdAviso.Location = New System.Drawing.Point(12, 60)
        Me.uxfndIdAviso.MargenPanelControles = 10
        Me.uxfndIdAviso.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdAviso.MiembroMostrar = "Nombre"
        Me.uxfndIdAviso.MiembroValor = "IdAviso"
        Me.uxfndIdAviso.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdAviso.Name = "uxfndIdAviso"
        Me.uxfndIdAviso.NombreCampo = "IdAviso"
        Me.uxfndIdAviso.NombreCampoMostrar = "NombreAviso"
        Me.uxfndIdAviso.NombreParametro = "@IdAviso"
        Me.uxfndIdAviso.NombreParametroFiltrado = "@Nombre"
        Me.uxfndIdAviso.ProcSelect = "up_av_Avisos_Select"
        Me.uxfndIdAviso.Size = New System.Drawing.Size(589, 24)
        Me.uxfndIdAviso.TabIndex = 0
        Me.uxfndIdAviso.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdAviso.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxfndIdOrigenEnvio
        '
        Me.uxfndIdOrigenEnvio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.uxfndIdOrigenEnvio.AutoCargarDatos = True
        Me.uxfndIdOrigenEnvio.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdOrigenEnvio.Buscador = True
        Me.uxfndIdOrigenEnvio.CargadoDatos = Recursos.LabelBuscar.TipoCargadoDatos.CargaObligatoria
        Me.uxfndIdOrigenEnvio.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxfndIdOrigenEnvio.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxfndIdOrigenEnvio.ControlEnlazado = Nothing
        Me.uxfndIdOrigenEnvio.DataTable = Nothing
        Me.uxfndIdOrigenEnvio.Estilo = Recursos.LabelBase.EstiloControl.EstiloVertical
        Me.uxfndIdOrigenEnvio.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Normal
        Me.uxfndIdOrigenEnvio.Label.AutoSize = True
        Me.uxfndIdOrigenEnvio.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxfndIdOrigenEnvio.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxfndIdOrigenEnvio.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxfndIdOrigenEnvio.Label.Name = "uxlblFiltro"
        Me.uxfndIdOrigenEnvio.Label.Size = New System.Drawing.Size(84, 13)
        Me.uxfndIdOrigenEnvio.Label.TabIndex = 0
        Me.uxfndIdOrigenEnvio.Label.Text = "Origen de envío"
        Me.uxfndIdOrigenEnvio.Location = New System.Drawing.Point(12, 84)
        Me.uxfndIdOrigenEnvio.MargenPanelControles = 10
        Me.uxfndIdOrigenEnvio.Margin = New System.Windows.Forms.Padding(0)
        Me.uxfndIdOrigenEnvio.MiembroMostrar = "Descripcion"
        Me.uxfndIdOrigenEnvio.MiembroValor = "IdOrigenEnvio"
        Me.uxfndIdOrigenEnvio.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxfndIdOrigenEnvio.Name = "uxfndIdOrigenEnvio"
        Me.uxfndIdOrigenEnvio.NombreCampo = "IdOrigenEnvio"
        Me.uxfndIdOrigenEnvio.NombreCampoMostrar = "NombreOrigenEnvio"
        Me.uxfndIdOrigenEnvio.NombreParametro = "@IdOrigenEnvio"
        Me.uxfndIdOrigenEnvio.NombreParametroFiltrado = "@Descripcion"
        Me.uxfndIdOrigenEnvio.ProcSelect = "up_av_OrigenesEnvio_Select"
        Me.uxfndIdOrigenEnvio.Size = New System.Drawing.Size(589, 24)
        Me.uxfndIdOrigenEnvio.TabIndex = 1
        Me.uxfndIdOrigenEnvio.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxfndIdOrigenEnvio.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Todos
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.AllowMerge = False
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(61, 4)
        '
        'AvisosOrigenesEnvioAvisosModiForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(632, 266)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "AvisosOrigenesEnvioAvisosModiForm"
        Me.NombreId = "@IdAvisoOrigenEnvio"
        Me.NombreIdRegistro = "IdAvisoOrigenEnvio"
        Me.ProcDelete = "up_av_AvisosOrigenesEnvio_Delete"
        Me.ProcInsert = "up_av_AvisosOrigenesEnvio_Insert"
        Me.ProcSelect = "up_av_AvisosOrigenesEnvio_Select"
        Me.ProcUpdate = "up_av_AvisosOrigenesEnvio_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "AvisosOrigenEnvio16"
        Me.Text = "Añadir / modificar orígenes de envío por aviso"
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
    Friend WithEvents uxfndIdAviso As Recursos.LabelBuscar
    Friend WithEvents uxfndIdOrigenEnvio As Recursos.LabelBuscar
    Friend WithEvents uxcmbPredeterminado As Recursos.LabelCombo
End Class
