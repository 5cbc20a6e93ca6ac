''' <summary>
''' Globals of the logged-in run: licence type and edition, the user, the application folder and
''' the trial caps, with the login session kept in [User].usrSessionID.
''' </summary>
Public Module modLogin

    Public lg_LicenseType As Long
    Public lg_Edition As Long
    Public gl_UserID As Long
    Public LoginID As String
    ''' <summary>
    ''' The folder that holds Xplore.exe, under which DB, Xplore_DMS and Help lie.
    ''' </summary>
    Public ws_ApplicationPath As String = System.IO.Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location)
    ''' <summary>
    ''' Trial caps: 50 products and 10 categories.
    ''' </summary>
    Public Const gi_ProductDataLock As Integer = 50
    Public Const gi_CatDataLock As Integer = 10

    ''' <summary>
    ''' A new id, unique to this run, for the session of the logged-in user.
    ''' </summary>
    Public Function GenerateSessionID() As String
        Return Guid.NewGuid().ToString()
    End Function

    ''' <summary>
    ''' Stores gs_SessionID as the session of the logged-in user.
    ''' </summary>
    Public Sub wp_UpdatesessionID()
        clsDataStore.Access.UpdateStatement("UPDATE [User] SET usrSessionID = ? WHERE usrID = ?", gs_SessionID, gl_UserID)
    End Sub

    ''' <summary>
    ''' The session id stored for the logged-in user, "" when none is stored.
    ''' </summary>
    Public Function GetsessionID() As String
        Return CStr(clsDataStore.Access.GetSingleValue("SELECT " & ClsFieldParser.FieldIsNull("usrSessionID", "") & " FROM [User] WHERE usrID = ?", gl_UserID))
    End Function

    ''' <summary>
    ''' Clears the session stored for the logged-in user.
    ''' </summary>
    Public Sub wp_DeletesessionID()
        clsDataStore.Access.UpdateStatement("UPDATE [User] SET usrSessionID = '' WHERE usrID = ?", gl_UserID)
    End Sub

End Module

''' <summary>
''' Editions of the product; 4, the SQL Server edition, switches clsDataStore to SqlClient.
''' </summary>
Public Enum enumEdition
    Basic = 1
    Standard = 2
    Corporate = 3
End Enum

Public Enum eAppEdition
    Demo = 0
    Trial = 1
    LE = 2
    XE = 3
End Enum

Public Enum LicenseTypeValues
    Demo = 0
    Trial = 1
End Enum
