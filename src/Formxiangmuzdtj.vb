Public Class Formxiangmuzdtj

End Class
