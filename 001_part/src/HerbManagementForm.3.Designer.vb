Partial Class HerbManagementForm
    Inherits System.Windows.Forms.Form

End Class
