''' <summary>The framework's check box.</summary>
Public Class CheckBoxI
    Inherits CheckBox
End Class
