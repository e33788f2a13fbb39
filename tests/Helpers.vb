<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Opens the main window as the program does, with a clean registry, Data\INF.dat and web
''' stand-in, and closes the dialogs that a job opens.
''' </summary>
Public Module Helpers
    Public ReadOnly Web As New WebServer(AppDomain.CurrentDomain.BaseDirectory, 0)

    ''' <summary>
    ''' A value the program keeps under HKLM\SOFTWARE\renrono\(product)\Settings.
    ''' </summary>
    Public Function Setting(ByVal name As String) As Object
        Dim product = Registry.LocalMachine.OpenSubKey("SOFTWARE\renrono").GetSubKeyNames()(0)
        Return Registry.LocalMachine.OpenSubKey("SOFTWARE\renrono\" & product & "\Settings").GetValue(name)
    End Function

    ''' <summary>
    ''' A first start: no settings, a new install's INF.dat and the licence values of modMAIN as
    ''' the program begins with them.
    ''' </summary>
    Public Sub FreshInstall()
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\renrono", False)
        IO.File.WriteAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Data", "INF.dat"), "INF" & vbCrLf)
        Restart()
    End Sub

    ''' <summary>
    ''' What a new process starts with: modMAIN's licence values.
    ''' </summary>
    Public Sub Restart()
        If Global.FireBird.My.MyProject.Forms.ÿöþëåc2 IsNot Nothing Then Global.FireBird.My.MyProject.Forms.ÿöþëåc2.Dispose()
        Global.FireBird.My.MyProject.Forms.ÿöþëåc2 = Nothing
        RegistryCode = "INF" : FileCode = "INF" : UsageCount = 0 : RecordCount = 0
        IsActivated = False : ActivationRequired = False : StoredMachineCode = "" : EnteredActivationKey = ""
    End Sub

    ''' <summary>
    ''' Opens the main window, set to reach the web through the stand-in; Timer2's start-up
    ''' dialogs are left to the licence tests.
    ''' </summary>
    Public Function OpenWindow() As ÿöþëåc2
        Dim window As ÿöþëåc2 = Global.FireBird.My.MyProject.Forms.ÿöþëåc2
        window.Show()
        window.Timer2.Enabled = False
        window.UseProxyServer = True
        window.UseSystemProxyServer = False
        window.ProxyServerName = "127.0.0.1"
        window.ProxyServerPort = Web.Port
        Return window
    End Function

    ''' <summary>
    ''' Runs a job while a timer closes every dialog it opens; returns the dialogs' titles.
    ''' </summary>
    Public Function ClosingDialogs(ByVal job As Action) As List(Of String)
        Dim titles As New List(Of String)
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each dialog In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList
                                        titles.Add(dialog.Text)
                                        dialog.Close()
                                    Next
                                End Sub
        closer.Start()
        job()
        closer.Stop()
        Return titles
    End Function

    Public Function Assess(ByVal window As ÿöþëåc2, ByVal address As String, ByVal name As String) As List(Of String)
        window.TextBox3.Text = address
        window.TextBox2.Text = name
        Return ClosingDialogs(Sub() window.Button1.PerformClick())
    End Function

    Public Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, args)
    End Function
End Module
