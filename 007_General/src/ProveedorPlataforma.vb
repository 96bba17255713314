''' <summary>The e-learning platform that an instance runs on (its type 115 is Self, 116 Moodle 2.7).</summary>
Public Enum ProveedorPlataforma
    Self
    Moodle_2_7
End Enum
