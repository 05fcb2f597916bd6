Public Class DataSetUtilisateur
    Inherits DataSet
End Class
