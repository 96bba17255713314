Imports System.Reflection

Namespace Comun
    ''' <summary>Services of the operating system, written portably: reflection over the program's
    ''' assemblies, the temporary folder, files in use, printers, file icons and compiling code.</summary>
    Public Module WindowsAPI

        ''' <summary>A path written with Windows separators, usable on this system.</summary>
        Friend Function RutaLocal(ByVal ruta As String) As String
            If ruta Is Nothing OrElse IO.Path.DirectorySeparatorChar = "\"c Then Return ruta
            Return ruta.Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function

        ''' <summary>The type named clase (by name or full name) in the assembly and, when it can be made,
        ''' a new instance of it (with the arguments given). An unknown name leaves both unchanged.</summary>
        Public Sub CogerObjetosParaInvocacion(ByVal ensamblado As Assembly, ByRef objeto As Object, ByRef tipo As Type, ByVal clase As String, Optional ByVal argumentos As Object() = Nothing)
            If ensamblado Is Nothing OrElse String.IsNullOrEmpty(clase) Then Return
            Dim encontrado As Type = ensamblado.GetType(clase, False, True)
            If encontrado Is Nothing Then
                encontrado = ensamblado.GetTypes().FirstOrDefault(Function(t) String.Equals(t.Name, clase, StringComparison.OrdinalIgnoreCase) OrElse t.FullName.EndsWith("." & clase, StringComparison.OrdinalIgnoreCase))
            End If
            If encontrado Is Nothing Then Return
            tipo = encontrado
            If Not encontrado.IsAbstract AndAlso Not encontrado.IsInterface Then objeto = Activator.CreateInstance(encontrado, argumentos)
        End Sub

        ''' <summary>The program's folder in the user's temporary folder, made when missing.</summary>
        Public Function CogerCarpetaTemporalGalvara() As String
            Dim carpeta As String = IO.Path.Combine(IO.Path.GetTempPath(), "Galvara")
            IO.Directory.CreateDirectory(carpeta)
            Return carpeta
        End Function

        ''' <summary>True when another process holds the file open.</summary>
        Public Function ArchivoEnUso(ByVal ruta As String) As Boolean
            ruta = RutaLocal(ruta)
            If Not IO.File.Exists(ruta) Then Return False
            Try
                Using IO.File.Open(ruta, IO.FileMode.Open, IO.FileAccess.ReadWrite, IO.FileShare.None)
                End Using
                Return False
            Catch ex As IO.IOException
                Return True
            End Try
        End Function

        ''' <summary>The installed printer whose name contains the text, or an empty string.</summary>
        Public Function BuscarNombreImpresora(ByVal nombre As String) As String
            For Each impresora As String In Drawing.Printing.PrinterSettings.InstalledPrinters
                If impresora.IndexOf(nombre, StringComparison.OrdinalIgnoreCase) >= 0 Then Return impresora
            Next
            Return String.Empty
        End Function

        ''' <summary>The icon of the file's type, as an image; a blank one when it has none.</summary>
        Public Function ObtenerIconoArchivo(ByVal ruta As String, ByVal tamano As Integer) As Image
            Try
                ruta = RutaLocal(ruta)
                If IO.File.Exists(ruta) Then
                    Using icono As Icon = Icon.ExtractAssociatedIcon(ruta)
                        If icono IsNot Nothing Then Return icono.ToBitmap()
                    End Using
                End If
            Catch ex As Exception
            End Try
            Return New Bitmap(16, 16)
        End Function

        ''' <summary>Compiles Visual Basic source in memory with the references given (separated by
        ''' ';', ',' or lines) and returns its assembly.</summary>
        Public Function CompilarCodigoFuente(ByVal referencias As String, ByVal codigo As String) As Assembly
            Using compilador As New Microsoft.VisualBasic.VBCodeProvider()
                Dim opciones As New CodeDom.Compiler.CompilerParameters With {.GenerateInMemory = True, .GenerateExecutable = False}
                opciones.ReferencedAssemblies.AddRange({"System.dll", "System.Data.dll", "System.Xml.dll", "System.Windows.Forms.dll", "System.Drawing.dll", "Microsoft.VisualBasic.dll", GetType(WindowsAPI).Assembly.Location})
                For Each referencia As String In If(referencias, String.Empty).Split({";"c, ","c, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                    Dim nombre As String = RutaLocal(referencia.Trim())
                    If nombre <> String.Empty AndAlso Not opciones.ReferencedAssemblies.Contains(nombre) Then
                        Dim local As String = IO.Path.Combine(GLOBAL_Ruta, IO.Path.GetFileName(nombre))
                        opciones.ReferencedAssemblies.Add(If(IO.File.Exists(local), local, nombre))
                    End If
                Next
                Dim resultado As CodeDom.Compiler.CompilerResults = compilador.CompileAssemblyFromSource(opciones, codigo)
                If resultado.Errors.HasErrors Then
                    Throw New InvalidOperationException(String.Join(Environment.NewLine, resultado.Errors.Cast(Of CodeDom.Compiler.CompilerError)().Where(Function(e) Not e.IsWarning).Select(Function(e) e.ToString())))
                End If
                Return resultado.CompiledAssembly
            End Using
        End Function
    End Module
End Namespace
