' Runs as a plain program under mono: each scenario starts the program through its own
' My.MyApplication in a child process of its own, since the program ends itself with End.
Module Tests
    ''' <summary>
    ''' Totals over all scenarios, kept in the parent process only; a child just prints PASS or FAIL
    ''' lines.
    ''' </summary>
    Private passed, failed As Integer
    ''' <summary>
    ''' Starts at Date.MinValue, so the driver timer is held back only after the "minute" step sets
    ''' it.
    ''' </summary>
    Private holdUntil As Date
    ''' <summary>
    ''' Exact Label1 texts the wake steps expect below and above the thanked range.
    ''' </summary>
    Private Const Early As String = "うわ～ん、まだ眠いよう！" & vbCrLf & "起こすのが早いじゃないか！"
    Private Const Late As String = "うわ～ん、なんで起こしてくれなかったんだよう！アニメのオープニングみのがしちゃったじゃないか！"

    ''' <summary>
    ''' With arguments the process is a child that runs one scenario; without them it runs all
    ''' scenarios and exits 0 only if no check failed.
    ''' </summary>
    Function Main(ByVal args() As String) As Integer
        If args.Length > 0 Then Return RunChild(args)
        ' The number is how many PASS lines the scenario must print: here 5, for the checks at
        ' three steps.
        Expect("start", 5)
        ' These four cases probe both edges of the thanked range: 599 gives Face2 with Early, 600
        ' and 609 give Face3 with "Thank You!", and 610 gives Face2 with Late.
        Expect("wake 599 early", 2)
        Expect("wake 600 thanks", 2)
        Expect("wake 609 thanks", 2)
        Expect("wake 610 late", 2)
        Expect("wake minute thanks", 2)
        ' Zero checks, but the child must still exit with code 0.
        Expect("close", 0)
        Expect("never", 3)
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Return If(failed = 0, 0, 1)
    End Function

    Sub Check(ByVal name As String, ByVal ok As Boolean)
        Console.WriteLine(If(ok, "PASS ", "FAIL ") & name)
        ' Flushes at once so the line reaches the pipe before End stops the child.
        Console.Out.Flush()
    End Sub

    ' Runs one scenario and counts its checks; it must end the process itself with code 0.
    Sub Expect(ByVal scenario As String, ByVal checks As Integer)
        ' Re-runs this same assembly under mono; the scenario's spaces split it into separate
        ' arguments, so "wake 599 early" arrives as three.
        Dim info As New ProcessStartInfo("mono", """" & Reflection.Assembly.GetEntryAssembly().Location & """ " & scenario)
        info.UseShellExecute = False
        info.RedirectStandardOutput = True
        Dim p = Process.Start(info)
        ' After a kill, the second wait lets ExitCode be read.
        If Not p.WaitForExit(90000) Then p.Kill() : p.WaitForExit()
        ' Lines split on LF only, so a trailing CR stays; TrimEnd drops it for display.
        Dim lines = p.StandardOutput.ReadToEnd().Split(New String() {vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Dim ok = 0
        For Each line In lines
            Console.WriteLine(scenario & ": " & line.TrimEnd())
            If line.StartsWith("PASS ") Then ok += 1 : passed += 1
            If line.StartsWith("FAIL ") Then failed += 1
        Next
        ' Adds one failure on top of any FAIL lines: for example "never" printing 2 PASS lines, or
        ' exiting non-zero, counts as failed.
        If ok <> checks OrElse p.ExitCode <> 0 Then
            failed += 1
            Console.WriteLine("FAIL " & scenario & ": " & ok & " of " & checks & " checks passed, exit code " & p.ExitCode)
        End If
    End Sub

    ''' <summary>
    ''' Queues steps that a timer replays on Form1, then runs the real application; each scenario
    ''' must end the process itself, so reaching Return 1 means failure.
    ''' </summary>
    Function RunChild(ByVal args() As String) As Integer
        Dim steps As New List(Of Action(Of Takeshi1Pun.Form1))
        Dim clickNext As Action(Of Takeshi1Pun.Form1) = Sub(f) f.Button1.PerformClick()
        If args(0) = "start" Then
            steps.Add(Sub(f)
                          Dim area = Screen.PrimaryScreen.WorkingArea
                          ' Bottom centre: with a working area 1920 wide at left 0 and a form 400
                          ' wide, Left must be 760.
                          Check("start: Form1 rests at the bottom centre", f.Left = area.Left + (area.Width - f.Width) \ 2 AndAlso f.Top = area.Bottom - f.Height)
                          Check("start: first message with 次へ", f.Label1.Text.StartsWith("おっす。俺たけし。") AndAlso f.Button1.Text = "次へ")
                          f.Button1.PerformClick()
                      End Sub)
            steps.Add(Sub(f)
                          Check("introduction: second message with Start!", f.Label1.Text.StartsWith("というわけで") AndAlso f.Button1.Text = "Start!")
                          f.Button1.PerformClick()
                      End Sub)
            steps.Add(Sub(f)
                          Check("introduction: Start! hides the message and shows 起こす", Not f.Label1.Visible AndAlso Not f.Button1.Visible AndAlso f.Button2.Visible)
                          ' Ends the process with code 0 once both checks have printed.
                          Check("introduction: Face1 sleeps over Takeshi while Timer1 runs", f.Face1.Visible AndAlso f.Face1.Location = f.Takeshi.Location AndAlso f.Timer1.Enabled)
                          End
                      End Sub)
        ElseIf args(0) = "wake" Then
            steps.Add(clickNext)
            steps.Add(clickNext)
            ' "minute" lets one real minute pass, while Timer1's ticks come late, before 起こす.
            If args(1) = "minute" Then steps.Add(Sub(f) holdUntil = Date.UtcNow.AddSeconds(60))
            steps.Add(Sub(f)
                          ' Numeric cases overwrite TCount just before the click that reads it.
                          If args(1) <> "minute" Then f.TCount = CInt(args(1))
                          f.Button2.PerformClick()
                      End Sub)
            steps.Add(Sub(f)
                          ' Images are compared by reference, so Face1 must show the very same
                          ' Image object as the expected face.
                          Dim face = If(args(2) = "thanks", f.Face3, f.Face2)
                          Dim message = If(args(2) = "thanks", "Thank You!", If(args(2) = "early", Early, Late))
                          Check("wake at " & args(1) & ": " & face.Name & " and its message", f.Face1.Image Is face.Image AndAlso f.Label1.Text = message AndAlso f.Label1.Visible)
                          f.Button1.PerformClick()
                      End Sub)
            steps.Add(Sub(f)
                          Check("wake at " & args(1) & ": 終わり。 centred, then 次へ ends", f.Label1.Text = "終わり。" AndAlso f.Label1.TextAlign = ContentAlignment.MiddleCenter)
                          ' No step follows, so this 次へ must itself end the process.
                          f.Button1.PerformClick()
                      End Sub)
        ElseIf args(0) = "close" Then
            ' Closes Form1, as Alt+F4 does, while the first scene waits for 次へ.
            steps.Add(Sub(f) f.Close())
        Else
            steps.Add(clickNext)
            steps.Add(clickNext)
            ' Runs after Start!, with Form1 waiting for 起こす.
            steps.Add(AddressOf WatchForm2)
        End If
        Dim done = 0
        Dim driver As New Timer With {.Interval = 300}
        AddHandler driver.Tick, Sub()
                                    Dim f = TryCast(Application.OpenForms("Form1"), Takeshi1Pun.Form1)
                                    ' Waits for Form1 to exist, and for the first step until
                                    ' Label1 has text; stops once every step is sent, and pauses
                                    ' while holdUntil lies ahead.
                                    If f Is Nothing OrElse (done = 0 AndAlso f.Label1.Text = "") OrElse done = steps.Count OrElse Date.UtcNow < holdUntil Then Return
                                    done += 1
                                    ' Each tick queues at most one step on Form1's thread, so the
                                    ' form handles each click before the next step runs.
                                    f.BeginInvoke(steps(done - 1), f)
                                End Sub
        driver.Start()
        Takeshi1Pun.My.MyApplication.Main(args)
        Return 1
    End Function

    ' Moves Form1's StartTime three minutes back and checks each state that Form2 then shows.
    Sub WatchForm2(ByVal f As Takeshi1Pun.Form1)
        Dim f2 = Takeshi1Pun.My.MyProject.Forms.Form2
        ' Each state reads Label1 visible, its text (blank when hidden), PictureBox1 visible, and
        ' Label2 visible, in the order Form2 must reach them.
        Dim expected() As String = {"True|ねぇ！" & vbCrLf & "それわざとでしょ。|False|False",
                                    "True|ぜったい、" & vbCrLf & "わざとだ！" & vbCrLf & "もう知らないッ！|True|False",
                                    "False||False|True"}
        Dim seen = 0
        Dim watch As EventHandler = Sub()
                                        Dim area = Screen.PrimaryScreen.WorkingArea
                                        Dim state = String.Join("|", f2.Label1.Visible, If(f2.Label1.Visible, f2.Label1.Text, ""), f2.PictureBox1.Visible, f2.Label2.Visible)
                                        ' Only the next expected state counts; states in between
                                        ' are ignored, and so is everything after the third.
                                        If seen = 3 OrElse state <> expected(seen) Then Return
                                        seen += 1
                                        Check("never woken: Form2 step " & seen & " at " & f.TCount, f.TCount > 1800 AndAlso Not f.Visible AndAlso f2.Visible AndAlso
                                              f2.Left = area.Left + (area.Width - f2.Width) \ 2 AndAlso f2.Top = area.Bottom - f2.Height)
                                    End Sub
        ' Any of the four changes may complete the next state, so each one triggers the same
        ' comparison.
        AddHandler f2.Label1.TextChanged, watch
        AddHandler f2.Label1.VisibleChanged, watch
        AddHandler f2.PictureBox1.VisibleChanged, watch
        AddHandler f2.Label2.VisibleChanged, watch
        ' After this the check requires TCount above 1800.
        f.StartTime = f.StartTime.AddMinutes(-3)
    End Sub
End Module
