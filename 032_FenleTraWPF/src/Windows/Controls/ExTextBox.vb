' Adds no members of its own; all behaviour comes from ExTextBox_Base.
Namespace Windows.Controls
Public Class ExTextBox
    Inherits ExTextBox_Base
End Class
End Namespace
