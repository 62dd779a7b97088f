Public Class Formkeshihz

End Class
