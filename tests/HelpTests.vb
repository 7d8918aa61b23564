Imports System.IO

Public Class HelpTests

    <Fact>
    Public Sub HelpOpensTheHelpFileBesideTheProgram()
        ' The viewer script writes its first argument, the path the program asks it to show, into
        ' this record file, so the test can read back what Help opened.
        Dim record As String = Path.Combine(Path.GetTempPath(), "pressure-help-viewer")
        Dim viewer As String = record & ".sh"
        File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$1"" > " & record & vbLf)
        Process.Start("chmod", "+x " & viewer).WaitForExit()
        ' Removing any old record means the wait below succeeds only on a write made during this
        ' run.
        File.Delete(record)
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        Run(Sub()
                Dim main As frmMain = StartMain()
                main.HelpToolStripMenuItem.PerformClick()
            End Sub)
        ' Checked after Run returns, because the viewer is a separate process that may write
        ' later; WaitUntil polls for up to five seconds.
        Assert.True(WaitUntil(Function() File.Exists(record) AndAlso File.ReadAllText(record).Length > 0))
        Dim shown As String = File.ReadAllText(record).Trim()
        Assert.Equal(Path.Combine(Path.GetDirectoryName(Environment.GetCommandLineArgs()(0)), "PressureControl.chm"), shown)

        ' Under the test host the program's start is the host's; the build puts the file beside PressureControl.exe.
        Dim helpFile As String = Path.Combine(Path.GetDirectoryName(New Uri(GetType(frmMain).Assembly.CodeBase).LocalPath), "PressureControl.chm")
        ' An external tool lists the help file's pages, and each form's topic page must appear in
        ' that listing.
        Dim list As New ProcessStartInfo("chmls-3.2.2", "list " & helpFile) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim topics As String = Process.Start(list).StandardOutput.ReadToEnd()
        For Each topic As String In {"/frmMain.htm", "/frmProcTimer.htm", "/frmUserCmd.htm", "/frmSlowPump.htm"}
            Assert.Contains(topic, topics)
        Next
    End Sub

End Class
