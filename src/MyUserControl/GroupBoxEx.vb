' Draws a group box whose frame is a solid line in a settable colour, with the caption sitting on
' its top edge. OnPaint measures the caption, draws the frame shifted down by half the caption
' height, then paints the caption's background over that edge before drawing the text.
Namespace MyUserControl
    Public Class GroupBoxEx
        Inherits System.Windows.Forms.GroupBox

        Private _borderColor As Color = Color.Black
        Public Sub New()
        End Sub

        Public Sub SetDoubleBuffer()
            Me.SetStyle(ControlStyles.DoubleBuffer, True)
            Me.SetStyle(ControlStyles.UserPaint, True)
        End Sub

        Public Property BorderColor() As Color
            Get
                Return Me._borderColor
            End Get
            Set(ByVal value As Color)
                Me._borderColor = value
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)

            Dim textSize As Size = TextRenderer.MeasureText(Me.Text, Me.Font)

            'Draw the frame
            Dim frameRect As Rectangle = Me.ClientRectangle
            ' Halving the caption height centres the top line on the text; e.g. a 16-pixel caption
            ' moves the top down 8 and cuts the height by 8, so the bottom stays on the client
            ' edge.
            frameRect.Y += CInt(textSize.Height / 2)
            frameRect.Height -= CInt(textSize.Height / 2)
            ControlPaint.DrawBorder(e.Graphics, frameRect, _
                Me._borderColor, ButtonBorderStyle.Solid)

            'Text area
            Dim textRect As Rectangle = Me.ClientRectangle
            textRect.X += 6
            textRect.Width = textSize.Width
            textRect.Height = textSize.Height
            'Fill the background behind the text
            Using backBrush As New SolidBrush(Me.BackColor)
                ' Runs after DrawBorder so the fill hides the frame line behind the caption.
                e.Graphics.FillRectangle(backBrush, textRect)
            End Using
            'Draw the text
            Using textBrush As New SolidBrush(Me.ForeColor)
                e.Graphics.DrawString(Me.Text, Me.Font, textBrush, textRect)
            End Using
        End Sub
    End Class
End Namespace
