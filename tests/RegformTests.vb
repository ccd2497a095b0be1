Imports Microsoft.Win32
Imports Vocal_Remover_Pro

Public Class RegformTests
    Inherits UiTest

    <Theory>
    <InlineData("someone@example.com", "ABCD-1234-ABCD-1234")>
    <InlineData("", "ABCD-1234-ABCD-1234")>
    Public Sub RegisterRefusesAWrongSerial(email As String, serial As String)
        ShowForm1()
        Dim form As New Regform
        form.Show()
        form.email.Text = email
        form.serial.Text = serial
        ' The refusal box is closed by the reply so that the click can return.
        Dim shown = Answer(Sub() form.MaterialRaisedButton1.PerformClick(), Sub(d) d.Close())
        Assert.Equal({"Invalid Serial: Invalid serial code! Please double check your email and serial code combination."}, shown)
        Assert.True(DemoMode)
        ' GetValue gives back the Nothing default when a value is absent, so both checks prove
        ' that nothing was stored.
        Assert.Null(Registry.GetValue("HKEY_CURRENT_USER\Software\VocalRemoverPro\License", "id", Nothing))
        Assert.Null(Registry.GetValue("HKEY_CURRENT_USER\Software\VocalRemoverPro\License", "sn", Nothing))
        ' The form stays open after a refusal so the user can correct the entry.
        Assert.False(form.IsDisposed)
    End Sub

End Class
