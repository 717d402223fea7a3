Public Class Form_Info

End Class
