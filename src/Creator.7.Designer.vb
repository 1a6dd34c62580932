Partial Class Creator
    Inherits System.Windows.Forms.Form

End Class
