Namespace My

    ''' <summary>
    ''' The start: the compiler's My.MyApplication runs the program with TimerSR as its main form,
    ''' so closing that form ends the program.
    ''' </summary>
    Partial Friend Class MyApplication

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.Windows8关机助手_Pro.My.MyProject.Forms.TimerSR
        End Sub

    End Class

End Namespace
