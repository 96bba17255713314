''' <summary>The query trees of several records (CadenaIds) with the contacts of the node picked.</summary>
Public Class ArbolConsultaContactosForm
    Inherits ContactosModoArbolForm
End Class
