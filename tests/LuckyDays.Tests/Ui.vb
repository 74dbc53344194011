Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one thread with a message loop, as the program does, with HOME
''' in a new folder so settings and the registry start empty (trial mode).
''' </summary>
Friend Module Ui
    Private Host As Control

    Sub New()
        Dim home As String = IO.Path.Combine(IO.Path.GetTempPath(), "luckydays-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(home)
        Environment.SetEnvironmentVariable("HOME", home)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Nothing)
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Nothing)
        Dim ready As New ManualResetEvent(False)
        Dim c As Control = Nothing
        Dim t As New Thread(Sub()
                                c = New Control()
                                Dim h As IntPtr = c.Handle
                                ready.Set()
                                Application.Run()
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        ready.WaitOne()
        Host = c
    End Sub

    ''' <summary>Runs work on the forms' thread and rethrows what it throws.</summary>
    Sub Run(work As Action)
        Dim err As Exception = Nothing
        Host.Invoke(Sub()
                        Try
                            work()
                        Catch ex As Exception
                            err = ex
                        End Try
                    End Sub)
        If err IsNot Nothing Then Throw New Exception(err.ToString())
    End Sub

    ''' <summary>The main window as Main starts it, new after settings were kept on disk.</summary>
    Function Start(Optional fresh As Boolean = True) As frmLuckyDays
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot Host Then f.Dispose()
        Next
        Global.LuckyDays.My.MyProject.Forms.frmLuckyDays = Nothing
        Global.LuckyDays.My.MyProject.Forms.frmMsg = Nothing
        If fresh Then Global.LuckyDays.My.MySettings.Default.Reset() Else Global.LuckyDays.My.MySettings.Default.Reload()
        Dim main As frmLuckyDays = Global.LuckyDays.My.MyProject.Forms.frmLuckyDays
        main.Show()
        Return main
    End Function

    Function Open(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    ''' <summary>
    ''' Runs work, answering each message box it shows with answer; returns the messages' texts.
    ''' </summary>
    Function Answering(answer As DialogResult, work As Action) As String
        Dim seen As String = ""
        Dim tm As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms
                                    If f.GetType().Name = "MessageBoxForm" Then
                                        seen &= CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)) & vbLf
                                        f.DialogResult = answer
                                        Exit For
                                    End If
                                Next
                            End Sub
        tm.Start()
        Try
            work()
        Finally
            tm.Stop()
        End Try
        Return seen
    End Function
End Module
