Public Class Form1
    Public NextScene As Boolean = False
    Public TCount As Integer
    Public StartTime As Date

    Public Sub StartMessage()
        Label1.Text = "おっす。俺たけし。" & vbCrLf & _
                      "とてもねむいんだけど、1分後に始まるアニメがどうしても見たいんだ。"
        WaitScene()


        Label1.Text = "というわけで、1分間だけねかせてくれ。" & vbCrLf & _
                      "それで、ちょうど1分たったら起こしてほしいんだ。" & vbCrLf & _
                      "じゃ、たのんだよ！"
        Button1.Text = "Start!"
        WaitScene()
        Label1.Visible = False
        Button1.Visible = False
        Face1.Left = Takeshi.Left
        Face1.Top = Takeshi.Top
        Face1.Visible = True
        StartTime = Date.UtcNow
        Timer1.Enabled = True
        Button2.Visible = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        NextScene = True
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The form is centered horizontally and rests on the bottom edge of the working area.
        Left = My.Computer.Screen.WorkingArea.Left + (My.Computer.Screen.WorkingArea.Width - Width) \ 2
        Top = My.Computer.Screen.WorkingArea.Bottom - Height
    End Sub

    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        StartMessage()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        TCount = (Date.UtcNow - StartTime).TotalMilliseconds \ 100
        ' TCount counts tenths of a second since Timer1 started, read from the clock since ticks come
        ' late, so 1800 is three minutes. Past that, the annoyed scene runs instead of waiting for Button2.
        If TCount > 1800 Then
            PunPun()
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Timer1.Enabled = False
        Label1.Text = ""
        Label1.Visible = True
        Button1.Visible = True
        NextScene = False
        Button2.Visible = False

        ' TCount is in tenths of a second, so 600 is one minute and 600 To 609 gives a one-second window
        ' for the thank-you reply.
        Select Case TCount
            Case 0 To 599
                Face1.Image = Face2.Image
                Label1.Text = "うわ～ん、まだ眠いよう！" & vbCrLf & _
                              "起こすのが早いじゃないか！"
            Case 600 To 609
                Face1.Image = Face3.Image
                Label1.Text = "Thank You!"
            Case 610 To 5000
                Face1.Image = Face2.Image
                Label1.Text = "うわ～ん、なんで起こしてくれなかったんだよう！アニメのオープニングみのがしちゃったじゃないか！"
        End Select


        Button1.Text = "次へ"
        WaitScene()
        Label1.Text = "終わり。"
        Label1.TextAlign = ContentAlignment.MiddleCenter
        WaitScene()
        End
    End Sub

    Sub WaitScene()
        ' This is cleared first so an earlier click does not skip this scene. The loop exits only
        ' on the next Button1 click; closing the form ends the program instead.
        NextScene = False
        Do Until NextScene = True
            Application.DoEvents()
            If IsDisposed Then End
        Loop
    End Sub

    Sub PunPun()
        Timer1.Enabled = False
        Me.Hide()
        Form2.Show()
        Form2.TopMost = True
        Form2.Left = My.Computer.Screen.WorkingArea.Left + (My.Computer.Screen.WorkingArea.Width - Form2.Width) \ 2
        Form2.Top = My.Computer.Screen.WorkingArea.Bottom - Form2.Height
        Form2.Label1.Text = "ねぇ！" & vbCrLf & _
                            "それわざとでしょ。"
        ' This lets Form2 repaint before Sleep blocks the UI thread; otherwise the new text would
        ' not show during the pause.
        Application.DoEvents()
        System.Threading.Thread.Sleep(3000)
        Form2.PictureBox1.Visible = True
        Form2.Label1.Text = "ぜったい、" & vbCrLf & _
                            "わざとだ！" & vbCrLf & _
                            "もう知らないッ！"
        Application.DoEvents()
        System.Threading.Thread.Sleep(3000)
        Form2.Label2.Visible = True
        Form2.PictureBox1.Visible = False
        Form2.Label1.Visible = False
        Application.DoEvents()
        System.Threading.Thread.Sleep(2000)
        End
    End Sub
End Class
