Partial Class FormulaEditorForm
    Inherits System.Windows.Forms.Form

End Class
