Partial Class PlayerTrader
    Inherits System.Windows.Forms.Form

End Class
