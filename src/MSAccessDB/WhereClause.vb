Namespace MSAccessDB
''' <summary>
''' Typed list of WhereCondition objects kept in the order they were added.
''' </summary>
Public Class WhereClause
    Inherits CollectionBase

    Public Sub New()

    End Sub

#Region "                            Class Properties"
#Region "Public Properties"
    ''' <summary>
    ''' Used to get or set the element at pIndex.
    ''' Note that this is an index-overloaded property
    ''' (the 'Default' is added to preserve VB6 compatibility)
    ''' </summary>
    ''' <param name="pIndex">Integer value specifying
    ''' the position of the element to get or set.</param>
    ''' <value>WhereCondition</value>
    ''' <returns>WhereCondition value at pIndex.</returns>
    ''' <remarks>An object of type whereClause</remarks>
    Default Public Property Item(ByVal pIndex As Integer) As WhereCondition
        Get
            ' An index outside 0 to Count - 1 throws ArgumentOutOfRangeException.
            Return DirectCast(Me.List(pIndex), WhereCondition)
        End Get
        Set(ByVal value As WhereCondition)
            Me.List(pIndex) = value
        End Set
    End Property
#End Region
#End Region

#Region "Class Methods"
#Region "Public Methods"
    ''' <summary>
    ''' Inserts pWhereCondition into the collection.
    ''' </summary>
    ''' <param name="pWhereCondition">WhereCondition value to add to the collection.</param>
    Public Sub Add(ByVal pWhereCondition As WhereCondition)
        Me.List.Add(pWhereCondition)
    End Sub

    Public Sub Add(ByVal pOperator As String)
        ' Both fields are made from an empty name, so only pOperator tells entries added this way
        ' apart.
        Me.Add(New WhereCondition(New MSAccessDB.Field(""), New MSAccessDB.Field(""), pOperator))
    End Sub

#End Region
#End Region
End Class
End Namespace
