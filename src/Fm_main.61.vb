' Declares four buttons on the main form; WithEvents lets methods use Handles clauses for their
' events.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button140 As System.Windows.Forms.Button
    Friend WithEvents Button135 As System.Windows.Forms.Button
    Friend WithEvents Button136 As System.Windows.Forms.Button
    Friend WithEvents Button137 As System.Windows.Forms.Button
End Class
