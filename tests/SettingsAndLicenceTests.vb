''' <summary>
''' Exercises the options dialog, history clearing and the licence state kept in module values, the
''' registry and Data\INF.dat. Each test starts from FreshInstall. Restart resets only the module
''' values, so anything read back after it must come from what was saved. Tests run one at a time
''' because they share the registry and these forms.
''' </summary>
Public Class SettingsAndLicenceTests
    <Fact>
    Public Sub OptionsAreSavedAndABadPortIsRefused()
        FreshInstall()
        OpenWindow()
        Dim options = Global.FireBird.My.MyProject.Forms.OptionsDialog
        options.Show()
        options.UseProxyCheck.Checked = True
        options.SystemProxyCheck.Checked = False
        options.ProxyNameBox.Text = "localhost"
        ' "abc" is no port number, so SaveOptions returns False; with "8088" it saves and returns
        ' True.
        options.ProxyPortBox.Text = "abc"
        Assert.False(options.SaveOptions())
        options.ProxyPortBox.Text = "8088"
        Assert.True(options.SaveOptions())
        options.Close()
        ' Settings come back as strings, so the flag reads "True" and the port "8088".
        Assert.Equal("True", Setting("FBUseProxyServer"))
        Assert.Equal("localhost", Setting("FBProxyServerName"))
        Assert.Equal("8088", Setting("FBProxyServerPort"))
    End Sub

    <Fact>
    Public Sub ClearHistoryEmptiesTheThreeLists()
        FreshInstall()
        Dim window = OpenWindow()
        ' An email is filled in so the assessment adds it to the email history.
        window.TextBox5.Text = "sales@acmewidgets.example"
        Assess(window, "acmewidgets.example", "Acme Widgets")
        Assert.Contains("sales@acmewidgets.example", Setting("FBEmailAutoCompleteList"))
        Global.FireBird.My.MyProject.Forms.OptionsDialog.Show()
        Global.FireBird.My.MyProject.Forms.OptionsDialog.ClearHistoryButton.PerformClick()
        Assert.Equal({"", "", ""}, {Setting("FBURLAutoCompleteList"), Setting("FBEntityNameAutoCompleteList"), Setting("FBEmailAutoCompleteList")})
    End Sub

    <Fact>
    Public Sub UsageCountSurvivesARestart()
        FreshInstall()
        Assess(OpenWindow(), "acmewidgets.example", "Acme Widgets")
        Restart()
        OpenWindow()
        Assert.Equal(1, UsageCount)
        ' The INF value is the hardware id followed by a two-digit count: "00" on a fresh start,
        ' "01" after one assessment.
        Assert.Equal(HardwareId & "01", ReadInfFile())
        Assert.False(ActivationRequired)
    End Sub

    <Fact>
    Public Sub AtTheLimitAssessmentsOpenActivationInstead()
        FreshInstall()
        Dim window = OpenWindow()
        ' 11 puts the counter at the limit. The first assessment sets ActivationRequired, the
        ' second only shows the activation dialog and leaves TextBox7 empty, and the two together
        ' leave the count at 12.
        UsageCount = 11
        Assess(window, "acmewidgets.example", "Acme Widgets")
        Assert.True(ActivationRequired)
        window.TextBox7.Text = ""
        Assert.Equal({"Activate Product"}, Assess(window, "acmewidgets.example", "Acme Widgets"))
        Assert.Equal("", window.TextBox7.Text)
        Assert.Equal(12, UsageCount)
        Assert.True(window.ToolStripMenuItem26.Enabled)
    End Sub

    <Fact>
    Public Sub WrongKeyLeavesTheProductNotActivated()
        FreshInstall()
        OpenWindow()
        Assert.False(Global.FireBird.My.MyProject.Forms.aîdsëøbêçüg.TryActivate("0000-WRONG"))
        Assert.False(Global.FireBird.My.MyProject.Forms.aîdsëøbêçüg.TryActivate(""))
        Assert.False(IsActivated)
        Assert.Equal("", EnteredActivationKey)
    End Sub

    <Fact>
    Public Sub ChangedRegistryCodesRequireActivationAgain()
        FreshInstall()
        OpenWindow()
        ' A registry code that differs from the stored one makes VerifyLicence show exactly one
        ' dialog and require activation. It then stores the hardware id again with a count of
        ' "00".
        RegistryCode = "ABCDEFGHIJ00"
        Assert.Single(ClosingDialogs(Sub() VerifyLicence()))
        Assert.True(ActivationRequired)
        Assert.Equal(HardwareId & "00", Setting("FBinf"))
    End Sub

    <Fact>
    Public Sub StartUpDialogsShowWhileNotActivated()
        FreshInstall()
        Dim window = OpenWindow()
        window.Timer2.Enabled = True
        ' The job pumps messages on this thread for three seconds so Timer2 and the closing timer
        ' can tick; the two dialogs must appear in this order.
        Dim titles = ClosingDialogs(Sub()
                                        Dim watch = Stopwatch.StartNew()
                                        While watch.ElapsedMilliseconds < 3000
                                            Application.DoEvents()
                                            Threading.Thread.Sleep(20)
                                        End While
                                    End Sub)
        Assert.Equal({"Trial", "Activate Product"}, titles)
    End Sub
End Class
