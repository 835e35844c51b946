Partial Class NewCCurve3Pt
    Inherits System.Windows.Forms.Form

End Class
