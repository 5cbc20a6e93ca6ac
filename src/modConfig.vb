' Holds application-wide state and helpers: the startup entry point, input character checks,
' license loading, settings properties and reads of stored settings. The properties only wrap
' module fields, which callers fill through wp_GetBackupPath and wp_GetCurrency or set directly.
' gp_SetLicenseObject loads og_License from the Access database under ws_ApplicationPath and turns
' its license type text into the numeric lg_LicenseType. wp_SetMDIEdition picks the main form into
' ow_Main by user type. Errors in most routines are shown in a message box and not rethrown, so
' callers get default values instead of exceptions.
Option Explicit On

Imports SpinsoKey
Imports system
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.Text
Imports System.ComponentModel
Imports clsDataStore
Imports System.Drawing


Module BasCommon

    '**************************************************
    '*To Know current DB Version in DB- Table-XPDBHistory
    '**************************************************
    Public Const clg_DataVersion As Integer = 1
    Public Const clg_DataVersion_Last As Integer = 0

#Region "Global Constants"

    Public Const sg_ApplicationTitle As String = "Xplore"

    '---------------------------------------
    'License object

    Public og_License As License

    '*************************************************
    Public Const cgs_DMSFolder As String = "Xplore_DMS"

    Public Const cgs_ModBrand = "Branding"
    Public Const cgs_ModProduct = "Product"
    Public Const cgs_ModCategory = "Category"
    Public Const cgs_ModScrSav = "ScreenSaver"
    ''' <summary>
    ''' ow_Main is assigned only through wp_SetMDIEdition in this module and is Nothing until that
    ''' runs.
    ''' </summary>
    Public ObjFrmAdmin As Object, ow_Main As Form
#End Region

    Public gs_MajorVer As String
    Public gs_MinorVer As String
    Public gs_BuildVer As String
    Public gc_BackColor As Color
    Public gs_ExitURL As String
    Public gs_SessionID As String

    Enum UserType
        SystemUser = 0
        CusUser = 1
    End Enum

#Region " Main Function "

    ''' <summary>
    ''' Application.Run with no form argument keeps the message loop alive after the splash form
    ''' closes, so the program keeps running until Application.Exit or ExitThread is called
    ''' elsewhere.
    ''' </summary>
    Public Sub main()

        frmWelcomeSplash.Show()
        Application.Run()

    End Sub

#End Region

#Region " Function  "

    ''' <summary>
    ''' Returns True when the value holds a single quote, double quote or square bracket; otherwise
    ''' the result is never assigned and stays False. InStr returns 0 when the character is absent,
    ''' so "O'Brien" gives True and "OBrien" gives False.
    ''' </summary>
    Public Function HasSpecialChr(ByVal Value1 As String) As Boolean

        If InStr(Value1, "'") > 0 Then
            HasSpecialChr = True
        ElseIf InStr(Value1, Chr(34)) > 0 Then
            HasSpecialChr = True
        ElseIf InStr(Value1, "[") > 0 Then
            HasSpecialChr = True
        ElseIf InStr(Value1, "]") > 0 Then
            HasSpecialChr = True
        End If

    End Function

    ''' <summary>
    ''' Only single quotes become spaces, so "O'Brien" becomes "O Brien"; the other characters
    ''' HasSpecialChr reports are left unchanged. A Nothing argument throws, because Replace is
    ''' called on it.
    ''' </summary>
    Public Function ReplaceSpecialChr(ByVal Value1 As String) As String
        Return Value1.Replace("'", " ")
    End Function

    Public Sub wp_EditionINISettings()

    End Sub

    ''' <summary>
    ''' ow_Main is cleared first, so a user type other than the two handled leaves it Nothing. The
    ''' assigned forms are VB default form instances, not new objects.
    ''' </summary>
    Public Sub wp_SetMDIEdition(ByVal Usertype As UserType)
        Try
            ow_Main = Nothing
            If Usertype = UserType.SystemUser Then
                ow_Main = frmMain
            ElseIf Usertype = UserType.CusUser Then
                ow_Main = frmBrowseCategory
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, sg_ApplicationTitle)
        End Try
    End Sub

    Public Function wf_CheckSpecialChar(ByVal Value1 As String, ByVal IsEmail As Boolean) As Boolean
        Try
            If InStr(Value1, "'") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, Chr(34)) > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "[") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "!") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "#") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "$") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "%") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "^") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "&") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "*") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "(") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, ")") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "+") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "]") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "{") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "}") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "'") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, ":") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "/") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "`") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "~") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "<") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, ">") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "|") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "\") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "?") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "-") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf InStr(Value1, "=") > 0 Then
                wf_CheckSpecialChar = True
            ElseIf IsEmail = False Then
                If InStr(Value1, "@") > 0 Then
                    wf_CheckSpecialChar = True
                ElseIf InStr(Value1, ".") > 0 Then
                    wf_CheckSpecialChar = True
                ElseIf InStr(Value1, "_") > 0 Then
                    wf_CheckSpecialChar = True
                End If
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, sg_ApplicationTitle)
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Builds the License object against Xplore.mdb and maps its LicenseType text onto
    ''' lg_LicenseType: "" gives 0, "Trial" 1, "Subscribe" 2, "Online" 3, "Buy" 4 and "Dealer Copy"
    ''' 5. The string match is exact, so any other text, including a different letter case, only
    ''' shows a message and leaves lg_LicenseType unchanged.
    ''' </summary>
    Public Sub gp_SetLicenseObject()
        'Create Licence Object

        Dim ls_ProductName As String = ""
        Dim ls_ProductVersion As String = ""
        Dim ls_ProductEdition As String = ""
        Dim ls_DBPath As String = ""
        Dim lE_DBtype As License.edbtype
        Dim ls_DBPassword As String = ""

        Try
            'open the License file and create a License Object
            ls_ProductName = ""
            ls_ProductVersion = ""
            ls_DBPassword = ""
            ls_DBPath = ws_ApplicationPath & "\DB\Xplore.mdb"
            lE_DBtype = License.edbtype.MicrosoftAccess
            ' og_License is assigned before LoadValues, so if loading throws, the object stays set
            ' but without loaded values.
            og_License = New License(ls_ProductName, ls_DBPath, ls_ProductVersion, ls_DBPassword, lE_DBtype, "YOUR_LICENSE_KEY")
            'Fill Values of License Object From Database  
            og_License.LoadValues()

            'get the database values
            Select Case og_License.LicenseType

                'If the License is Not Activated in DB
                Case ""
                    lg_LicenseType = 0
                    '* Trial License object is created for the first time
                Case "Trial"
                    lg_LicenseType = 1
                    '* the full License is unlocked    
                Case "Subscribe"
                    lg_LicenseType = 2
                    '* Online activation Done
                Case "Online"
                    lg_LicenseType = 3
                    '* Full version activation done
                Case "Buy"
                    lg_LicenseType = 4
                    '* Dealer Copy activation done
                Case "Dealer Copy"
                    lg_LicenseType = 5
                Case Else
                    MsgBox("Unhandled License Type", MsgBoxStyle.Critical, "Xplore : gp_SetLicenseObject")
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ApplicationTitle)
        End Try

    End Sub

    ''' <summary>
    ''' These four properties read and write the module fields declared just below, with no checks
    ''' or conversion.
    ''' </summary>
    Public Property Product_Name() As String
        Get
            Return ws_ProductName

        End Get
        Set(ByVal Value As String)
            ws_ProductName = Value
        End Set
    End Property

    Public Property Product_Version() As String
        Get
            Return ws_Version
        End Get
        Set(ByVal Value As String)
            ws_Version = Value
        End Set
    End Property

    Public Property Product_Edition() As String
        Get
            Return ws_EditionName
        End Get
        Set(ByVal Value As String)
            ws_EditionName = Value
        End Set
    End Property

    Public Property Product_LicenseType() As String
        Get
            Return ws_LicenseTypeName
        End Get
        Set(ByVal Value As String)
            ws_LicenseTypeName = Value
        End Set
    End Property

    ''' <summary>
    ''' Backing fields for Product_Name, Product_Version, Product_Edition and Product_LicenseType;
    ''' nothing in this module fills them.
    ''' </summary>
    Dim ws_ProductName As String
    Dim ws_Version As String
    Dim ws_EditionName As String
    Dim ws_LicenseTypeName As String

#Region "Properties"

    Dim gb_DMSEnable As Boolean
    Dim gb_BackupEnable As Boolean
    Dim gs_BackupPath As String
    Dim gs_Currency As String
    Dim gs_DMSPath As String

    ''' <summary>
    ''' UseShellExecute lets ProcessName be a document, a URL or an executable, which the shell
    ''' opens with its associated program. Process.Start can return Nothing when no new process is
    ''' started, hence the null-conditional call. Dispose releases only the process handle and does
    ''' not close the program that was started.
    ''' </summary>
    Public Sub gp_ProcessInfo(ByVal ProcessName As String)

        Try

            Dim StartInfo As New ProcessStartInfo()
            StartInfo.FileName = ProcessName
            StartInfo.UseShellExecute = True
            StartInfo.WindowStyle = ProcessWindowStyle.Maximized
            Process.Start(StartInfo)?.Dispose()
            StartInfo = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ApplicationTitle)
        End Try
    End Sub
    ''' <summary>
    ''' BackupPath and Currency are filled by wp_GetBackupPath and wp_GetCurrency. BackupEnable,
    ''' DMSEnable and DMSPath are only stored here.
    ''' </summary>
    Public Property BackupEnable() As Boolean
        Get
            Return gb_BackupEnable
        End Get
        Set(ByVal value As Boolean)
            gb_BackupEnable = value
        End Set
    End Property

    Public Property BackupPath() As String
        Get
            Return gs_BackupPath
        End Get
        Set(ByVal value As String)
            gs_BackupPath = value
        End Set
    End Property

    Public Property Currency() As String
        Get
            Return gs_Currency
        End Get
        Set(ByVal value As String)
            gs_Currency = value
        End Set
    End Property

    Public Property DMSEnable() As Boolean
        Get
            Return gb_DMSEnable
        End Get
        Set(ByVal value As Boolean)
            gb_DMSEnable = value
        End Set
    End Property

    Public Property DMSPath() As String
        Get
            Return gs_DMSPath
        End Get
        Set(ByVal value As String)
            gs_DMSPath = value
        End Set
    End Property
    ''' <summary>
    ''' Counts rows in Product and Category, passes both counts back through the ByRef arguments,
    ''' and returns True when either count is strictly above its limit. With a product limit of 10,
    ''' ten products return False and eleven return True. If a query fails, the message is shown and
    ''' False is returned, and a count may already have been written.
    ''' </summary>
    Public Function wf_IsFreeTrialExpired(ByRef ProductCount As Integer, ByRef CategoryCount As Integer) As Boolean
        Dim Count As Integer = 0
        Dim CatCount As Integer = 0
        Dim sb As StringBuilder
        Try
            sb = New StringBuilder
            sb.Append("SELECT COUNT(1) FROM Product")
            Count = clsDataStore.Access.GetSingleValue(sb.ToString)
            ProductCount = Count
            ' Clears the builder so that the second query does not get appended to the first one.
            sb.Remove(0, sb.Length)
            sb.Append("SELECT COUNT(1) FROM Category")
            CatCount = clsDataStore.Access.GetSingleValue(sb.ToString)
            CategoryCount = CatCount
            If Count > gi_ProductDataLock Or CatCount > gi_CatDataLock Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ApplicationTitle)
        End Try
    End Function

    ''' <summary>
    ''' Reads sscText1 from the SystemSettingsChild row whose sspID equals the BackupPath setting
    ''' number and stores it in BackupPath. FieldIsNull wraps the column in the SQL. If the query
    ''' throws, BackupPath keeps its previous value.
    ''' </summary>
    Public Sub wp_GetBackupPath()
        Dim lo_Object As String

        Try

            Dim ls_EntryQry As String = "SELECT " & ClsFieldParser.FieldIsNull("sscText1", "") & " FROM SystemSettingsChild WHERE sspID = " & SystemSettingPath.BackupPath & ""

            lo_Object = clsDataStore.Access.GetSingleValue(ls_EntryQry)

            BackupPath = IIf(IsDBNull(lo_Object), "", lo_Object)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ApplicationTitle)
        End Try
    End Sub
    ''' <summary>
    ''' Works like wp_GetBackupPath, but uses the ApplicationCurrency setting number and fills
    ''' Currency.
    ''' </summary>
    Public Sub wp_GetCurrency()
        Dim lo_Object As String

        Try

            Dim ls_EntryQry As String = "SELECT " & ClsFieldParser.FieldIsNull("sscText1", "") & "  FROM SystemSettingsChild WHERE sspID = " & SystemSettingPath.ApplicationCurrency & ""

            lo_Object = clsDataStore.Access.GetSingleValue(ls_EntryQry)

            Currency = IIf(IsDBNull(lo_Object), "", lo_Object)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ApplicationTitle)
        End Try
    End Sub

#End Region

End Module

''' <summary>
''' The Editor attribute makes a PropertyGrid open FilteredFileNameEditor to pick the Backup_Path
''' value. The instance field is separate from the module's BackupPath, so changes in one do not
''' reach the other.
''' </summary>
Public Class clsBakup

    Dim gs_BackupPath As String

    <Editor(GetType(FilteredFileNameEditor), GetType(System.Drawing.Design.UITypeEditor))> _
    Public Property Backup_Path() As String
        Get
            Return gs_BackupPath
        End Get
        Set(ByVal value As String)

            gs_BackupPath = value
        End Set
    End Property
End Class
