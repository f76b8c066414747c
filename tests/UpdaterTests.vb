''' <summary>
''' Tests the updater with xUnit by pointing Start.Install at files in a temporary folder, then
''' driving frmStart, frmRefrRanger or a copy of the built program. The server "setups" are small
''' shell scripts made executable, so StartSetup really runs them, and a marker file or printed line
''' shows that it did. The tests share Start's module state, so each resets it through SetUp first.
''' </summary>
Public Class UpdaterTests
    ''' <summary>
    ''' xUnit makes a new instance for every test, so each test gets its own random folder.
    ''' </summary>
    Private ReadOnly Dir As String = IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath, IO.Path.GetRandomFileName)).FullName

    ' Points Start.Install at a server and a local copy in a folder of this test; Nothing leaves a file out.
    Private Sub SetUp(ByVal server As String, ByVal local As String)
        Start.Silent = False
        ' The server file sits in a subfolder so it can have the same name, Setup.exe, as the
        ' local copy that StartSetup overwrites.
        Start.Install = New Install With {.ServerFile = IO.Directory.CreateDirectory(IO.Path.Combine(Dir, "server")).FullName & "/Setup.exe", .LocalFile = IO.Path.Combine(Dir, "Setup.exe")}
        If server IsNot Nothing Then IO.File.WriteAllText(Start.Install.ServerFile, server)
        ' The file must be executable so that Process.Start in StartSetup can run the script
        ' directly.
        If server IsNot Nothing Then Process.Start("chmod", "+x " & Start.Install.ServerFile).WaitForExit
        If local IsNot Nothing Then IO.File.WriteAllText(Start.Install.LocalFile, local)
    End Sub

    <Fact>
    Public Sub ServerUnreachable_ShowsOkThatRaisesComplete()
        SetUp(Nothing, Nothing)
        Dim form As New frmStart, completed As Boolean
        AddHandler form.Complete, Sub() completed = True
        form.Show
        Assert.Equal("The server is not available.", form.lblInfo.Text)
        form.btnOK.PerformClick
        Assert.True(completed)
        form.Close
    End Sub

    <Fact>
    Public Sub UpToDate_SaysCurrentVersionInstalled()
        SetUp("v2", "v2")
        Dim form As New frmStart
        form.Show
        Assert.Equal("The current version Is installed.", form.lblInfo.Text)
        Assert.True(form.btnDone.Visible)
        form.Close
    End Sub

    <Fact>
    Public Sub UpdateAvailable_ShowsUpdateFormAndInstallStartsTheSetup()
        ' The setup script creates LocalFile plus ".ran" when it runs from the local copy, and
        ' "old" differs from it, so the update path is taken.
        SetUp("#!/bin/sh" & vbLf & "touch ""$0.ran""" & vbLf, "old")
        Start.StartForm = New frmStart
        Start.StartForm.Show
        ' Lets the Hide queued by BeginInvoke in StartForm_ShowUpdateForm run before the
        ' visibility checks.
        Application.DoEvents
        Assert.False(Start.StartForm.Visible)
        Assert.True(Start.UpdateForm.Visible)
        Start.UpdateForm.Close
        Start.StartForm.Close

        ' Copies the script over LocalFile, so the byte comparison below finds equal files and
        ' sets NewSetupExists to True.
        Start.Install.StartSetup
        ' The script runs as a separate process, so this waits up to 10 seconds for its marker.
        Assert.True(SpinWait.SpinUntil(Function() IO.File.Exists(Start.Install.LocalFile & ".ran"), 10000))
        Start.Install.CheckForUpdates(True)
        Assert.True(Start.Install.NewSetupExists)
    End Sub

    <Fact>
    Public Sub MainProgramRunning_YesClosesItAndAllowsInstall()
        ' Detached, as a user starts it: Mono names its own descendants by their full path.
        Process.Start("sh", "-c '" & IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../stubs/RefrRanger.sh") & " >/dev/null &'")
        Assert.True(SpinWait.SpinUntil(Function() Process.GetProcessesByName("Ref'r'Ranger").Length > 0, 10000))
        Dim form As New frmRefrRanger, allowInstall As Boolean
        AddHandler form.Action, Sub(allow) allowInstall = allow
        form.Show
        ' Yes must both report True and make the Ref'r'Ranger process exit, which the next checks
        ' wait for.
        form.btnYes.PerformClick
        Assert.True(allowInstall)
        Assert.True(SpinWait.SpinUntil(Function() Process.GetProcessesByName("Ref'r'Ranger").Length = 0, 10000))
        form.Close
    End Sub

    <Fact>
    Public Sub CheckForUpdates_NewSetupExistsOnlyWhenTheLocalCopyIsTheServersSetup()
        SetUp(Nothing, "v1")
        Start.Install.CheckForUpdates(True)
        Assert.False(Start.Install.NewSetupExists)
        SetUp("v2", Nothing)
        Start.Install.CheckForUpdates(True)
        Assert.False(Start.Install.NewSetupExists)
        ' "v2" and "v1" differ byte for byte, so the content check gives False, but both are 2
        ' bytes long, so the size check gives True.
        SetUp("v2", "v1")
        Start.Install.CheckForUpdates(True)
        Assert.False(Start.Install.NewSetupExists)
        Start.Install.CheckForUpdates(False)
        Assert.True(Start.Install.NewSetupExists)
    End Sub

    ' Runs a copy of the built program with /silent in this test's folder; returns what it and the setup printed.
    Private Function RunSilent() As String
        ' The copy includes the program and its config, so the run uses this test's folder.
        For Each file In IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory)
            IO.File.Copy(file, IO.Path.Combine(Dir, IO.Path.GetFileName(file)), True)
        Next
        Dim config = IO.Path.Combine(Dir, "RefrRangerUpdate.exe.config")
        ' A fresh Install reads the original SetupPath, and that text in the config is swapped for
        ' this test's server file.
        IO.File.WriteAllText(config, IO.File.ReadAllText(config).Replace(New Install().ServerFile, Start.Install.ServerFile))
        Dim info As New ProcessStartInfo("mono", IO.Path.Combine(Dir, "RefrRangerUpdate.exe") & " /silent") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim run = Process.Start(info)
        ' A run that hangs is killed after 30 seconds, and the output written so far is still
        ' returned.
        If Not run.WaitForExit(30000) Then run.Kill
        Return run.StandardOutput.ReadToEnd
    End Function

    <Fact>
    Public Sub SilentRun_StartsTheSetupOnlyWhenTheServerHasANewOne()
        SetUp("#!/bin/sh" & vbLf & "echo setup ran" & vbLf, "old")
        ' The first run finds a differing local file and runs the setup. Once StartSetup has
        ' copied the script over the local file, the second run prints nothing.
        Assert.Equal("setup ran" & vbLf, RunSilent)
        Assert.Equal("", RunSilent)
        IO.File.Delete(Start.Install.ServerFile)
        Assert.Equal("", RunSilent)
    End Sub
End Class
