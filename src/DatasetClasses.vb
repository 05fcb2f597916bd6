Public Class DatasetClasses
    Inherits DataSet
End Class
