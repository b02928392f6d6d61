''' <summary>
''' Typed DataSet that the frmTitle and frmDepartment designers create.
''' </summary>
Public Class DataSet1
    Inherits DataSet
End Class
