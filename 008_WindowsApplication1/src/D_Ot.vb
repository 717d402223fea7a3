Public Class D_Ot

End Class
