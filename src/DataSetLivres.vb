Public Class DataSetLivres
    Inherits DataSet
End Class
