''' <summary>Context menu of a grid: copies the selected cells, shows or hides the columns
''' (PermitirConfiguracion) and, with IntegrarMenuAcciones, repeats the screen's tool bar actions.</summary>
Public Class MenuGrid
    Inherits ContextMenuStrip

    ''' <summary>Raised when the user shows or hides a column.</summary>
    Public Event VistaModificada As EventHandler

    Private myGrid As DataGridView

    Public Sub New()
    End Sub

    Public Sub New(ByVal contenedor As System.ComponentModel.IContainer)
        MyBase.New(contenedor)
    End Sub

    Public Property Grid As DataGridView
        Get
            Return myGrid
        End Get
        Set(ByVal value As DataGridView)
            myGrid = value
            If value IsNot Nothing Then value.ContextMenuStrip = Me
        End Set
    End Property

    Public Property DataTableTodo As DataTable
    Public Property IntegrarMenuAcciones As Boolean
    Public Property ModificandoDataSource As Boolean
    Public Property PermitirConfiguracion As Boolean = True
    Public Property InsertarElementosOrdenacion As Boolean

    Protected Overrides Sub OnOpening(ByVal e As System.ComponentModel.CancelEventArgs)
        Items.Clear()
        If myGrid IsNot Nothing Then
            Items.Add("Copiar", Nothing, Sub()
                                             Dim datos As DataObject = myGrid.GetClipboardContent()
                                             If datos IsNot Nothing Then Clipboard.SetDataObject(datos)
                                         End Sub)
            If PermitirConfiguracion Then
                Dim columnas As New ToolStripMenuItem("Columnas")
                For Each columna As DataGridViewColumn In myGrid.Columns
                    Dim c As DataGridViewColumn = columna
                    Dim item As New ToolStripMenuItem(If(c.HeaderText = String.Empty, c.Name, c.HeaderText)) With {.Checked = c.Visible, .CheckOnClick = True}
                    AddHandler item.CheckedChanged, Sub()
                                                        c.Visible = item.Checked
                                                        RaiseEvent VistaModificada(Me, EventArgs.Empty)
                                                    End Sub
                    columnas.DropDownItems.Add(item)
                Next
                Items.Add(columnas)
            End If
            If IntegrarMenuAcciones AndAlso myGrid.FindForm() IsNot Nothing Then
                Items.Add(New ToolStripSeparator)
                For Each boton As ToolStripItem In Acciones(myGrid.FindForm())
                    Dim b As ToolStripItem = boton
                    Items.Add(b.Text, b.Image, Sub() b.PerformClick()).Enabled = b.Enabled
                Next
            End If
        End If
        MyBase.OnOpening(e)
    End Sub

    ''' <summary>The tool bar buttons of the form that run an action (their Tag is the handler).</summary>
    Private Shared Iterator Function Acciones(ByVal contenedor As Control) As IEnumerable(Of ToolStripItem)
        For Each c As Control In contenedor.Controls
            If TypeOf c Is ToolStrip AndAlso Not TypeOf c Is ContextMenuStrip Then
                For Each item As ToolStripItem In CType(c, ToolStrip).Items
                    If TypeOf item.Tag Is EventHandler AndAlso item.Visible Then Yield item
                Next
            End If
            For Each hijo As ToolStripItem In Acciones(c)
                Yield hijo
            Next
        Next
    End Function
End Class
