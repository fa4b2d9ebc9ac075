' The program's images. The art is not part of the project: each image is a blank placeholder.
Friend NotInheritable Class LocalizedResources
    Public Shared ReadOnly Property checkbuttons_32x32 As System.Drawing.Image
        Get
            Return New Bitmap(32, 32)
        End Get
    End Property
End Class
