Partial Class NewCwTr3Pt
    Inherits System.Windows.Forms.Form

End Class
