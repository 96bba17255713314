''' <summary>Text box and button of the finders (LabelBuscar, FiltroBuscar): the button raises
''' ClickBoton, then opens the linked list screen (ControlEnlazado) to pick a record. Its text is
''' its box's, so that a filter sees what is picked or typed.</summary>
Public Class Buscador
    Inherits UserControl

    Public Event ClickBoton As EventHandler
    Public Event AsignacionCompletada As EventHandler

    Public ReadOnly TextBox As New TextBoxI
    Private ReadOnly myBoton As New Button With {.Text = "...", .Width = 24, .Dock = DockStyle.Right, .Name = "uxbtnBuscador"}
    Public Property Valor As Object
    Public Property ControlEnlazado As Object

    Private myBotonVisible As Boolean = True
    Public Property BotonVisible As Boolean
        Get
            Return myBotonVisible
        End Get
        Set(ByVal value As Boolean)
            myBotonVisible = value
            myBoton.Visible = value
        End Set
    End Property

    Public Sub New()
        Height = 21
        TextBox.Dock = DockStyle.Fill
        Controls.Add(TextBox)
        Controls.Add(myBoton)
        AddHandler myBoton.Click, AddressOf Boton_Click
        AddHandler TextBox.TextChanged, Sub(s, e) OnTextChanged(e)
    End Sub

    Public Overrides Property Text As String
        Get
            Return TextBox.Text
        End Get
        Set(ByVal value As String)
            TextBox.Text = value
        End Set
    End Property

    Public Sub Boton_Click(ByVal sender As Object, ByVal e As EventArgs)
        RaiseEvent ClickBoton(Parent, e)
        Dim selector As Comun.ControlUX.IRegistroSeleccionable = TryCast(ControlEnlazado, Comun.ControlUX.IRegistroSeleccionable)
        If selector Is Nothing Then Return
        selector.ModoSeleccion = True
        AddHandler selector.AsignacionCompletada, Sub()
                                                       Valor = selector.IdRegistroSeleccionado
                                                       TextBox.Text = selector.NombreRegistroSeleccionado
                                                       RaiseEvent AsignacionCompletada(Parent, EventArgs.Empty)
                                                   End Sub
        Dim formulario As Form = CType(ControlEnlazado, Form)
        ' A modal dialog disables the main window: the list opens over the dialog.
        Dim ventana As Form = TryCast(TopLevelControl, Form)
        If ventana IsNot Nothing AndAlso ventana.Modal Then
            formulario.Show(ventana)
        ElseIf GLOBAL_FormularioPrincipalInstancia IsNot Nothing AndAlso GLOBAL_FormularioPrincipalInstancia.IsMdiContainer Then
            formulario.MdiParent = GLOBAL_FormularioPrincipalInstancia
            formulario.Show()
        Else
            formulario.Show(FindForm())
        End If
    End Sub
End Class
