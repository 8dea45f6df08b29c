' Stand-in for the MaterialSkin library (not served by NuGet): plain Windows Forms controls that
' carry the members the designers set. MaterialForm paints the dark top bar with the form's title.
Namespace MaterialSkin

    Public Enum MouseState
        HOVER
        DOWN
        OUT
    End Enum

End Namespace

Namespace MaterialSkin.Controls

    Public Class MaterialForm
        Inherits Form

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            StartPosition = FormStartPosition.CenterScreen
            DoubleBuffered = True
        End Sub

        ''' <summary>
        ''' Unlike MaterialSkin's MaterialForm, this draws no window buttons, and the borderless
        ''' form cannot be dragged or resized.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using bar As New SolidBrush(Color.FromArgb(55, 71, 79))
                e.Graphics.FillRectangle(bar, 0, 0, Width, 64)
            End Using
            Using titleFont As New Font(Font.FontFamily, 12.0!)
                e.Graphics.DrawString(Text, titleFont, Brushes.White, 14, 20)
            End Using
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub
    End Class

    Public Class MaterialFlatButton
        Inherits Button
        Public Property Depth As Integer
        Public Property Icon As Image
        Public Property MouseState As MouseState
        Public Property Primary As Boolean
    End Class

    Public Class MaterialSingleLineTextField
        Inherits TextBox
        Public Property Depth As Integer
        Public Property Hint As String
        Public Property MouseState As MouseState
    End Class

    Public Class MaterialCheckBox
        Inherits CheckBox
    End Class

    Public Class MaterialDivider
        Inherits Control

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property Depth As Integer
        Public Property MouseState As MouseState
    End Class

    Public Class MaterialProgressBar
        Inherits ProgressBar
        Public Property Depth As Integer
        Public Property MouseState As MouseState
    End Class

    Public Class MaterialTabControl
        Inherits TabControl
        Public Property Depth As Integer
        Public Property MouseState As MouseState
    End Class

    ''' <summary>
    ''' Draws no tab headers and switches no tabs, unlike MaterialSkin's.
    ''' </summary>
    Public Class MaterialTabSelector
        Inherits Control
        Public Property BaseTabControl As MaterialTabControl
        Public Property Depth As Integer
        Public Property MouseState As MouseState
    End Class

End Namespace
