''' <summary>The framework's option button.</summary>
Public Class RadioButtonI
    Inherits RadioButton
End Class
