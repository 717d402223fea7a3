Public Class I_template_TP

End Class
