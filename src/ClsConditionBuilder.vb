''' <summary>
''' Builds a search query: BaseQuery with a WHERE clause of the conditions added, or BaseQuery alone
''' when none is added.
''' </summary>
Public Class ClsConditionBuilder

    Public Enum ComparisionOperator
        Contains
    End Enum

    Public Enum DataType
        StringType
    End Enum

    Private ws_BaseQuery As String = ""
    Private ws_Condition As String = ""

    Public Property BaseQuery() As String
        Get
            Return ws_BaseQuery
        End Get
        Set(ByVal value As String)
            ws_BaseQuery = value
        End Set
    End Property

    ''' <summary>
    ''' Adds FieldName Contains Value1, joined to the conditions before it with AND, or with OR when
    ''' IsAnd is False. Value1 is text whose quotes the caller has already doubled; Value2 is not
    ''' used by Contains.
    ''' </summary>
    Public Sub Add(ByVal FieldName As String, ByVal CompareOperator As ComparisionOperator, ByVal Type As DataType,
                   ByVal Value1 As Object, ByVal Value2 As Object, ByVal IsAnd As Boolean)
        If ws_Condition <> "" Then ws_Condition &= If(IsAnd, " AND ", " OR ")
        ws_Condition &= FieldName & " LIKE '%" & CStr(Value1) & "%'"
    End Sub

    Public Function GetQuery() As String
        If ws_Condition = "" Then Return ws_BaseQuery
        Return ws_BaseQuery & " WHERE " & ws_Condition
    End Function

End Class
