Imports System.Globalization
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
        ' A single byte is enough, since only the chosen file's name and icon are checked.
        File.WriteAllBytes(music, New Byte() {0})
        ' Answer's timer hands the open dialog to ChooseFile, which types the path and accepts it
        ' while the click is still running.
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
        ' The 6 rests on the slider's designer start value plus one small step.
        Assert.Equal(6, form.TrackBar1.Value)
        Assert.Equal("Gain (6 db)", form.MaterialLabel4.Text)
    End Sub

    <Fact>
    Public Sub MakeKaraokeWritesThirtySecondsOfTheChosenTypeInDemoMode()
        ' The Guid keeps each run's folder apart, so files left behind by an earlier failed run
        ' cannot get in the way.
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "karaoke test " & Guid.NewGuid().ToString("N"))).FullName
        Dim music = Path.Combine(folder, "song.mp3")
        Dim save = Path.Combine(folder, "(karaoke) song.wav")
        ' ffmpeg writes 40 seconds of a stereo 440 Hz tone, which is longer than the 30 seconds
        ' that demo mode keeps, so the cut shows in the output.
        Run("ffmpeg", "-nostdin -loglevel error -f lavfi -i sine=frequency=440:duration=40 -ac 2 """ & music & """")
        ' The fields come in MakeKaraokeRun's print order: status, button enabled again, progress,
        ' then whether the Play link is visible.
        Assert.Equal("Karaoke Track Created|True|100|True", MakeKaraoke(music, save))
        ' ffprobe prints one line such as "wav,30.000000", which splits into the format name and
        ' the duration.
        Dim format = Run("ffprobe", "-v error -show_entries format=format_name,duration -of csv=p=0 """ & save & """").Trim().Split(","c)
        Assert.Equal("wav", format(0))
        ' The range allows for the demo cut being slightly short or rounded, while staying well
        ' below the 40-second source.
        Assert.InRange(Double.Parse(format(1), CultureInfo.InvariantCulture), 25, 30.1)
        Directory.Delete(folder, True)
    End Sub

    <Fact>
    Public Sub MakeKaraokeReportsAFailedRun()
        Dim music = Path.Combine(Path.GetTempPath(), "not music.mp3")
        File.WriteAllText(music, "not music")
        ' On a failed run the button is still enabled again, but progress stays at 0 and the Play
        ' link stays hidden.
        Assert.Equal("Vocal Removal Failed|True|0|False", MakeKaraoke(music, music & ".karaoke.mp3"))
    End Sub

    <Fact>
    Public Sub MakeKaraokeWantsAnExistingMusicFileFirst()
        Dim form = ShowForm1()
        ' With no file chosen yet, the click must raise an error box, which the reply closes.
        Dim shown = Answer(Sub() form.MaterialRaisedButton1.PerformClick(), Sub(d) d.Close())
        Assert.Equal({"Error: You must select a source music file first!"}, shown)
        Dim music = Path.Combine(Path.GetTempPath(), "gone.mp3")
        File.WriteAllBytes(music, New Byte() {0})
        Answer(Sub() form.BtnOpen.PerformClick(), Sub(d) ChooseFile(d, music))
        ' The file is deleted after browsing, so existence has to be checked again when the button
        ' is clicked.
        File.Delete(music)
        shown = Answer(Sub() form.MaterialRaisedButton1.PerformClick(), Sub(d) d.Close())
        Assert.Equal({"Error: Source file not found - " & music}, shown)
        Assert.True(form.MaterialRaisedButton1.Enabled)
        Assert.Equal("", form.LblStatus.Text)
    End Sub

    ''' <summary>Makes karaoke of music into save in a process of its own: see MakeKaraokeRun.</summary>
    Private Function MakeKaraoke(music As String, save As String) As String
        ' Runs this test assembly under mono with every path quoted, so MakeKaraokeRun's Main does
        ' the work; Trim drops the newline after the printed line.
        Return Run("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "VocalRemoverPro.Tests.exe") & """ """ & music & """ """ & save & """").Trim()
    End Function

    ''' <summary>Runs a program to its end and returns what it printed.</summary>
    Private Function Run(program As String, arguments As String) As String
        Using process = Diagnostics.Process.Start(New ProcessStartInfo(program, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            ' Output is read to its end before waiting, so a full pipe cannot stall the child
            ' while the parent waits.
            Dim output = process.StandardOutput.ReadToEnd()
            process.WaitForExit()
            Return output
        End Using
    End Function

End Class
