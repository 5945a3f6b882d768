''' <summary>
''' Schedules a shutdown or restart by matching a typed delay and a chosen action to one of a fixed
''' set of command scripts, and can also abort a pending shutdown. TextBox1 holds the delay as text
''' and ComboBox1 holds the action, either 关机 (shutdown) or 重启 (restart). Button1 reads both and
''' passes one script path to cmd.exe through Shell. Button2 runs the Windows shutdown /a command
''' after a Yes/No confirmation, and Button3 closes the form. The form has no fields of its own, so
''' the text of these two controls is the only state the handlers share.
''' </summary>
Public Class TimerSR


    ''' <summary>
    ''' Clicking into the box shows a hint for the accepted input: 1 to 9, or a multiple of 10 up to
    ''' 300. Nothing here checks or changes the text; the only check is the exact string match in
    ''' Button1_Click.
    ''' </summary>
    Private Sub TextBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Click
        MsgBox("请输入1-9或者10的整数倍，最高300，现在请直接输入", MsgBoxStyle.Information, "提示")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The abort command is sent only when the user answers Yes; answering No runs nothing.
        If MsgBox("你确定要取消计划任务吗？", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "取消任务") = MsgBoxResult.Yes Then
            ' shutdown /a asks Windows to abort a pending shutdown or restart. Shell returns
            ' without waiting, so the form never learns whether the abort succeeded.
            Shell("cmd.exe /c,shutdown /a")
        End If

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Closing runs no command, unlike Button2, so it does not send the abort request.
        Close()

    End Sub


    ''' <summary>
    ''' Picks a script by comparing the two control texts against literal pairs from top to bottom,
    ''' and the first branch where both the delay and the action match is the one that runs. Each of
    ''' the 39 delay values has one branch per action, 78 in all. Matching is exact string equality,
    ''' so " 5", "05" or "35" match no branch and fall through to the warning. Adding a delay means
    ''' adding one branch for each action plus a script with the matching name.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Shutdown branches start package\s\s_<delay>.cmd. The path is relative, so it resolves
        ' against the working directory the program was started in, and that directory must
        ' contain the package folder.
        If TextBox1.Text = "1" And ComboBox1.Text = "关机" Then
            ' start opens the script in its own window, so cmd /c returns at once, and Shell does
            ' not wait for cmd either.
            Shell("cmd.exe /c , start package\s\s_1.cmd")
        ElseIf TextBox1.Text = "2" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_2.cmd")
        ElseIf TextBox1.Text = "3" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_3.cmd")
        ElseIf TextBox1.Text = "4" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_4.cmd")
        ElseIf TextBox1.Text = "5" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_5.cmd")
        ElseIf TextBox1.Text = "6" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_6.cmd")
        ElseIf TextBox1.Text = "7" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_7.cmd")
        ElseIf TextBox1.Text = "8" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_8.cmd")
        ElseIf TextBox1.Text = "9" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_9.cmd")
        ElseIf TextBox1.Text = "10" And ComboBox1.Text = "关机" Then
            ' From 10 upward, only multiples of ten have branches, which matches the hint shown
            ' when the text box is clicked; 15 or 305 reach the warning.
            Shell("cmd.exe /c , start package\s\s_10.cmd")
        ElseIf TextBox1.Text = "20" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_20.cmd")
        ElseIf TextBox1.Text = "30" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_30.cmd")
        ElseIf TextBox1.Text = "40" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_40.cmd")
        ElseIf TextBox1.Text = "50" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_50.cmd")
        ElseIf TextBox1.Text = "60" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_60.cmd")
        ElseIf TextBox1.Text = "70" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_70.cmd")
        ElseIf TextBox1.Text = "80" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_80.cmd")
        ElseIf TextBox1.Text = "90" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_90.cmd")
        ElseIf TextBox1.Text = "100" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_100.cmd")
        ElseIf TextBox1.Text = "110" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_110.cmd")
        ElseIf TextBox1.Text = "120" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_120.cmd")
        ElseIf TextBox1.Text = "130" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_130.cmd")
        ElseIf TextBox1.Text = "140" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_140.cmd")
        ElseIf TextBox1.Text = "150" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_150.cmd")
        ElseIf TextBox1.Text = "160" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_160.cmd")
        ElseIf TextBox1.Text = "170" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_170.cmd")
        ElseIf TextBox1.Text = "180" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_180.cmd")
        ElseIf TextBox1.Text = "190" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_190.cmd")
        ElseIf TextBox1.Text = "200" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_200.cmd")
        ElseIf TextBox1.Text = "210" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_210.cmd")
        ElseIf TextBox1.Text = "220" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_220.cmd")
        ElseIf TextBox1.Text = "230" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_230.cmd")
        ElseIf TextBox1.Text = "240" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_240.cmd")
        ElseIf TextBox1.Text = "250" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_250.cmd")
        ElseIf TextBox1.Text = "260" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_260.cmd")
        ElseIf TextBox1.Text = "270" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_270.cmd")
        ElseIf TextBox1.Text = "280" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_280.cmd")
        ElseIf TextBox1.Text = "290" And ComboBox1.Text = "关机" Then
            Shell("cmd.exe /c , start package\s\s_290.cmd")
        ElseIf TextBox1.Text = "300" And ComboBox1.Text = "关机" Then
            ' 300 is the last shutdown delay. After it the chain moves on to the restart branches,
            ' which repeat the same 39 delay values.
            Shell("cmd.exe /c , start package\s\s_300.cmd")
            '重启
        ElseIf TextBox1.Text = "1" And ComboBox1.Text = "重启" Then
            ' Restart branches mirror the shutdown ones but start package\r\r_<delay>.cmd instead.
            Shell("cmd.exe /c , start package\r\r_1.cmd")
        ElseIf TextBox1.Text = "2" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_2.cmd")
        ElseIf TextBox1.Text = "3" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_3.cmd")
        ElseIf TextBox1.Text = "4" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_4.cmd")
        ElseIf TextBox1.Text = "5" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_5.cmd")
        ElseIf TextBox1.Text = "6" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_6.cmd")
        ElseIf TextBox1.Text = "7" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_7.cmd")
        ElseIf TextBox1.Text = "8" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_8.cmd")
        ElseIf TextBox1.Text = "9" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_9.cmd")
        ElseIf TextBox1.Text = "10" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_10.cmd")
        ElseIf TextBox1.Text = "20" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_20.cmd")
        ElseIf TextBox1.Text = "30" And ComboBox1.Text = "重启" Then
            ' Example: delay "30" with 重启 fails every 关机 branch on the action text, skips r_1
            ' through r_20 on the delay text, and matches here, running start package\r\r_30.cmd.
            Shell("cmd.exe /c , start package\r\r_30.cmd")
        ElseIf TextBox1.Text = "40" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_40.cmd")
        ElseIf TextBox1.Text = "50" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_50.cmd")
        ElseIf TextBox1.Text = "60" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_60.cmd")
        ElseIf TextBox1.Text = "70" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_70.cmd")
        ElseIf TextBox1.Text = "80" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_80.cmd")
        ElseIf TextBox1.Text = "90" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_90.cmd")
        ElseIf TextBox1.Text = "100" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_100.cmd")
        ElseIf TextBox1.Text = "110" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_110.cmd")
        ElseIf TextBox1.Text = "120" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_120.cmd")
        ElseIf TextBox1.Text = "130" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_130.cmd")
        ElseIf TextBox1.Text = "140" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_140.cmd")
        ElseIf TextBox1.Text = "150" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_150.cmd")
        ElseIf TextBox1.Text = "160" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_160.cmd")
        ElseIf TextBox1.Text = "170" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_170.cmd")
        ElseIf TextBox1.Text = "180" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_180.cmd")
        ElseIf TextBox1.Text = "190" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_190.cmd")
        ElseIf TextBox1.Text = "200" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_200.cmd")
        ElseIf TextBox1.Text = "210" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_210.cmd")
        ElseIf TextBox1.Text = "220" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_220.cmd")
        ElseIf TextBox1.Text = "230" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_230.cmd")
        ElseIf TextBox1.Text = "240" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_240.cmd")
        ElseIf TextBox1.Text = "250" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_250.cmd")
        ElseIf TextBox1.Text = "260" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_260.cmd")
        ElseIf TextBox1.Text = "270" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_270.cmd")
        ElseIf TextBox1.Text = "280" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_280.cmd")
        ElseIf TextBox1.Text = "290" And ComboBox1.Text = "重启" Then
            Shell("cmd.exe /c , start package\r\r_290.cmd")
        ElseIf TextBox1.Text = "300" And ComboBox1.Text = "重启" Then
            ' The 300 restart branch is the last match. Any other combination of texts goes to the
            ' Else below.
            Shell("cmd.exe /c , start package\r\r_300.cmd")


        Else
            ' Reached when the delay text is not one of the listed values, or when the action text
            ' is neither 关机 nor 重启. An empty text box or an unselected combo box also ends up
            ' here.
            MsgBox("请输入正确的时间或选择 关机/重启 其中的一种", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "警告")

        End If
        ' Runs after every path through the If, including the warning branch, and ends any process
        ' whose image name is shutdown.exe. Because Shell does not wait, this command is launched
        ' right after the chosen script's cmd starts, not after that script finishes.
        Shell("cmd.exe /c , taskkill /im shutdown.exe")

    End Sub

End Class
