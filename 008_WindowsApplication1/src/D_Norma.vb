Public Class D_Norma

End Class
