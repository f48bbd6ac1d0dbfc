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
    Protected ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "notepadx-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly oldAppData As Object
    Private loaded As main

    Protected Sub New()
        Directory.CreateDirectory(Root)
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey(ShellFolders)
        oldAppData = key.GetValue("AppData")
        key.SetValue("AppData", Root)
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

    Protected Function TabPath() As String
        Return Form.Cpanel.SelectedTab.Controls.OfType(Of LinkLabel)().First().Text
    End Function

    Protected Function NewFile(ByVal name As String, ByVal text As String) As String
        Dim file As String = Path.Combine(Root, name)
        IO.File.WriteAllText(file, text)
        Return file
    End Function

    ''' <summary>Calls one of main's own private routines, for steps that sit behind a dialog.</summary>
    Protected Sub CallMain(ByVal name As String, ByVal ParamArray args() As Object)
        GetType(main).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance Or BindingFlags.Public).Invoke(Form, args)
    End Sub

    Protected Sub SetField(ByVal name As String, ByVal value As Object)
        GetType(main).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Form, value)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If loaded IsNot Nothing AndAlso Not loaded.IsDisposed Then
            Using New Prompts(DialogResult.No)
                loaded.Close()
            End Using
            loaded.Dispose()
        End If
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey(ShellFolders)
        If oldAppData Is Nothing Then key.DeleteValue("AppData", False) Else key.SetValue("AppData", oldAppData)
        Settings.Reset()
        Try
            Directory.Delete(Root, True)
        Catch ex As IOException
        End Try
    End Sub
End Class

''' <summary>
''' Answers the modal windows that a step opens, as a user would: a message box gets the next of
''' the queued answers (No once they run out) and its text is kept in Seen; a file dialog gets
''' FileName typed in and its Open/Save button clicked; any other dialog is closed with OK.
''' </summary>
Public Class Prompts
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Public FileName As String
    Private ReadOnly answers As Queue(Of DialogResult)
    Private ReadOnly handled As New HashSet(Of Form)
    Private WithEvents clock As New Timer With {.Interval = 50}

    Public Sub New(ByVal ParamArray answers() As DialogResult)
        Me.answers = New Queue(Of DialogResult)(answers)
        clock.Start()
    End Sub

    Private Shared Function Field(ByVal owner As Object, ByVal name As String) As Object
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
            If f.GetType().Name = "MessageBoxForm" Then
                Seen.Add(CStr(Field(f, "msgbox_text")))
                f.DialogResult = If(answers.Count > 0, answers.Dequeue(), DialogResult.No)
            ElseIf Field(f, "fileNameComboBox") IsNot Nothing Then
                CType(Field(f, "fileNameComboBox"), Control).Text = FileName
                CType(Field(f, "openSaveButton"), Button).PerformClick()
            Else
                f.DialogResult = DialogResult.OK
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        clock.Dispose()
    End Sub
End Class
