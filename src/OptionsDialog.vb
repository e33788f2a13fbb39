''' <summary>
''' Settings > Options: autocomplete and proxy settings of the main window, and its histories.
''' </summary>
Public Class OptionsDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents AutoCompleteCheck As New CheckBox With {.Text = "Suggest earlier entries (autocomplete)", .Location = New Point(20, 15), .AutoSize = True}
    Friend WithEvents HistoryListCheck As New CheckBox With {.Text = "Use the system history list for website addresses", .Location = New Point(40, 40), .AutoSize = True}
    Friend WithEvents UseProxyCheck As New CheckBox With {.Text = "Use a proxy server", .Location = New Point(20, 75), .AutoSize = True}
    ''' <summary>
    ''' This setting is saved whatever UseProxyCheck says, but it has effect only together with it.
    ''' Assess passes an empty proxy address when the system proxy is chosen, and PageFetch uses the
    ''' system proxy only for an empty address when useProxy is True. With useProxy False it sets no
    ''' proxy at all.
    ''' </summary>
    Friend WithEvents SystemProxyCheck As New CheckBox With {.Text = "Use the system's proxy server", .Location = New Point(40, 100), .AutoSize = True}
    Friend WithEvents ProxyNameBox As New TextBox With {.Location = New Point(130, 127), .Width = 160}
    Friend WithEvents ProxyPortBox As New TextBox With {.Location = New Point(340, 127), .Width = 50}
    Friend WithEvents ClearHistoryButton As New Button With {.Text = "Clear History", .Location = New Point(20, 170), .Width = 100}
    Friend WithEvents OkButton As New Button With {.Text = "OK", .Location = New Point(230, 170)}
    Friend WithEvents CancelBtn As New Button With {.Text = "Cancel", .Location = New Point(315, 170), .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "Options"
        FormBorderStyle = FormBorderStyle.FixedDialog
        ClientSize = New Size(410, 210)
        StartPosition = FormStartPosition.CenterParent
        Controls.AddRange(New Control() {AutoCompleteCheck, HistoryListCheck, UseProxyCheck, SystemProxyCheck,
                                         New Label With {.Text = "Proxy server:", .Location = New Point(40, 130), .AutoSize = True}, ProxyNameBox,
                                         New Label With {.Text = "Port:", .Location = New Point(300, 130), .AutoSize = True}, ProxyPortBox,
                                         ClearHistoryButton, OkButton, CancelBtn})
        AcceptButton = OkButton
        CancelButton = CancelBtn
    End Sub

    ''' <summary>
    ''' Each time the dialog loads, the boxes are filled from the main window's current settings, so
    ''' Cancel simply leaves those settings as they were.
    ''' </summary>
    Private Sub OptionsDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        With My.Forms.ÿöþëåc2
            AutoCompleteCheck.Checked = .EnableAutoComplete
            HistoryListCheck.Checked = .UseSystemHistoryList
            UseProxyCheck.Checked = .UseProxyServer
            SystemProxyCheck.Checked = .UseSystemProxyServer
            ProxyNameBox.Text = .ProxyServerName
            ProxyPortBox.Text = CStr(.ProxyServerPort)
        End With
    End Sub

    ''' <summary>
    ''' Hands the values to the main window and saves them. A port that is not a whole number is
    ''' refused: the start-up reads it back as an Integer.
    ''' </summary>
    Public Function SaveOptions() As Boolean
        Dim port As Integer
        ' The port is checked before anything is handed over, so a refused port leaves every
        ' setting unchanged. Text such as "80a", or a number beyond Integer's range, fails
        ' TryParse.
        If Not Integer.TryParse(ProxyPortBox.Text.Trim, port) Then Return False
        With My.Forms.ÿöþëåc2
            .EnableAutoComplete = AutoCompleteCheck.Checked
            .UseSystemHistoryList = HistoryListCheck.Checked
            .UseProxyServer = UseProxyCheck.Checked
            .UseSystemProxyServer = SystemProxyCheck.Checked
            .ProxyServerName = ProxyNameBox.Text.Trim
            .ProxyServerPort = port
            ' This is the same main-window method that TryActivate calls once it has set its
            ' fields. Here it runs only after all six values are in place.
            .ëðqæ46kfyãèzñöãkqâjïfípôrkíéâ()
        End With
        Return True
    End Function

    ''' <summary>
    ''' OK has no DialogResult, so a bad port keeps the dialog open, and focus returns to the port
    ''' box for correction.
    ''' </summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        If SaveOptions() Then
            Close()
        Else
            MsgBox("The proxy port must be a whole number.", MsgBoxStyle.Exclamation)
            ProxyPortBox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The histories are cleared at once, not on OK, so pressing Cancel afterwards does not bring
    ''' them back.
    ''' </summary>
    Private Sub ClearHistoryButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ClearHistoryButton.Click
        My.Forms.ÿöþëåc2.ClearHistories()
    End Sub
End Class
