' Declares three interfaces that share add, edit, delete, retrieve, clear and Boolean validation
' members, so implementing classes expose one common set of record operations.
Imports Microsoft.VisualBasic

Public Interface IMaster
    Sub wp_Add()
    Sub wp_Edit()
    Sub wp_Delete()
    Sub wp_Fill()
    Sub wp_Retrieve()
    Sub wp_Clear()
    Function wf_Isvalid() As Boolean
End Interface

Public Interface IMethods
    Sub wp_Add()
    Sub wp_Edit()
    Sub wp_Delete()
    ''' <summary>
    ''' Unlike the other two interfaces, fill here takes the SQL query text from the caller.
    ''' </summary>
    Sub wp_Fill(ByVal sqlQuery As String)
    Sub wp_Retrieve()
    Sub wp_Clear()
    Function wf_Isvalid() As Boolean
End Interface

Public Interface ITransaction
    Sub wp_Add()
    Sub wp_Edit()
    Sub wp_Delete()
    Sub wp_Fill()
    Sub wp_Retrieve()
    Sub wp_Clear()
    Function wf_Isvalid() As Boolean
End Interface
