' Each job as a user meets it, under the X server of DISPLAY: the program is started beside this file and
' driven with xdotool, or its forms are shown here and clicked while a timer answers their message boxes.
Public Class JobTests
    Implements IDisposable
    Private Shared ReadOnly Dir As String = IO.Path.GetDirectoryName(GetType(Form1).Assembly.Location)
    Private Shared ReadOnly Package As String = Dir & "\MyProj\"
    Private Const Target As String = "C:\Program Files\telnerex\"
    Private Shared ReadOnly Shortcut As String = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "\Excel版本转换器.lnk"

    Public Sub New()
        Environment.CurrentDirectory = Dir
        For Each folder As String In {Package, Target}
            If IO.Directory.Exists(folder) Then Form1.DeleteDirectory(folder)
        Next
        IO.File.Delete(Shortcut)
    End Sub

    ' Ends what a test started and left running; DoEvents lets Mono take down the windows of the forms shown here.
    Public Sub Dispose() Implements IDisposable.Dispose
        For Each p As Process In Started.Where(Function(q) Not q.HasExited)
            p.Kill()
            p.WaitForExit()
        Next
        Application.DoEvents()
    End Sub

    Private Shared Sub MakePackage()
        IO.Directory.CreateDirectory(IO.Path.Combine(Package, "sub"))
        IO.File.WriteAllText(IO.Path.Combine(Package, "sub", "b.txt"), "b")
        IO.File.WriteAllText(IO.Path.Combine(Package, "Excel版本转换器.lnk"), "lnk")
    End Sub

    ' xdotool, given at most 20 seconds; returns what it prints.
    Private Shared Function X(ByVal args As String) As String
        Using p As Process = Process.Start(New ProcessStartInfo("timeout", "20 xdotool " & args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return p.StandardOutput.ReadToEnd().Trim()
        End Using
    End Function

    Private ReadOnly Started As New List(Of Process)

    ' Starts the program as the README does and waits for a window whose title matches title, an ASCII part of it.
    Private Function Start(ByVal title As String) As Process
        Dim p As Process = Process.Start(New ProcessStartInfo(IO.Path.Combine(Dir, "DBSetup"), """" & IO.Path.Combine(Dir, "DBSetup.exe") & """") With {.UseShellExecute = False, .WorkingDirectory = Dir})
        Started.Add(p)
        Assert.NotEmpty(X("search --sync --onlyvisible --name " & title))
        Return p
    End Function

    Private Shared Sub AssertEnds(ByVal p As Process)
        Assert.True(p.WaitForExit(20000))
        Assert.Equal(0, p.ExitCode)
    End Sub

    ' Clicks the button; the message box it shows is closed.
    Private Shared Sub Answer(ByVal button As Button)
        Using t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub() Array.ForEach(Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToArray(), Sub(f) f.Close())
            t.Start()
            button.PerformClick()
        End Using
    End Sub

    <Fact> Public Sub StartShowsMainWindowAndRefusesASecondCopy()
        Dim first As Process = Start("MST_")
        Dim second As Process = Start("^OK$")
        X("key Return")
        AssertEnds(second)
        Assert.False(first.HasExited)
    End Sub

    <Fact> Public Sub EndButtonEndsTheProgram()
        Dim p As Process = Start("MST_")
        X("windowfocus --sync " & X("search --onlyvisible --name MST_") & " key Tab space")
        AssertEnds(p)
    End Sub

    <Fact> Public Sub EnvironmentTestWithoutPackageWarnsAndEnds()
        Dim p As Process = Start("MST_")
        X("windowfocus --sync " & X("search --onlyvisible --name MST_") & " key space")
        Assert.NotEmpty(X("search --sync --onlyvisible --name ^OK$"))
        X("key Return")
        AssertEnds(p)
    End Sub

    <Fact> Public Sub EnvironmentTestWithPackageEnablesInstallThatOpensForm2()
        MakePackage()
        Using f As New Form1
            f.Show()
            Answer(f.Button1)
            Assert.True(f.Button3.Enabled)
            f.Button3.PerformClick()
            Using install As Form2 = Application.OpenForms.OfType(Of Form2).Single()
                Assert.True(install.Visible)
            End Using
        End Using
    End Sub

    <Fact> Public Sub InstallReplacesEarlierInstallAndUninstallRemovesIt()
        MakePackage()
        IO.Directory.CreateDirectory(Target)
        IO.File.WriteAllText(IO.Path.Combine(Target, "old.txt"), "old")
        IO.File.SetAttributes(IO.Path.Combine(Target, "old.txt"), IO.FileAttributes.ReadOnly)
        Using install As New Form2, f As New Form1
            install.Show()
            Answer(install.Button1)
            Assert.True(IO.File.Exists(IO.Path.Combine(Target, "sub", "b.txt")))
            Assert.False(IO.File.Exists(IO.Path.Combine(Target, "old.txt")))
            Assert.True(IO.File.Exists(Shortcut))
            f.Show()
            Answer(f.Button4)
            Assert.False(IO.File.Exists(Shortcut))
            Assert.False(IO.Directory.Exists(Target))
            ' With nothing installed, the uninstall deletes nothing.
            Answer(f.Button4)
            Assert.True(IO.Directory.Exists(Package))
        End Using
    End Sub
End Class
