' Manages a record's attachment on disk, kept in a folder built as
' ws_ApplicationPath\Xplore_DMS\<ModuleName>\<ID>. A caller records the existing file with
' RetrieveFile. It then either picks a new source file with ChangeFile or marks removal with
' DeleteFile, and finally calls Save. Save applies the pending change: the new file is copied into
' the folder after the old one is deleted, or the old file is deleted and the folder removed once
' empty. The four fields carry this state between calls. wf_GetDMSPath sets ws_FolderPath as a
' side effect, and wf_CheckFileExists later reads it. clsDMSSettings only holds three on/off
' flags.
Imports System.IO
Partial Public Class ClsDMSFile
 
    ''' <summary>
    ''' Full path of the stored attachment, set only by RetrieveFile. While unset it is Nothing,
    ''' which VB string comparison treats as equal to "", so Save takes it as "no existing file".
    ''' </summary>
    Private ws_OldFilePath As String
    Private ws_NewFilePath As String
    ''' <summary>
    ''' Deletion request raised by DeleteFile. Save acts on it only when no new file has been
    ''' chosen, because a pending replacement takes precedence.
    ''' </summary>
    Private wb_ISDelete As Boolean = False
    Private ws_FolderPath As String
    ' Change attachment
    Public Sub ChangeFile(ByVal FilePath As String)
        Try
            ws_NewFilePath = FilePath
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ' Delete File 
    Public Sub DeleteFile()
        Try
            wb_ISDelete = True
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ' Retrieve Files
    Public Function RetrieveFile(ByVal FileName As String, ByVal ModuleName As String, ByVal ID As Long) As String
        Try
            Dim ls_ModuleName As String = ""
            ' And evaluates all three tests. If any input is empty or ID is 0, the path from an
            ' earlier call (or Nothing) is returned unchanged. Example: FileName "a.pdf",
            ' ModuleName "Sales", ID 7 gives <application path>\Xplore_DMS\Sales\7\a.pdf.
            If ModuleName <> "" And ID <> 0 And FileName <> "" Then
                ls_ModuleName = wf_GetDMSPath(ModuleName, ID)
                ws_OldFilePath = ls_ModuleName & "\" & FileName
            End If
            Return ws_OldFilePath
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    'Save Attachments
    Public Sub Save(ByVal ModuleName As String, ByVal ID As Long)
        Try
            ' Unlike FetchDMSPath, a negative ID passes this test. The folder is recomputed here
            ' so that wp_DMS and wp_DeleteDMS both work on this record's folder.
            If ModuleName <> "" And ID <> 0 Then
                ws_FolderPath = wf_GetDMSPath(ModuleName, ID)
                'New attachment
                If ws_NewFilePath <> "" And ws_OldFilePath = "" Then
                    wp_DMS()
                ElseIf ws_NewFilePath <> "" And ws_OldFilePath <> "" Then
                    'Attachment already exists
                    If (System.IO.File.Exists(ws_OldFilePath)) = True Then System.IO.File.Delete(ws_OldFilePath)
                    wp_DMS()
                ElseIf wb_ISDelete Then
                    wp_DeleteDMS()
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub wp_DeleteDMS()
        Try
            Dim ll_FileCount As Long
            If (System.IO.File.Exists(ws_OldFilePath)) = True Then
                System.IO.File.Delete(ws_OldFilePath)
                ' The folder is deleted only when no files remain, so other files stored for the
                ' same record keep it alive.
                ll_FileCount = System.IO.Directory.GetFiles(ws_FolderPath).Length ' get number of files in directory
                If ll_FileCount <= 0 Then
                    System.IO.Directory.Delete(ws_FolderPath)
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ' Save file attachments
    Private Sub wp_DMS()
        Try
            If ws_FolderPath <> "" Then
                ' The record's folder is created on its first save, before the copy needs it.
                If wf_CheckDirectory() = False Then wp_CreateDirectory()
                If ws_FolderPath <> "" Then
                    wp_CopyFile()
                End If
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ' Check folder exist or not
    Private Function wf_CheckDirectory() As Boolean
        Try
            If (System.IO.Directory.Exists(ws_FolderPath)) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ' Create the record's folder
    Private Sub wp_CreateDirectory()
        Utility.wp_CreateDirectory(ws_FolderPath)
    End Sub
    'Copy a file 
    Private Sub wp_CopyFile()
        Try
            Dim larr_FileName() As String
            Dim li_UpperBound As Integer
            ' The file name is the text after the last folder separator, e.g. "C:\in\a.pdf" gives
            ' "a.pdf".
            larr_FileName = Split(ws_NewFilePath.Replace(System.IO.Path.DirectorySeparatorChar, "\"c), "\")
            li_UpperBound = larr_FileName.GetUpperBound(0)
            ' File.Copy without the overwrite flag throws IOException if a file of that name
            ' already exists in the folder, and the exception propagates out of Save.
            System.IO.File.Copy(ws_NewFilePath, ws_FolderPath & "\" & larr_FileName(li_UpperBound))
            larr_FileName = Nothing
            li_UpperBound = Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Function wf_GetDMSPath(ByVal ModuleName As String, ByVal ID As Long) As String
        Try
            ' Besides returning the path, this overwrites ws_FolderPath. ID is appended as its
            ' decimal text, so 42 gives "...\Sales\42".
            ws_FolderPath = ws_ApplicationPath & "\Xplore_DMS\" & ModuleName & "\" & ID
            Return ws_FolderPath
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function wf_CheckFileExists(ByVal filename As String) As Boolean
        Try
            Dim Filepath As String = ""
            ' Depends on ws_FolderPath having been set by Save or RetrieveFile. Before either
            ' call, the path built is just "\" followed by the name.
            Filepath = ws_FolderPath & "\" & filename
            If (System.IO.File.Exists(Filepath)) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function FetchDMSPath(ByVal ModuleName As String, ByVal ID As Long) As String
        Dim ls_FolderPath As String = ""
        Try
            ' Computes the same folder as wf_GetDMSPath without touching any field. It returns ""
            ' when ModuleName is empty or ID is zero or negative.
            If ModuleName <> "" And ID > 0 Then
                ls_FolderPath = ws_ApplicationPath & "\Xplore_DMS\" & ModuleName & "\" & ID
            End If
            Return ls_FolderPath
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class

Public Class clsDMSSettings
    Private gb_LinkEnable As Boolean
    Private gb_DMSEnable As Boolean
    Private gb_FTPEnable As Boolean
    ''' <summary>
    ''' The getters assign to the property name, which VB uses as the implicit return value.
    ''' AttachmentSEnable is stored in gb_FTPEnable and AttachmentEnable in gb_DMSEnable.
    ''' </summary>
    Public Property AttachmentSEnable() As Boolean
        Get
            AttachmentSEnable = gb_FTPEnable
        End Get
        Set(ByVal value As Boolean)
            gb_FTPEnable = value
        End Set
    End Property

    Public Property AttachmentEnable() As Boolean
        Get
            AttachmentEnable = gb_DMSEnable
        End Get
        Set(ByVal value As Boolean)
            gb_DMSEnable = value
        End Set
    End Property

    Public Property LinkEnable() As Boolean
        Get
            LinkEnable = gb_LinkEnable
        End Get
        Set(ByVal value As Boolean)
            gb_LinkEnable = value
        End Set
    End Property
End Class
