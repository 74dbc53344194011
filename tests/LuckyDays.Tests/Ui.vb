Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one thread with a message loop, as the program does. The test
''' command gives the run a HOME of its own, so settings and the registry start empty (trial mode).
''' </summary>
Friend Module Ui
    ' Work for the forms' thread, which takes it on a timer tick, so a missed wake-up of its
    ' message loop cannot leave a test waiting.
    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)

    Sub New()
        Dim t As New Thread(Sub()
                                Dim tm As New System.Windows.Forms.Timer With {.Interval = 20}
                                AddHandler tm.Tick, Sub()
                                                        Dim a As Action = Nothing
                                                        If Work.TryTake(a) Then a()
                                                    End Sub
                                tm.Start()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
    End Sub

    ''' <summary>Runs work on the forms' thread and rethrows what it throws.</summary>
    Sub Run(action As Action)
        Dim err As Exception = Nothing
        Dim done As New ManualResetEvent(False)
        Work.Add(Sub()
                     Try
                         action()
                     Catch ex As Exception
                         err = ex
                     Finally
                         done.Set()
                     End Try
                 End Sub)
        done.WaitOne()
        If err IsNot Nothing Then Throw New Exception(err.ToString())
    End Sub

    ''' <summary>
    ''' Closes every window and shows the main window as Main does: with settings from scratch,
    ''' or as the last run left them on disk.
    ''' </summary>
    Function Start(Optional fresh As Boolean = True) As frmLuckyDays
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Global.LuckyDays.My.MyProject.Forms.frmLuckyDays = Nothing
        Global.LuckyDays.My.MyProject.Forms.frmMsg = Nothing
        If fresh Then Settings.Reset() Else Settings.Reload()
        Dim main As frmLuckyDays = Global.LuckyDays.My.MyProject.Forms.frmLuckyDays
        ' Birthday and season's greetings are answered.
        Answering(DialogResult.OK, Sub() main.Show())
        Return main
    End Function

    ReadOnly Property Settings As Global.LuckyDays.My.MySettings
        Get
            Return Global.LuckyDays.My.MySettings.Default
        End Get
    End Property

    ''' <summary>The main window with the report date set.</summary>
    Function StartAt(day As Integer, month As Integer, year As Integer) As frmLuckyDays
        Dim main As frmLuckyDays = Start()
        main.cboDay.SelectedIndex = day - 1
        main.cboMonth.SelectedIndex = month - 1
        main.cboYear.SelectedIndex = year - 1920
        Return main
    End Function

    ''' <summary>The newest open window of a kind.</summary>
    Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>Raises a click on a control whose handler the program wires with Handles.</summary>
    Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs work, answering each message box it shows with answer; returns the messages' texts.
    ''' </summary>
    Function Answering(answer As DialogResult, work As Action) As String
        Dim seen As String = ""
        WhileModal(Function(f As Form)
                       If f.GetType().Name <> "MessageBoxForm" Then Return False
                       seen &= CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)) & vbLf
                       f.DialogResult = answer
                       Return True
                   End Function, work)
        Return seen
    End Function

    ''' <summary>
    ''' Runs work; while it waits in a modal window, handler is offered each open window and
    ''' returns True once it has dealt with one.
    ''' </summary>
    Sub WhileModal(handler As Func(Of Form, Boolean), work As Action)
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                    If handler(f) Then Exit For
                                Next
                            End Sub
        tm.Start()
        Try
            work()
        Finally
            tm.Stop()
        End Try
    End Sub

    ''' <summary>Runs work and answers the save dialog it opens with path, as a person types it.</summary>
    Sub SavingTo(path As String, work As Action)
        Dim field = Function(name As String, o As Object) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
        WhileModal(Function(f As Form)
                       Dim owner As FieldInfo = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
                       If owner Is Nothing OrElse Not TypeOf owner.GetValue(f) Is FileDialog Then Return False
                       CType(field("fileNameComboBox", owner.GetValue(f)), ComboBox).Text = path
                       CType(field("openSaveButton", owner.GetValue(f)), Button).PerformClick()
                       Return True
                   End Function, work)
    End Sub

    ''' <summary>Runs work and returns the PDF the printer stand-in then writes into ~/PDF.</summary>
    Function NewPdf(work As Action) As String
        Dim home As String = IO.File.ReadAllLines("/etc/passwd").Select(Function(l) l.Split(":"c)).First(Function(p) p(0) = Environment.UserName)(5)
        Dim dir As String = IO.Path.Combine(home, "PDF")
        IO.Directory.CreateDirectory(dir)
        Dim before As String() = IO.Directory.GetFiles(dir, "*.pdf")
        work()
        For i As Integer = 1 To 100
            Dim made As String = IO.Directory.GetFiles(dir, "*.pdf").Except(before).FirstOrDefault()
            If made IsNot Nothing Then Return made
            Thread.Sleep(200)
        Next
        Return Nothing
    End Function

    ''' <summary>What a window draws.</summary>
    Function Picture(f As Form) As Bitmap
        Dim bmp As New Bitmap(f.ClientSize.Width, f.ClientSize.Height)
        f.DrawToBitmap(bmp, New Rectangle(Point.Empty, bmp.Size))
        Return bmp
    End Function

    ''' <summary>One day's column of GraphArr.</summary>
    Function Column(day As Integer) As String()
        Return Enumerable.Range(0, MaxRows + 1).Select(Function(r) CStr(GraphArr(r, day))).ToArray()
    End Function
End Module
