''' <summary>
''' Holds shared references to form instances, plus a dialog string and user ID and name values; as
''' fields of a Friend module, any code in the assembly can read or replace them without
''' qualification.
''' </summary>
Friend Module ObjectForm
    Public ObjFrmCategory As frmCategory
    Public ObjFrmProduct As frmProduct
    Public ObjFrmScreenSaver As frmScreenSaver
    Public ObjFrmLogin As frmLogin
    Public ObjFrmAboutUs As frmAboutUs
    Public ObjFrmBrwProduct As frmBrowseProduct
    Public ObjFrmBrwCategory As frmBrowseCategory
    Public gs_Dialog As String
    Public ObjFrmdispScreenSaver As frmDisplayScreenSaver
    Public ObjFrmReports As frmReports
    Public ObjfrmControlPanel As frmControlPanel
    Public objfrmRegister As frmRegister
    Public gl_UsrID As Long
    Public gl_UsrName As String
End Module
