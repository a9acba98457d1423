Namespace MSAccessDB
''' <summary>
''' A named field on either side of a WhereCondition.
''' </summary>
Public Class Field
    Private _name As String

    Public Sub New(ByVal pName As String)
        _name = pName
    End Sub
End Class
End Namespace
