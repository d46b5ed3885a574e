' Stand-in for the PowerPacks line shapes that frmMenu's designer draws (PowerPacks is not to
' be had here). Only the members that the designer sets are held.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String
        Public Property Visible As Boolean = True
        Public Property BorderColor As Color = Color.Black
        Public Property BorderWidth As Integer = 1
        Public Property SelectionColor As Color

        Friend MustOverride Sub Draw(ByVal g As Graphics)
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub Draw(ByVal g As Graphics)
            Using p As New Pen(BorderColor, BorderWidth)
                g.DrawLine(p, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' Draws its visible shapes. It goes behind its parent's other controls once shown, so the
    ''' labels stay on top of the lines and can be clicked.
    ''' </summary>
    Public Class ShapeContainer
        Inherits Control
        Public ReadOnly Property Shapes As New List(Of Shape)

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            SendToBack()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In Shapes
                If s.Visible Then s.Draw(e.Graphics)
            Next
        End Sub
    End Class
End Namespace
