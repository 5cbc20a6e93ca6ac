Imports System.IO
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one STA thread that lives as long as the test run (Mono sends the quit of
''' Application.Exit to the first thread that showed a form), against a fresh application folder:
''' DB\Xplore.mdb made from the schema script, and an empty Xplore_DMS.
''' </summary>
Friend Module TestApp

    Private ReadOnly wo_Work As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly wo_UiThread As Thread = StartUiThread()
    Private wo_Failure As Exception

    Private Function StartUiThread() As Thread
        Dim lo_Thread As New Thread(
            Sub()
                For Each lo_Work As Action In wo_Work.GetConsumingEnumerable()
                    lo_Work()
                Next
            End Sub) With {.IsBackground = True}
        lo_Thread.SetApartmentState(ApartmentState.STA)
        lo_Thread.Start()
        Return lo_Thread
    End Function

    Public Sub Run(ByVal body As Action)
        Dim lo_Failure As Exception = Nothing
        Dim lo_Done As New ManualResetEventSlim
        wo_Work.Add(
            Sub()
                Try
                    ' Drains what an earlier test left queued, such as the quit of Application.Exit.
                    Application.DoEvents()
                    Prepare()
                    wo_Failure = Nothing
                    Using New WindowManager
                        body()
                    End Using
                    If wo_Failure IsNot Nothing Then Throw wo_Failure
                Catch ex As Exception
                    lo_Failure = ex
                Finally
                    For Each lo_Form As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        lo_Form.Dispose()
                    Next
                    Application.DoEvents()
                    lo_Done.Set()
                End Try
            End Sub)
        If Not lo_Done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("the test did not end")
        If lo_Failure IsNot Nothing Then Throw New Exception(lo_Failure.Message, lo_Failure)
    End Sub

    ''' <summary>
    ''' A new application folder, and the program's globals as a new run has them.
    ''' </summary>
    Public Sub Prepare()
        Dim ls_Folder As String = Path.Combine(Path.GetTempPath(), "xplore-tests", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(ls_Folder, "DB"))
        Directory.CreateDirectory(Path.Combine(ls_Folder, "Xplore_DMS"))
        Dim lo_Start As New ProcessStartInfo("sqlite3", """" & Path.Combine(ls_Folder, "DB", "Xplore.mdb") & """") With {
            .UseShellExecute = False, .RedirectStandardInput = True}
        Using lo_Sqlite As Process = Process.Start(lo_Start)
            lo_Sqlite.StandardInput.Write(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Xplore.sql")))
            lo_Sqlite.StandardInput.Close()
            lo_Sqlite.WaitForExit()
        End Using
        Reset(ls_Folder)
    End Sub

    Public Sub Reset(ByVal folder As String)
        ws_ApplicationPath = folder
        For Each lo_Field As FieldInfo In GetType(ObjectForm).GetFields(BindingFlags.Public Or BindingFlags.Static)
            lo_Field.SetValue(Nothing, Nothing)
        Next
        ow_Main = Nothing
        gs_SessionID = ""
        BackupPath = ""
        Currency = ""
        gl_UserID = 0
        lg_Edition = enumEdition.Corporate
        gp_SetLicenseObject()
    End Sub

    ''' <summary>
    ''' Lets the forms run until the condition holds; fails after the given seconds.
    ''' </summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20)
        Dim ld_End As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > ld_End Then Throw New TimeoutException("condition not met")
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Clicks a button, a menu item or any other control, as the user does.
    ''' </summary>
    Public Sub Click(ByVal target As Object)
        WaitForPictures()
        If TypeOf target Is Button Then
            DirectCast(target, Button).PerformClick()
        ElseIf TypeOf target Is ToolStripItem Then
            DirectCast(target, ToolStripItem).PerformClick()
        Else
            Raise(target, "OnClick", EventArgs.Empty)
        End If
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Waits while a picture box of an open form still loads its ImageLocation: Mono loads it in the
    ''' background and refuses another address meanwhile, and a user clicks once the pictures show.
    ''' </summary>
    Private Sub WaitForPictures()
        Dim lo_Download As FieldInfo = GetType(PictureBox).GetField("image_download", BindingFlags.Instance Or BindingFlags.NonPublic)
        WaitFor(Function() Not Application.OpenForms.Cast(Of Form)().SelectMany(AddressOf Controls).OfType(Of PictureBox)().Any(
                    Function(p) If(TryCast(lo_Download.GetValue(p), Net.WebClient)?.IsBusy, False)))
    End Sub

    Private Function Controls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) Controls(c).Concat({c}))
    End Function

    ''' <summary>
    ''' Acts on the first form of type T that shows, also while another form is modal.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(ByVal action As Action(Of T))
        Dim lo_Timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler lo_Timer.Tick,
            Sub()
                Dim lo_Form As T = OpenForm(Of T)()
                If lo_Form Is Nothing Then Exit Sub
                lo_Timer.Dispose()
                Try
                    action(lo_Form)
                Catch ex As Exception
                    ' Kept for Run to report, and the form closed so that a modal caller goes on.
                    wo_Failure = ex
                    lo_Form.Close()
                End Try
            End Sub
        lo_Timer.Start()
    End Sub

    ''' <summary>
    ''' The program's default form instances (My.Forms), which its own code shows by type name.
    ''' </summary>
    Public ReadOnly Property DefaultForms As Xplore.My.MyProject.MyForms
        Get
            Return Xplore.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>
    ''' Raises a control's event through its protected On... method, as user input does.
    ''' </summary>
    Public Sub Raise(ByVal target As Object, ByVal method As String, ByVal e As EventArgs)
        WaitForPictures()
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(target, {e})
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Picks a row of a grid as a click on it does.
    ''' </summary>
    Public Sub ClickRow(ByVal grid As DataGridView, ByVal row As Integer)
        grid.CurrentCell = grid.Rows(row).Cells(1)
        Raise(grid, "OnCellClick", New DataGridViewCellEventArgs(1, row))
    End Sub

    ''' <summary>
    ''' The text of the second column of each row of a master grid: the names it lists.
    ''' </summary>
    Public Function Listed(ByVal grid As DataGridView) As String()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)).ToArray()
    End Function

    ''' <summary>
    ''' The main window, as the administrator reaches it after logging in.
    ''' </summary>
    Public Function ShowMain() As frmMain
        gl_UserID = 1
        wp_SetMDIEdition(UserType.SystemUser)
        ow_Main.Show()
        Return DirectCast(ow_Main, frmMain)
    End Function

    ''' <summary>
    ''' A small picture file outside the application folder, as a user picks one.
    ''' </summary>
    Public Function NewPicture(ByVal name As String, Optional ByVal size As Integer = 4) As String
        Dim ls_Path As String = Path.Combine(ws_ApplicationPath & "-pictures", name)
        Directory.CreateDirectory(Path.GetDirectoryName(ls_Path))
        Using lo_Bitmap As New Bitmap(size, size)
            lo_Bitmap.Save(ls_Path, Imaging.ImageFormat.Png)
        End Using
        Return ls_Path
    End Function

    ''' <summary>
    ''' The file that a path joined with backslashes names on this system.
    ''' </summary>
    Public Function LocalPath(ByVal joined As String) As String
        Return joined.Replace("\"c, Path.DirectorySeparatorChar)
    End Function

    Public Function OpenForm(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
    End Function

    Public Function Sql(ByVal query As String) As Object
        Return clsDataStore.Access.GetSingleValue(query)
    End Function

End Module

''' <summary>
''' Answers the message boxes and file dialogs that open, in order, and keeps what each box said.
''' An answer is a button text ("OK", "Yes", "No") for a message box, or a path for a file or folder
''' dialog; a box with no answer left gets its first button.
''' </summary>
Friend Class Answers
    Implements IDisposable

    Public ReadOnly Shown As New List(Of String)
    ''' <summary>
    ''' Also writes each message to standard output, for a scenario run in a process of its own.
    ''' </summary>
    Public Property Echo As Boolean
    Private ReadOnly wo_Answers As Queue(Of String)
    Private ReadOnly wo_Seen As New HashSet(Of Form)
    Private WithEvents wo_Timer As New Windows.Forms.Timer With {.Interval = 50}

    Public Sub New(ByVal ParamArray answers() As String)
        wo_Answers = New Queue(Of String)(answers)
        wo_Timer.Start()
    End Sub

    Public ReadOnly Property Text As String
        Get
            Return String.Join(vbLf, Shown)
        End Get
    End Property

    Private Sub wo_Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles wo_Timer.Tick
        For Each lo_Form As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not lo_Form.Visible OrElse wo_Seen.Contains(lo_Form) Then Continue For
            Dim ls_Type As String = lo_Form.GetType().Name
            If ls_Type = "MessageBoxForm" Then
                wo_Seen.Add(lo_Form)
                Shown.Add(lo_Form.Text & ": " & CStr(Field(lo_Form, "msgbox_text")))
                If Echo Then Console.WriteLine(Shown.Last())
                Dim lo_Buttons = lo_Form.Controls.OfType(Of Button)().ToList()
                Dim ls_Answer As String = If(wo_Answers.Count > 0, wo_Answers.Dequeue(), "")
                Dim lo_Button As Button = If(lo_Buttons.FirstOrDefault(Function(b) b.Text = ls_Answer), lo_Buttons.First())
                lo_Button.PerformClick()
            ElseIf ls_Type = "DialogForm" Then
                wo_Seen.Add(lo_Form)
                Dim lo_Dialog As Object = Field(lo_Form, "owner")
                Dim ls_Answer As String = wo_Answers.Dequeue()
                Shown.Add("dialog: " & ls_Answer)
                If TypeOf lo_Dialog Is FolderBrowserDialog Then
                    SetField(lo_Dialog, "selectedPath", ls_Answer)
                    DirectCast(Field(lo_Dialog, "okButton"), Button).PerformClick()
                Else
                    DirectCast(Field(lo_Dialog, "fileNameComboBox"), ComboBox).Text = ls_Answer
                    DirectCast(Field(lo_Dialog, "openSaveButton"), Button).PerformClick()
                End If
            End If
        Next
    End Sub

    Private Shared Function FindField(ByVal target As Object, ByVal name As String) As FieldInfo
        Dim lo_Type As Type = target.GetType()
        Do
            Dim lo_Field As FieldInfo = lo_Type.GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If lo_Field IsNot Nothing Then Return lo_Field
            lo_Type = lo_Type.BaseType
        Loop
    End Function

    Private Shared Function Field(ByVal target As Object, ByVal name As String) As Object
        Return FindField(target, name).GetValue(target)
    End Function

    Private Shared Sub SetField(ByVal target As Object, ByVal name As String, ByVal value As Object)
        FindField(target, name).SetValue(target, value)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        wo_Timer.Dispose()
    End Sub

End Class

''' <summary>
''' Activates each window that comes up, as the desktop's window manager does; Xvfb has none, so
''' without it a form's Activated event would not run.
''' </summary>
Friend Class WindowManager
    Implements IDisposable

    Private ReadOnly wo_Shown As New HashSet(Of Form)
    Private WithEvents wo_Timer As New Windows.Forms.Timer With {.Interval = 50}

    Public Sub New()
        wo_Timer.Start()
    End Sub

    Private Sub wo_Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles wo_Timer.Tick
        Dim lo_Visible = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso Not f.IsMdiChild).ToList()
        For Each lo_Form As Form In lo_Visible.Where(Function(f) Not wo_Shown.Contains(f)).ToList()
            ' Called directly: Raise's DoEvents would take the quit that Application.Exit posts.
            GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(lo_Form, {EventArgs.Empty})
        Next
        wo_Shown.Clear()
        wo_Shown.UnionWith(lo_Visible)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        wo_Timer.Dispose()
    End Sub

End Class
