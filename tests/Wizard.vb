<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Runs Form1 as the program creates it, on one thread that pumps the messages of all tests, as Mono's WinForms wants.</summary>
Public Module Wizard
    Public ReadOnly Programmname As String = Global.de.elrorex.install.My.Resources.Programmname
    ''' <summary>The three characters that the wizard skips at the start of the list and of each .sig file.</summary>
    Private Const Skipped As String = "#" & vbCrLf
    ''' <summary>
    ''' Created once, when the module is first used. Every WithForm job is queued here and run in
    ''' order on that one thread, so the tests' forms run one after another.
    ''' </summary>
    Private ReadOnly Work As Concurrent.BlockingCollection(Of Action) = StartUiThread()

    Private Function StartUiThread() As Concurrent.BlockingCollection(Of Action)
        Dim jobs As New Concurrent.BlockingCollection(Of Action)()
        Dim ui As New Thread(Sub()
                                 ' Set before any form exists, so that continuations captured on
                                 ' this thread are posted back to it rather than to the thread
                                 ' pool.
                                 SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                 ' Blocks until the next job arrives. The collection is never
                                 ' completed, so the loop ends only with the process, which the
                                 ' background flag lets exit.
                                 For Each job As Action In jobs.GetConsumingEnumerable()
                                     job()
                                 Next
                             End Sub) With {.IsBackground = True}
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        Return jobs
    End Function

    Public Sub WithForm(test As Action(Of Form1))
        ' An exception from the UI thread is held here and rethrown on the test's thread with its
        ' original stack trace, so xUnit reports it as that test's failure.
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim()
        Work.Add(Sub()
                     Try
                         Using form As New Form1()
                             form.Show()
                             Application.DoEvents()
                             test(form)
                         End Using
                     Catch ex As Exception
                         failure = ex
                     End Try
                     done.Set()
                 End Sub)
        ' A modal message box runs its own loop and never returns without a click, so the wait is
        ' capped rather than hanging the run.
        Assert.True(done.Wait(TimeSpan.FromMinutes(1)), "The wizard did not come back within a minute: is one of its message boxes open?")
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    Public Function NewFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>Serves the files at ParentURL through python3's http.server and installs them into the target folder.</summary>
    Public Sub Install(form As Form1, served As String, target As String)
        ' The server listens on ParentURL's port: a URL with port 8080 gives 8080, and one without
        ' a port gives its scheme's default, 80 for http.
        Dim port As Integer = New Uri(Global.de.elrorex.install.My.Resources.ParentURL).Port
        Using server As Process = Process.Start(New ProcessStartInfo("python3", $"-m http.server {port} --bind localhost --directory {served}") With {.UseShellExecute = False})
            Try
                WaitForPort(port)
                form.txt_s2_folder.Text = target
                form.cmd_s1_weiter.PerformClick()
                form.cmd_s2_weiter.PerformClick()
                Dim deadline As Date = Now.AddSeconds(30)
                ' This runs on the UI thread itself, so the loop must pump messages for the
                ' wizard's work to advance. After 30 seconds it fails with the current progress
                ' text.
                Do Until form.MetroTabControl1.SelectedTab Is form.TabPage4
                    Assert.True(Now < deadline, "Ende was not reached: " & form.lbl_s3_progress.Text)
                    Application.DoEvents()
                    Thread.Sleep(10)
                Loop
            Finally
                server.Kill()
            End Try
        End Using
    End Sub

    Private Sub WaitForPort(port As Integer)
        ' Up to 100 tries, 100 ms apart, about ten seconds. If none connects, the loop simply ends
        ' and the install meets the missing server itself.
        For attempt As Integer = 1 To 100
            Try
                Using client As New Net.Sockets.TcpClient("localhost", port)
                    Return
                End Using
            Catch ex As Net.Sockets.SocketException
                Thread.Sleep(100)
            End Try
        Next
    End Sub

    ''' <summary>Writes the list and its files as the server holds them: three skipped characters, then the names.</summary>
    Public Function Serve(files As Dictionary(Of String, Byte()), signed As Boolean) As String
        Dim served As String = NewFolder()
        ' Names are joined with CRLF, with no line end after the last one. The list's signature
        ' covers exactly these bytes, without the skipped prefix.
        Dim list As String = String.Join(vbCrLf, files.Keys)
        File.WriteAllText(Path.Combine(served, "filelist.txt"), Skipped & list)
        If signed Then File.WriteAllText(Path.Combine(served, "filelist.txt.sig"), Skipped & Sign(Text.Encoding.UTF8.GetBytes(list)))
        For Each entry In files
            File.WriteAllBytes(Path.Combine(served, entry.Key), entry.Value)
            If signed Then File.WriteAllText(Path.Combine(served, entry.Key & ".sig"), Skipped & Sign(entry.Value))
        Next
        Return served
    End Function

    ''' <summary>The base64 of the SHA-1 RSA signature, as a .sig file holds it after its skipped characters.</summary>
    Public Function Sign(data As Byte(), Optional keyXml As String = Nothing) As String
        Using rsa As New Security.Cryptography.RSACryptoServiceProvider()
            ' Without keyXml, the key comes from privatekey.xml beside the test assembly, whose
            ' signatures the form's checkSignature accepts.
            rsa.FromXmlString(If(keyXml, File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "privatekey.xml"))))
            Return Convert.ToBase64String(rsa.SignData(data, "SHA1"))
        End Using
    End Function
End Module
