Partial Public Class VentCalc12
    Inherits System.Windows.Forms.Form

End Class
