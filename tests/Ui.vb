Imports System.IO
Imports Mono.Data.Sqlite
Imports System.Reflection

' Every test starts in a fresh folder, so the program creates a new database there, and answers
' the program's message boxes as a user would, keeping their texts.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public MustInherit Class Ui
    Implements IDisposable

    Protected ReadOnly Messages As New List(Of String)
    ' The answer given to the next Yes/No question.
    Protected Answer As DialogResult = DialogResult.Yes
    Private ReadOnly watcher As New Timer With {.Interval = 20}
    Private ReadOnly home As String = Environment.CurrentDirectory

    Protected Sub New()
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "rapidinv-" & Guid.NewGuid().ToString("N"))).FullName
        AddHandler watcher.Tick, AddressOf AnswerBoxes
        watcher.Start()
    End Sub

    Private Sub AnswerBoxes(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name <> "MessageBoxForm" OrElse Not f.Visible Then Continue For
            Dim t As Type = f.GetType()
            Messages.Add(CStr(t.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
            Dim buttons As MessageBoxButtons = CType(t.GetField("msgbox_buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), MessageBoxButtons)
            f.DialogResult = If(buttons = MessageBoxButtons.YesNo, Answer, DialogResult.OK)
        Next
    End Sub

    ' The last message box's text.
    Protected ReadOnly Property LastMessage As String
        Get
            Return If(Messages.Count = 0, Nothing, Messages(Messages.Count - 1))
        End Get
    End Property

    Protected Function Open(Of T As {Form, New})() As T
        Dim f As New T
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' A key pressed in a control, as the user presses it.
    Protected Shared Sub Press(ByVal c As Control, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, New Object() {New KeyEventArgs(key)})
    End Sub

    ' The program as a user starts it, in this test's folder, with a TMPDIR of its own so that it
    ' hands over to no other copy.
    Protected Shared Function StartProgram() As Process
        Dim info As New ProcessStartInfo("mono", """" & GetType(Login).Assembly.Location & """") With {.UseShellExecute = False}
        info.EnvironmentVariables("TMPDIR") = Environment.CurrentDirectory
        Return Process.Start(info)
    End Function

    ' The id of the visible top-level window with that title, waited for; Nothing if none shows.
    Protected Shared Function FindWindow(ByVal title As String) As String
        For i As Integer = 1 To 150
            Dim search As Process = Process.Start(New ProcessStartInfo("xdotool", "search --onlyvisible --maxdepth 1 --name ""^" & title & "$""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim id As String = search.StandardOutput.ReadLine()
            search.WaitForExit()
            If id IsNot Nothing Then Return id
            Threading.Thread.Sleep(200)
        Next
        Return Nothing
    End Function

    ' Keys typed into the focused window, as xdotool's arguments give them.
    Protected Shared Sub TypeKeys(ByVal args As String)
        Process.Start(New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False}).WaitForExit()
    End Sub

    Private Declare Function XOpenDisplay Lib "libX11.so.6" (ByVal name As IntPtr) As IntPtr
    Private Declare Function XInternAtom Lib "libX11.so.6" (ByVal display As IntPtr, ByVal name As String, ByVal onlyIfExists As Boolean) As IntPtr
    Private Declare Function XSendEvent Lib "libX11.so.6" (ByVal display As IntPtr, ByVal window As IntPtr, ByVal propagate As Boolean, ByVal mask As IntPtr, ByVal ev As IntPtr()) As Integer
    Private Declare Function XCloseDisplay Lib "libX11.so.6" (ByVal display As IntPtr) As Integer

    ' Closes a window as its close button does: the window manager's WM_DELETE_WINDOW message.
    Protected Shared Sub CloseWindow(ByVal id As String)
        Dim d As IntPtr = XOpenDisplay(IntPtr.Zero)
        ' A ClientMessage event: type, serial, send_event, display, window, message_type, format, data.
        Dim ev(23) As IntPtr
        ev(0) = New IntPtr(33)
        ev(4) = New IntPtr(CLng(id))
        ev(5) = XInternAtom(d, "WM_PROTOCOLS", False)
        ev(6) = New IntPtr(32)
        ev(7) = XInternAtom(d, "WM_DELETE_WINDOW", False)
        XSendEvent(d, ev(4), False, IntPtr.Zero, ev)
        XCloseDisplay(d)
    End Sub

    ' A statement run straight on the store, for what a test arranges or reads back; the program
    ' creates the store first. Dates go in as the store keeps them.
    Protected Shared Function Sql(ByVal text As String, ParamArray values As Object()) As Object
        Call New Utilities().GetFirmName()
        Using con As New SqliteConnection("Data Source=RapidInv.mdb")
            con.Open()
            Dim cmd As New SqliteCommand(text, con)
            For Each v As Object In values
                cmd.Parameters.Add(New SqliteParameter With {.Value = If(TypeOf v Is Date, CDate(v).ToString("yyyy-MM-dd HH:mm:ss"), v)})
            Next
            If text.TrimStart().StartsWith("select", StringComparison.OrdinalIgnoreCase) Then Return cmd.ExecuteScalar()
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        watcher.Dispose()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        ' Takes up the quit that an Application.Exit leaves behind, before the next test.
        Application.DoEvents()
        Environment.CurrentDirectory = home
    End Sub
End Class
