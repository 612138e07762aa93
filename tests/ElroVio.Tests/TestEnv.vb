Imports System.IO
Imports System.Reflection
Imports System.Threading
Imports System.Windows.Forms
Imports ElroVio

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test environment: the MariaDB test database (ELROVIO_DB_PORT, ELROVIO_TEST_DB; .ci/run loads the
''' schema), the program's start behind the licence check, a UI thread, and a watcher that answers
''' the program's modal messages and keeps their texts.
''' </summary>
Public Module TestEnv
    Public ReadOnly Property DbPort As Integer
        Get
            Dim p = Environment.GetEnvironmentVariable("ELROVIO_DB_PORT")
            Return If(String.IsNullOrEmpty(p), 3306, CInt(p))
        End Get
    End Property

    Public ReadOnly Property DbName As String
        Get
            Dim d = Environment.GetEnvironmentVariable("ELROVIO_TEST_DB")
            Return If(String.IsNullOrEmpty(d), "elrovio_test", d)
        End Get
    End Property

    ''' <summary>Texts of the modal messages shown since the last ClearMessages.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Answers for the next modal messages, in order; without one a message is cancelled.</summary>
    Public ReadOnly Answers As New Queue(Of DialogResult)
    Private _started As Boolean

    ''' <summary>Runs the action on an STA thread with a message watcher; rethrows its exception.</summary>
    Public Sub RunUI(ByVal action As Action)
        Dim err As Exception = Nothing
        Dim t As New Thread(Sub()
                                ' The program's users run it with German settings (dates as dd.MM.yyyy).
                                Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                                Thread.CurrentThread.CurrentUICulture = New Globalization.CultureInfo("de-DE")
                                Dim watch As New Windows.Forms.Timer With {.Interval = 200}
                                AddHandler watch.Tick, AddressOf CloseModalMessages
                                watch.Start()
                                Try
                                    action()
                                Catch ex As Exception
                                    err = ex
                                Finally
                                    watch.Stop()
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        If Not t.Join(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("UI action did not end")
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ''' <summary>Lets the form's events run (a short message loop).</summary>
    Public Sub Pump(Optional ByVal ms As Integer = 300)
        Dim until = DateTime.Now.AddMilliseconds(ms)
        While DateTime.Now < until
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    Private Sub CloseModalMessages(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso (TypeOf f Is dlgMessage OrElse f.GetType.Name.Contains("MessageBox") OrElse f.GetType.Name = "dlgSDSREG") Then
                Dim txt = String.Join(" | ", AllTexts(f))
                SyncLock Messages
                    Messages.Add(f.GetType.Name & ": " & txt)
                End SyncLock
                ' ELROVIO_TRACE=file: where each message was raised (the program's catch sites).
                Dim trace = Environment.GetEnvironmentVariable("ELROVIO_TRACE")
                If Not String.IsNullOrEmpty(trace) Then
                    File.AppendAllText(trace, txt & vbLf & String.Join(vbLf, Environment.StackTrace.Split(CChar(vbLf)).Where(Function(l) l.Contains("ElroVio.")).Take(12)) & vbLf & vbLf)
                End If
                SyncLock Messages
                End SyncLock
                Dim answer = DialogResult.Cancel
                SyncLock Answers
                    If Answers.Count > 0 Then answer = Answers.Dequeue()
                End SyncLock
                f.DialogResult = answer
                f.Close()
            End If
        Next
    End Sub

    Private Function AllTexts(ByVal c As Control) As IEnumerable(Of String)
        Dim l As New List(Of String)
        If Not String.IsNullOrEmpty(c.Text) Then l.Add(c.Text)
        For Each ch As Control In c.Controls
            l.AddRange(AllTexts(ch))
        Next
        Return l
    End Function

    Public Sub ClearMessages()
        SyncLock Messages
            Messages.Clear()
        End SyncLock
        SyncLock Answers
            Answers.Clear()
        End SyncLock
    End Sub

    ''' <summary>
    ''' The program's start as Stg.Main runs it, with the settings pointing at the test database and the
    ''' licensed state set by the test (the licence stand-in always refuses): settings, main window,
    ''' connection, then the data behind the licence check. Call inside RunUI.
    ''' </summary>
    Public Sub StartBehindLicence()
        Dim dir = Path.Combine(Path.GetTempPath(), "elrovio-test-data")
        Directory.CreateDirectory(dir)
        CFG.Client = New CFG.clsClientConfiguration(dir)
        With CFG.Client.MainDB
            .DBSystem = typDatenbank.MySQL
            .ServerName = "127.0.0.1" & If(DbPort <> 3306, ";Port=" & DbPort, "")
            .ServerDatenbank = DbName
            .ServerUser = "root"
            .ServerPWD = ""
        End With
        Stg.AppFeatures = New sdsFakturaModule(New Boolean() {False, True, True, True, True, True, True, True, True, True, True, True, True, True, True, True})
        Stg.frmL = New FListe
        Stg.cdFaktura = New clsFakturaBaseData
        Stg.MailTransfer = New priveVio.drabetroMail.drabetroMailSender
        If Not Stg.openConn() Then Throw New Exception("no connection to the test database")
        Stg.frmL.Show()
        Pump()
        XDo("windowfocus " & Stg.frmL.Handle.ToInt64) ' keys to the program, as a window manager gives them (Xvfb has none: they went to the window under the pointer, the root where a closed ▾ list had been)
        If Not Stg.startApplicationData() Then Throw New Exception("start failed: " & String.Join("; ", Messages))
        Pump()
        _started = True
    End Sub

    ''' <summary>Starts the program behind the licence check, runs the job, ends the program.</summary>
    Public Sub InProgram(ByVal job As Action)
        RunUI(Sub()
                  StartBehindLicence()
                  ClearMessages()
                  Try
                      job()
                  Finally
                      EndProgram()
                  End Try
              End Sub)
    End Sub

    ''' <summary>Ends the started program (main window closed, connection cleared).</summary>
    Public Sub EndProgram()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f IsNot Stg.frmL Then
                Try
                    f.Close()
                    f.Dispose()
                Catch
                End Try
            End If
        Next
        If Stg.frmL IsNot Nothing Then
            Try
                Stg.frmL.Hide()
                Stg.frmL.Dispose()
            Catch
            End Try
        End If
        Stg.frmL = Nothing
        Stg.clearCon()
    End Sub

    ''' <summary>A member of the program's object, also a Friend one (designer fields, WithEvents properties).</summary>
    Public Function Member(ByVal obj As Object, ByVal name As String) As Object
        Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly
        Dim t = obj.GetType
        While t IsNot Nothing
            Dim p = t.GetProperty(name, Flags)
            If p IsNot Nothing Then Return p.GetValue(obj, Nothing)
            Dim f = t.GetField(name, Flags)
            If f IsNot Nothing Then Return f.GetValue(obj)
            t = t.BaseType
        End While
        Throw New MissingMemberException(obj.GetType.Name, name)
    End Function

    ''' <summary>Raises the manager's ToolClick for the tool, as a click on the ribbon or toolbar does.</summary>
    Public Sub RaiseToolClick(ByVal m As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager, ByVal tool As Infragistics.Win.UltraWinToolbars.ToolBase)
        GetType(Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).GetMethod("RaiseToolClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(m, New Object() {tool})
    End Sub

    ''' <summary>A real mouse click or key (xdotool, on the test's X display) and the program's events after it.</summary>
    Public Sub XDo(ByVal args As String)
        Using x = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("xdotool", args) With {.UseShellExecute = False})
            x.WaitForExit()
        End Using
        Pump()
    End Sub

    ''' <summary>Real clicks (two: a double-click) in the middle of the area r of the control c.</summary>
    Public Sub XClick(ByVal c As Control, ByVal r As Drawing.Rectangle, Optional ByVal clicks As Integer = 1)
        Dim p = c.PointToScreen(New Drawing.Point(r.X + r.Width \ 2, r.Y + r.Height \ 2))
        XDo(String.Format("mousemove {0} {1} click --repeat {2} 1", p.X, p.Y, clicks))
    End Sub

    ''' <summary>xdotool's click in the middle of the area r of the control c, as a step for DocumentTests.UnderLoop.</summary>
    Public Function ClickAt(ByVal c As Control, ByVal r As Drawing.Rectangle) As String
        Return String.Format("mousemove {0} {1} click 1", c.PointToScreen(r.Location).X + r.Width \ 2, c.PointToScreen(r.Location).Y + r.Height \ 2)
    End Function

    ''' <summary>What the screen shows of the control.</summary>
    Public Function Seen(ByVal c As Control) As Drawing.Bitmap
        Pump()
        Dim b As New Drawing.Bitmap(c.ClientSize.Width, c.ClientSize.Height)
        Using g = Drawing.Graphics.FromImage(b)
            g.CopyFromScreen(c.PointToScreen(Drawing.Point.Empty), Drawing.Point.Empty, c.ClientSize)
        End Using
        Return b
    End Function

    ''' <summary>How many pixels of a box's edit area (left of its button) differ from the area's commonest colour: its text as seen.</summary>
    Public Function TextPixels(ByVal box As Control) As Integer
        Using bmp = Seen(box)
            Dim area = (From x In Enumerable.Range(5, box.Width - 30) From y In Enumerable.Range(5, box.Height - 10) Select bmp.GetPixel(x, y)).ToList
            Dim bg = area.GroupBy(Function(p) p).OrderByDescending(Function(g) g.Count).First.Key
            Return area.Where(Function(p) p <> bg).Count
        End Using
    End Function

    ''' <summary>The words of a text with one space between them (pdftotext's line breaks and columns aside).</summary>
    Public Function Words(ByVal text As String) As String
        Return String.Join(" ", text.Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries))
    End Function

    ''' <summary>
    ''' The text (pdftotext) of the page(s) a print job since `since` put out on the default printer, the CUPS
    ''' PDF printer (.ci/run; cups-pdf writes each job into ~/PDF). Other jobs land there too: the newest file
    ''' whose text holds `mark` is taken. Waits up to a minute; "" when none came. `area`: pdftotext's options for a part
    ''' of the page (-x -y -W -H), whose text alone is then read.
    ''' </summary>
    Public Function PrintedPdf(ByVal since As Date, ByVal mark As String, Optional ByVal area As String = "") As String
        Return If(PrintedPdfs(since, mark, 1, area).FirstOrDefault, "")
    End Function

    ''' <summary>The texts of the print jobs since `since` whose text holds `mark`, newest first, once `count` of them came
    ''' (or after a minute, as many as came).</summary>
    Public Function PrintedPdfs(ByVal since As Date, ByVal mark As String, ByVal count As Integer, Optional ByVal area As String = "") As List(Of String)
        Dim dir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        Dim until = Date.Now.AddMinutes(1)
        Dim pages As New List(Of String)
        While Date.Now < until
            pages.Clear()
            If Directory.Exists(dir) Then
                For Each f In New DirectoryInfo(dir).GetFiles("*.pdf").Where(Function(x) x.LastWriteTime >= since.AddSeconds(-1)).OrderByDescending(Function(x) x.LastWriteTime)
                    Using p = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("pdftotext", area & " """ & f.FullName & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
                        Dim txt = p.StandardOutput.ReadToEnd()
                        p.WaitForExit()
                        If txt.Contains(mark) Then pages.Add(txt)
                    End Using
                    If pages.Count >= count Then Return pages
                Next
            End If
            Thread.Sleep(500)
        End While
        Return pages
    End Function

    ''' <summary>The layout (pdftohtml -xml at zoom 1, with `options` such as -i, which leaves the pictures out) of the print job
    ''' since `since` whose text holds `mark` (call after PrintedPdf has waited for it); pictures are written beside the temp
    ''' folder's "printed-pdf".</summary>
    Public Function PrintedPdfXml(ByVal since As Date, ByVal mark As String, Optional ByVal options As String = "") As String
        Return New DirectoryInfo(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")).GetFiles("*.pdf").Where(Function(x) x.LastWriteTime >= since).Select(
            Function(x)
                Using p = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("pdftohtml", "-xml -stdout " & options & " -zoom 1 """ & x.FullName & """ """ & Path.Combine(Path.GetTempPath, "printed-pdf") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Return p.StandardOutput.ReadToEnd()
                End Using
            End Function).First(Function(x) x.Contains(mark))
    End Function

    ''' <summary>Runs a query on the test database (for checks and set-up only).</summary>
    Public Function Query(ByVal sql As String, ParamArray args() As Object) As DataTable
        Using con As New MySql.Data.MySqlClient.MySqlConnection(String.Format("Server=127.0.0.1;Port={0};Database={1};Uid=root;Pwd=;", DbPort, DbName))
            con.Open()
            Using cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, con)
                For i = 0 To args.Length - 1
                    cmd.Parameters.AddWithValue("@p" & i, args(i))
                Next
                Dim t As New DataTable
                Using da As New MySql.Data.MySqlClient.MySqlDataAdapter(cmd)
                    da.Fill(t)
                End Using
                Return t
            End Using
        End Using
    End Function
End Module
