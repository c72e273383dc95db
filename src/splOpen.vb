Public Class splOpen

End Class
