<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the real form TimerSR as the program shows it: controls are reached by name, buttons are
''' clicked, and each MsgBox is answered by a WinForms timer while it runs modal. The form runs from
''' the build output, where the package scripts are, with the stand-ins of stubs/ first on PATH and
''' the shutdown.exe stand-in's state file at a temp path of this test's own.
''' </summary>
Public Class TimerSRTests
    Implements IDisposable

    Private ReadOnly form As New TimerSR()
    Private ReadOnly state As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    Public Sub New()
        Dim output = AppDomain.CurrentDomain.BaseDirectory
        Environment.CurrentDirectory = output
        Dim stubs = IO.Path.GetFullPath(IO.Path.Combine(output, "..", "..", "..", "..", "stubs"))
        Environment.SetEnvironmentVariable("PATH", stubs & IO.Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("SHUTDOWN_STATE", state)
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
        IO.File.Delete(state)
    End Sub

    Private Function Click(name As String) As Action
        Return AddressOf CType(form.Controls(name), Button).PerformClick
    End Function

    ''' <summary>Runs action, answering the modal box it shows; returns the box's caption, or Nothing when none showed.</summary>
    Private Function Answer(result As DialogResult, action As Action) As String
        Dim caption As String = Nothing
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each box As Form In Application.OpenForms
                                           If box.Modal Then
                                               caption = box.Text
                                               box.DialogResult = result
                                               timer.Stop()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            action()
        End Using
        Return caption
    End Function

    ''' <summary>Fills in the minutes and the action, then clicks 开始计时！; returns the caption of the box it showed, if any.</summary>
    Private Function Schedule(minutes As String, action As String) As String
        form.Controls("TextBox1").Text = minutes
        form.Controls("ComboBox1").Text = action
        Return Answer(DialogResult.OK, Click("Button1"))
    End Function

    ''' <summary>Waits, bounded, for the background script to leave expected in the state file (Nothing: no file); returns what is there.</summary>
    Private Function Pending(expected As String) As String
        Dim found As String = Nothing
        For attempt = 1 To 100
            found = If(IO.File.Exists(state), IO.File.ReadAllText(state).Trim(), Nothing)
            If found = expected Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return found
    End Function

    <Fact>
    Public Sub Opens_ShownWithItsBackgroundImage()
        Assert.True(form.Visible)
        Assert.Equal(New Drawing.Size(206, 241), form.BackgroundImage.Size)
    End Sub

    <Fact>
    Public Sub MinutesBoxClick_ShowsTheHint()
        Dim onClick = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Assert.Equal("提示", Answer(DialogResult.OK, Sub() onClick.Invoke(form.Controls("TextBox1"), {EventArgs.Empty})))
    End Sub

    <Fact>
    Public Sub RedButton_ClosesTheForm()
        Click("Button3")()
        Assert.True(form.IsDisposed)
    End Sub

    <Theory>
    <InlineData("5", "关机", "/s 300")>
    <InlineData("120", "重启", "/r 7200")>
    Public Sub StartTimer_SchedulesThePackageScript(minutes As String, action As String, expected As String)
        Assert.Null(Schedule(minutes, action))
        Assert.Equal(expected, Pending(expected))
    End Sub

    <Theory>
    <InlineData("05", "关机")>
    <InlineData("5", "  <请选择一项>")>
    Public Sub StartTimer_WarnsAndSchedulesNothing_ForAnUnmatchedDelayOrAction(minutes As String, action As String)
        Assert.Equal("警告", Schedule(minutes, action))
        Assert.False(IO.File.Exists(state))
    End Sub

    <Theory>
    <InlineData(DialogResult.Yes, Nothing)>
    <InlineData(DialogResult.No, "/s 300")>
    Public Sub Cancel_RemovesThePendingOneOnlyWhenAnsweredYes(answered As DialogResult, expected As String)
        Schedule("5", "关机")
        Assert.Equal("/s 300", Pending("/s 300"))
        Assert.Equal("取消任务", Answer(answered, Click("Button2")))
        Assert.Equal(expected, Pending(expected))
    End Sub

End Class
