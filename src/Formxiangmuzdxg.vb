Public Class Formxiangmuzdxg

End Class
