''' <summary>
''' Folder helpers for the backup and its verification.
''' </summary>
Public Module Utility

    Public Sub wp_CreateDirectory(ByVal FolderPath As String)
        System.IO.Directory.CreateDirectory(FolderPath)
    End Sub

    ''' <summary>
    ''' Removes the folder with everything in it.
    ''' </summary>
    Public Sub wp_DeleteDirectory(ByVal FolderPath As String)
        System.IO.Directory.Delete(FolderPath, True)
    End Sub

End Module
