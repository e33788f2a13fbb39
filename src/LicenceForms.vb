''' <summary>
''' Activate Product: shows the machine code and takes the activation key issued for it.
''' </summary>
Public Class aîdsëøbêçüg
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Read-only, because it only displays MachineCode, which the Load handler copies in. The key
    ''' the user types must be the one issued for exactly this code.
    ''' </summary>
    Friend WithEvents MachineCodeBox As New TextBox With {.ReadOnly = True, .Location = New Point(130, 20), .Width = 220}
    Friend WithEvents KeyBox As New TextBox With {.Location = New Point(130, 55), .Width = 220}
    Friend WithEvents ActivationLink As New LinkLabel With {.Text = "Get an Activation Key", .Location = New Point(20, 90), .AutoSize = True}
    Friend WithEvents OkButton As New Button With {.Text = "Activate", .Location = New Point(190, 120)}
    Friend WithEvents CancelBtn As New Button With {.Text = "Cancel", .Location = New Point(275, 120), .DialogResult = DialogResult.Cancel}

    ''' <summary>
    ''' The layout is built in code. AcceptButton makes Enter click Activate, and CancelButton makes
    ''' Escape close the dialog with DialogResult.Cancel.
    ''' </summary>
    Public Sub New()
        Text = "Activate Product"
        FormBorderStyle = FormBorderStyle.FixedDialog
        ClientSize = New Size(370, 160)
        StartPosition = FormStartPosition.CenterParent
        Controls.AddRange(New Control() {New Label With {.Text = "Machine Code:", .Location = New Point(20, 23), .AutoSize = True}, MachineCodeBox,
                                         New Label With {.Text = "Activation Key:", .Location = New Point(20, 58), .AutoSize = True}, KeyBox, ActivationLink, OkButton, CancelBtn})
        AcceptButton = OkButton
        CancelButton = CancelBtn
    End Sub

    Private Sub aîdsëøbêçüg_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        MachineCodeBox.Text = MachineCode
        KeyBox.Text = ""
    End Sub

    ''' <summary>
    ''' Records the key and activates the product when it is the one issued for this machine.
    ''' Returns False, and leaves everything as it was, for a wrong or empty key.
    ''' </summary>
    Public Function TryActivate(ByVal key As String) As Boolean
        ' Surrounding spaces and letter case in the typed key are dropped before the comparison,
        ' so " abc-12 " is tested as "ABC-12". The comparison with ExpectedActivationKey is then
        ' exact, so an expected key with any lower-case letter can never match.
        key = key.Trim.ToUpper
        ' A blank entry is refused before the comparison, so it can never activate whatever
        ' ExpectedActivationKey holds. On refusal none of the three fields below is touched.
        If key = "" Or key <> ExpectedActivationKey Then Return False
        EnteredActivationKey = key
        IsActivated = True
        ActivationRequired = False
        ' This main-window method runs only after all three fields have their activated values.
        ' SaveOptions calls the same method after handing over its settings.
        My.Forms.ÿöþëåc2.ëðqæ46kfyãèzñöãkqâjïfípôrkíéâ()
        Return True
    End Function

    ''' <summary>
    ''' OkButton has no DialogResult, so a wrong key leaves the dialog open for another try. Only a
    ''' successful TryActivate closes it.
    ''' </summary>
    Private Sub OkButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OkButton.Click
        If TryActivate(KeyBox.Text) Then
            MsgBox(Application.ProductName & " is now activated. Thank you.", MsgBoxStyle.Information)
            Close()
        Else
            ' The machine code is repeated in the message so the user can check which code the key
            ' has to be issued for.
            MsgBox("This Activation Key is not valid for Machine Code " & MachineCode & ".", MsgBoxStyle.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' The activation address is opened through the main window's OpenDocument, not by this dialog
    ''' itself.
    ''' </summary>
    Private Sub ActivationLink_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles ActivationLink.LinkClicked
        My.Forms.ÿöþëåc2.OpenDocument(ActivationUrl)
    End Sub
End Class

''' <summary>
''' Start-up notice while the product is not activated: the uses so far, and a request to register
''' this machine again (PendingFlag).
''' </summary>
Public Class ãcpêâyõæ5m
    Inherits System.Windows.Forms.Form

    Friend WithEvents UsesLabel As New Label With {.Location = New Point(20, 20), .Size = New Size(340, 50)}
    Friend WithEvents ReRegisterButton As New Button With {.Text = "Re-register", .Location = New Point(170, 80), .Width = 90}
    Friend WithEvents ContinueButton As New Button With {.Text = "Continue", .Location = New Point(270, 80), .Width = 90, .DialogResult = DialogResult.OK}

    ''' <summary>
    ''' No CancelButton is set, so Escape does not close this notice. Enter triggers Continue, whose
    ''' DialogResult is OK.
    ''' </summary>
    Public Sub New()
        Text = "Trial"
        FormBorderStyle = FormBorderStyle.FixedDialog
        ClientSize = New Size(380, 120)
        StartPosition = FormStartPosition.CenterParent
        Controls.AddRange(New Control() {UsesLabel, ReRegisterButton, ContinueButton})
        AcceptButton = ContinueButton
    End Sub

    ''' <summary>
    ''' The flag is cleared as the notice loads, so it is True afterwards only if Re-register closed
    ''' the notice. The limit of 12 shown here is fixed text in this string.
    ''' </summary>
    Private Sub ãcpêâyõæ5m_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        PendingFlag = False
        UsesLabel.Text = "This copy of " & Application.ProductName & " is not activated." & vbCrLf & "Assessments made so far: " & UsageCount & " of 12."
    End Sub

    ''' <summary>
    ''' Close on a modal form without a DialogResult leaves it Cancel, which differs from Continue's
    ''' OK. PendingFlag is what marks the re-register request.
    ''' </summary>
    Private Sub ReRegisterButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReRegisterButton.Click
        PendingFlag = True
        Close()
    End Sub
End Class

''' <summary>
''' Start-up request to activate the product, which opens Activate Product.
''' </summary>
Public Class àaàyëðýñoøñgíãmìå
    Inherits System.Windows.Forms.Form

    Friend WithEvents ActivateButton As New Button With {.Text = "Activate Now", .Location = New Point(150, 70), .Width = 100}
    Friend WithEvents LaterButton As New Button With {.Text = "Later", .Location = New Point(260, 70), .Width = 100, .DialogResult = DialogResult.Cancel}

    Public Sub New()
        Text = "Activate Product"
        FormBorderStyle = FormBorderStyle.FixedDialog
        ClientSize = New Size(380, 110)
        StartPosition = FormStartPosition.CenterParent
        Controls.AddRange(New Control() {New Label With {.Text = "Please activate " & Application.ProductName & " with the Activation Key issued for this machine.", .Location = New Point(20, 20), .Size = New Size(340, 40)}, ActivateButton, LaterButton})
        ' Escape and Later both end the request with DialogResult.Cancel.
        CancelButton = LaterButton
    End Sub

    ''' <summary>
    ''' This request's own result is Cancel here too, as Close sets it. Whether activation succeeded
    ''' is held in the fields TryActivate sets, not in this form's DialogResult.
    ''' </summary>
    Private Sub ActivateButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ActivateButton.Click
        Close()
        My.Forms.aîdsëøbêçüg.ShowDialog()
    End Sub
End Class
