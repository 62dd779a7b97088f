Public Class Formyptj

End Class
