''' <summary>
''' Connection strings of the local Jet database, DB\Xplore.mdb under the application folder, and
''' of the copy that a restore extracts into gs_RestorePath.
''' </summary>
Public Module modConnection

    ''' <summary>
    ''' Folder in the system's temp folder into which a restore extracts a backup.
    ''' </summary>
    Public ReadOnly gs_RestorePath As String = System.IO.Path.GetTempPath() & "Xplore"

    Public Function wf_connection() As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ws_ApplicationPath & "\DB\Xplore.mdb"
    End Function

    Public Function wf_Connection_Temp() As String
        Return "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & gs_RestorePath & "\Xplore.mdb"
    End Function

End Module
