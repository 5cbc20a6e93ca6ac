''' <summary>
''' About Us screen; ObjectForm keeps a reference to it, while the menu opens the web page.
''' </summary>
Public Class frmAboutUs
    Inherits System.Windows.Forms.Form
End Class
