Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test the way the program runs: the WelbeRa form loads its tables and opens the modal
''' Intro, and the test body runs while Intro is up, on one UI thread shared by every test.
''' Modal dialogs that the body opens are answered through WhenShown.
''' </summary>
Friend Module TestUi
    ''' <summary>The program's shared state: WelbeRa's default instance, as the forms read it.</summary>
    ReadOnly Property Program As Global.WelbeRa.net.WelbeRa
        Get
            Return Global.WelbeRa.net.My.MyProject.Forms.WelbeRa
        End Get
    End Property

    Private ReadOnly Work As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private UiThread As Thread

    ''' <summary>Runs action on the UI thread and waits; an exception it throws is thrown here.</summary>
    Sub OnUi(action As Action)
        SyncLock Work
            If UiThread Is Nothing Then
                UiThread = New Thread(Sub()
                                          For Each a In Work.GetConsumingEnumerable()
                                              a()
                                          Next
                                      End Sub)
                UiThread.SetApartmentState(ApartmentState.STA)
                UiThread.IsBackground = True
                UiThread.Start()
            End If
        End SyncLock
        Dim failure As Exception = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             action()
                         Catch ex As Exception
                             failure = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>
    ''' Starts the program's main form as MyApplication does; body runs behind the Intro dialog,
    ''' in the public edition that WelbeRa_Load settles, with the tables it filled.
    ''' </summary>
    Sub WithProgram(body As Action(Of Intro))
        OnUi(Sub()
                 Dim failure As Exception = Nothing
                 WhenShown(Of Intro)(Sub(intro)
                                         Try
                                             body(intro)
                                         Catch ex As Exception
                                             failure = ex
                                         End Try
                                         intro.Close()
                                     End Sub)
                 Dim main As Form = Program
                 main.Show()
                 main.Dispose()
                 If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
             End Sub)
    End Sub

    ''' <summary>
    ''' Once a form of type T is open and visible (a modal dialog that the next call opens), runs
    ''' act on it (only on a form that also passes where, if given). act must close the form, or
    ''' ShowDialog keeps waiting.
    ''' </summary>
    Sub WhenShown(Of T As Form)(act As Action(Of T), Optional where As Func(Of T, Boolean) = Nothing)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible AndAlso (where Is Nothing OrElse where(x)))
                                   If f Is Nothing Then Return
                                   timer.Stop()
                                   timer.Dispose()
                                   act(f)
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Runs body and returns what MessageBox.Show said meanwhile. Under Mono a message box is a
    ''' modal MessageBox+MessageBoxForm, a Form in Application.OpenForms that WhenShown(Of T) cannot
    ''' name: a timer closes it there and reads its text from Mono's msgbox_text field.
    ''' </summary>
    Function MessagesSaid(body As Action) As List(Of String)
        Dim said As New List(Of String)
        Using timer As New System.Windows.Forms.Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each box In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.GetType().Name = "MessageBoxForm").ToList()
                                           said.Add(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
                                           box.Close()
                                       Next
                                   End Sub
            timer.Start()
            body()
        End Using
        Return said
    End Function

    ''' <summary>
    ''' Mono shows the file dialogs as an internal form (CommonDialog+DialogForm): once it is open,
    ''' path goes into its file name box (empty, or holding the offered .bmp/.csv name) and button
    ''' ("Save" or "Open") is pressed.
    ''' </summary>
    Sub WhenFileDialogShown(button As String, path As String)
        Dim dialogType = GetType(CommonDialog).Assembly.GetType("System.Windows.Forms.CommonDialog+DialogForm")
        WhenShown(Of Form)(Sub(d)
                               d.Controls.OfType(Of ComboBox)().First(Function(c) c.Text = "" OrElse c.Text.EndsWith(".bmp") OrElse c.Text.EndsWith(".csv")).Text = path
                               d.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
                           End Sub, Function(x) x.GetType() Is dialogType)
    End Sub
End Module
