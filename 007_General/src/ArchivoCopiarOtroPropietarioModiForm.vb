Imports Recursos
Imports Recursos.Comun
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.Seguridad

''' <summary>
''' Copies the loaded file record to another owner. It inserts a new record, links it, and copies
''' the file on disk when needed.
''' </summary>
Public Class ArchivoCopiarOtroPropietarioModiForm

    ''' <summary>
    ''' Fully qualified name of the search form for the selected owner type, set when the type
    ''' changes.
    ''' </summary>
    Dim sFormulario As String


#Region " Funciones y Procedimientos Generados por las plantillas "

    ''' <summary>
    ''' Desencadena el proceso de carga de datos locales.
    ''' </summary>
    ''' <remarks>Debe utilizarse este método para cargar datos locales 
    ''' Ejemplo: Me.myMetodoCargarDatosOReferencias = metodolocal</remarks>
    Public Overrides Function CargarDatos() As DataTable

        Return New DataTable

    End Function

    ''' <summary>
    ''' Desencadena el proceso de carga de datos ajenos.
    ''' </summary>
    ''' <remarks>Debe utilizarse este método para cargar datos ajenos
    ''' Ejemplo: Do Call objGestor.Execute... End Call</remarks>
    Public Overrides Sub CargarControles()

    End Sub

    ''' <summary>
    ''' Implementa la capa de presentación. Se utiliza para asignar todo tipo de 
    ''' características a los controles. 
    ''' </summary>
    ''' <remarks>Sobre todo, deben emplearse para enlazar controles.
    ''' Ejemplo: Me.myMetodosOpcionesControles = Me.uxControl.Prepara(Me.uxGestor)</remarks>
    Public Overrides Sub PostInicializacion()

    End Sub

    ''' <summary>
    ''' Valida cada uno de los datos del formulario.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>Debe implementarse la validación de todos los datos.</remarks>
    Public Overrides Function ValidarDatos() As Boolean

        'Por defecto, no permitirá el guardado del formulario.
        Try

            'Asignamos un elemento al objeto de retorno para permitir el guardado del formulario.
            ValidarDatos = True

            'Controlamos uno a uno los distintos datos de las interfaz con su tipo de dato.
            If CInt(Datos.IsNullOrNothing(uxfndPropietario.Valor, 0)) = 0 Then
                ' A null owner counts as 0, so it fails here. The owner type is not checked.
                uxErrorProvider.SetError(uxfndPropietario, "Por favor, introduzca un nombre.")
                ValidarDatos = False
            Else
                'No hemos de guardar un error.
                uxErrorProvider.SetError(uxfndPropietario, String.Empty)
            End If


        Catch ex As Exception

            'Capturamos el error en el LOG de errores.
            ValidarDatos = False

            'Recogemos el error producido con la generica de errores.
            ControlErrores.Log(ex, Me)

        End Try

    End Function

    ''' <summary>
    ''' Sobrecarga para implementar la persistencia de datos del formulario.
    ''' </summary>
    ''' <remarks>IMPORTANTE: Si el formulario es de múltiples tablas, por favor
    ''' comente la llamada al procedimiento y cree una nueva, que llame a 
    ''' GuardarTablaI para cada tabla que compone el formulario.</remarks>
    Public Overrides Sub GuardarDatos(ByRef enlaces As GestorEnlaces)

    End Sub

    ''' <summary>
    ''' Se puede sobrecargar para realizar funcionalidad posterior al guardado.
    ''' </summary>
    ''' <remarks>Deben implementarse las llamadas a otros GuardarDatos de tablas
    ''' relacionados al formulario que se desee guardar.
    ''' Ejemplo: Call objForm.GuardarDatos()</remarks>
    Public Overrides Sub GuardarOtrosDatos()

        Dim oPropietario As New Datos.GestorParametros

        'Insertamos en la tabla principal.
        With oPropietario
            ' Zero goes in and the procedure writes the new id back through InputOutput.
            .Add("@IdArchivo", 0, Data.ParameterDirection.InputOutput)
            ' Every value comes from the first row loaded through ProcSelect, so this step needs
            ' the source record to be loaded.
            .Add("@IdArchivoTipo", myDataTable.Rows(0).Item("IdArchivoTipo"))
            .Add("@Nombre", myDataTable.Rows(0).Item("Nombre"))
            .Add("@Documento", myDataTable.Rows(0).Item("Documento"))
            ' Content is sent only when the source row has it. A DBNull leaves the parameter out.
            If myDataTable.Rows(0).Item("Archivo") IsNot DBNull.Value Then .Add("@Archivo", myDataTable.Rows(0).Item("Archivo"))
            .Add("@VersionPrincipal", myDataTable.Rows(0).Item("VersionPrincipal"))
            .Add("@VersionSecundaria", myDataTable.Rows(0).Item("VersionSecundaria"))
            .Add("@FechaCreacionArchivo", myDataTable.Rows(0).Item("FechaCreacionRegistro"))
            .Add("@FechaModificacionArchivo", myDataTable.Rows(0).Item("FechaModificacionRegistro"))
            .Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
            .Add("@ModoTrabajo", myDataTable.Rows(0).Item("ModoTrabajo"))
            .Add("@ModoGuardado", myDataTable.Rows(0).Item("ModoGuardado"))
            .Add("@Tamano", myDataTable.Rows(0).Item("Tamano"))
        End With
        Datos.Execute(Me.ProcInsert, oPropietario)

        ' The output parameter carries the id that the insert created. Both the link and the path
        ' rewrite below need it.
        Me.Id = CInt(oPropietario("@IdArchivo").Value)


        Dim oArchivoPropietario As New Datos.GestorParametros
        With oArchivoPropietario
            .Add("@IdArchivoPropietario", 0, Data.ParameterDirection.InputOutput)
            ' Links the new copy, not the source file, to the chosen owner.
            .Add("@IdArchivo", oPropietario("@IdArchivo").Value)
            .Add("@IdTipoPropietario", uxcmbTipoPropietario.Valor)
            .Add("@IdPropietario", uxfndPropietario.Valor)
            .Add("@IdIdentidad", Declaraciones.GLOBAL_IdIdentidad)
        End With
        Datos.Execute("up_Archivos_Propietarios_Insert", oArchivoPropietario)

        ' Se copia en local el archvio si la ModoGuardado <> 2
        If CInt(myDataTable.Rows(0).Item("ModoGuardado")) = 1 Or _
            CInt(myDataTable.Rows(0).Item("ModoGuardado")) = 0 Then
            Dim rutaDestino As String
            ' Swaps the "\<old id>\" folder segment for the new id. For example, with source id
            ' 15, new id 42 and "C:\Arch\15\", the result is "C:\Arch\42\". RutaDestino must end
            ' in a separator because Documento is appended directly.
            rutaDestino = Replace(CStr(myDataTable.Rows(0).Item("RutaDestino")), "\" & CStr(myDataTable.Rows(0).Item("IdArchivo")) & "\", "\" & CStr(oPropietario.Item("@IdArchivo").Value) & "\")
            ' Mid drops the trailing separator before the existence check.
            If Not My.Computer.FileSystem.DirectoryExists(Mid(rutaDestino, 1, rutaDestino.Length - 1)) Then
                My.Computer.FileSystem.CreateDirectory(rutaDestino)
            End If


            ' The source is the original folder plus Documento. An existing file of the same name
            ' in the new folder is overwritten.
            System.IO.File.Copy(CStr(myDataTable.Rows(0).Item("RutaDestino")) & CStr(myDataTable.Rows(0).Item("Documento")), rutaDestino & CStr(myDataTable.Rows(0).Item("Documento")), True)

            ' The new record is pointed at its own folder only after the copy succeeds.
            Datos.Execute("up_Archivos_Update_RutaDestino", "@IdArchivo", oPropietario.Item("@IdArchivo").Value, _
                                                            "@RutaDestino", rutaDestino)
        End If

        MsgBox("Se ha guardado correcatamente.", MsgBoxStyle.Information, "Copiar a otro propietario")

    End Sub

#End Region

#Region " Eventos "

    Private Sub uxcmbTipoPropietario_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles uxcmbTipoPropietario.SelectedValueChanged
        Dim oDatos As New DataTable

        ' Clears the owner so an id picked under the previous type cannot be saved with the new
        ' one.
        uxfndPropietario.TextoTextBox = ""
        uxfndPropietario.Valor = 0

        ' The type row sets how the owner search works: filter parameter, id and display columns,
        ' select procedure and search form.
        oDatos = Datos.Select("up_TiposPropietarios_Select", "@IdTipoPropietario", uxcmbTipoPropietario.Valor)
        If oDatos.Rows.Count > 0 Then
            'Asignamos los valores al labelbuscar         
            uxfndPropietario.NombreParametroFiltrado = CStr(oDatos.Rows(0).Item("ParametroBuscar"))
            uxfndPropietario.MiembroValor = CStr(oDatos.Rows(0).Item("RegistroId"))
            uxfndPropietario.MiembroMostrar = CStr(oDatos.Rows(0).Item("RegistroMostrar"))
            uxfndPropietario.ProcSelect = CStr(oDatos.Rows(0).Item("ProcedimientoSelect"))
            sFormulario = CStr(oDatos.Rows(0).Item("Formulario"))
        Else
            ' Without a type row, the owner search has no procedure to run.
            uxfndPropietario.ProcSelect = String.Empty
            sFormulario = String.Empty
        End If

    End Sub

    Private Sub uxfndPropietario_ClickBoton(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uxfndPropietario.ClickBoton

        ' Owner types without a search form leave the button with no effect.
        If CStr(Datos.IsNullOrNothing(sFormulario, "")) = "" Then Exit Sub

        Try

            'Obtenemos el namespace y la clase del formulario de búsqueda.
            Dim iPunto As Integer = InStrRev(sFormulario, ".")
            ' The part before the last dot is passed as the assembly name and the whole string as
            ' the type name. So "General.XForm" needs an assembly named "General".
            Dim sNameSpace As String = Mid(sFormulario, 1, iPunto - 1)
            Dim sClass As String = Mid(sFormulario, iPunto + 1, sFormulario.Length - iPunto)

            'Generamos la instancia parametrizada a un ObjectHandle.
            Dim oHandle As System.Runtime.Remoting.ObjectHandle = Activator.CreateInstance(sNameSpace, sFormulario)

            'Capturamos el objeto enviado por el método Unwrap de ObjectHandle y lo casteamos al formulario de búsqueda.
            Dim oForm As Recursos.Comun.ControlUX.GalvaraFormBusqueda20 = CType(oHandle.Unwrap(), Recursos.Comun.ControlUX.GalvaraFormBusqueda20)

            'Mostramos el formulario de búsqueda.
            oForm.ModoSeleccion = True
            oForm.ShowDialog()

            'Asignamos el registro seleccionado en el formulario de búsqueda.
            Me.uxfndPropietario.TextoTextBox = oForm.NombreRegistroSeleccionado
            Me.uxfndPropietario.Valor = oForm.IdRegistroSeleccionado
            oForm.Dispose()

        Catch ex As Exception
            'Dado que el formulario asignado por el usuario puede no existir y ese error no es 
            'control por el LOG de errores, no incluimos ninguna acción.
        End Try

    End Sub

#End Region


End Class
