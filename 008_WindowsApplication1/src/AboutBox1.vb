Public Class AboutBox1

End Class
