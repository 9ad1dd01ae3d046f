Partial Public Class FastwareSQL
End Class
