Namespace My.Resources

    ''' <summary>
    ''' The program's resources: the 32x32 button image is a blank placeholder.
    ''' </summary>
    Friend Class Resources

        Friend Shared ReadOnly Property _32 As System.Drawing.Bitmap
            Get
                Return New System.Drawing.Bitmap(32, 32)
            End Get
        End Property

    End Class

End Namespace
