Public Class Formrukumx

End Class
