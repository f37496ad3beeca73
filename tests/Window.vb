<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test on one thread, where the program's windows live, in a working folder of its
''' own, and drives the program as a user would.
''' </summary>
Public Module Window
    Private ReadOnly jobs As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private worker As Thread

    Public Sub Run(ByVal job As Action)
        If worker Is Nothing Then
            worker = New Thread(Sub()
                                    For Each item As Action In jobs.GetConsumingEnumerable()
                                        item()
                                    Next
                                End Sub)
            worker.IsBackground = True
            worker.SetApartmentState(ApartmentState.STA)
            worker.Start()
        End If
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim()
        jobs.Add(Sub()
                     Try
                         job()
                     Catch ex As Exception
                         failure = ExceptionDispatchInfo.Capture(ex)
                     End Try
                     done.Set()
                 End Sub)
        done.Wait()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' A new working folder and a registry home with no settings.
    ''' </summary>
    Public Function New_folder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "histogram-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Directory.SetCurrentDirectory(folder)
        Registry.CurrentUser.DeleteSubKeyTree("Software\VB and VBA Program Settings\Histogram", False)
        Return folder
    End Function

    Public Function Start() As Histogram
        Dim form As New Histogram()
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>
    ''' Shows the button's tab, then clicks it.
    ''' </summary>
    Public Sub Click(ByVal form As Histogram, ByVal button As Button)
        Dim parent As Control = button.Parent
        Do Until parent Is Nothing OrElse TypeOf parent Is TabPage
            parent = parent.Parent
        Loop
        If parent IsNot Nothing Then form.TabControl1.SelectedTab = CType(parent, TabPage)
        button.PerformClick()
    End Sub

    ''' <summary>
    ''' A user's click on a control that has no PerformClick; a check box toggles.
    ''' </summary>
    Public Sub Click_on(ByVal item As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(item, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Runs the schedule's work of the minute hh:mm.
    ''' </summary>
    Public Sub Minute(ByVal form As Histogram, ByVal hh As Integer, ByVal mm As Integer)
        GetType(Histogram).GetField("hh", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, hh)
        GetType(Histogram).GetField("mm", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(form, mm)
        form.schedule_work()
    End Sub

    Public Sub Tick(ByVal timer As System.Windows.Forms.Timer)
        GetType(System.Windows.Forms.Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(timer, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Writes LR's file for a day in the folder, one "HH:mm:ss,dB" line a strike.
    ''' </summary>
    Public Sub Write_LR(ByVal folder As String, ByVal day As Date, ByVal ParamArray strikes() As String)
        File.WriteAllLines(Path.Combine(folder, day.ToString("yyyyMMdd") & ".csv"), strikes)
    End Sub

    ''' <summary>
    ''' Picks a day in the date box and loads LR's file for it.
    ''' </summary>
    Public Sub Load_LR(ByVal form As Histogram, ByVal day As Date)
        form.Date_selection.Value = day
        Click(form, form.bt_Load_Data)
    End Sub
End Module
