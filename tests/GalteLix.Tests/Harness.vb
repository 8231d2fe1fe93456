Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports Program = GalteLix

''' <summary>
''' Runs the program as a user would, in this process: the SQL Server stand-in on a free loopback port with a fresh data
''' folder, one thread for all windows, message boxes answered and modal dialogs handled as a user would.
''' </summary>
Public Module Harness
    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private m_Server As SqlServer.TdsServer
    Private m_Count As Integer
    Private WithEvents Closer As Windows.Forms.Timer

    ''' <summary>The texts of the message boxes shown since the last Restart, in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Answers for Yes/No message boxes, in order; with none queued the answer is Yes.</summary>
    Public ReadOnly Answers As New Queue(Of DialogResult)
    ''' <summary>Exceptions that reached Windows Forms (in a Load handler, say) during the current steps.</summary>
    Private ReadOnly Unhandled As New List(Of Exception)
    Private ReadOnly Waiting As New Dictionary(Of Form, Date)
    ''' <summary>What to do when a modal form of that type name shows; each handler runs once.</summary>
    Public ReadOnly Dialogs As New Dictionary(Of String, Action(Of Form))

    ''' <summary>Runs the test's steps on the one thread that owns every window.</summary>
    Public Sub OnUi(ByVal steps As Action)
        SyncLock Work
            If Closer Is Nothing Then
                Dim ready As New ManualResetEventSlim
                Dim ui As New Thread(Sub()
                                         Closer = New Windows.Forms.Timer With {.Interval = 30, .Enabled = True}
                                         AddHandler Application.ThreadException, Sub(sender, e) Unhandled.Add(e.Exception)
                                         ready.Set()
                                         For Each item In Work.GetConsumingEnumerable()
                                             item()
                                         Next
                                     End Sub) With {.IsBackground = True}
                AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() OnUi(AddressOf CloseAll)
                ui.SetApartmentState(ApartmentState.STA)
                ui.Start()
                ready.Wait()
            End If
        End SyncLock
        Dim done As New ManualResetEventSlim
        Dim failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Work.Add(Sub()
                     Try
                         Unhandled.Clear()
                         steps()
                         If Unhandled.Count > 0 Then Throw New AggregateException("The program raised an exception that Windows Forms caught", Unhandled)
                     Catch ex As Exception
                         failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private Sub Closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Closer.Tick
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                Dim buttons = CType(f.GetType().GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), MessageBoxButtons)
                Dim answer = DialogResult.OK
                If buttons = MessageBoxButtons.YesNo OrElse buttons = MessageBoxButtons.YesNoCancel Then answer = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.Yes)
                f.DialogResult = answer
            ElseIf Dialogs.ContainsKey(f.GetType().Name) Then
                Dim handler = Dialogs(f.GetType().Name)
                Dialogs.Remove(f.GetType().Name)
                ' A timer does not tick again while its tick runs: a new one answers a dialog the handler opens in turn.
                Dim current = Closer
                current.Stop()
                Closer = New Windows.Forms.Timer With {.Interval = 30, .Enabled = True}
                handler(f)
                current.Dispose()
            ElseIf f.Modal Then
                ' A dialog that no step answers fails the test instead of waiting for ever.
                If Not Waiting.ContainsKey(f) Then Waiting(f) = Date.Now
                If Date.Now - Waiting(f) > TimeSpan.FromSeconds(5) Then
                    Waiting.Remove(f)
                    Unhandled.Add(New Exception("A dialog stayed open: " & f.GetType().Name & " " & f.Text))
                    f.DialogResult = DialogResult.Cancel
                End If
            End If
        Next
    End Sub

    ''' <summary>Calls a form's own event handler, as the control's event would.</summary>
    Public Sub Raise(ByVal target As Object, ByVal handler As String, Optional ByVal args As EventArgs = Nothing)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, {target, If(args, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' A fresh start against a new database: every window closed, both connections closed and the connection files
    ''' removed; frm_Log_In then opens, and frm_DataBaseSetUp writes the connection files for the new database.
    ''' </summary>
    Public Function Restart() As Program.frm_Log_In
        If m_Server Is Nothing Then
            Dim data = Path.Combine(Path.GetTempPath(), "galtelix-tests-" & Process.GetCurrentProcess().Id)
            If Directory.Exists(data) Then Directory.Delete(data, True)
            Dim script = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "GalteLix", "src", "Database", "GalteLix.sql")
            m_Server = New SqlServer.TdsServer(0, data, script)
        End If
        CloseAll()
        Program.Common_Variable.ConName.Close()
        ForgetState()
        If Program.Common_Variable.ConnectionName IsNot Nothing Then Program.Common_Variable.ConnectionName.Close()
        Dim files = Path.Combine(Application.StartupPath, "DatabaseString")
        If Directory.Exists(files) Then Directory.Delete(files, True)
        Messages.Clear()
        Answers.Clear()
        Dialogs.Clear()
        m_Count += 1
        Dim database = "Test" & m_Count
        Dialogs("frm_DataBaseSetUp") = Sub(f)
                                            Dim setup = CType(f, Program.frm_DataBaseSetUp)
                                            setup.txtServerName.Text = "127.0.0.1," & m_Server.Port
                                            setup.txtDataBaseName.Text = database
                                            setup.txtUserName.Text = "sa"
                                            setup.txtPassword.Text = "any"
                                            setup.cmdSave.PerformClick()
                                        End Sub
        Dim login = Program.My.MyProject.Forms.frm_Log_In
        login.Show()
        Return login
    End Function

    Private m_Initial As Dictionary(Of FieldInfo, Object)

    ''' <summary>The program's module variables back at the values they had at its first start, as after a restart.</summary>
    Private Sub ForgetState()
        Dim fields = GetType(Program.frm_Log_In).Assembly.GetTypes().Where(Function(t) t.GetCustomAttributes(GetType(Microsoft.VisualBasic.CompilerServices.StandardModuleAttribute), False).Any()).
            SelectMany(Function(t) t.GetFields(BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)).Where(Function(f) Not f.IsLiteral AndAlso Not f.IsInitOnly)
        If m_Initial Is Nothing Then
            m_Initial = fields.ToDictionary(Function(f) f, Function(f) If(TypeOf f.GetValue(Nothing) Is Array, CType(f.GetValue(Nothing), Array).Clone(), f.GetValue(Nothing)))
        End If
        For Each pair In m_Initial
            pair.Key.SetValue(Nothing, If(TypeOf pair.Value Is Array, CType(pair.Value, Array).Clone(), pair.Value))
        Next
    End Sub

    ''' <summary>Every window closed, as when the program ends; the quit that closing the main window posts ends here.</summary>
    Public Sub CloseAll()
        ' The open windows, and the default instances that were closed but not disposed (a form left to the finalizer
        ' would be disposed on its thread).
        Dim forms = Program.My.MyProject.Forms
        Dim instances = forms.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).
            Where(Function(f) GetType(Form).IsAssignableFrom(f.FieldType)).Select(Function(f) CType(f.GetValue(forms), Form))
        For Each f In Application.OpenForms.Cast(Of Form)().Concat(instances).Where(Function(x) x IsNot Nothing).Distinct().ToList()
            f.Dispose()
        Next
        ' Closing the main window calls Application.Exit, which leaves quits for the next modal loops: dialogs that
        ' close themselves take them up here, until one stays up until it closes itself.
        Dim shown As Boolean
        Do
            Using drain As New Form, closer As New Windows.Forms.Timer With {.Interval = 20}
                AddHandler drain.Shown, Sub() shown = True
                AddHandler closer.Tick, Sub() drain.Close()
                closer.Start()
                drain.ShowDialog()
            End Using
        Loop Until shown
    End Sub

    ''' <summary>A new start of the program on the same database: the login form reads the connection files back.</summary>
    Public Function StartAgain() As Program.frm_Log_In
        CloseAll()
        Dim login = Program.My.MyProject.Forms.frm_Log_In
        login.Show()
        Return login
    End Function

    ''' <summary>The first-run set-up panel with the seeded unit code 101; Head Office unless asked for a single unit.</summary>
    Public Sub SetUpUnit(ByVal login As Program.frm_Log_In, Optional ByVal singleUnit As Boolean = False)
        login.txtUnitCode.Text = "101"
        login.txtUnitName.Text = "Main Hotel"
        login.txtRegionCode.Text = "1"
        login.txtRegionName.Text = "North"
        login.optUnit.Checked = singleUnit
        login.optRegion.Checked = Not singleUnit
        login.cmdSaveUpdate.PerformClick()
    End Sub

    ''' <summary>Types the user name (leaving the box fills the region and unit lists) and password, and logs in.</summary>
    Public Sub SignIn(ByVal login As Program.frm_Log_In, Optional ByVal user As String = "admin", Optional ByVal password As String = "admin123")
        login.txtUserName.Text = user
        Raise(login, "txtUserName_Leave")
        login.txtUserPwd.Text = password
        login.cmbLogIn.PerformClick()
    End Sub

    ''' <summary>A fresh database, its unit set up, and the administrator logged in: the main window.</summary>
    Public Function StartAsAdministrator(Optional ByVal singleUnit As Boolean = False) As Program.GalteLix
        Dim login = Restart()
        SetUpUnit(login, singleUnit)
        If singleUnit Then
            ' A single unit's lists come from the control row; a new start reads the set-up type.
            login = StartAgain()
        End If
        SignIn(login)
        Return Program.My.MyProject.Forms.GalteLix
    End Function

    ''' <summary>The SQL Server stand-in's port.</summary>
    Public ReadOnly Property ServerPort As Integer
        Get
            Return m_Server.Port
        End Get
    End Property

    ''' <summary>A query's first value, through the program's own SqlClient connection.</summary>
    Public Function Scalar(ByVal sql As String) As Object
        Return New SqlClient.SqlCommand(sql, Program.Common_Variable.ConnectionName).ExecuteScalar()
    End Function

    ''' <summary>A query's rows, through the program's own SqlClient connection.</summary>
    Public Function Rows(ByVal sql As String) As DataRowCollection
        Dim table As New DataTable
        Call New SqlClient.SqlDataAdapter(sql, Program.Common_Variable.ConnectionName).Fill(table)
        Return table.Rows
    End Function

    ''' <summary>When the run-time's input box opens, types the text and presses OK.</summary>
    Public Sub AnswerInput(ByVal text As String)
        Dialogs("Form") = Sub(f)
                              f.Controls.OfType(Of TextBox)().First().Text = text
                              f.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                          End Sub
    End Sub

    ''' <summary>When the report viewer opens as a dialog, keeps the report it shows and closes it.</summary>
    Public Function CatchReport() As Func(Of CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Dim shown As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Dialogs("frm_Crystal_Report_Viewer") = Sub(f)
                                                    shown = CType(CType(f, Program.frm_Crystal_Report_Viewer).CrystalReportViewer1.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                                                    f.Close()
                                                End Sub
        Return Function() shown
    End Function

    ''' <summary>What the printer stand-in has printed on PRN so far.</summary>
    Public Function Printed() As String
        Dim spool = Path.Combine(Application.StartupPath, "Spool", "PRN.txt")
        Return If(File.Exists(spool), File.ReadAllText(spool), "")
    End Function
End Module

Public Module Steps
    ''' <summary>When the search dialog opens, picks the row whose visible text contains that text (a double-click).</summary>
    Public Sub PickInSearch(ByVal text As String)
        Dialogs("frm_Search_Information") = Sub(f)
                                                 Dim grid = CType(f.Controls.Find("SearchGrid", True)(0), DataGridView)
                                                 Dim row = grid.Rows.Cast(Of DataGridViewRow)().First(Function(r) r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) c.Visible AndAlso CStr(c.Value).Contains(text.ToUpper())))
                                                 grid.CurrentCell = row.Cells.Cast(Of DataGridViewCell)().First(Function(c) c.Visible)
                                                 Raise(f, "SearchGrid_DoubleClick")
                                             End Sub
    End Sub
End Module
