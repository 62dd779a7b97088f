Public Class Formback

End Class
