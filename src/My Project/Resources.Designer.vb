Namespace My.Resources

    ' The program's images, embedded as PNG files from Resources/ (a .resx of Bitmaps does not
    ' build for net48 with the SDK here). The art is a blank placeholder.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private Function LoadImage(name As String) As Global.System.Drawing.Bitmap
            Return New Global.System.Drawing.Bitmap(GetType(Resources).Assembly.GetManifestResourceStream("schoolApp." & name & ".png"))
        End Function

        Friend ReadOnly Property arrow_right_black_144x144() As Global.System.Drawing.Bitmap
            Get
                Return LoadImage("arrow_right_black_144x144")
            End Get
        End Property

        Friend ReadOnly Property updateDone() As Global.System.Drawing.Bitmap
            Get
                Return LoadImage("updateDone")
            End Get
        End Property

        Friend ReadOnly Property infinityLoader() As Global.System.Drawing.Bitmap
            Get
                Return LoadImage("infinityLoader")
            End Get
        End Property

        Friend ReadOnly Property questionMark() As Global.System.Drawing.Bitmap
            Get
                Return LoadImage("questionMark")
            End Get
        End Property

        Friend ReadOnly Property edit() As Global.System.Drawing.Bitmap
            Get
                Return LoadImage("edit")
            End Get
        End Property
    End Module

End Namespace
