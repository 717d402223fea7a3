Public Class D_Holidays

End Class
