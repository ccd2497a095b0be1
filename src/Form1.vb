' Lets the user pick a music file, then runs a chain of external command-line tools on a
' background task to build a karaoke track: lame2.exe decodes it, ffmpeg makes two panned mono
' tracks and trims their leading silence, sox merges them, and a last ffmpeg pass mixes in the
' source and encodes. Intermediates go to the temp folder under a shared millisecond timestamp,
' and the last one is copied to the chosen save location. Progress reaches the UI thread through
' UpdateStatus via Me.Invoke. The gain field, set from the track bar, and DemoMode, set by
' CheckReg from registry values, shape the final pass.
Imports MaterialSkin
Imports System.IO

Partial Class Form1

    ''' <summary>
    ''' Matches UpdateStatus so the background task can marshal status text to the UI thread with
    ''' Me.Invoke.
    ''' </summary>
    Private Delegate Sub UpdateStatusDelegate(TheText As String)
    ''' <summary>
    ''' Shared, so every instance sees the same builder, and each runcmd call replaces it with a new
    ''' one.
    ''' </summary>
    Private Shared pOutput As System.Text.StringBuilder = Nothing
    Private Shared numOutputLines As Integer = 0
    ''' <summary>
    ''' Touches controls, so it must run on the UI thread. It expects either "Failed" or a numeric
    ''' string. For example, "45" sets the bar to 45 and the label to "45%".
    ''' </summary>
    Private Sub UpdateStatus(ByVal TheText As String)

        If TheText = "Failed" Then
            MaterialRaisedButton1.Enabled = True
            TrackBar1.Enabled = True
            MaterialRaisedButton1.Text = "Make Karaoke"
            LblStatus.Text = "Vocal Removal Failed"
            LinkLabel1.Visible = False
            ProgressBar1.Value = 0
        Else
            ' CInt throws on any text that is neither "Failed" nor numeric.
            ProgressBar1.Value = CInt(TheText)
            MaterialRaisedButton1.Text = "Processing..."
            LblStatus.Text = TheText & "%"
            ' Only "100" re-enables the controls and shows the link to the saved file, overwriting
            ' the "100%" label set just above.
            If TheText = "100" Then
                MaterialRaisedButton1.Enabled = True
                TrackBar1.Enabled = True
                MaterialRaisedButton1.Text = "Make Karaoke"
                LblStatus.Text = "Karaoke Track Created"
                LinkLabel1.Visible = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Milliseconds since the Unix epoch in UTC. For example, 1.5 seconds after the epoch gives
    ''' "1500". The click handler uses it so each run's temp files get distinct names.
    ''' </summary>
    Public Function GetTimestamp() As String
        Return CLng((DateTime.UtcNow - New DateTime(1970, 1, 1, 0, 0, 0)).TotalMilliseconds).ToString
    End Function
    Public Sub MyAsyncTask()

    End Sub

    Private Sub BtnConvert_Click(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Opens File through the shell, so its associated application handles it. The process object
    ''' is disposed right after starting, without waiting for it.
    ''' </summary>
    Private Function ShellExecute(ByVal File As String) As Boolean
        Dim p As New Process()
        p.StartInfo.FileName = File
        p.StartInfo.UseShellExecute = True
        p.StartInfo.RedirectStandardOutput = False
        p.Start()
        p.Dispose()
    End Function
    ''' <summary>
    ''' Runs the program hidden with the given arguments, drains both redirected pipes, and returns
    ''' only once it exits. That blocking is what makes the tools in the click handler run strictly
    ''' one after another. It must stay off the UI thread.
    ''' </summary>
    Public Function runcmd(ByVal filename As String, ByVal parm As String) As String
        Dim pProcess As New Process()

        pProcess.StartInfo.FileName = filename
        pProcess.StartInfo.Arguments = parm
        pProcess.StartInfo.UseShellExecute = False
        pProcess.EnableRaisingEvents = False
        pProcess.StartInfo.CreateNoWindow = True
        pProcess.StartInfo.RedirectStandardError = True
        pProcess.StartInfo.RedirectStandardOutput = True

        pOutput = New System.Text.StringBuilder()

        pProcess.Start()

        ' Standard error is read on another thread while standard output is read, so neither pipe
        ' fills up and blocks the child. Every line is discarded.
        Dim readererr As IO.StreamReader = pProcess.StandardError
        Dim readingerr As Task = Task.Run(
        Sub()
            Do
                readererr.ReadLine()
            Loop Until readererr.EndOfStream
        End Sub)

        Dim readerout As IO.StreamReader = pProcess.StandardOutput
        ' Do...Loop Until calls ReadLine once before the first EndOfStream check.
        Do
            readerout.ReadLine()

        Loop Until readerout.EndOfStream
        ' Both readers finish before WaitForExit, so the child never stalls writing to a full pipe
        ' while this thread waits.
        readingerr.Wait()

        pProcess.WaitForExit()
        pProcess.Close()

    End Function
    ''' <summary>
    ''' Set from the save dialog and reused by the link label to open the result.
    ''' </summary>
    Dim savelocation As String
    Dim sourcemusicpath As String
    ''' <summary>
    ''' Gain in dB for the final pass. Load sets it to 5, and the track bar changes it.
    ''' </summary>
    Dim gain As Integer

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Registers the form with the shared skin manager singleton so the theme and colours below
        ' apply to it.
        Dim skinManager As MaterialSkin.MaterialSkinManager = MaterialSkin.MaterialSkinManager.Instance
        skinManager.AddFormToManage(Me)
        skinManager.Theme = MaterialSkin.MaterialSkinManager.Themes.LIGHT
        skinManager.ColorScheme = New ColorScheme(Primary.Blue500, Primary.Blue300, Primary.Grey900, Accent.LightBlue200, TextShade.WHITE)
        gain = 5
        CheckReg()
    End Sub
    ''' <summary>
    ''' Reads sn and id from the current user's registry, with "" when a value is missing, and lets
    ''' CheckKey decide DemoMode. A licensed result hides Panel1 and pulls the layout up.
    ''' </summary>
    Public Sub CheckReg()
        Dim sn = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\VocalRemoverPro\License", "sn", "")
        Dim id = Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\VocalRemoverPro\License", "id", "")

        If CheckKey(CStr(id), CStr(sn)) = True Then
            DemoMode = False
            Panel1.Visible = False
            ' The form shrinks by the whole panel height. With a height of 74, Panel2 moves from 203
            ' to 129.
            Me.Height = Me.Height - Panel1.Height
            Panel2.Top = Panel2.Top - Panel1.Height
            LblReginfo.Text = "Licensed to " & id

        Else
            DemoMode = True
        End If
    End Sub
    ''' <summary>
    ''' Clearing FileName keeps an earlier pick from being preselected.
    ''' </summary>
    Private Sub BtnOpen_Click(sender As Object, e As EventArgs) Handles BtnOpen.Click
        With OpenFileDialog1
            .FileName = ""
            .Title = "Open a music file..."
            .Filter = "Music Files|*.mp3;*.wav;*.m4a;*.ogg;*.wma;*.aac;*.alac;*.ape;*.aiff;*.ra"
        End With
        Dim iconfileicon As Icon
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            sourcemusicpath = OpenFileDialog1.FileName
            MaterialLabel1.Text = Path.GetFileName(sourcemusicpath)
            iconfileicon = SystemIcons.WinLogo
            iconfileicon = Icon.ExtractAssociatedIcon(sourcemusicpath)
            fileicon.Image = iconfileicon.ToBitmap()
            fileicon.Visible = True
            ' Puts the label 5 pixels right of the icon. For example, an icon at Left 10 with
            ' Width 32 puts the label at 47.
            MaterialLabel1.Left = fileicon.Left + fileicon.Width + 5
        End If

    End Sub

    Private Sub MaterialRaisedButton1_Click(sender As Object, e As EventArgs) Handles MaterialRaisedButton1.Click
        ' VB's "=" treats Nothing as equal to "", so this also catches the case where no file was
        ' ever picked.
        If sourcemusicpath = "" Then
            MsgBox("You must select a source music file first!", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        If Not File.Exists(sourcemusicpath) Then
            MsgBox("Source file not found - " & sourcemusicpath, MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        Dim tmpfolder As String = Path.GetTempPath
        Dim timestamp As String = GetTimestamp()
        Dim extension = Path.GetExtension(sourcemusicpath)
        Dim filename As String = Path.GetFileName(sourcemusicpath)
        ' The quoted forms are spliced into tool command lines so paths with spaces survive.
        ' destmusicpath1 is the unquoted form.
        Dim sourcemusicpath1 As String = """" & sourcemusicpath & """"
        Dim destmusicpath As String = """" & tmpfolder & "\" & timestamp & "_vrtmp.wav" & """"
        Dim destmusicpath1 As String = tmpfolder & "\" & timestamp & "_vrtmp.wav"
        Dim destmusicpathlefttmp As String = """" & tmpfolder & "\" & timestamp & "_vrlftmp.wav" & """"
        Dim destmusicpathleft As String = """" & tmpfolder & "\" & timestamp & "_vrlft.wav" & """"
        Dim destmusicpathrighttmp As String = """" & tmpfolder & "\" & timestamp & "_vrrghtmp.wav" & """"
        Dim destmusicpathright As String = """" & tmpfolder & "\" & timestamp & "_vrrght.wav" & """"
        Dim destmusicpathfinal As String = """" & tmpfolder & "\" & timestamp & "_vrfinal.wav" & """"
        Dim destmusicpathfinal2 As String = """" & tmpfolder & "\" & timestamp & "_vrfinal2." & extension & """"
        SaveFileDialog1.Title = "Where do you want to save your karaoke?"
        SaveFileDialog1.Filter = "mp3|*.mp3|m4a|*.m4a|wav|*.wav|flac|*.flac|ogg|*.ogg|wma|*.wma"
        SaveFileDialog1.DefaultExt = extension
        SaveFileDialog1.FileName = "(karaoke) " & filename
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            savelocation = SaveFileDialog1.FileName
            ' The last ffmpeg pass picks its format from this extension, so the saved file holds
            ' the type chosen.
            destmusicpathfinal2 = """" & tmpfolder & "\" & timestamp & "_vrfinal2" & Path.GetExtension(savelocation) & """"

            ' These stay disabled until UpdateStatus receives "100" or "Failed".
            MaterialRaisedButton1.Enabled = False
            TrackBar1.Enabled = False
            ' The task is not awaited, so the handler returns at once. gain and DemoMode are read
            ' when the final command string is built, not when the task starts.
            Task.Run(
            Sub()
                ' Me.Invoke blocks the task until the UI thread has run UpdateStatus, so progress
                ' updates arrive in order.
                Dim report As New UpdateStatusDelegate(AddressOf UpdateStatus)
                Try
                    ' Decoding to WAV first gives every later pass the same PCM input, whatever
                    ' the source format.
                    runcmd(Application.StartupPath & "\lame2.exe", "--decode " & sourcemusicpath1 & " " & destmusicpath)
                    Me.Invoke(report, "15")
                    ' first ffmpeg pass extract left and right channels
                    runcmd(Application.StartupPath & "\ffmpeg.exe", " -i " & destmusicpath & " -af pan=""mono|c0=1.5*c0-0.5*c1"" " & destmusicpathlefttmp & " -y")
                    Me.Invoke(report, "30")
                    runcmd(Application.StartupPath & "\ffmpeg.exe", " -i " & destmusicpath & " -af pan=""mono|c0=-0.5*c0+1.5*c1"" " & destmusicpathrighttmp & " -y")
                    Me.Invoke(report, "45")
                    ' second ffmpeg pass remove silence from both channels
                    runcmd(Application.StartupPath & "\ffmpeg.exe", "  -i " & destmusicpathlefttmp & "   -af silenceremove=1:0:-50dB  " & destmusicpathleft & " -y")
                    Me.Invoke(report, "55")
                    runcmd(Application.StartupPath & "\ffmpeg.exe", "  -i " & destmusicpathrighttmp & "   -af silenceremove=1:0:-50dB  " & destmusicpathright & " -y")
                    Me.Invoke(report, "65")
                    ' merge both channels back to stereo and invert left
                    runcmd(Application.StartupPath & "\sox.exe", "-M -v -1 " & destmusicpathleft & " " & destmusicpathright & " " & destmusicpathfinal)
                    Me.Invoke(report, "75")
                    ' amerge combines the processed track with the original source, then the gain is
                    ' applied. -vn drops any picture stream. The demo keeps the first 30 seconds.
                    runcmd(Application.StartupPath & "\ffmpeg.exe", " -i " & destmusicpathfinal & "  -i " & sourcemusicpath1 & "  -filter_complex amerge,volume=" & gain & "dB -vn -ab 256k " & If(DemoMode, "-t 30 ", "") & destmusicpathfinal2 & " -y")
                    Me.Invoke(report, "90")
                    ' Stripping the quotes turns the quoted temp path back into a plain file path
                    ' for the copy.
                    FileCopy(Replace(destmusicpathfinal2, """", "").Trim(), savelocation)
                    Me.Invoke(report, "100")
                Catch ex As Exception
                    ' Also reached when a tool failed and left nothing to copy.
                    Me.Invoke(report, "Failed")
                End Try
            End Sub)
        End If
    End Sub


    Private Sub ProgressBar1_Click(sender As Object, e As EventArgs)


    End Sub

    ''' <summary>
    ''' The track bar value goes straight into gain in dB, and the label mirrors it.
    ''' </summary>
    Private Sub TrackBar1_Scroll(sender As Object, e As EventArgs) Handles TrackBar1.Scroll
        MaterialLabel4.Text = "Gain (" & TrackBar1.Value & " db)"
        gain = TrackBar1.Value
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    ''' <summary>
    ''' Opens the purchase page in the default browser through the shell.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim URL As String = "http://www.shop.example/purchase.html"
        Process.Start(URL)
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        Dim URL As String = "http://www.shop.example/"
        Process.Start(URL)
    End Sub

    ''' <summary>
    ''' The registration dialog is modal. On OK, CheckReg runs again so a new license takes effect
    ''' without a restart. A form shown with ShowDialog is not disposed on close, hence the explicit
    ''' Dispose.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim objregform As New Regform
        If (objregform.ShowDialog(Me) = DialogResult.OK) Then
            CheckReg()
        End If
        objregform.Dispose()

    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub


    ''' <summary>
    ''' Opens the saved karaoke file with its associated application. The link is only visible after
    ''' a successful run.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(savelocation)
    End Sub

    Private Sub LblReginfo_Click(sender As Object, e As EventArgs) Handles LblReginfo.Click
        ' Shows the stored serial, or "" when the value is missing.
        MsgBox("Your serial code: " & Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\VocalRemoverPro\License", "sn", ""))
    End Sub
End Class
