Public Class D_SI

End Class
