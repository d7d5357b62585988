Imports System.Windows.Forms

''' <summary>
''' Shared by the Visual Basic parts' tests. Instrument starts, in a fresh folder made the working
''' directory, socat pseudo-terminals COM4 (and more) joined to the stand-in for the part, as the
''' README's start command does; the tests' Mono process has stubs/serialpty.so preloaded.
''' </summary>
Public Class Instrument
    Implements IDisposable

    Public Shared ReadOnly Root As String = FindRoot()
    Public ReadOnly Folder As String
    Private ReadOnly Joins As New List(Of Process)

    Public Sub New(ByVal Part As String, ByVal ParamArray Ports As String())
        Folder = IO.Path.Combine(IO.Path.GetTempPath(), "altadex-" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
        If Ports.Length = 0 Then Ports = {"COM4"}
        Dim StandIn As String = IO.Path.Combine(Root, "stubs", "Instrument", "bin", "Release", "net48", "Instrument.exe")
        For Each Port As String In Ports
            Dim Info As New ProcessStartInfo("socat", "PTY,link=" & Port & ",raw,echo=0 ""EXEC:mono " & StandIn & " " & Part & """")
            Info.UseShellExecute = False
            Info.RedirectStandardOutput = True
            Info.RedirectStandardError = True
            Info.WorkingDirectory = Folder
            Joins.Add(Process.Start(Info))
            Dim Watch As Stopwatch = Stopwatch.StartNew()
            Do Until IO.File.Exists(IO.Path.Combine(Folder, Port)) Or Watch.ElapsedMilliseconds > 5000
                Threading.Thread.Sleep(50)
            Loop
        Next
    End Sub

    Private Shared Function FindRoot() As String
        Dim Folder As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until IO.Directory.Exists(IO.Path.Combine(Folder, "stubs"))
            Folder = IO.Path.GetDirectoryName(Folder.TrimEnd(IO.Path.DirectorySeparatorChar))
        Loop
        Return Folder
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each Join As Process In Joins
            If Not Join.HasExited Then Join.Kill()
            Join.WaitForExit()
        Next
        Environment.CurrentDirectory = IO.Path.GetTempPath()
    End Sub
End Class

''' <summary>
''' Answers the modal dialogs a job opens (InputBox, MsgBox, file dialogs) in turn, from a Windows
''' Forms timer on the test's own thread. An answer is typed into the dialog's text box, if it has
''' one, and its OK, Open or Save button pressed; "Cancel", "Yes" and "No" press that button; for a
''' message box any other answer presses OK. Seen keeps the text of every dialog answered.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Seen As New List(Of String)
    Private ReadOnly Answers As New Queue(Of String)
    Private ReadOnly Owner As Form
    Private WithEvents Ticker As New Timer With {.Interval = 100}

    Public Sub New(ByVal Owner As Form, ByVal ParamArray Answers As String())
        Me.Owner = Owner
        For Each Answer As String In Answers
            Me.Answers.Enqueue(Answer)
        Next
        Ticker.Start()
    End Sub

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        For Each Dialog As Form In Application.OpenForms
            If Dialog IsNot Owner AndAlso Dialog.Visible AndAlso Dialog.Modal Then
                Ticker.Stop()
                Dim Answer As String = If(Answers.Count > 0, Answers.Dequeue(), "Cancel")
                ' Mono's message box draws its text itself, from the field msgbox_text.
                Dim Message As Reflection.FieldInfo = Dialog.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Dim Text As String = Dialog.Text & ": " & String.Join(" ", Texts(Dialog, GetType(Label))) & If(Message Is Nothing, "", CStr(Message.GetValue(Dialog)))
                Seen.Add(Text)
                Dim Entry As Control = Find(Dialog, Function(C) (TypeOf C Is TextBox OrElse (TypeOf C Is ComboBox AndAlso CType(C, ComboBox).DropDownStyle <> ComboBoxStyle.DropDownList)) AndAlso C.Visible AndAlso C.Enabled)
                Dim Wanted As String() = {Answer}
                If Entry IsNot Nothing And Answer <> "Cancel" Then
                    Entry.Text = Answer
                    Wanted = {"OK", "&OK", "Open", "&Open", "Save", "&Save"}
                ElseIf Answer <> "Cancel" And Answer <> "Yes" And Answer <> "No" Then
                    Wanted = {"OK"}
                End If
                Dim Press As Button = Find(Dialog, Function(C) TypeOf C Is Button AndAlso Wanted.Contains(C.Text.Replace("&", "")) Or Wanted.Contains(C.Text))
                If Press IsNot Nothing Then Press.PerformClick() Else Dialog.Close()
                Ticker.Start()
                Exit For
            End If
        Next
    End Sub

    Private Shared Function Find(ByVal Parent As Control, ByVal Test As Func(Of Control, Boolean)) As Control
        For Each Child As Control In Parent.Controls
            If Test(Child) Then Return Child
            Dim Found As Control = Find(Child, Test)
            If Found IsNot Nothing Then Return Found
        Next
        Return Nothing
    End Function

    Private Shared Function Texts(ByVal Parent As Control, ByVal Kind As Type) As List(Of String)
        Dim Found As New List(Of String)
        For Each Child As Control In Parent.Controls
            If Kind.IsInstanceOfType(Child) Then Found.Add(Child.Text)
            Found.AddRange(Texts(Child, Kind))
        Next
        Return Found
    End Function

    ''' <summary>All the dialogs' texts, for messages checked with Contains.</summary>
    Public Function AllSeen() As String
        Return String.Join(" | ", Seen)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Stop()
        Ticker.Dispose()
    End Sub
End Class

''' <summary>
''' A part's tests: its Form1 shown, with the stand-in for the part behind the given ports and the
''' start's dialogs answered (Started keeps what they showed). Click runs a menu item or button
''' with its dialogs answered; Check gives an entry rule's answer and the messages it showed.
''' </summary>
Public MustInherit Class PartTests
    Implements IDisposable

    Protected ReadOnly Form As New Altadex.Form1()
    Protected ReadOnly Stand As Instrument
    Protected ReadOnly Started As Dialogs

    Protected Sub New(ByVal Part As String, ByVal ParamArray Ports As String())
        Stand = New Instrument(Part, Ports)
        Started = New Dialogs(Form, "OK")
        Form.Show()
        Started.Dispose()
    End Sub

    Protected Function Click(ByVal Item As Object, ByVal ParamArray Answers As String()) As Dialogs
        Dim Seen As New Dialogs(Form, Answers)
        Item.PerformClick()
        Seen.Dispose()
        Return Seen
    End Function

    Protected Function Check(ByVal Rule As Func(Of String, Boolean), ByVal Entry As String) As String
        Using Seen As New Dialogs(Form, "OK")
            Return Rule(Entry) & " " & Seen.AllSeen()
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Form.Dispose()
        Stand.Dispose()
    End Sub
End Class
