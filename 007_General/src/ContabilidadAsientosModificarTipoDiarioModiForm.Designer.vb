<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ContabilidadAsientosModificarTipoDiarioModiForm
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
        Dim uxToolTipRow1 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Dim uxToolTipRow2 As Recursos.Comun.ControlUX.ToolTipRow = New Recursos.Comun.ControlUX.ToolTipRow()
        Me.uxbtnGuardar = New System.Windows.Forms.Button()
        Me.uxbtnSalir = New System.Windows.Forms.Button()
        Me.uxgbx = New System.Windows.Forms.GroupBox()
        Me.uxcmbTipoDiario = New Recursos.LabelCombo()
        Me.uxtxtLibroDiarios = New Recursos.LabelText()
        Me.uxErrorProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.uxMenuGrid = New Recursos.MenuGrid(Me.components)
        CType(Me.myPictureBoxOpciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uxgbx.SuspendLayout()
        CType(Me.uxErrorProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uxbtnGuardar
        '
        Me.uxbtnGuardar.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.uxbtnGuardar.Location = New System.Drawing.Point(271, 286)
        Me.uxbtnGuardar.Name = "uxbtnGuardar"
        Me.uxbtnGuardar.Size = New System.Drawing.Size(60, 55)
        Me.uxbtnGuardar.TabIndex = 1
        Me.uxbtnGuardar.Tag = "Guardar"
        Me.uxbtnGuardar.Text = "Guardar"
        Me.uxbtnGuardar.UseVisualStyleBackColor = True
        '
        'uxbtnSalir
        '
        Me.uxbtnSalir.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.uxbtnSalir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.uxbtnSalir.Location = New System.Drawing.Point(337, 286)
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
        Me.uxgbx.Controls.Add(Me.uxcmbTipoDiario)
        Me.uxgbx.Controls.Add(Me.uxtxtLibroDiarios)
        Me.uxgbx.Location = New System.Drawing.Point(6, 6)
        Me.uxgbx.Name = "uxgbx"
        Me.uxgbx.Size = New System.Drawing.Size(391, 276)
        Me.uxgbx.TabIndex = 0
        Me.uxgbx.TabStop = False
        Me.uxgbx.Text = "Asientos a modificar el tipo de diario"
        '
        'uxcmbTipoDiario
        '
        Me.uxcmbTipoDiario.AnadirElementoSinAsignar = True
        Me.uxcmbTipoDiario.AutoCargarDatos = True
        Me.uxcmbTipoDiario.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoDiario.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxcmbTipoDiario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDown
        Me.uxcmbTipoDiario.Estilo = Recursos.LabelBase.EstiloControl.Generico
        Me.uxcmbTipoDiario.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Generico
        Me.uxcmbTipoDiario.FormularioLink = Nothing
        Me.uxcmbTipoDiario.Label.AutoSize = True
        Me.uxcmbTipoDiario.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxcmbTipoDiario.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxcmbTipoDiario.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxcmbTipoDiario.Label.Name = "uxlblEtiqueta"
        Me.uxcmbTipoDiario.Label.Size = New System.Drawing.Size(71, 13)
        Me.uxcmbTipoDiario.Label.TabIndex = 0
        Me.uxcmbTipoDiario.Label.Text = "Tipo de diario"
        Me.uxcmbTipoDiario.Location = New System.Drawing.Point(15, 151)
        Me.uxcmbTipoDiario.MargenPanelControles = -40
        Me.uxcmbTipoDiario.Margin = New System.Windows.Forms.Padding(0)
        Me.uxcmbTipoDiario.MiembroMostrar = "Nombre"
        Me.uxcmbTipoDiario.MiembroValor = "IdTipo"
        Me.uxcmbTipoDiario.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxcmbTipoDiario.ModoSeleccionLista = Recursos.Comun.ControlUX.ModoSeleccionLista.Unico
        Me.uxcmbTipoDiario.Name = "uxcmbTipoDiario"
        Me.uxcmbTipoDiario.NombreCampo = "IdTipoDiario"
        Me.uxcmbTipoDiario.NombreParametro = "@IdTIpoDiario"
        Me.uxcmbTipoDiario.ParametrosSelect.Add(New System.Data.SqlClient.SqlParameter("@IdTipoDefinicion", System.Data.SqlDbType.Int, 2, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "", System.Data.DataRowVersion.Current, "14"))
        Me.uxcmbTipoDiario.ProcSelect = "up_Tipos_Select"
        Me.uxcmbTipoDiario.Size = New System.Drawing.Size(358, 24)
        Me.uxcmbTipoDiario.TabIndex = 2
        '
        'uxtxtLibroDiarios
        '
        Me.uxtxtLibroDiarios.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtLibroDiarios.Bloqueado = True
        Me.uxtxtLibroDiarios.CharacterCasing = System.Windows.Forms.CharacterCasing.Normal
        Me.uxtxtLibroDiarios.ColorFoco = System.Drawing.Color.LightCyan
        Me.uxtxtLibroDiarios.Estilo = Recursos.LabelBase.EstiloControl.Generico
        Me.uxtxtLibroDiarios.EstiloEtiqueta = Recursos.LabelBase.EstiloControlEtiqueta.Generico
        Me.uxtxtLibroDiarios.Formato = Nothing
        Me.uxtxtLibroDiarios.Label.AutoSize = True
        Me.uxtxtLibroDiarios.Label.BackColor = System.Drawing.Color.Transparent
        Me.uxtxtLibroDiarios.Label.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.uxtxtLibroDiarios.Label.Location = New System.Drawing.Point(0, 3)
        Me.uxtxtLibroDiarios.Label.Name = "uxlblEtiqueta"
        Me.uxtxtLibroDiarios.Label.Size = New System.Drawing.Size(61, 13)
        Me.uxtxtLibroDiarios.Label.TabIndex = 0
        Me.uxtxtLibroDiarios.Label.Text = "Nº asientos"
        Me.uxtxtLibroDiarios.Location = New System.Drawing.Point(15, 56)
        Me.uxtxtLibroDiarios.MargenPanelControles = -40
        Me.uxtxtLibroDiarios.Margin = New System.Windows.Forms.Padding(0)
        Me.uxtxtLibroDiarios.MinimumSize = New System.Drawing.Size(0, 24)
        Me.uxtxtLibroDiarios.Multiline = True
        Me.uxtxtLibroDiarios.Name = "uxtxtLibroDiarios"
        Me.uxtxtLibroDiarios.NombreCampo = "Nombre"
        Me.uxtxtLibroDiarios.NombreParametro = "@Nombre"
        Me.uxtxtLibroDiarios.Size = New System.Drawing.Size(358, 61)
        Me.uxtxtLibroDiarios.TabIndex = 0
        Me.uxtxtLibroDiarios.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.uxtxtLibroDiarios.TipoDatosValidacion = Recursos.TextBoxI.TipoDatos.Cadena
        '
        'uxErrorProvider
        '
        Me.uxErrorProvider.BlinkRate = 200
        Me.uxErrorProvider.ContainerControl = Me
        '
        'uxMenuGrid
        '
        Me.uxMenuGrid.Grid = Nothing
        Me.uxMenuGrid.Name = "uxMenuGrid"
        Me.uxMenuGrid.Size = New System.Drawing.Size(186, 208)
        '
        'ContabilidadAsientosModificarTipoDiarioModiForm
        '
        Me.AcceptButton = Me.uxbtnGuardar
        Me.AutoCubrir = False
        Me.AutoGuardar = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BotonGuardar = Me.uxbtnGuardar
        Me.BotonSalir = Me.uxbtnSalir
        Me.ClientSize = New System.Drawing.Size(402, 344)
        Me.Controls.Add(Me.uxgbx)
        Me.Controls.Add(Me.uxbtnSalir)
        Me.Controls.Add(Me.uxbtnGuardar)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InformacionInformes.CampoEmail = Nothing
        Me.InformacionInformes.CampoIdentificador = Nothing
        Me.InformacionInformes.FiltroComboSociedad = Nothing
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "ContabilidadAsientosModificarTipoDiarioModiForm"
        Me.NombreId = "@Id"
        Me.NombreIdRegistro = "IdPrueba"
        Me.ProcDelete = "up_fx_Prueba_Delete"
        Me.ProcInsert = "up_fx_Prueba_Insert"
        Me.ProcSelect = "up_fx_Prueba_Select"
        Me.ProcUpdate = "up_fx_Prueba_Update"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "LibroLapiz16"
        Me.Text = "Modificar el tipo de diario"
        Me.TipoAccesoDatos = Recursos.Comun.ControlUX.TipoAccesoDatosFormulario.SoloEdicion
        uxToolTipRow1.Control = Me.uxbtnGuardar
        uxToolTipRow1.Texto = "Guarda los cambios realizados."
        uxToolTipRow2.Control = Me.uxbtnSalir
        uxToolTipRow2.Texto = "Cierra el formulario actual."
        Me.ToolTipColeccion.Add(uxToolTipRow1)
        Me.ToolTipColeccion.Add(uxToolTipRow2)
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
    Friend WithEvents uxcmbTipoDiario As Recursos.LabelCombo
    Friend WithEvents uxtxtLibroDiarios As Recursos.LabelText

End Class
