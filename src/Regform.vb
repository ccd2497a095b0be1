' Registration dialog for the license. On load it applies a light theme and borrows Form1's icon,
' and the buy button opens the purchase page. The register button passes the email and serial to
' CheckKey. On a match it saves both to the current user's registry, clears DemoMode and closes
' with an OK result; otherwise it shows an error and stays open.
Imports MaterialSkin
Imports Microsoft.Win32

Public Class Regform

    Private Sub RegForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'apply light theme

        Dim skinManager As MaterialSkinManager = MaterialSkinManager.Instance
        skinManager.AddFormToManage(Me)
        skinManager.Theme = MaterialSkinManager.Themes.LIGHT
        skinManager.ColorScheme = New ColorScheme(Primary.Blue500, Primary.Blue300, Primary.Grey900, Accent.LightBlue200, TextShade.WHITE)

        Me.Icon = Form1.Icon
    End Sub

    Private Sub MaterialRaisedButton2_Click(sender As Object, e As EventArgs) Handles MaterialRaisedButton2.Click
        Dim url As String = "http://www.shop.example/purchase.html"
        System.Diagnostics.Process.Start(url)
    End Sub

    Private Sub MaterialRaisedButton1_Click(sender As Object, e As EventArgs) Handles MaterialRaisedButton1.Click
        'check key
        If CheckKey(email.Text, serial.Text) Then
            'key matched
            'register keys to registry
            Registry.SetValue("HKEY_CURRENT_USER\Software\VocalRemoverPro\License", "id", email.Text)
            ' Both values are saved exactly as typed, untrimmed and in their original case,
            ' because CheckKey itself trims and case-folds them before comparing.
            Registry.SetValue("HKEY_CURRENT_USER\Software\VocalRemoverPro\License", "sn", serial.Text)
            DemoMode = False
            MsgBox("Your have successfully registered Vocal Remover Pro", vbInformation, "Serial Accepted")
            ' The OK result lets a caller using ShowDialog tell a successful registration from a
            ' closed dialog.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            MsgBox("Invalid serial code! Please double check your email and serial code combination.", vbCritical, "Invalid Serial")
        End If
    End Sub

    ''' <summary>
    ''' The email box gets focus once the form is visible, so typing can start there.
    ''' </summary>
    Private Sub Regform_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        email.Select()
        email.Focus()
    End Sub
End Class
