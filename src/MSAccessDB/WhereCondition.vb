Namespace MSAccessDB
''' <summary>
''' One comparison: a left field, an operator string and a right field.
''' </summary>
Public Class WhereCondition
#Region "                            Member Variables "
    Private _leftfield As Field                   ' Local copy 
    Private _rightfield As Field
    Private _operator As String
#End Region

#Region "                            Class Constructors"
    ''' <summary>
    ''' Initializes a new instance of the <see cref="WhereCondition"/> class.
    ''' </summary>
    Public Sub New()
        _leftfield = Nothing
        _rightfield = Nothing
        ' The default keeps its surrounding spaces; an operator set later is stored exactly as
        ' given, with no trimming.
        _operator = " = "    'Default
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="WhereCondition"/> class.
    ''' </summary>
    ''' <param name="pLeftField">The left field.</param>
    ''' <param name="pRightField">The right field.</param>
    ''' <param name="pOperator">The operator.</param>
    Public Sub New(ByVal pLeftField As Field, _
                   ByVal pRightField As Field, _
                   ByVal pOperator As String)
        _leftfield = Nothing        ' Initialize
        _rightfield = Nothing
        _operator = " = "           'Default
        ' Assigning through the properties means any checks added to the setters also apply at
        ' construction.
        Me.LeftField = pLeftField   ' Invokes the LeftField Property
        Me.RightField = pRightField
        ' Overrides the " = " default unchecked, so Nothing or an empty string is stored as
        ' passed.
        Me.Operator = pOperator
    End Sub

    ''' <summary>
    ''' Initializes a new instance of the <see cref="WhereCondition"/> class.
    ''' </summary>
    ''' <param name="pLeftField">The left field.</param>
    ''' <param name="pRightField">The right field.</param>
    Public Sub New(ByVal pLeftField As Field, _
        ByVal pRightField As Field)
        _leftfield = Nothing        ' Initialize
        _rightfield = Nothing
        ' This overload never sets an operator, so the condition always compares with " = ".
        _operator = " = "           'Default
        Me.LeftField = pLeftField   ' Invokes the LeftField Property
        Me.RightField = pRightField
    End Sub
#End Region

#Region "                            Class Properties"
    ''' <summary>
    ''' Gets or sets the left field.
    ''' </summary>
    ''' <value>The left field.</value>
    ''' <returns>The left field.</returns>
    Public Property LeftField() As Field
        Get
            Return _leftfield
        End Get
        Set(ByVal value As Field)
            ' Nothing is accepted, and the no-argument constructor leaves both fields Nothing, so
            ' readers must allow for it.
            _leftfield = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the right field.
    ''' </summary>
    ''' <value>The right field.</value>
    ''' <returns>The right field.</returns>
    Public Property RightField() As Field
        Get
            Return _rightfield
        End Get
        Set(ByVal value As Field)
            _rightfield = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the operator.
    ''' </summary>
    ''' <value>The operator.</value>
    ''' <returns>The operator.</returns>
    Public Property [Operator]() As String
        Get
            Return _operator
        End Get
        Set(ByVal value As String)
            _operator = value
        End Set
    End Property
#End Region
End Class
End Namespace
