' Stand-in for KellermanSoftware.SharpZipWrapper's ZipHelper (a commercial wrapper that no registry
' serves), handing on to SharpZipLib: it adds a folder's files to a zip, named relative to that
' folder, and extracts a whole zip into a folder. An empty password means none.
Imports System.IO
Imports ICSharpCode.SharpZipLib.Zip

Namespace Global.KellermanSoftware.SharpZipWrapper

    Public Class ZipHelper

        ''' <summary>
        ''' Adds the files of FolderPath that match FileMask, with its sub-folders when Recurse is set,
        ''' to ZipFileName, creating the zip or adding to the one that exists.
        ''' </summary>
        Public Sub AddFilesToZip(ByVal ZipFileName As String, ByVal FolderPath As String, ByVal FileMask As String,
                                 ByVal Recurse As Boolean, ByVal Password As String)
            Dim ls_Folder As String = wf_LocalPath(FolderPath).TrimEnd(Path.DirectorySeparatorChar)
            Dim ls_Zip As String = wf_LocalPath(ZipFileName)
            Using lo_Zip As ZipFile = If(File.Exists(ls_Zip), New ZipFile(ls_Zip), ZipFile.Create(ls_Zip))
                If Password <> "" Then lo_Zip.Password = Password
                lo_Zip.BeginUpdate()
                For Each ls_File As String In Directory.GetFiles(ls_Folder, FileMask, If(Recurse, SearchOption.AllDirectories, SearchOption.TopDirectoryOnly))
                    lo_Zip.Add(ls_File, ls_File.Substring(ls_Folder.Length + 1).Replace(Path.DirectorySeparatorChar, "/"c))
                Next
                lo_Zip.CommitUpdate()
            End Using
        End Sub

        ''' <summary>
        ''' Extracts everything in ZipFileName into FolderPath.
        ''' </summary>
        Public Sub ExtractFilesFromZip(ByVal ZipFileName As String, ByVal FolderPath As String, ByVal Password As String)
            Dim lo_FastZip As New FastZip
            If Password <> "" Then lo_FastZip.Password = Password
            lo_FastZip.ExtractZip(wf_LocalPath(ZipFileName), wf_LocalPath(FolderPath), Nothing)
        End Sub

        ' The program joins paths with backslashes.
        Private Shared Function wf_LocalPath(ByVal FilePath As String) As String
            Return FilePath.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

    End Class

End Namespace
