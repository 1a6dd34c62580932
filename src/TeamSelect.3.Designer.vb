Partial Class TeamSelect
    Inherits System.Windows.Forms.Form

End Class
