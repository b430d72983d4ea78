''' <summary>
''' Drives the programs' forms through their controls, as a person would.
''' </summary>
Module FormDriver
    ''' <summary>Creates and shows the form, as the program's start does, so that its Load runs.</summary>
    Function Open(Of T As {Form, New})() As T
        Dim f As New T
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Function Ctl(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Sub Click(ByVal f As Form, ByVal name As String)
        Ctl(Of Button)(f, name).PerformClick()
    End Sub

    ''' <summary>
    ''' Queues a click, after an optional look at the form, that runs at the first DoEvents of a
    ''' scan loop started next, so that the loop ends by itself.
    ''' </summary>
    Sub ClickLater(ByVal f As Form, ByVal name As String, Optional ByVal before As Action = Nothing)
        f.BeginInvoke(New Action(Sub()
                                     If before IsNot Nothing Then before()
                                     Click(f, name)
                                 End Sub))
    End Sub

    ''' <summary>
    ''' Clicks btnActive, after queueing an optional action for the first DoEvents of the scan
    ''' that this starts. True if the scan then ended by itself; one still running after 2 s is
    ''' ended by force, so that the test fails rather than hangs.
    ''' </summary>
    Function ScanEnds(ByVal f As Form, Optional ByVal during As Action = Nothing) As Boolean
        Dim active As Button = Ctl(Of Button)(f, "btnActive")
        Dim leftRunning As Boolean = False
        Dim watchdog As New Timer With {.Interval = 2000}
        AddHandler watchdog.Tick, Sub()
                                      watchdog.Stop()
                                      leftRunning = True
                                      active.Text = "&ACTIVE"
                                  End Sub
        watchdog.Start()
        If during IsNot Nothing Then f.BeginInvoke(during)
        active.PerformClick()
        watchdog.Dispose()
        Return Not leftRunning
    End Function

    ''' <summary>Opens the form as Open does, with the board stand-in reporting no board.</summary>
    Function OpenWithNoBoard(Of T As {Form, New})() As T
        Environment.SetEnvironmentVariable("UNIDAQ_BOARDS", "0")
        Try
            Return Open(Of T)()
        Finally
            Environment.SetEnvironmentVariable("UNIDAQ_BOARDS", Nothing)
        End Try
    End Function

    ''' <summary>Runs action, closing each message box that it shows; returns their texts.</summary>
    Function Messages(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim closer As New Timer With {.Interval = 100}
        AddHandler closer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(o) o.GetType().Name = "MessageBoxForm").ToList()
                                        texts.Add(Field(Of String)(box, "msgbox_text"))
                                        box.Close()
                                    Next
                                End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>Runs action and returns what the board stand-in printed meanwhile.</summary>
    Function Printed(ByVal action As Action) As String
        Dim console As IO.TextWriter = System.Console.Out
        Dim output As New IO.StringWriter
        System.Console.SetOut(output)
        Try
            action()
        Finally
            System.Console.SetOut(console)
        End Try
        Return output.ToString()
    End Function

    ''' <summary>Lets the form run until done holds, for 3 s at most.</summary>
    Function WaitFor(ByVal done As Func(Of Boolean)) As Boolean
        Dim watch As Stopwatch = Stopwatch.StartNew()
        Do Until done() OrElse watch.ElapsedMilliseconds > 3000
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return done()
    End Function

    ''' <summary>A private field of the form, such as the buffer that a plot is drawn from.</summary>
    Function Field(Of T)(ByVal o As Object, ByVal name As String) As T
        Return CType(o.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o), T)
    End Function
End Module
