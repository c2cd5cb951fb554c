Namespace My.Resources

    ''' <summary>The project's resources that the forms read.</summary>
    Friend Module Resources

        ''' <summary>Image of the footnote window's open-file button: a blank placeholder.</summary>
        Friend ReadOnly Property OpenFile() As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(16, 16)
            End Get
        End Property

    End Module

End Namespace
