Imports System.Reflection
Imports Microsoft.Win32

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test gets the main form as the program makes it (My.Forms.main), loaded, with the
''' registry's AppData pointing at a fresh folder and the settings at their defaults.
''' </summary>
Public MustInherit Class Harness
    Implements IDisposable

    Const ShellFolders As String = "Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders"
    Protected Shared ReadOnly Repo As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
    Protected ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "notepadx-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly oldAppData As Object
    Private loaded As main

    Protected Sub New()
        Directory.CreateDirectory(Root)
        ' Mono's file dialogs start on the desktop folder and stop to complain when it is missing.
        Directory.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory))
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(ShellFolders)
            oldAppData = key.GetValue("AppData")
            key.SetValue("AppData", Root)
        End Using
        Settings.Reset()
        main.langID.Clear()
    End Sub

    Friend ReadOnly Property Settings As Notepad_X.My.MySettings
        Get
            Return Notepad_X.My.MySettings.Default
        End Get
    End Property

    ''' <summary>The main form, made and loaded on first use.</summary>
    Protected ReadOnly Property Form As main
        Get
            If loaded Is Nothing Then
                loaded = Notepad_X.My.MyProject.Forms.main
                loaded.Show()
                Application.DoEvents()
            End If
            Return loaded
        End Get
    End Property

    Protected ReadOnly Property AppData As String
        Get
            Return Path.Combine(Root, "Notepad X") & Path.DirectorySeparatorChar
        End Get
    End Property

    Protected Function Editor() As RichTextBoxPrintCtrl
        Return Form.Cpanel.SelectedTab.Controls.OfType(Of RichTextBoxPrintCtrl)().First()
    End Function

    ''' <summary>Checks that the selected tab is name and is shown: its editor visible, the title naming it.</summary>
    Protected Sub AssertShown(ByVal name As String)
        Assert.Equal(name, Form.Cpanel.SelectedTab.Text)
        Assert.True(Editor().Visible)
        Assert.Equal(name & " - Notepad X 0.8.6", Form.Text)
    End Sub

    Protected Function TabPath() As String
        Return Form.Cpanel.SelectedTab.Controls.OfType(Of LinkLabel)().First().Text
    End Function

    Protected Function NewFile(ByVal name As String, ByVal text As String) As String
        Dim file As String = Path.Combine(Root, name)
        IO.File.WriteAllText(file, text)
        Return file
    End Function

    ''' <summary>Opens a new file through File > Recent > r1, as a user reopens one; returns its path.</summary>
    Protected Function OpenRecent(ByVal name As String, ByVal text As String) As String
        Dim file As String = NewFile(name, text)
        Settings.Rec_1 = file
        Form.r1.PerformClick()
        Return file
    End Function

    ''' <summary>Calls one of main's own private routines, for steps that sit behind a dialog.</summary>
    Protected Sub CallMain(ByVal name As String, ByVal ParamArray args() As Object)
        GetType(main).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).Invoke(Form, args)
    End Sub

    ''' <summary>Hands a control an event (to its protected On... method) or a message (to WndProc), as Mono's event loop does.</summary>
    Protected Shared Sub Raise(ByVal target As Control, ByVal name As String, ByVal e As Object)
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    Protected Sub SetField(ByVal name As String, ByVal value As Object)
        GetType(main).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Form, value)
    End Sub

    Protected Shared Function WaitFor(ByVal done As Func(Of Boolean), ByVal seconds As Integer) As Boolean
        Dim until As Date = Date.Now.AddSeconds(seconds)
        While Not done() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(100)
        End While
        Return done()
    End Function

    ''' <summary>Serves folder on 127.0.0.1 as the update server stand-in does; returns its address.</summary>
    Protected Function Serve(ByVal folder As String) As String
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
        server = Process.Start(New ProcessStartInfo("python3", "-m http.server " & port & " --bind 127.0.0.1 --directory """ & folder & """") With {.UseShellExecute = False, .RedirectStandardError = True})
        Dim address As String = "http://127.0.0.1:" & port & "/"
        WaitFor(Function()
                    Try
                        Using c As New Net.WebClient
                            c.DownloadString(address)
                        End Using
                        Return True
                    Catch ex As Net.WebException
                        Return False
                    End Try
                End Function, 20)
        Return address
    End Function
    Private server As Process

    ''' <summary>Serves a folder whose version.txt names version; returns its address.</summary>
    Protected Function ServeVersion(ByVal version As String) As String
        Dim folder As String = Path.Combine(Root, "server")
        Directory.CreateDirectory(folder)
        IO.File.WriteAllText(Path.Combine(folder, "version.txt"), version)
        Return Serve(folder)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If server IsNot Nothing Then server.Kill()
        If loaded IsNot Nothing AndAlso Not loaded.IsDisposed Then
            Using New Prompts(DialogResult.No)
                loaded.Close()
            End Using
            loaded.Dispose()
        End If
        loaded = Nothing
        Notepad_X.My.MyProject.Forms.Options = Nothing
        Notepad_X.My.MyProject.Forms.About = Nothing
        Notepad_X.My.MyProject.Forms.UpdateV = Nothing
        Using key As RegistryKey = Registry.CurrentUser.CreateSubKey(ShellFolders)
            If oldAppData Is Nothing Then key.DeleteValue("AppData", False) Else key.SetValue("AppData", oldAppData)
        End Using
        Settings.Reset()
        ' Mono frees the fonts and other drawing objects left to the finalizer on its own thread,
        ' and libgdiplus now and then corrupts its heap when that meets drawing on this one: free
        ' them here, while this thread waits (the test command's large nursery keeps the collector from
        ' running them any earlier).
        GC.Collect()
        GC.WaitForPendingFinalizers()
        Try
            Directory.Delete(Root, True)
        Catch ex As IOException
        End Try
    End Sub
End Class

''' <summary>
''' Answers the modal windows that a step opens, as a user would: a message box gets the next of
''' the queued answers (No once they run out) and its text is kept in Seen; a file dialog gets
''' FileName typed in and its Open/Save button clicked, or with no FileName is cancelled; any
''' other dialog is handed to OnForm and then closed with OK.
''' </summary>
Public Class Prompts
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Public FileName As String
    Public OnForm As Action(Of Form)
    Private ReadOnly answers As Queue(Of DialogResult)
    Private ReadOnly handled As New HashSet(Of Form)
    Private WithEvents clock As New Timer With {.Interval = 50}

    Public Sub New(ByVal ParamArray answers() As DialogResult)
        Me.answers = New Queue(Of DialogResult)(answers)
        clock.Start()
    End Sub

    Public Shared Function Field(ByVal owner As Object, ByVal name As String) As Object
        Dim t As Type = owner.GetType()
        While t IsNot Nothing
            Dim f As FieldInfo = t.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance)
            If f IsNot Nothing Then Return f.GetValue(owner)
            t = t.BaseType
        End While
        Return Nothing
    End Function

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles clock.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible OrElse Not f.Modal OrElse handled.Contains(f) Then Continue For
            handled.Add(f)
            Dim dialog As Object = Field(f, "owner")
            If f.GetType().Name = "MessageBoxForm" Then
                Seen.Add(CStr(Field(f, "msgbox_text")))
                f.DialogResult = If(answers.Count > 0, answers.Dequeue(), DialogResult.No)
            ElseIf TypeOf dialog Is FileDialog AndAlso FileName Is Nothing Then
                CType(Field(dialog, "cancelButton"), Button).PerformClick()
            ElseIf TypeOf dialog Is FileDialog Then
                CType(Field(dialog, "fileNameComboBox"), Control).Text = FileName
                CType(Field(dialog, "openSaveButton"), Button).PerformClick()
            Else
                ' Run after this tick, so that a dialog which the step opens is answered too.
                f.BeginInvoke(New MethodInvoker(Sub()
                                                    If OnForm IsNot Nothing Then OnForm(f)
                                                    f.DialogResult = DialogResult.OK
                                                End Sub))
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        clock.Dispose()
    End Sub
End Class
