Partial Class HerbEditorForm
    Inherits System.Windows.Forms.Form

End Class
