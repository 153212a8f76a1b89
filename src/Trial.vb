''' <summary>
''' Takes a registration key: an empty box is refused before any server call, other text goes to
''' LicenseServer.Accepts, and acceptance sets FullVersion and retitles Form1.
''' </summary>
Public Class Trial
    ''' <summary>
    ''' True only once the vendor's licence server has accepted a registration key.
    ''' </summary>
    Private _fullVersion As Boolean

    Public ReadOnly Property FullVersion() As Boolean
        Get
            Return _fullVersion
        End Get
    End Property

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        If txtKey.Text = "" Then
            MsgBox("Please enter your registration key", MsgBoxStyle.Exclamation, "Cartoon Effect Creator")
        ElseIf VendorLicensing.LicenseServer.Accepts(txtKey.Text) Then
            _fullVersion = True
            Form1.Text = "Cartoon Effect Creator -- Full Version"
            MsgBox("Thank you for registering", MsgBoxStyle.Information, "Cartoon Effect Creator")
            ' Hiding rather than closing keeps the My.Forms default instance alive, so FullVersion
            ' stays readable through it afterwards.
            Hide()
        Else
            MsgBox("The registration key was refused", MsgBoxStyle.Exclamation, "Cartoon Effect Creator")
        End If
    End Sub

End Class
