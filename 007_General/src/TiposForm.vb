Imports Recursos
Imports Recursos.Comun.Datos
Imports Recursos.Comun.ControlUX
Imports Recursos.Comun.ControlErrores
Imports Recursos.Comun.ControlDatos

Public Class TiposForm

#Region " Declaraciones "

    Private iIdTipoDefinicion As Integer
    Private iIdTipoPadre As Integer
    Private bMostrarHijos As Boolean
    Private iTipoMostrado As TipoMostradoTipos = TipoMostradoTipos.Todo
    Private bMostrarNumeric As Boolean
    Private bSoloLectura As Boolean
    Private bBuscarAlCargar As Boolean

#End Region

#Region " Enumeraciones "

    Public Enum TipoMostradoTipos
        Todo
        Hijos
        Padres
    End Enum

#End Region

#Region " Propiedades "

    Public Property IdTipoDefinicion() As Integer
        Get
            Return Me.iIdTipoDefinicion
        End Get
        Set(ByVal value As Integer)
            Me.iIdTipoDefinicion = value
        End Set
    End Property

    Public Property IdTipoPadre() As Integer
        Get
            Return Me.iIdTipoPadre
        End Get
        Set(ByVal value As Integer)
            Me.iIdTipoPadre = value
        End Set
    End Property

    Public Property TipoMostrado() As TipoMostradoTipos
        Get
            Return Me.iTipoMostrado
        End Get
        Set(ByVal value As TipoMostradoTipos)
            Me.iTipoMostrado = value
        End Set
    End Property

    Public Property MostrarNumeric() As Boolean
        Get
            Return Me.bMostrarNumeric
        End Get
        Set(ByVal value As Boolean)
            Me.bMostrarNumeric = value
        End Set
    End Property

    Public Property SoloLectura() As Boolean
        Get
            Return Me.bSoloLectura
        End Get
        Set(ByVal value As Boolean)
            Me.bSoloLectura = value
        End Set
    End Property

    Public Property BuscarAlCargar() As Boolean
        Get
            Return Me.bBuscarAlCargar
        End Get

        Set(ByVal value As Boolean)
            Me.bBuscarAlCargar = value
        End Set
    End Property

#End Region

#Region " Métodos "

#Region " Métodos tipo Sub "

    Public Overrides Sub PreInicializacion()
        ' SoloLectura must be set before initialisation runs. Changing it afterwards does not
        ' remove the buttons. Ver and Salir always stay.
        If bSoloLectura Then
            Comun.ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonNuevo)
            Comun.ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonModificar)
            Comun.ControlUX.EliminaBotonBarra(uxToolStripGeneral, uxToolStripButtonEliminar)
        End If
    End Sub

    Public Overrides Sub EstablecerManejadoresAcciones()
        ' Each button's Tag holds the handler for its action. The buttons removed in read-only
        ' mode still get a Tag here.
        MyBase.EstablecerManejadoresAcciones()

        uxToolStripButtonNuevo.Tag = New System.EventHandler(AddressOf Me.Nuevo)
        uxToolStripButtonVer.Tag = New System.EventHandler(AddressOf Me.Ver)
        uxToolStripButtonModificar.Tag = New System.EventHandler(AddressOf Me.Modificar)
        uxToolStripButtonEliminar.Tag = New System.EventHandler(AddressOf Me.Eliminar)
        uxToolStripButtonSalir.Tag = New System.EventHandler(AddressOf Me.Salir)
        uxToolStripButtonFiltrar.Tag = New System.EventHandler(AddressOf Me.Filtrar)
        uxToolStripButtonBuscar.Tag = New System.EventHandler(AddressOf Me.Buscar)
    End Sub

    Public Overrides Sub PostInicializacion()
        ' When this is False, the grid stays empty until the user searches.
        If bBuscarAlCargar Then
            Busqueda()
        End If
    End Sub

    Public Overrides Sub Modificar(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim row As DataRow = Comun.ControlUX.CogeRegistroActual(uxgrd)

            If IsNothing(row) Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Modificación")
                Exit Sub
            End If

            ' Only a value of exactly 1 locks the row; 0 or any other number lets it through. A
            ' DBNull value makes CInt throw, which the catch only logs, so the editor does not
            ' open.
            If CInt(row("Bloqueado")) = 1 Then
                MsgBox("El registro seleccionado es de sólo lectura.", MsgBoxStyle.Information, "Atención")
                Exit Sub
            End If

            ' This is reached only when a row is selected and it is not locked.
            MyBase.Modificar(sender, e)

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#Region " Métodos tipo Function "

    ''' <summary>
    ''' Para coger el formulario asociado a la acción 
    ''' </summary>
    ''' <param name="tipoAccion"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function CogeFormularioAccion(ByVal tipoAccion As Comun.ControlUX.TipoAccionEstandarFormulario) As Comun.ControlUX.GalvaraFormModi20
        ' The editor gets this form's definition id and procedure names, so it works on the same
        ' catalogue. The parent filter and the level filter are not passed on.
        Dim frm As New TiposModiForm

        frm.IdTipoDefinicion = Me.iIdTipoDefinicion
        frm.MostrarNumeric = Me.bMostrarNumeric
        frm.ProcSelect = Me.ProcSelect
        frm.ProcInsert = Me.ProcInsert
        frm.ProcUpdate = Me.ProcUpdate
        frm.ProcDelete = Me.ProcDelete
        frm.Tag = Me.Tag

        Return frm
    End Function

    ''' <summary>
    ''' Para coger los datos del formulario 
    ''' </summary>
    ''' <param name="parametros">Colección de parámetros para realizar la select</param>
    ''' <param name="cadenaFiltrado">Cadena que se mostrará en la barra de estado</param>
    ''' <remarks></remarks>
    Public Overrides Sub CogeInformacionFiltros(ByRef parametros As GestorParametros, ByRef cadenaFiltrado As String)
        Try
            ' A zero id means no filter, so the parameter is left out entirely instead of being
            ' sent as 0.
            If Me.iIdTipoDefinicion <> 0 Then
                parametros.Add("@IdTipoDefinicion", Me.iIdTipoDefinicion)
            End If

            ' A zero parent id adds no parent filter.
            If Me.iIdTipoPadre <> 0 Then
                parametros.Add("@IdTipoPadre", Me.iIdTipoPadre)
            End If

            Select Case Me.iTipoMostrado
                Case TipoMostradoTipos.Padres
                    parametros.Add("@MostrarHijos", 0)

                Case TipoMostradoTipos.Hijos
                    parametros.Add("@MostrarHijos", 1)

            End Select
        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

    ''' <summary>
    ''' Para cargar los datos de la entidad
    ''' </summary>
    ''' <param name="id">Identificador especifico</param>
    ''' <returns>Valor que indica el resultado de la operacion</returns>
    ''' <remarks></remarks>
    Public Overrides Function CargarDatos(ByVal id As Object) As Object
        ' This always returns Nothing. This form loads no data of its own here.
        Return Nothing
    End Function

    ''' <summary>
    ''' En general no hay que hacer ninguna acción siempre y cuando se pase el
    ''' parámetro Index=0 al grid hijo, con la consecuente salvedad de tablas
    ''' con claves externas permitidas. Ver accion sobrecargada en el grid sin parámetro
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub DespuesCargarDatos()

    End Sub

    ''' <summary>
    ''' Realiza las comprobaciones necesarias antes de eliminar una entidad
    ''' </summary>
    ''' <returns>Si hay que eliminar la entidad</returns>
    ''' <remarks></remarks>
    Public Overrides Function ComprobacionEliminar() As Boolean
        ' This always returns True. The locked-row check is done in EliminarPersonalizado.
        Return True
    End Function

    ''' <summary>
    ''' Comprobaciones adicionales antes de llamar a eliminar un registro determinado
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub EliminarPersonalizado(ByVal id As Integer)
        Dim row As DataRow

        Try
            row = Recursos.Comun.ControlUX.CogeRegistroActual(uxgrd)

            If IsNothing(row) Then
                MsgBox("Seleccione un registro.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

            ' This uses the same lock rule as Modificar: only 1 blocks, and a DBNull value ends up
            ' in the catch and is logged.
            If CInt(row("Bloqueado")) = 1 Then
                MsgBox("No se puede eliminar el registro seleccionado porque es de sólo lectura.", MsgBoxStyle.Information, "Eliminar")
                Exit Sub
            End If

        Catch ex As Exception
            Log(ex, Me)
        End Try
    End Sub

#End Region

#End Region

End Class
