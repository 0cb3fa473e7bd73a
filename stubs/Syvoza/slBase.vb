' Stand-in for the host program's base dialog (Syvoza.slBase): only what frmOptions uses.
Namespace slBase
    Public Class frmBaseDlg
        Inherits Form

        ' The derived dialogs' designer files set their tooltips on this one.
        Protected tTip As New ToolTip()
    End Class
End Namespace
