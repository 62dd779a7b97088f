Public Class Formshoufeigzb

End Class
