Namespace ImpresionInformes2

''' <summary>
''' Abstract report writer: each subclass registers the extensions it handles in its constructor and
''' supplies EscribirInterno and EscribeEnMemoria, while Escribir chooses between that internal path
''' and an external function reached by reflection.
''' </summary>
Public MustInherit Class EscritorInforme

#Region " DatosAuxiliares "

    Protected Class DatosAuxiliares

#Region " Propiedades "

        Public Property IdentificadorArchivo As String

#End Region

#Region " Constructores "

        Public Sub New()
            ' Calling Limpiar here makes IdentificadorArchivo start as String.Empty rather than
            ' Nothing.
            Limpiar()
        End Sub

#End Region

        Public Sub Limpiar()
            IdentificadorArchivo = String.Empty
        End Sub

    End Class

#End Region

#Region " Atributos "

    Protected myObjetoImpresion As ImpresionInformes2
    ''' <summary>
    ''' Filled by subclass constructors with dotted extensions such as ".rpt", and matched by
    ''' SoportaExtension with List.Contains, so the match is exact and case-sensitive: ".RPT" does
    ''' not match ".rpt".
    ''' </summary>
    Protected myExtensionesSoportadas As New List(Of String)
    Private myInforme As InformeCubierto
    Private myDatosAuxiliares As DatosAuxiliares

#End Region

#Region " Propiedades "

    Public MustOverride ReadOnly Property EscribeEnMemoria As Boolean

    Public ReadOnly Property ExtensionesSoportadas As List(Of String)
        Get
            Return myExtensionesSoportadas
        End Get
    End Property

    Public Sub New(ByRef objetoImpresion As ImpresionInformes2)
        Me.myObjetoImpresion = objetoImpresion
    End Sub

    Public ReadOnly Property UltimoInformeEscrito As InformeCubierto
        Get
            Return myInforme
        End Get
    End Property

#End Region

#Region " Métodos "

    ''' <summary>
    ''' The extension check comes first; then the row's "FuncionExterna" value, converted with CInt,
    ''' picks the path: 1 means the external function, any other number the subclass's
    ''' EscribirInterno. A DBNull in that column makes CInt throw. With an unsupported extension
    ''' only a message is shown and UltimoInformeEscrito keeps its previous value.
    ''' </summary>
    Public Sub Escribir(ByRef informe As InformeCubierto)
        If SoportaExtension(informe.InformeBase.FileInfo.Extension) Then
            If CInt(informe.InformeBase.DataRow("FuncionExterna")) = 1 Then
                EscribirConFuncionExterna(informe)
            Else
                EscribirInterno(informe)
            End If
            myInforme = informe
        Else
            MsgBox("Este objeto no soporta la extensión del informe indicado.", MsgBoxStyle.Information, "Escribir informe")
        End If
    End Sub

    Protected MustOverride Sub EscribirInterno(ByRef informe As InformeCubierto)

    Private Sub InicializarDatosAuxiliares()

    End Sub

    ''' <summary>
    ''' Builds the external function's argument array: slot 0 holds argumentosFuncionExterna,
    ''' followed by one slot per row of up_in_Parametros_Select for this report, in row order. Each
    ''' of those slots holds the first record's value of the column named by that row's
    ''' "CampoValor", or Nothing when there are no records. For example, two parameter rows give an
    ''' array of length 3.
    ''' </summary>
    Private Function CogerParametros(ByRef informe As InformeCubierto, ByRef argumentosFuncionExterna As ArgumentosFuncionExterna) As Object()
        Dim j As Integer
        Dim parametros() As Object
        ' j is still 0 here, so this creates a one-element array.
        ReDim Preserve parametros(j) : parametros.SetValue(argumentosFuncionExterna, j)
        Dim dataTable As DataTable = _
            Recursos.Comun.Datos.Select("up_in_Parametros_Select", _
                               "@IdInforme", informe.InformeBase.DataRow("IdInforme"))
        For Each registroParametroInforme As DataRow In dataTable.Rows
            j += 1
            ReDim Preserve parametros(j) : parametros.SetValue(If(informe.ListaRegistros.Count > 0, informe.ListaRegistros(0)(CStr(registroParametroInforme("CampoValor"))), Nothing), j)
        Next
        Return parametros
    End Function

    ''' <summary>
    ''' Allows only one record. The assembly is loaded from the file named in "Ensamblado" under
    ''' GLOBAL_Ruta when "CodigoFuncionExterna" is empty; otherwise it is compiled from that code
    ''' together with "ReferenciasFuncionExterna".
    ''' </summary>
    Private Sub EscribirConFuncionExterna(ByRef informe As InformeCubierto)
        Dim ensamblado As Reflection.Assembly = Nothing
        Dim objeto As Object = Nothing
        Dim tipo As Type = Nothing
        Dim parametros() As Object
        Dim bCompilado As Boolean

        Dim argumentosFuncionExterna As New ArgumentosFuncionExterna(informe.ListaRegistros, informe.FileInfo.FullName, EscribeEnMemoria)

        If informe.ListaRegistros.Count > 1 Then MsgBox("No se puede generar un informe paginado mediante una función externa.", MsgBoxStyle.Information, "Información") : Exit Sub

        If Recursos.Comun.Datos.IsNullOrNothingOrEmpty(informe.InformeBase.DataRow, "CodigoFuncionExterna") Then
            bCompilado = False
            ensamblado = System.Reflection.Assembly.LoadFrom(Recursos.Declaraciones.GLOBAL_Ruta & "\" & CStr(informe.InformeBase.DataRow("Ensamblado")))
        Else
            bCompilado = True
            ensamblado = Recursos.Comun.WindowsAPI.CompilarCodigoFuente(CStr(informe.InformeBase.DataRow("ReferenciasFuncionExterna")), CStr(informe.InformeBase.DataRow("CodigoFuncionExterna")))
        End If

        Recursos.Comun.WindowsAPI.CogerObjetosParaInvocacion(ensamblado, objeto, tipo, CStr(informe.InformeBase.DataRow("Clase")), Nothing)
        argumentosFuncionExterna = New ArgumentosFuncionExterna(informe.ListaRegistros, informe.FileInfo.FullName, EscribeEnMemoria)
        parametros = CogerParametros(informe, argumentosFuncionExterna)

        ' The method named in "Funcion" is called as a public static member of the class named in
        ' "Clase". Its results are then read back from argumentosFuncionExterna, the same instance
        ' placed in slot 0, and copied into the report according to EscribeEnMemoria.
        tipo.InvokeMember(CStr(informe.InformeBase.DataRow("Funcion")), Reflection.BindingFlags.InvokeMethod Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static, Nothing, ensamblado, parametros)
        If EscribeEnMemoria Then
            informe.EstablecerObjetoEscritoEnMemoria(argumentosFuncionExterna.ObjetoEscritoEnMemoria)
        Else
            informe.EstablecerRutaArchivo(argumentosFuncionExterna.Ruta)
        End If
    End Sub

    Public Function SoportaExtension(ByVal [extension] As String) As Boolean
        Return myExtensionesSoportadas.Contains([extension])
    End Function

#End Region


End Class

End Namespace
