Public Class Formchaxunjl

End Class
