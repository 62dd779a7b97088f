Public Class Formyishenghz

End Class
