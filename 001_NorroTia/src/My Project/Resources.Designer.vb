Namespace My.Resources

    ''' <summary>
    ''' The program's resources. Icon1 is a blank placeholder icon (Icon1.ico, embedded in the
    ''' program): the original art is missing.
    ''' </summary>
    Friend Module Resources

        Friend ReadOnly Property Icon1() As System.Drawing.Icon
            Get
                Return New System.Drawing.Icon(GetType(Resources).Assembly.GetManifestResourceStream("NorroTia.Icon1.ico"))
            End Get
        End Property

    End Module

End Namespace
