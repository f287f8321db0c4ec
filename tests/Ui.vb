Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Plays the user. The forms run on one thread with a message loop, as in the program; there each
''' message box is read into Shown and answered from Answers (OK when empty), and while a form
''' waits, Steps run one a tick.
''' </summary>
Module Ui
    Public ReadOnly Shown As New List(Of String)
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Public ReadOnly Steps As New Queue(Of Action)
    Public ReadOnly TrialMessages As String() = {"테스트 기간이 끝났습니다 새 버전을 받아주세요.", "http://blog.example/download"}
    Private WithEvents tick As Timer
    Private host As Control
    Private failure As Exception
    Private answered As Form

    ' The games the tests play, made beside es.exe before setting reads them.
    Sub New()
        Dim root As String = IO.Path.Combine(IO.Path.GetDirectoryName(GetType(es.Form1).Assembly.Location), "usergames")
        If IO.Directory.Exists(root) Then IO.Directory.Delete(root, True)
        For Each name As String In {"alpha", "beta", "gamma"}
            Dim dir As String = IO.Directory.CreateDirectory(IO.Path.Combine(root, name)).FullName
            Using up As New Bitmap(240, 150), down As New Bitmap(230, 140)
                up.Save(IO.Path.Combine(dir, "img1.jpg"), Imaging.ImageFormat.Jpeg)
                down.Save(IO.Path.Combine(dir, "img2.jpg"), Imaging.ImageFormat.Jpeg)
            End Using
            ' The first and last parts look like spots that cover the whole picture.
            IO.File.WriteAllText(IO.Path.Combine(dir, "set.txt"), "0:0:240:150;10:20:30:15;100:50:40:40;0:0:240:150")
        Next
    End Sub

    ' The forms' thread, started once the module is ready, since it reads the module's fields.
    Private Sub StartForms()
        Dim ready As New Threading.ManualResetEvent(False)
        Dim forms As New Threading.Thread(
            Sub()
                host = New Control()
                Dim handle As IntPtr = host.Handle
                tick = New Timer With {.Interval = 50, .Enabled = True}
                AddHandler Application.ThreadException, Sub(s, e) Fail(e.Exception)
                ready.Set()
                Application.Run()
            End Sub)
        forms.IsBackground = True
        forms.SetApartmentState(Threading.ApartmentState.STA)
        forms.Start()
        ready.WaitOne()
    End Sub

    ''' <summary>Runs job on the forms' thread and fails as it, or a step, fails.</summary>
    Sub Run(ByVal job As Action)
        If host Is Nothing Then StartForms()
        failure = Nothing
        Dim done As IAsyncResult = host.BeginInvoke(
            Sub()
                Shown.Clear()
                Answers.Clear()
                Steps.Clear()
                Try
                    job()
                Catch ex As Exception
                    Fail(ex)
                End Try
            End Sub)
        If Not done.AsyncWaitHandle.WaitOne(60000) Then
            host.BeginInvoke(Sub() Fail(New TimeoutException("the forms still wait")))
        End If
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ' Keeps the first failure and closes every form, so that the modal loops end.
    Private Sub Fail(ByVal ex As Exception)
        If TypeOf ex Is TargetInvocationException Then ex = ex.InnerException
        If failure Is Nothing Then failure = ex
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            f.Close()
        Next
    End Sub

    Private Sub tick_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tick.Tick
        For Each f As Form In Application.OpenForms
            If f.GetType().Name = "MessageBoxForm" AndAlso f IsNot answered Then
                answered = f
                Shown.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
                Return
            End If
        Next
        If Steps.Count > 0 Then
            Dim stepNow As Action = Steps.Dequeue()
            host.BeginInvoke(Sub()
                                 Try
                                     stepNow()
                                 Catch ex As Exception
                                     Fail(ex)
                                 End Try
                             End Sub)
        End If
    End Sub

    ''' <summary>The one open form of type T.</summary>
    Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    ''' <summary>Raises a left button press at x, y as the control raises it.</summary>
    Sub Press(ByVal c As Control, ByVal x As Integer, ByVal y As Integer)
        Raise(c, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, x, y, 0))
    End Sub

    Sub Click(ByVal c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    Private Sub Raise(ByVal c As Control, ByVal name As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {args})
    End Sub

    ''' <summary>
    ''' Starts the title screen as the program does; a click on it opens game selection, where
    ''' steps run; the last of them must close it.
    ''' </summary>
    Sub FromTitle(ByVal ParamArray steps() As Action)
        Dim title As New es.Form1()
        title.Show()
        For Each s As Action In steps
            Ui.Steps.Enqueue(s)
        Next
        Press(title.PictureBox1, 100, 100)
        title.Close()
    End Sub

    ''' <summary>Plays the first game from game selection; steps run while it is open.</summary>
    Sub Play(ByVal ParamArray steps() As Action)
        Dim playIt As Action = Sub() Click(Open(Of es.GameSelect)().picGame)
        Dim leave As Action = Sub() Open(Of es.GameSelect)().Close()
        FromTitle({playIt}.Concat(steps).Concat({leave}).ToArray())
    End Sub
End Module
