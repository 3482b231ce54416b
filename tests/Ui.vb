Imports Thread = System.Threading.Thread
Imports ApartmentState = System.Threading.ApartmentState
Imports System.Windows.Forms
Imports briteLio

' The program's forms share default instances and module values: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program as a user runs it: a fresh database made from the shipped script, the login form,
''' the main window, and the modal dialogs answered the way a user answers them. Each test runs on
''' a fresh STA thread, so the forms' default instances (My.Forms, kept per thread) are new.
''' </summary>
Public Class Ui

    ''' <summary>The program's folder under the runner: Application.StartupPath.</summary>
    Public Shared ReadOnly Property Folder As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    ''' <summary>Texts of the messages shown (frmMessgage, frmDone), in order.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Modal dialogs shown, by class name, in order.</summary>
    Public ReadOnly Dialogs As New List(Of String)
    Private ReadOnly answers As New Dictionary(Of Type, Queue(Of Action(Of Form)))
    ''' <summary>Dialogs answered since they were shown (touched on the test's thread only).</summary>
    Private ReadOnly handled As New HashSet(Of Form)
    ''' <summary>The first failure inside an answer: an assertion there fails the test too.</summary>
    Private failure As Exception
    Private done As Boolean
    Private sweepPending As Boolean

    ''' <summary>Runs a test on its own STA thread with a fresh database; its failure is the test's.</summary>
    Public Shared Sub Run(body As Action(Of Ui))
        Dim err As Exception = Nothing
        ' Mono's file dialogs reopen in the folder last shown, often the Desktop, and stop on a message
        ' box when it is missing, as in a home with no Desktop folder: it is made, as a desktop has it.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
        Dim ui As New Ui
        Dim t As New Thread(Sub()
                                Try
                                    Dim mdb As String = Path.Combine(Folder, "plugins", "jar", "bin", "com", "techEInvent_db.mdb")
                                    If File.Exists(mdb) Then File.Delete(mdb)
                                    body(ui)
                                    If ui.failure IsNot Nothing Then Throw ui.failure
                                Catch ex As Exception
                                    err = If(ui.failure, ex)
                                Finally
                                    ui.done = True
                                    For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                        Try
                                            f.Dispose()
                                        Catch
                                        End Try
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Dim watcher As New Thread(AddressOf ui.Watch) With {.IsBackground = True}
        watcher.Start()
        Dim finished = t.Join(TimeSpan.FromMinutes(2))
        ui.done = True
        If Not finished Then Throw New TimeoutException("the test did not finish; dialogs: " & String.Join(", ", ui.Dialogs) & "; messages: " & String.Join(" / ", ui.Messages))
        If err IsNot Nothing Then Throw New Exception(err.Message & vbNewLine & "dialogs: " & String.Join(", ", ui.Dialogs) & "; messages: " & String.Join(" / ", ui.Messages), err)
    End Sub

    ''' <summary>
    ''' Mono's form timers stop inside nested dialogs, so a thread of its own looks for a modal
    ''' dialog and asks the test's thread (BeginInvoke) to sweep; the dialog's loop runs the sweep.
    ''' </summary>
    Private Sub Watch()
        Do Until done
            Thread.Sleep(50)
            If sweepPending Then Continue Do
            Try
                Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Visible AndAlso x.Modal AndAlso x.IsHandleCreated)
                If f Is Nothing OrElse done Then Continue Do
                sweepPending = True
                f.BeginInvoke(New MethodInvoker(AddressOf Sweep))
            Catch
                ' The list of forms changed while it was read, or the form went: look again.
                sweepPending = False
            End Try
        Loop
    End Sub

    ''' <summary>On the test's thread: answers each modal dialog not answered since it was shown.</summary>
    Private Sub Sweep()
        sweepPending = False
        ' Inside a message box's loop only the box is answered: the form under it may be in its Load,
        ' and is answered once the box's loop has ended, as the user answers the box first.
        Dim inBox = New StackTrace().GetFrames().Any(Function(s) s.GetMethod()?.DeclaringType Is GetType(MessageBox))
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If inBox AndAlso f.GetType().Name <> "MessageBoxForm" Then Continue For
            If f.IsDisposed OrElse Not f.Visible OrElse Not f.Modal OrElse handled.Contains(f) Then Continue For
            handled.Add(f)
            ' The same default instance is often shown again at once: once hidden, it is a new dialog.
            Dim d = f
            Dim hidden As EventHandler = Nothing
            hidden = Sub()
                         If d.Visible Then Return
                         RemoveHandler d.VisibleChanged, hidden
                         handled.Remove(d)
                     End Sub
            AddHandler f.VisibleChanged, hidden
            Reply(f)
        Next
    End Sub

    ''' <summary>Answers one dialog: the queued answer, else the default one.</summary>
    Private Sub Reply(f As Form)
        Dialogs.Add(f.GetType().Name)
        Dim lbl = f.Controls.Find("lblMessage", True).FirstOrDefault()
        If lbl IsNot Nothing Then Messages.Add(lbl.Text)
        Try
            Dim q As Queue(Of Action(Of Form)) = Nothing
            If answers.TryGetValue(f.GetType(), q) AndAlso q.Count > 0 Then
                q.Dequeue()(f)
            ElseIf TypeOf f Is frmMessgage Then
                DirectCast(f, frmMessgage).btnOk.PerformClick()
            ElseIf TypeOf f Is frmDone Then
                DirectCast(f, frmDone).btnOk.PerformClick()
            ElseIf TypeOf f Is frmCopyPrint Then
                DirectCast(f, frmCopyPrint).btnPrint.PerformClick()
            Else
                f.Close()
            End If
        Catch ex As Exception
            If failure Is Nothing Then failure = ex
            If Not f.IsDisposed Then f.Close()
        End Try
    End Sub

    ''' <summary>The next time a dialog of this class shows modally, the action answers it instead of the default answer.</summary>
    Public Sub Answer(Of T As Form)(action As Action(Of T))
        If Not answers.ContainsKey(GetType(T)) Then answers(GetType(T)) = New Queue(Of Action(Of Form))
        answers(GetType(T)).Enqueue(Sub(f) action(DirectCast(f, T)))
    End Sub

    ''' <summary>Logs in as the user does: name, password, Login; the main window opens.</summary>
    Public Function Login(Optional user As String = "admin", Optional password As String = "admin") As frmNewMain
        Dim f = Forms.frmLogin
        f.Show()
        Pump()
        f.cmbUserNM.Text = user
        f.txtPW.Text = password
        f.btnLogin.PerformClick()
        Pump()
        Return Forms.frmNewMain
    End Function

    ''' <summary>The program's default form instances (those of this test's thread).</summary>
    Friend Shared ReadOnly Property Forms As Global.briteLio.My.MyProject.MyForms
        Get
            Return Global.briteLio.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>The open form of this class, Nothing if none.</summary>
    Public Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T).FirstOrDefault(Function(f) f.Visible)
    End Function

    ''' <summary>Clicks a menu item, the way the user picks it.</summary>
    Public Sub Click(item As ToolStripItem)
        item.PerformClick()
        Pump()
    End Sub

    ''' <summary>Clicks a control as the mouse does (also the picture buttons, which have no PerformClick).</summary>
    Public Shared Sub Press(c As Control)
        ' A click on a button takes the focus first, so the field left runs its Leave/LostFocus checks.
        c.Select()
        Application.DoEvents()
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Lets the queued window messages run (Shown, Paint, Invoke from other threads).</summary>
    Public Sub Pump(Optional times As Integer = 5)
        For i = 1 To times
            Application.DoEvents()
            Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>One value of the program's database (Nothing when no row).</summary>
    Public Shared Function Value(sql As String, ParamArray values As Object()) As Object
        Dim t = Table(sql, values)
        If t.Rows.Count = 0 Then Return Nothing
        Return t.Rows(0)(0)
    End Function

    Public Shared Function Table(sql As String, ParamArray values As Object()) As DataTable
        Dim cmd As New System.Data.OleDb.OleDbCommand(sql, New System.Data.OleDb.OleDbConnection(mdlConnect.constr))
        For Each v In values
            cmd.Parameters.AddWithValue("?", v)
        Next
        Dim ds As New DataSet
        Dim da As New System.Data.OleDb.OleDbDataAdapter
        da.SelectCommand = cmd
        da.Fill(ds, "t")
        Return ds.Tables("t")
    End Function

    Public Shared Function Exec(sql As String, ParamArray values As Object()) As Integer
        Using con As New System.Data.OleDb.OleDbConnection(mdlConnect.constr)
            con.Open()
            Dim cmd As New System.Data.OleDb.OleDbCommand(sql, con)
            For Each v In values
                cmd.Parameters.AddWithValue("?", v)
            Next
            Return cmd.ExecuteNonQuery()
        End Using
    End Function
End Class
