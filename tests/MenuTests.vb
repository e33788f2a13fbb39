''' <summary>
''' Drives the main window's Help and tray menu items from a fresh install and checks what each one
''' opens, shows or closes. The Help test points PATH and OPENED at a directory and a temporary
''' file, so the opened targets can be read back from that file.
''' </summary>
Public Class MenuTests
    <Fact>
    Public Sub HelpMenuOpensHelpUpdatesAndActivationLinkAndShowsAbout()
        FreshInstall()
        Dim window = OpenWindow()
        Dim opened = IO.Path.Combine(IO.Path.GetTempPath(), "opened-" & Guid.NewGuid.ToString & ".txt")
        Environment.SetEnvironmentVariable("OPENED", opened)
        ' The directory is put first with a ":" separator, so it is searched before the rest of
        ' PATH.
        Environment.SetEnvironmentVariable("PATH", IO.Path.GetFullPath(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "opener")) & ":" & Environment.GetEnvironmentVariable("PATH"))
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        window.ToolStripMenuItem25.PerformClick()
        window.ToolStripMenuItem27.PerformClick()
        CallPrivate(New aîdsëøbêçüg, "ActivationLink_LinkClicked", Nothing, Nothing)
        Threading.Thread.Sleep(500)
        Assert.Equal({"Firebird Help.chm", ProductUrl, ActivationUrl}.OrderBy(Function(s) s), IO.File.ReadAllLines(opened).OrderBy(Function(s) s))
        ' The relative name resolves against the working directory set above.
        Assert.True(IO.File.Exists("Firebird Help.chm"))
        Assert.Equal({"About Trust Assessor"}, ClosingDialogs(Sub() window.ToolStripMenuItem28.PerformClick()))
    End Sub

    <Fact>
    Public Sub TrayOpenShowsTheWindowAndExitClosesIt()
        FreshInstall()
        Dim window = OpenWindow()
        window.Hide()
        window.ToolStripMenuItem1.PerformClick()
        Assert.True(window.Visible)
        window.ToolStripMenuItem21.PerformClick()
        Assert.True(window.IsDisposed)
    End Sub
End Class
