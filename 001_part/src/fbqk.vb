''' <summary>
''' A window that only the earlier record window GLEHR opens with .Show(); it has no content in
''' this version.
''' </summary>
Public Class fbqk
    Inherits System.Windows.Forms.Form
End Class
