''' <summary>
''' SQL text for a field that may be NULL, in SQL that Jet and SQLite both run.
''' </summary>
Public Class ClsFieldParser
    ''' <summary>
    ''' The field's value, or Replacement where it is NULL. Replacement is SQL text; "" and "''" both
    ''' mean the empty string.
    ''' </summary>
    Public Shared Function FieldIsNull(ByVal FieldName As String, ByVal Replacement As String) As String
        If Replacement = "" Then Replacement = "''"
        Return "IIF(" & FieldName & " IS NULL, " & Replacement & ", " & FieldName & ")"
    End Function
End Class

''' <summary>
''' SQL literals for values compared in WHERE clauses.
''' </summary>
Public Class ClsValueParser
    ''' <summary>
    ''' TRUE or FALSE, which match the Yes/No values the forms store.
    ''' </summary>
    Public Shared Function BooleanValue(ByVal Value As Boolean) As String
        Return If(Value, "TRUE", "FALSE")
    End Function
End Class

''' <summary>
''' The sspID of each SystemSettingsChild row.
''' </summary>
Public Enum eSystemSettingsParent
    Backup = 1
    BackupPath = 3
End Enum

Public Enum SystemSettingPath
    ApplicationCurrency = 2
    BackupPath = 3
End Enum
