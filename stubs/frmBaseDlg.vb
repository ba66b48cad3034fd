' Stand-in for the host program's base dialog (Syvoza.slBase.frmBaseDlg): a plain Form with the
' ToolTip that the dialogs built on it use.
Namespace slBase
    Public Class frmBaseDlg
        Inherits Form

        Protected tTip As New ToolTip()
    End Class
End Namespace
