Public Class Formypyj

End Class
