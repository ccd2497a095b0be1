Imports System.Threading

''' <summary>
''' Started by Form1Tests as a process of its own, "mono VocalRemoverPro.Tests.exe music save", so
''' that Application.StartupPath is this folder, where the build puts the tools as it does beside
''' the program. Makes karaoke of music into save through Form1 and prints the status, whether
''' the button is enabled again, the progress and whether the Play link shows.
''' </summary>
Module MakeKaraokeRun

    Sub Main(args As String())
        Dim form = Vocal_Remover_Pro.My.MyProject.Forms.Form1
        form.Show()
        Answer(Sub() form.BtnOpen.PerformClick(), Sub(d) ChooseFile(d, args(0)))
        Answer(Sub() form.MaterialRaisedButton1.PerformClick(), Sub(d) ChooseFile(d, args(1)))
        Dim deadline = Now.AddMinutes(2)
        Do Until form.MaterialRaisedButton1.Enabled OrElse Now > deadline
            Application.DoEvents()
            Thread.Sleep(50)
        Loop
        Console.WriteLine(form.LblStatus.Text & "|" & form.MaterialRaisedButton1.Enabled & "|" & form.ProgressBar1.Value & "|" & form.LinkLabel1.Visible)
    End Sub

End Module
