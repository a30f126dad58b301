' Declares fields for some of the main form's controls as WithEvents, so any method in the class
' with a matching Handles clause is attached to a control's events whenever its field is assigned.
Partial Public Class Fm_main
    Inherits System.Windows.Forms.Form





    ''' <summary>
    ''' Friend scope makes these menu items reachable from other code in the same assembly, not just
    ''' from this form.
    ''' </summary>
    Friend WithEvents cTool_2xzi_delselc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cTool_2xzi_delall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage32 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' These labels are not tied to a tab page by their declaration; the container that shows them
    ''' is whichever Controls collection they are added to.
    ''' </summary>
    Friend WithEvents Label311 As System.Windows.Forms.Label
    Friend WithEvents Label321 As System.Windows.Forms.Label
    Friend WithEvents Label319 As System.Windows.Forms.Label
    Friend WithEvents Label317 As System.Windows.Forms.Label
    Friend WithEvents Label315 As System.Windows.Forms.Label
    Friend WithEvents Label313 As System.Windows.Forms.Label
    Friend WithEvents Label331 As System.Windows.Forms.Label
    Friend WithEvents Label329 As System.Windows.Forms.Label
    Friend WithEvents Label327 As System.Windows.Forms.Label
    Friend WithEvents Label325 As System.Windows.Forms.Label
    Friend WithEvents Label323 As System.Windows.Forms.Label
    Friend WithEvents Label334 As System.Windows.Forms.Label
    Friend WithEvents Label333 As System.Windows.Forms.Label
    Friend WithEvents Label335 As System.Windows.Forms.Label
    Friend WithEvents Label336 As System.Windows.Forms.Label
    Friend WithEvents Label337 As System.Windows.Forms.Label
    Friend WithEvents TabPage33 As System.Windows.Forms.TabPage
End Class
