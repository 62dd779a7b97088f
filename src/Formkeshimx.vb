Public Class Formkeshimx

End Class
