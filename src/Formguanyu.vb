Public Class Formguanyu

End Class
