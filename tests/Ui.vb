Imports System.Threading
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
    Private ReadOnly handled As New HashSet(Of Form)
    ''' <summary>The first failure inside an answer: an assertion there fails the test too.</summary>
    Private failure As Exception

    ''' <summary>Runs a test on its own STA thread with a fresh database; its failure is the test's.</summary>
    Public Shared Sub Run(body As Action(Of Ui))
        Dim err As Exception = Nothing
        Dim t As New Thread(Sub()
                                Dim ui As New Ui
                                Dim timer As Timer = Nothing
                                Try
                                    Dim mdb As String = Path.Combine(Folder, "plugins", "jar", "bin", "com", "techEInvent_db.mdb")
                                    If File.Exists(mdb) Then File.Delete(mdb)
                                    timer = ui.NewTimer()
                                    body(ui)
                                    If ui.failure IsNot Nothing Then Throw ui.failure
                                Catch ex As Exception
                                    err = If(ui.failure, ex)
                                Finally
                                    If timer IsNot Nothing Then timer.Stop()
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
        If Not t.Join(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("the test did not finish; open: " & String.Join(", ", Application.OpenForms.Cast(Of Form).Select(Function(f) f.Name)))
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ''' <summary>The next time a dialog of this class shows modally, the action answers it instead of the default answer.</summary>
    Public Sub Answer(Of T As Form)(action As Action(Of T))
        If Not answers.ContainsKey(GetType(T)) Then answers(GetType(T)) = New Queue(Of Action(Of Form))
        answers(GetType(T)).Enqueue(Sub(f) action(DirectCast(f, T)))
    End Sub

    ''' <summary>Logs in as the user does: name, password, Login; the main window opens.</summary>
    Public Function Login(Optional user As String = "admin", Optional password As String = "admin") As frmNewMain
        Dim f = My.MyProject.Forms.frmLogin
        f.Show()
        Pump()
        f.cmbUserNM.Text = user
        f.txtPW.Text = password
        f.btnLogin.PerformClick()
        Pump()
        Return My.MyProject.Forms.frmNewMain
    End Function

    ''' <summary>Lets the queued window messages run (Shown, Paint, Invoke from other threads).</summary>
    Public Sub Pump(Optional times As Integer = 5)
        For i = 1 To times
            Application.DoEvents()
            Thread.Sleep(10)
        Next
    End Sub

    ''' <summary>
    ''' A timer that answers the modal dialogs. A tick does not run again while its own answer
    ''' runs, so each answer gets a timer of its own for the dialogs that it opens in turn.
    ''' </summary>
    Private Function NewTimer() As Timer
        Dim t As New Timer With {.Interval = 40}
        AddHandler t.Tick, AddressOf Tick
        t.Start()
        Return t
    End Function

    ''' <summary>Answers each modal dialog once, when it shows: the queued answer, else the default one.</summary>
    Private Sub Tick(sender As Object, e As EventArgs)
        handled.RemoveWhere(Function(x) x.IsDisposed OrElse Not x.Visible)
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Visible OrElse Not f.Modal OrElse handled.Contains(f) Then Continue For
            handled.Add(f)
            Dialogs.Add(f.GetType().Name)
            Dim lbl = f.Controls.Find("lblMessage", True).FirstOrDefault()
            If lbl IsNot Nothing Then Messages.Add(lbl.Text)
            Dim inner = NewTimer()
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
            Finally
                inner.Stop()
                inner.Dispose()
            End Try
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
