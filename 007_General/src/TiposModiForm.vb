''' <summary>
''' A modification form for one type record, whose name is entered either in a text box or in a
''' numeric control that share the same place on screen. The caller sets MostrarNumeric and
''' IdTipoDefinicion, and MostrarNumeric must be assigned before PreInicializacion runs, because
''' that method reads it to hide the unused control. ValidarDatos reads the same flag and checks the
''' name only when the text box is in use. GuardarDatos adds the stored definition id, a fixed
''' visibility of 1 and the global identity id as extra save parameters.
''' </summary>
Public Class TiposModiForm
    Inherits Recursos.Comun.ControlUX.GalvaraFormModi20

    '===================================================================================================
    '= Propiedades privadas
    '===================================================================================================
    Private iIdTipoDefinicion As Integer
    ''' <summary>
    ''' Defaults to False, so unless the caller sets it the text box is shown and the numeric
    ''' control is hidden.
    ''' </summary>
    Private bMostrarNumeric As Boolean


    '===================================================================================================
    '= Constructor por defecto
    '===================================================================================================
    Public Sub New()
        InitializeComponent()
    End Sub


    '===================================================================================================
    '= Propiedades públicas
    '===================================================================================================
    Public Property IdTipoDefinicion() As Integer
        Get
            Return iIdTipoDefinicion
        End Get
        Set(value As Integer)
            ' Only stored here; its one use is as the @IdTipoDefinicion save parameter in
            ' GuardarDatos.
            iIdTipoDefinicion = value
        End Set
    End Property

    ''' <summary>
    ''' Changing this after PreInicializacion leaves the visible control and ValidarDatos's check
    ''' out of step.
    ''' </summary>
    Public Property MostrarNumeric() As Boolean
        Get
            Return bMostrarNumeric
        End Get
        Set(value As Boolean)
            bMostrarNumeric = value
        End Set
    End Property


    '===================================================================================================
    ' Evento      : PreInicializacion
    ' Descripcion : Lógica que se ejecuta antes de inicializar los controles del formulario.
    '===================================================================================================
    Public Overrides Sub PreInicializacion()
        Try
            'Lógica para mostrar uno de los dos controles (textbox o numerica), ya que comparten mismo lugar.
            If bMostrarNumeric Then
                ' Only the unused control has Visible, AutoCubrir and AutoGuardar cleared; the
                ' shown control keeps whatever settings it already has.
                uxtxtNombre.Visible = False
                uxtxtNombre.AutoCubrir = False
                uxtxtNombre.AutoGuardar = False
            Else
                uxnudNombre.Visible = False
                uxnudNombre.AutoCubrir = False
                uxnudNombre.AutoGuardar = False
            End If

        Catch ex As Exception
            ' The exception is logged and swallowed, so the form carries on and both controls may
            ' stay visible.
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub


    '===================================================================================================
    ' Evento      : CargarDatos
    ' Descripcion : Evento que se realiza en base a los valores predeterminados
    '===================================================================================================
    Public Overrides Function CargarDatos() As DataTable
        ' An empty table with no columns or rows, so this override loads no data.
        Return New DataTable
    End Function


    '===================================================================================================
    ' Evento      : CargarControles
    ' Descripcion : Carga las opciones predeterminadas del formulario
    '===================================================================================================
    Public Overrides Sub CargarControles()
    End Sub


    '===================================================================================================
    ' Evento      : PostInicializacion
    ' Descripcion : Lógica que se ejecuta después de inicializar los controles del formulario.
    '===================================================================================================
    Public Overrides Sub PostInicializacion()
    End Sub


    '===================================================================================================
    ' Evento      : ValidarDatos
    ' Descripcion : Valida los datos introducidos en los controles
    '===================================================================================================
    Public Overrides Function ValidarDatos() As Boolean
        Dim bResultado As Boolean

        Try
            ' Starts valid; each failing check turns it False.
            bResultado = True

            ' In numeric mode no check is made here, so validation always passes unless an
            ' exception occurs.
            If Not bMostrarNumeric Then
                'Nombre
                If String.IsNullOrEmpty(uxtxtNombre.Valor) Then
                    ' Nothing and an empty string both fail; whitespace-only text passes.
                    uxErrorProvider.SetError(Me.uxtxtNombre, "Por favor, introduzca un nombre.")
                    bResultado = False
                Else
                    ' Clearing with an empty string removes an error left by an earlier failed
                    ' attempt.
                    uxErrorProvider.SetError(Me.uxtxtNombre, String.Empty)
                End If
            End If

        Catch ex As Exception
            ' Any exception counts as failed validation, so a save is not reported as valid.
            bResultado = False
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try

        Return bResultado
    End Function


    '===================================================================================================
    ' Evento      : GuardarDatos
    ' Descripcion : Añade los parámetros adicionales necesarios para guardar el registro.
    '===================================================================================================
    Public Overrides Sub GuardarDatos(ByRef enlaces As Recursos.Comun.Datos.GestorEnlaces)
        Try
            ' @Visible is always 1, whatever the form shows.
            enlaces.ParametrosExtra.Add("@Visible", 1)
            enlaces.ParametrosExtra.Add("@IdTipoDefinicion", iIdTipoDefinicion)
            enlaces.ParametrosExtra.Add("@IdIdentidad", Recursos.Declaraciones.GLOBAL_IdIdentidad)

        Catch ex As Exception
            ' Logged and swallowed, so the caller is not told that some parameters may be missing.
            Recursos.Comun.ControlErrores.Log(ex, Me)
        End Try
    End Sub


    ''' <summary>
    ''' Empty: nothing besides the extra parameters above is saved.
    ''' </summary>
    Public Overrides Sub GuardarOtrosDatos()
    End Sub

End Class
