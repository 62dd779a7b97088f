Public Class Formyonghu

End Class
