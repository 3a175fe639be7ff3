Partial Public Class FORM_Référence
    Inherits System.Windows.Forms.Form

End Class
