Imports Microsoft.Win32

' The trial check, the registration window, Surrender License and Security's rules, against the
' licence-server stand-in (started once, in its own process) and Mono's registry emulation.
Public Class LicenceTests
    Inherits Ui
    Implements IDisposable

    Private Const Key As String = "SOFTWARE\Microsoft\RapidInv"
    Private Const Refusal As String = "This licence server refuses every request: no licence can be issued here."
    Private Const NoFirm As String = "Please insert following details in Firm" & vbNewLine & "-Firm Name" & vbNewLine & "-Email Address"

    ' The server runs in its own process, as the README's start command runs it. The tests call it
    ' from the test's thread, which waits for the answer; a window made there would put its own
    ' synchronization context on that thread, and Mono's web client at times hands its work to
    ' that context, which the waiting thread never runs, so the call times out.
    Shared Sub New()
        WindowsFormsSynchronizationContext.AutoInstall = False
        Dim server As Process = Process.Start(New ProcessStartInfo("mono", """" & GetType(LicenceServer).Assembly.Location & """") With {.UseShellExecute = False})
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() server.Kill()
        For i As Integer = 1 To 100
            Try
                Using c As New Net.Sockets.TcpClient("127.0.0.1", 8733)
                End Using
                Exit For
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
    End Sub

    ' The key as the program's setup leaves it: present, with no number yet.
    Public Sub New()
        Registry.CurrentUser.DeleteSubKeyTree(Key, False)
        Registry.CurrentUser.CreateSubKey(Key).Close()
    End Sub

    Private Sub Done() Implements IDisposable.Dispose
        Registry.CurrentUser.DeleteSubKeyTree(Key, False)
        MyBase.Dispose()
    End Sub

    Private Shared Function RegNum() As String
        Return CStr(Registry.CurrentUser.OpenSubKey(Key).GetValue("Num"))
    End Function

    ' Opens Main; a Register window shown meanwhile (modally) is read and closed.
    Private Function OpenMain(ByRef shownNum As String) As Main
        Dim num As String = Nothing
        OpenMain = Nothing
        Using t As New Timer With {.Interval = 50}
            AddHandler t.Tick, Sub()
                                   For Each r As Register In Application.OpenForms.OfType(Of Register)().ToList()
                                       If r.Modal Then num = r.txtnum.Text
                                       r.Close()
                                   Next
                               End Sub
            t.Start()
            ' A Main that ends the program while loading is gone before it shows.
            Try
                OpenMain = Open(Of Main)()
            Catch ex As ObjectDisposedException
            End Try
        End Using
        shownNum = num
    End Function

    <Fact>
    Public Sub TrialAheadRuns()
        Sql("insert into [Exp] values (?)", Today.AddDays(3))
        Dim shown As String = "none"
        Dim f As Main = OpenMain(shown)
        Assert.True(f.Visible)
        Assert.Null(shown)
        Assert.Empty(Messages)
    End Sub

    ' The program as a user runs it: the login opens Main, the Register window shows, and closing
    ' that window ends the program.
    <Fact>
    Public Sub TrialPassedUnregisteredShowsRegisterAndEnds()
        Sql("insert into [Exp] values (?)", Today)
        Dim program As Process = StartProgram()
        Try
            Assert.NotNull(FindWindow("Rapid Inventory - Login"))
            TypeKeys("type admin")
            TypeKeys("key Tab")
            TypeKeys("type admin")
            TypeKeys("key Return")
            Dim reg As String = FindWindow("Register")
            Assert.NotNull(reg)
            Assert.Equal("Lock", Sql("select Status from [Security]"))
            CloseWindow(reg)
            Assert.True(program.WaitForExit(10000))
        Finally
            If Not program.HasExited Then program.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub NoTrialDateAsksServerWhichRefuses()
        Dim shown As String = Nothing
        OpenMain(shown)
        Assert.Equal("Connect your computer with Internet!!", Messages(0))
        Assert.Null(Sql("select ExpDate from [Exp]"))
        Assert.All(Application.OpenForms.Cast(Of Form), Sub(x) Assert.True(x.IsDisposed))
    End Sub

    <Fact>
    Public Sub RegisteredAfterTrialRuns()
        Sql("insert into [Exp] values (?)", Today.AddDays(-1))
        Sql("insert into [Security] values (123456789, 'Unlock')")
        Registry.CurrentUser.OpenSubKey(Key, True).SetValue("Num", "987654321")
        Dim shown As String = "none"
        Dim f As Main = OpenMain(shown)
        Assert.True(f.Visible)
        Assert.Null(shown)
    End Sub

    <Fact>
    Public Sub IsRegisteredRules()
        Dim sec As New Security
        Assert.True(sec.IsSystemLock())
        Assert.False(sec.ReadAndCompare())
        ' Unknown machine: a new 9-digit number, reversed in the registry, locked in Security.
        Sql("insert into [Security] values (111, 'Unlock')")
        Assert.False(sec.IsRegistered())
        Dim num As String = CStr(Sql("select Num from [Security]"))
        Assert.Equal(9, num.Length)
        Assert.Equal(StrReverse(num), RegNum())
        Assert.Equal(1L, Sql("select count(*) from [Security]"))
        Assert.Equal("Lock", Sql("select Status from [Security]"))
        ' Same number but locked: still not registered, and the number stays.
        Assert.True(sec.ReadAndCompare())
        Assert.True(sec.IsSystemLock())
        Assert.False(sec.IsRegistered())
        Assert.Equal(num, CStr(Sql("select Num from [Security]")))
        Sql("update [Security] set Status='Unlock'")
        Assert.True(sec.IsRegistered())
        ' The registry number not the database's: not registered, a new number.
        Registry.CurrentUser.OpenSubKey(Key, True).SetValue("Num", "1")
        Assert.False(sec.ReadAndCompare())
        Assert.False(sec.IsRegistered())
        Assert.Equal("Lock", Sql("select Status from [Security]"))
        Assert.Equal(StrReverse(CStr(Sql("select Num from [Security]"))), RegNum())
        Assert.Empty(Messages)
    End Sub

    <Fact>
    Public Sub RegisterNeedsFirmThenShowsRefusal()
        Sql("insert into [Security] values (123456789, 'Lock')")
        Dim f As Register = Open(Of Register)()
        Assert.Equal("123456789", f.txtnum.Text)
        f.btnreg.PerformClick()
        Assert.Equal(NoFirm, LastMessage)
        Sql("insert into [Firm] (FirmName) values ('Acme')")
        f.btnreg.PerformClick()
        Assert.Equal(NoFirm, LastMessage)
        Sql("update [Firm] set Email='a@b.c'")
        f.btnreg.PerformClick()
        Assert.Equal(Refusal, LastMessage)
        Assert.Equal("Lock", Sql("select Status from [Security]"))
    End Sub

    <Fact>
    Public Sub GetCodeLinkRefused()
        Sql("insert into [Security] values (123456789, 'Lock')")
        Sql("insert into [Firm] (FirmName, Email) values ('Acme', 'a@b.c')")
        Dim f As Register = Open(Of Register)()
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.linkcode, {New LinkLabelLinkClickedEventArgs(f.linkcode.Links(0))})
        Assert.Equal(Refusal, LastMessage)
        Assert.Equal("", f.txtpart1.Text)
    End Sub

    <Fact>
    Public Sub SurrenderAsksThenShowsRefusal()
        Sql("insert into [Exp] values (?)", Today.AddDays(3))
        Sql("insert into [Firm] (FirmName, Email) values ('Acme', 'a@b.c')")
        Dim f As Main = Open(Of Main)()
        Answer = DialogResult.No
        f.TestToolStripMenuItem.PerformClick()
        Assert.Equal({"Do you really want to surrender your license?"}, Messages)
        Answer = DialogResult.Yes
        f.TestToolStripMenuItem.PerformClick()
        Assert.Equal(Refusal, LastMessage)
        Assert.Equal(3, Messages.Count)
    End Sub
End Class
