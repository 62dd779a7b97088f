Public Class Formyishengmx

End Class
