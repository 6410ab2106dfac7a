Partial Public Class frmMultivariateSCA
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods in any part of this partial class handle these boxes' events with
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents grpRowSupp As System.Windows.Forms.GroupBox
    Friend WithEvents grpColumnSupp As System.Windows.Forms.GroupBox

End Class
