Public Class D_TPMonth

End Class
