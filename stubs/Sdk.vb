' Stand-in for the outside SDK's base form (DataPLAN_SDK.Forms.frmBase) and button
' (DataPLAN_SDK.Controls.Button), which can't be had: a plain Form and a plain Button.
Namespace DataPLAN_SDK.Forms
    Public Class frmBase
        Inherits System.Windows.Forms.Form
    End Class
End Namespace

Namespace DataPLAN_SDK.Controls
    Public Class Button
        Inherits System.Windows.Forms.Button
    End Class
End Namespace
