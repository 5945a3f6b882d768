Namespace My.Resources

    ''' <summary>
    ''' The pictures embedded in the build, read from the assembly's manifest resources.
    ''' </summary>
    Friend Module Resources

        ''' <summary>
        ''' The form's background, Resources\timer_back.png: a blank placeholder of the form's client size.
        ''' </summary>
        Friend ReadOnly Property timer_back() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(GetType(Resources).Assembly.GetManifestResourceStream("timer_back.png"))
            End Get
        End Property

    End Module

End Namespace
