Public Class D_Akt

End Class
