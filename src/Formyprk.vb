Public Class Formyprk

End Class
