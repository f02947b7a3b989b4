Namespace My.Resources

    ''' <summary>
    ''' The program's images. CompanyLogo.png is a blank placeholder: the real art is not in the
    ''' repository.
    ''' </summary>
    Friend Module Resources

        Friend ReadOnly Property CompanyLogo As Bitmap
            Get
                Return New Bitmap(GetType(Resources).Assembly.GetManifestResourceStream("CompanyLogo.png"))
            End Get
        End Property

    End Module

End Namespace
