Public Class Formkeshiset

End Class
