Public Class D_TPYear

End Class
