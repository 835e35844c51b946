Partial Class NewRCurve3Pt
    Inherits System.Windows.Forms.Form

End Class
