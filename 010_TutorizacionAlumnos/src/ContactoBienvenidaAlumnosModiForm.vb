' Loads one training contract by its contract id and shows its contract, student, tutor and access
' data, so the user can record the welcome contact call and the address for sending materials. On
' load, the date pickers are set to today, the province combo is filled, and the inherited select
' procedure is run with the contract id; the first row returned is copied into the controls.
' Saving asks for confirmation, checks the five shipping fields, builds the parameters and calls
' the insert or update procedure depending on Me.Id. It then stores the returned id, signals that
' saving is finished and closes the form. IdContratoFormacion must be set before the form loads,
' because both the load and the save read it.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Recursos
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Datos
Imports Recursos.Comun.Eventos
Imports RecursosCF.ComunCF

Public Class ContactoBienvenidaAlumnosModiForm
    Inherits GalvaraFormModi

#Region " Variables de nivel de módulo "

    ''' <summary>
    ''' Holds the record read during Load. It stays Nothing if Load fails before the query returns,
    ''' which is why the save checks it for Nothing before reading a row.
    ''' </summary>
    Dim myDataTable As DataTable
    Private iIdContratoFormacion As Integer

#End Region


#Region " Propiedades "

    ''' <summary>
    ''' Set this before the form is shown, because the Load handler reads it at once to query the
    ''' record.
    ''' </summary>
    Public Property IdContratoFormacion() As Integer
        Get
            Return iIdContratoFormacion
        End Get
        Set(ByVal value As Integer)
            iIdContratoFormacion = value
        End Set
    End Property

#End Region

#Region " Eventos del botón Aceptar "

    ''' <summary>
    ''' Fills defaults first and then overwrites them from the loaded row, so any control the row
    ''' does not fill keeps today's date or stays empty.
    ''' </summary>
    Private Sub PlantillaModiForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

#Region " Controlador de errores "

        Try

#End Region
            CargaIconos(Me)

            'Puedo cargar otros datos en el formulario. Por ejemplo, cargar un combo
            '-- Inicializacion
            uxDateTimePickerFechaContrato.Value = Date.Today
            uxDateTimePickerFechaInicio.Value = Date.Today
            uxDateTimePickerFechaFin.Value = Date.Today
            uxDateTimePickerFechaLlamada.Value = Date.Today
            ' The send date picker also defaults to today. Its visibility follows the check box
            ' through the CheckedChanged handler below.
            uxpckFechaEnvioContrasena.Value = Date.Today

            '-- Provincias envio de materiales
            CargaProvincias(uxComboBoxProvinciaDirEnvioMateriales)

            '-- Vincular el evento ComboEscribe
            AddHandler uxComboBoxProvinciaDirEnvioMateriales.KeyPress, AddressOf ComboEscribe

            '-- Informacion del registro
            myDataTable = [Select](Me.ProcSelect, _
                                "@IdContratoFormacion", CStr(Me.IdContratoFormacion))

            ' With no row, the form stays usable with its defaults, and saving still inserts or
            ' updates depending only on Me.Id.
            If myDataTable.Rows.Count > 0 Then

                ' Only the first row is read. Setting uxchkUsuarioEnviado here can raise
                ' CheckedChanged, which shows or hides the send date to match the stored flag.
                With myDataTable.Rows(0)

                    '-- Leo los datos del contrato
                    '-- Codigo
                    PonerValor(.Item("IdContratoFormacion"), uxTextBoxCodContrato)
                    '-- Fecha celebracion
                    PonerValor(.Item("FechaCelebracionContrato"), uxDateTimePickerFechaContrato)
                    '-- Tipo de contrato
                    PonerValor(.Item("TipoContrato"), uxTextBoxTipo)
                    '-- Fecha inicio
                    PonerValor(.Item("FechaInicioContrato"), uxDateTimePickerFechaInicio)
                    '-- Fecha fin
                    PonerValor(.Item("FechaFinContrato"), uxDateTimePickerFechaFin)
                    '-- Asesoria
                    PonerValor(.Item("Asesoria"), uxTextBoxAsesoria)
                    '-- Empresa
                    PonerValor(.Item("RazonSocialCliente"), uxTextBoxEmpresa)
                    '-- Trabajador
                    PonerValor(.Item("ApellidosNombreAlumno"), uxTextBoxTrabajador)
                    '-- Telefono fijo
                    PonerValor(.Item("TelefonoFijoAlumno"), uxTextBoxTelefonoTrabajador)
                    '-- Telefono movil
                    PonerValor(.Item("TelefonoMovilAlumno"), uxTextBoxTelefonoMovilTrabajador)
                    '-- Ocupacion profesional
                    PonerValor(.Item("NombreOcupacionProfesional"), uxtxtOcupacionProfesional)
                    '-- Nombre del tutos
                    PonerValor(.Item("NombreCompletoTutor"), uxtxtTutor)

                    '-- Usuario de acceso enviado
                    PonerValor(.Item("UsuarioEnviadoAlumno"), uxchkUsuarioEnviado)
                    '-- Fecha de envío
                    PonerValor(.Item("FechaEnvioUsuarioAlumno"), uxpckFechaEnvioContrasena)

                    '-- Los datos de la llamada de cuestionario.
                    '-- Fecha llamada
                    PonerValor(.Item("FechaContactoBienvenida"), uxDateTimePickerFechaLlamada)
                    '-- Consulta
                    PonerValor(.Item("ConsultaContactoBienvenida"), uxTextBoxConsulta)
                    '-- Respuesta
                    PonerValor(.Item("RespuestaContactoBienvenida"), uxTextBoxRespuesta)

                    '-- Nombre direccion de envio de materiales
                    PonerValor(.Item("NombreDirEnvioMaterial"), uxTextBoxNombreDirEnvioMateriales)
                    '-- Direccion
                    PonerValor(.Item("DireccionDirEnvioMaterial"), uxTextBoxDireccionDirEnvioMateriales)
                    '-- CP
                    PonerValor(.Item("CPDirEnvioMaterial"), uxTextBoxCPDirEnvioMateriales)
                    '-- Poblacion
                    PonerValor(.Item("PoblacionDirEnvioMaterial"), uxTextBoxPoblacionDirEnvioMateriales)
                    '-- Provincia
                    PonerValor(.Item("idProvinciaDirEnvioMaterial"), uxComboBoxProvinciaDirEnvioMateriales)
                    '-- Observaciones
                    PonerValor(.Item("ObservacionesDirEnvioMaterial"), uxTextBoxObservacionesDirEnvioMateriales)

                End With

            End If

#Region " Controlador de errores "
        Catch ex As Exception
            ' A failure is logged and the form stays open, showing whatever was filled in before
            ' the error.
            Log(ex, Me)

        End Try
#End Region

    End Sub

    ''' <summary>
    ''' Confirms, validates, sends the parameters to the insert or update procedure, stores the
    ''' resulting id and closes.
    ''' </summary>
    Private Sub uxButtonGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxButtonGuardar.Click
        Dim myDataRow As DataRow
        Dim myParametros As New GestorParametros

#Region "Controlador de errores"

        Try

#End Region

            ' The wait cursor is set before the dialog, so every exit path below resets it: the
            ' two early exits, the normal end and the Catch.
            Me.Cursor = Cursors.WaitCursor

            '-- Confirmar que se quieren guardar los datos
            If MsgBox("¿Confirma que desea guardar los datos?", _
                                MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "Confirmación") <> MsgBoxResult.Yes Then
                ' The cursor must be reset on every early exit.
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            '-- Validación de datos
            If Validacion() = False Then
                ' The error provider has already marked the empty fields, so the form stays open
                ' for the user to correct them.
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            If myDataTable IsNot Nothing AndAlso myDataTable.Rows.Count > 0 Then myDataRow = myDataTable.Rows(0)

            '-- Cargar el DataRow con todos los datos del UX
            myParametros.Add("@IdContratoFormacion", iIdContratoFormacion)
            myParametros.Add("@FechaContacto", uxDateTimePickerFechaLlamada.Value)
            myParametros.Add("@Consulta", uxTextBoxConsulta.Text)
            myParametros.Add("@Respuesta", uxTextBoxRespuesta.Text)

            myParametros.Add("@NombreDirEnvioMaterial", uxTextBoxNombreDirEnvioMateriales.Text)
            myParametros.Add("@DireccionDirEnvioMaterial", uxTextBoxDireccionDirEnvioMateriales.Text)
            myParametros.Add("@CPDirEnvioMaterial", uxTextBoxCPDirEnvioMateriales.Text)
            myParametros.Add("@PoblacionDirEnvioMaterial", uxTextBoxPoblacionDirEnvioMateriales.Text)
            ' Validacion has already rejected a Nothing here, so a province id is always sent.
            myParametros.Add("@idProvinciaDirEnvioMaterial", uxComboBoxProvinciaDirEnvioMateriales.SelectedValue)
            myParametros.Add("@ObservacionesDirEnvioMaterial", uxTextBoxObservacionesDirEnvioMateriales.Text)

            '-- Datos de acceso alumno
            myParametros.Add("@UsuarioEnviado", uxchkUsuarioEnviado.Checked)
            ' When the box is unchecked, this parameter is not sent at all, even though the picker
            ' still holds a date.
            If uxchkUsuarioEnviado.Checked Then myParametros.Add("@FechaEnvioUsuario", uxpckFechaEnvioContrasena.Value)
            '-- DatosDefault
            myParametros.Add("@IdIdentidad", GLOBAL_IdIdentidad)

            ' An Id of 0 means no welcome contact record exists yet, so the insert receives the
            ' parameter as output. Otherwise the update receives the existing id as input.
            If Me.Id = 0 Then
                myParametros.Add("@IdContratoFormacionContactoBienvenida", Me.Id, ParameterDirection.Output)
                [Select]("up_cf_ContratosFormacion_ContactoBienvenida_Insert", myParametros)
            Else
                myParametros.Add("@IdContratoFormacionContactoBienvenida", Me.Id)
                [Select]("up_cf_ContratosFormacion_ContactoBienvenida_Update", myParametros)
            End If

            ' Reads the id back from the same parameter. For example, a first save with Id 0
            ' leaves the new key that the insert wrote to the output, while an update leaves the
            ' Id it was given.
            Me.Id = CInt(myParametros.Item("@IdContratoFormacionContactoBienvenida").Value)
            ' Called before Close, while the form and its updated Id are still available to
            ' whatever handles the completion.
            OnFinGuardado()
            Me.Close()
            Me.Cursor = Cursors.Default

#Region "Controlador de errores"

        Catch ex As Exception
            ' Resets the cursor on failure. The form stays open with the entered data so the user
            ' can retry.
            Me.Cursor = Cursors.Default
            Log(ex, Me)

        End Try

#End Region

    End Sub

    '-- Valida que los datos del ControlUx cumplen nuestros requerimientos.
    Private Function Validacion() As Boolean

#Region "Controlador de errores"
        Try

            ' Starts as True, and each failing check sets it to False. Every check runs, so all
            ' empty fields are marked in one pass: an empty postal code and town give two marks
            ' and a result of False. Fields that pass clear any earlier mark.
            Validacion = True

            ' IsNullOrEmpty accepts text made only of spaces as filled in.
            If String.IsNullOrEmpty(uxTextBoxNombreDirEnvioMateriales.Text) Then
                uxErrorProvider.SetError(uxTextBoxNombreDirEnvioMateriales, _
                            "Por favor, introduzca un nombre para el envío de materiales.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxTextBoxNombreDirEnvioMateriales, "")
            End If

            If String.IsNullOrEmpty(uxTextBoxDireccionDirEnvioMateriales.Text) Then
                uxErrorProvider.SetError(uxTextBoxDireccionDirEnvioMateriales, _
                            "Por favor, introduzca la dirección para el envío de materiales.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxTextBoxDireccionDirEnvioMateriales, "")
            End If

            If String.IsNullOrEmpty(uxTextBoxCPDirEnvioMateriales.Text) Then
                uxErrorProvider.SetError(uxTextBoxCPDirEnvioMateriales, _
                            "Por favor, introduzca el código postal para el envío de materiales.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxTextBoxCPDirEnvioMateriales, "")
            End If

            If String.IsNullOrEmpty(uxTextBoxPoblacionDirEnvioMateriales.Text) Then
                uxErrorProvider.SetError(uxTextBoxPoblacionDirEnvioMateriales, _
                            "Por favor, introduzca la población para el envío de materiales.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxTextBoxPoblacionDirEnvioMateriales, "")
            End If

            ' The combo is checked by its selected value rather than its text, because that value
            ' is what the save sends as the province id.
            If uxComboBoxProvinciaDirEnvioMateriales.SelectedValue Is Nothing Then
                uxErrorProvider.SetError(uxComboBoxProvinciaDirEnvioMateriales, _
                            "Por favor, introduzca la provincia para el envío de materiales.")
                Validacion = False
            Else
                uxErrorProvider.SetError(uxComboBoxProvinciaDirEnvioMateriales, "")
            End If

        Catch ex As Exception
            Log(ex, Me)

        End Try

#End Region

    End Function

    ''' <summary>
    ''' Shows the send date label and picker only while the box is checked. This also runs when Load
    ''' sets the box from the record.
    ''' </summary>
    Private Sub uxchkUsuarioEnviado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxchkUsuarioEnviado.CheckedChanged
        uxlblFechaEnvioContrasena.Visible = uxchkUsuarioEnviado.Checked
        uxpckFechaEnvioContrasena.Visible = uxchkUsuarioEnviado.Checked
    End Sub

#End Region

End Class
