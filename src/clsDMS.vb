' Stores one path string, exposed as DMS_Path, whose design-time editing goes through
' FilteredFileNameEditor via the Editor attribute.
Imports System.ComponentModel
Public Class clsDMS
    Private gs_DMSPath As String
    <Editor(GetType(FilteredFileNameEditor), GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property DMS_Path() As String

        Get
            Return gs_DMSPath
        End Get
        Set(ByVal value As String)
            gs_DMSPath = value
        End Set
    End Property
End Class
