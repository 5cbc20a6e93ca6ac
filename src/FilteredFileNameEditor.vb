''' <summary>
''' File-name editor that a property grid uses for the backup and DMS path properties.
''' </summary>
Public Class FilteredFileNameEditor
    Inherits System.Windows.Forms.Design.FileNameEditor
End Class
