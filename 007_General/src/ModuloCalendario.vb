''' <summary>Implementa el módulo de gestión de calendarios
''' </summary>
Public Class ModuloCalendario
    ''' <summary>
    ''' Every menu action reads the selection from this search form and sends the owner type to the
    ''' forms it opens.
    ''' </summary>
    Private myForm As Recursos.Comun.ControlUX.GalvaraFormBusqueda
    Private iIdTipoPropietario As Integer

    ''' <summary>Inicializa una nueva instancia de la clase ModuloCalendario.
    ''' </summary>
    ''' <param name="form">Formulario en el que se va a integrar el módulo.</param>
    ''' <param name="IdTipoPropietario">Tipo de propietario</param>
    Public Sub New(ByRef form As Recursos.Comun.ControlUX.GalvaraFormBusqueda, ByVal IdTipoPropietario As Integer)

        myForm = form
        iIdTipoPropietario = IdTipoPropietario
        ' The menu is built once here and rebuilt only when a types window opened from it closes.
        CrearMenu()

    End Sub

    ''' <summary>Crea/actualiza las opciones del menú
    ''' </summary>
    ''' <remarks>Busca los tipos de calendarios, en primer lugar los predefinidos y
    ''' después los de usuario. Para cada tipo crea un menú con su nombre y dos opciones:
    ''' 1. Opción con el nombre del calendario: abre la configuración de los calendarios del tipo
    ''' para los registros seleccionados.
    ''' 2. Opción "Ver nombre del calendario": abre la visualización de los calendarios del tipo
    ''' para los registros seleccionados.
    ''' Al final añade la opción "Tipos de calendario".
    ''' </remarks>
    Private Sub CrearMenu()
        Try

            Dim myMenuCalendario As ToolStripMenuItem
            Dim myMenuDos As ToolStripMenuItem
            Dim myMenuTres As ToolStripMenuItem

            'Localiza el menú
            'Puede que haya sido creado con anterioridad, por ejemplo
            'al recargar las opciones tras cerrar el formulario de tipos
            'Se deja limpio para que se carguen los últimos tipos
            If myForm.MenuStrip.Items.ContainsKey("Calendarios") Then
                myMenuCalendario = DirectCast(myForm.MenuStrip.Items("Calendarios"), ToolStripMenuItem)
                myMenuCalendario.DropDownItems.Clear()
            Else
                myMenuCalendario = DirectCast(myForm.MenuStrip.Items.Add("Calendarios"), ToolStripMenuItem)
                ' Add(text) sets only Text, and the ContainsKey lookup above matches Name, so
                ' without this line each rebuild would add another "Calendarios" menu.
                myMenuCalendario.Name = "Calendarios"
            End If

            ' Both stored procedures are filtered by the same owner type given to the constructor.
            Dim myParametros As New Recursos.Comun.Datos.GestorParametros
            myParametros.Add("@IdTipoPropietario", iIdTipoPropietario)
            Dim myTabla As DataTable

            'Tipos predefinidos
            myTabla = Recursos.Comun.Datos.Select("up_CalendariosTiposPredefinidos_Select", myParametros)
            ' A null table skips that group only; "Tipos de calendario" is still added at the end.
            If Not myTabla Is Nothing Then
                For Each myFila As DataRow In myTabla.Rows
                    ' A null Nombre makes CStr throw, so the Catch keeps only the items added
                    ' before that row.
                    myMenuDos = DirectCast(myMenuCalendario.DropDownItems.Add(CStr(myFila("Nombre"))), ToolStripMenuItem)

                    ' A TipoHorario of 1 gets the history icon and any other value the calendar
                    ' icon. The user-type loop applies the same rule with its own icon pair.
                    If CInt(myFila("TipoHorario")) = 1 Then
                        myMenuDos.Image = DirectCast(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Historial16"), Image)
                    Else
                        myMenuDos.Image = DirectCast(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("CalendarioAzul16"), Image)
                    End If
                    'Opcion de configuración
                    myMenuTres = DirectCast(myMenuDos.DropDownItems.Add(CStr(myFila("Nombre"))), ToolStripMenuItem)
                    myMenuTres.Image = DirectCast(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Confirmar16"), Image)
                    'Opción de visualizable
                    Dim myMenuQuatro As ToolStripMenuItem = DirectCast(myMenuDos.DropDownItems.Add("Ver " & LCase(CStr(myFila("Nombre")))), ToolStripMenuItem)
                    If CInt(myFila("TipoHorario")) = 1 Then
                        myMenuQuatro.Image = DirectCast(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Historial16"), Image)
                    Else
                        myMenuQuatro.Image = DirectCast(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("CalendarioAzul16"), Image)
                    End If
                    'El Tag del ítem de menú guarda el Id asociado al tipo
                    myMenuTres.Tag = myFila("IdCalendarioTipoPredefinido")
                    ' The configure and view items carry the same Id, and only the handler
                    ' attached below tells them apart. The raw cell value is stored and is
                    ' converted with CInt only on click.
                    myMenuQuatro.Tag = myFila("IdCalendarioTipoPredefinido")
                    ' Predefined and user Ids share the same Tag slot with no marker, so the
                    ' handler wired here is the only record of which kind of Id it is.
                    AddHandler myMenuTres.Click, AddressOf MenuSeleccionCalendarioTipoPredefinido_Click
                    AddHandler myMenuQuatro.Click, AddressOf MenuSeleccionVerCalendarioTipoPredefinido_Click
                Next
            End If

            'Tipos personalizables
            myParametros = New Recursos.Comun.Datos.GestorParametros
            myParametros.Add("@IdTipoPropietario", iIdTipoPropietario)
            myTabla = Recursos.Comun.Datos.Select("up_CalendariosTiposUsuario_Select", myParametros)
            If Not myTabla Is Nothing Then
                For Each myFila As DataRow In myTabla.Rows
                    myMenuDos = DirectCast(myMenuCalendario.DropDownItems.Add(CStr(myFila("Nombre"))), ToolStripMenuItem)
                    If CInt(myFila("TipoHorario")) = 1 Then
                        myMenuDos.Image = DirectCast(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("HistorialVerde16"), Image)
                    Else
                        myMenuDos.Image = DirectCast(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Calendario16"), Image)
                    End If
                    'Opcion de configuración
                    myMenuTres = DirectCast(myMenuDos.DropDownItems.Add(CStr(myFila("Nombre"))), ToolStripMenuItem)
                    myMenuTres.Image = DirectCast(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Confirmar16"), Image)
                    'Opción de visualizable
                    Dim myMenuQuatro As ToolStripMenuItem = DirectCast(myMenuDos.DropDownItems.Add("Ver " & LCase(CStr(myFila("Nombre")))), ToolStripMenuItem)
                    If CInt(myFila("TipoHorario")) = 1 Then
                        myMenuQuatro.Image = DirectCast(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("HistorialVerde16"), Image)
                    Else
                        myMenuQuatro.Image = DirectCast(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("Calendario16"), Image)
                    End If
                    'El Tag del ítem de menú guarda el Id asociado al tipo
                    myMenuTres.Tag = myFila("IdCalendarioTipoUsuario")
                    myMenuQuatro.Tag = myFila("IdCalendarioTipoUsuario")
                    AddHandler myMenuTres.Click, AddressOf MenuSeleccionCalendarioTipoUsuario_Click
                    AddHandler myMenuQuatro.Click, AddressOf MenuSeleccionVerCalendarioTipoUsuario_Click
                Next
            End If

            'Opción de menú "Tipos de calendario"
            myMenuDos = DirectCast(myMenuCalendario.DropDownItems.Add("Tipos de calendario"), ToolStripMenuItem)
            myMenuDos.Image = DirectCast(Recursos.Declaraciones.GLOBAL_ResourceManager.GetObject("HojaNuevo16"), Image)
            ' This item is added after both loops so it always stays at the bottom. Its handler
            ' leads to a rebuild when the types window closes.
            AddHandler myMenuDos.Click, AddressOf myMenuTipoCalendario_Click

        Catch ex As Exception
            ' On an exception the menu keeps whatever items were added before it, and the error is
            ' only logged.
            Recursos.Comun.ControlErrores.Log(ex, myForm)
        End Try

    End Sub

    ''' <summary>Evento click de cada tipo de calendario
    ''' </summary>
    ''' <param name="sender">Objeto que lanza el evento</param>
    ''' <param name="e">Argumentos del evento</param>
    ''' <remarks></remarks>
    Private Sub MenuSeleccionCalendarioTipoUsuario_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim iIdCalendarioTipoUsuario As Integer
        ' The form is created before the Try, so a failure in its constructor is not logged here.
        ' It is also created when nothing is selected.
        Dim myCalendariosForm As New CalendariosForm
        Try

            Dim myMenuCalendarioTipo As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
            ' An item with no Tag leaves the Id at 0. A Tag that is not an integer makes CInt
            ' throw, and that error is logged.
            If Not myMenuCalendarioTipo.Tag Is Nothing Then iIdCalendarioTipoUsuario = CInt(myMenuCalendarioTipo.Tag)

            'Recupera los Ids de propietario de los registros seleccionados
            Dim myIds As String = Recursos.Comun.ControlUX.CreaListaEnteros(myForm.GridPrincipal, myForm.NombreIdRegistro, ",")
            If String.IsNullOrEmpty(myIds) Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Calendarios")
                Exit Sub
            End If

            ' Only the user-type Id is set here; the predefined-type property is left untouched.
            myCalendariosForm.IdCalendarioTipoUsuario = iIdCalendarioTipoUsuario
            myCalendariosForm.CadenaIdsPropietarios = myIds
            myCalendariosForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            ' The window title copies the clicked item's text, which is the type name.
            myCalendariosForm.Text = myMenuCalendarioTipo.Text
            myCalendariosForm.Show()

        Catch ex As Exception

            Recursos.Comun.ControlErrores.Log(ex, myForm)

        End Try

    End Sub


    ''' <summary>Evento click para la opción de ver de cada tipo de calendario
    ''' </summary>
    ''' <param name="sender">Objeto que lanza el evento</param>
    ''' <param name="e">Argumentos del evento</param>
    ''' <remarks></remarks>
    Private Sub MenuSeleccionVerCalendarioTipoUsuario_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim iIdCalendarioTipoUsuario As Integer
        Dim myCalendariosVerCalendarioForm As New CalendariosVerCalendarioForm
        Try

            Dim myMenuCalendarioTipo As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
            ' A missing Tag leaves the Id at 0, as in the configuration handler.
            If Not myMenuCalendarioTipo.Tag Is Nothing Then iIdCalendarioTipoUsuario = CInt(myMenuCalendarioTipo.Tag)

            'Recupera los Ids de propietario de los registros seleccionados
            Dim myIds As String = Recursos.Comun.ControlUX.CreaListaEnteros(myForm.GridPrincipal, myForm.NombreIdRegistro, ",")
            If String.IsNullOrEmpty(myIds) Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Calendarios")
                Exit Sub
            End If

            myCalendariosVerCalendarioForm.IdCalendarioTipoUsuario = iIdCalendarioTipoUsuario
            myCalendariosVerCalendarioForm.CadenaIdsPropietarios = myIds
            myCalendariosVerCalendarioForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            myCalendariosVerCalendarioForm.Text = myMenuCalendarioTipo.Text
            myCalendariosVerCalendarioForm.Show()

        Catch ex As Exception

            Recursos.Comun.ControlErrores.Log(ex, myForm)

        End Try

    End Sub

    ''' <summary>Evento click de cada tipo de calendario
    ''' </summary>
    ''' <param name="sender">Objeto que lanza el evento</param>
    ''' <param name="e">Argumentos del evento</param>
    ''' <remarks></remarks>
    Private Sub MenuSeleccionCalendarioTipoPredefinido_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim iIdCalendarioTipoPredefinido As Integer
        Dim myCalendariosForm As New CalendariosForm
        Try

            Dim myMenuCalendarioTipo As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
            ' A missing Tag leaves the Id at 0. This handler sets only the predefined-type Id.
            If Not myMenuCalendarioTipo.Tag Is Nothing Then iIdCalendarioTipoPredefinido = CInt(myMenuCalendarioTipo.Tag)

            'Recupera los Ids de propietario de los registros seleccionados
            Dim myIds As String = Recursos.Comun.ControlUX.CreaListaEnteros(myForm.GridPrincipal, myForm.NombreIdRegistro, ",")
            If String.IsNullOrEmpty(myIds) Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Calendarios")
                Exit Sub
            End If

            ' Only the predefined-type Id is set here; the user-type property is left untouched.
            myCalendariosForm.IdCalendarioTipoPredefinido = iIdCalendarioTipoPredefinido
            myCalendariosForm.CadenaIdsPropietarios = myIds
            myCalendariosForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            myCalendariosForm.Text = myMenuCalendarioTipo.Text
            myCalendariosForm.Show()

        Catch ex As Exception

            Recursos.Comun.ControlErrores.Log(ex, myForm)

        End Try

    End Sub

    ''' <summary>Evento click para la opción de ver de cada tipo de calendario
    ''' </summary>
    ''' <param name="sender">Objeto que lanza el evento</param>
    ''' <param name="e">Argumentos del evento</param>
    ''' <remarks></remarks>
    Private Sub MenuSeleccionVerCalendarioTipoPredefinido_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Dim iIdCalendarioTipoPredefinido As Integer
        Dim myCalendariosVerCalendarioForm As New CalendariosVerCalendarioForm
        Try

            Dim myMenuCalendarioTipo As ToolStripMenuItem = DirectCast(sender, ToolStripMenuItem)
            If Not myMenuCalendarioTipo.Tag Is Nothing Then iIdCalendarioTipoPredefinido = CInt(myMenuCalendarioTipo.Tag)

            'Recupera los Ids de propietario de los registros seleccionados
            Dim myIds As String = Recursos.Comun.ControlUX.CreaListaEnteros(myForm.GridPrincipal, myForm.NombreIdRegistro, ",")
            If String.IsNullOrEmpty(myIds) Then
                MsgBox("No hay registros seleccionados.", MsgBoxStyle.Information, "Calendarios")
                Exit Sub
            End If

            myCalendariosVerCalendarioForm.IdCalendarioTipoPredefinido = iIdCalendarioTipoPredefinido
            myCalendariosVerCalendarioForm.CadenaIdsPropietarios = myIds
            myCalendariosVerCalendarioForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
            myCalendariosVerCalendarioForm.Text = myMenuCalendarioTipo.Text
            myCalendariosVerCalendarioForm.Show()

        Catch ex As Exception

            Recursos.Comun.ControlErrores.Log(ex, myForm)

        End Try

    End Sub

    ''' <summary>Creación de un tipo de calendario
    ''' </summary>
    ''' <param name="sender">Objeto que lanza el evento</param>
    ''' <param name="e">Argumentos del evento</param>
    ''' <remarks></remarks>
    Private Sub myMenuTipoCalendario_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' This local myForm hides the field, so inside this method it refers to the types window,
        ' not the search form.
        Dim myForm As New CalendariosTiposUsuarioForm
        myForm.IdTipoPropietario = iIdTipoPropietario
        myForm.MdiParent = Recursos.Declaraciones.GLOBAL_FormularioPrincipalInstancia
        myForm.Show()
        ' Each types window opened from here rebuilds the menu when it closes, so two open windows
        ' cause two rebuilds.
        AddHandler myForm.FormClosed, AddressOf CalendarioTiposUsuariosForm_FormClosed

    End Sub

    Private Sub CalendarioTiposUsuariosForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)

        ' The rebuild clears the old items along with their handlers and reloads both type lists,
        ' so added or removed user types appear.
        CrearMenu()

    End Sub

End Class
