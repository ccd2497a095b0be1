Imports System.IO
Imports System.Reflection
Imports Vocal_Remover_Pro

Public Class Form1Tests
    Inherits UiTest

    <Fact>
    Public Sub StartsInDemoMode()
        Dim form = ShowForm1()
        Assert.True(DemoMode)
        Assert.True(form.Panel1.Visible)
        Assert.DoesNotContain("Licensed to", form.LblReginfo.Text)
    End Sub

    <Fact>
    Public Sub BrowseMusicShowsTheChosenFile()
        Dim form = ShowForm1()
        Dim music = Path.Combine(Path.GetTempPath(), "browse test.mp3")
        File.WriteAllBytes(music, New Byte() {0})
        Answer(Sub() form.BtnOpen.PerformClick(), Sub(d) ChooseFile(d, music))
        Assert.Equal("browse test.mp3", form.MaterialLabel1.Text)
        Assert.True(form.fileicon.Visible)
        Assert.NotNull(form.fileicon.Image)
    End Sub

    <Fact>
    Public Sub GainSliderSetsTheLabel()
        Dim form = ShowForm1()
        ' The slider's own key handling, as when the user presses the right arrow on it.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.TrackBar1, {New KeyEventArgs(Keys.Right)})
        Assert.Equal(6, form.TrackBar1.Value)
        Assert.Equal("Gain (6 db)", form.MaterialLabel4.Text)
    End Sub

End Class
