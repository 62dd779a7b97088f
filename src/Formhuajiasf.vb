Public Class Formhuajiasf

End Class
