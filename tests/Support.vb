' Test support: a fresh database and registry, a thread of its own for the forms, and answers
' for the dialogs that the forms open.
Imports System.Threading
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Support

    ''' <summary>
    ''' The folder of the programs under test, as My.Application.Info.DirectoryPath gives it.
    ''' </summary>
    Friend ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)

    Friend Const ProgramKey As String = "HKEY_LOCAL_MACHINE\Software\CalvaTia"

    ''' <summary>
    ''' Puts the sample database back and opens the shared connection on it.
    ''' </summary>
    Friend Sub ResetDatabase()
        CalvaTia.mdlMain.sConBag.Close()
        File.Copy(Path.Combine(Folder, "Data/Database.sample"), Path.Combine(Folder, "Data/Database.dat"), True)
        CalvaTia.mdlMain.sConBag.Open()
    End Sub

    ''' <summary>
    ''' Forgets everything the programs wrote in the registry (the trial, the user, the licence).
    ''' </summary>
    Friend Sub ResetRegistry()
        Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree("Software\CalvaTia", False)
    End Sub

    Friend Function Scalar(ByVal sql As String) As Object
        Return New System.Data.SqlServerCe.SqlCeCommand(sql, CalvaTia.mdlMain.sConBag).ExecuteScalar()
    End Function

    Friend Sub Execute(ByVal sql As String)
        Dim cmd As New System.Data.SqlServerCe.SqlCeCommand(sql, CalvaTia.mdlMain.sConBag)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Runs the body on a thread of its own, as the program's UI thread: the forms' default
    ''' instances are per thread, so each test starts with new ones.
    ''' </summary>
    Friend Sub OnUiThread(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = ex
                                Finally
                                    For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        f.Dispose()
                                    Next
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not t.Join(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("The forms did not finish.")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Lets the forms work until the condition holds.
    ''' </summary>
    Friend Sub PumpUntil(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 20)
        Dim limit As Date = Now.AddSeconds(seconds)
        While Not condition()
            If Now > limit Then Throw New TimeoutException("The expected state did not come.")
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    Friend Sub Pump(ByVal milliseconds As Integer)
        Dim limit As Date = Now.AddMilliseconds(milliseconds)
        While Now < limit
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    Friend Function Find(Of T As Control)(ByVal parent As Control, ByVal name As String) As T
        Return CType(parent.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Clicks the item of the form's menu or toolbar that has this name, as the user does.
    ''' </summary>
    Friend Sub ClickItem(ByVal main As Form, ByVal name As String)
        Dim items As New Queue(Of ToolStripItem)(main.Controls.OfType(Of ToolStrip)().SelectMany(Function(s) s.Items.Cast(Of ToolStripItem)))
        Do
            Dim item As ToolStripItem = items.Dequeue()
            If item.Name = name Then
                item.PerformClick()
                Exit Sub
            End If
            ' Mono's Items.Find does not look into the drop-down menus.
            If TypeOf item Is ToolStripDropDownItem Then
                For Each child As ToolStripItem In CType(item, ToolStripDropDownItem).DropDownItems
                    items.Enqueue(child)
                Next
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Shows the main form and waits until tmrInitalize has done the start-up work.
    ''' </summary>
    Friend Function StartMain() As CalvaTia.frmMain
        Dim main As CalvaTia.frmMain = CalvaTia.My.MyProject.Forms.frmMain
        main.Show()
        PumpUntil(Function() main.tmrWebUyelik.Enabled)
        Return main
    End Function

    ''' <summary>
    ''' Raises a control's event as the user's mouse or key would, through its protected On method
    ''' (or the form's ProcessDialogKey, for a key that its buttons take).
    ''' </summary>
    Friend Sub Raise(ByVal target As Object, ByVal method As String, ByVal args As Object)
        target.GetType().GetMethod(method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(target, {args})
    End Sub

End Module

''' <summary>
''' Answers the modal dialogs that open on this thread, in order: a DialogResult closes the
''' dialog with it, an Action(Of Form) works it. The texts of the message boxes are kept.
''' </summary>
Friend Class DialogAnswers
    Implements IDisposable

    Private ReadOnly mTimer As New Windows.Forms.Timer With {.Interval = 50}
    Private ReadOnly mAnswers As New Queue(Of Object)
    Private ReadOnly mHandled As New HashSet(Of Form)
    Friend ReadOnly Seen As New List(Of String)

    Friend Sub New(ByVal ParamArray answers() As Object)
        For Each a As Object In answers
            mAnswers.Enqueue(a)
        Next
        AddHandler mTimer.Tick, AddressOf Answer
        mTimer.Start()
    End Sub

    Friend Sub Add(ByVal ParamArray answers() As Object)
        For Each a As Object In answers
            mAnswers.Enqueue(a)
        Next
    End Sub

    Friend ReadOnly Property Left As Integer
        Get
            Return mAnswers.Count
        End Get
    End Property

    ''' <summary>
    ''' The text a message box shows, or the title of another dialog.
    ''' </summary>
    Friend Shared Function TextOf(ByVal f As Form) As String
        Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        If field Is Nothing Then Return f.Text
        Return CStr(field.GetValue(f))
    End Function

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso Not mHandled.Contains(f) Then
                mHandled.Add(f)
                Seen.Add(TextOf(f))
                If mAnswers.Count = 0 Then
                    Seen.Add("(unexpected)")
                    f.DialogResult = DialogResult.Cancel
                    Exit Sub
                End If
                Dim a As Object = mAnswers.Dequeue()
                If TypeOf a Is DialogResult Then
                    f.DialogResult = CType(a, DialogResult)
                Else
                    CType(a, Action(Of Form))(f)
                End If
                Exit Sub
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        mTimer.Dispose()
    End Sub
End Class
