Public Class Formlirunb

End Class
