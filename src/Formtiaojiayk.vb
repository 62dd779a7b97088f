Public Class Formtiaojiayk

End Class
