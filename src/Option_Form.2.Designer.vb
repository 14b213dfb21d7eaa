Partial Class Option_Form
    Inherits System.Windows.Forms.Form

End Class
