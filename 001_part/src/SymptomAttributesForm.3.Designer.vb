Partial Class SymptomAttributesForm
    Inherits System.Windows.Forms.Form

End Class
