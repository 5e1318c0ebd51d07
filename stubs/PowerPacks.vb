' Stand-in for Microsoft.VisualBasic.PowerPacks (not to be had here): only the members that
' bbb_backgam and bbb_exmov use. The container draws its lines and rectangles and raises a
' rectangle's Click for a click inside it.
Namespace Global.Microsoft.VisualBasic.PowerPacks

    Public MustInherit Class Shape
        Public Property Name As String
        Public Property BorderColor As Color = SystemColors.WindowText
        Public Event Click As EventHandler
        Friend MustOverride Sub Draw(g As Graphics)
        Friend Overridable Function HitTest(p As Point) As Boolean
            ' Only RectangleShape overrides this, so a LineShape never raises Click in this stub,
            ' unlike PowerPacks, where clicking on a line raises it.
            Return False
        End Function
        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class LineShape
        Inherits Shape
        Public Property X1 As Integer
        Public Property X2 As Integer
        Public Property Y1 As Integer
        Public Property Y2 As Integer
        Friend Overrides Sub Draw(g As Graphics)
            Using p As New Pen(BorderColor)
                g.DrawLine(p, X1, Y1, X2, Y2)
            End Using
        End Sub
    End Class

    Public Class RectangleShape
        Inherits Shape
        Public Property Location As Point
        Public Property Size As Size
        Friend Overrides Sub Draw(g As Graphics)
            Using p As New Pen(BorderColor)
                g.DrawRectangle(p, New Rectangle(Location, Size))
            End Using
        End Sub
        Friend Overrides Function HitTest(p As Point) As Boolean
            Return New Rectangle(Location, Size).Contains(p)
        End Function
    End Class

    Public Class ShapeContainer
        Inherits UserControl
        Public ReadOnly Property Shapes As New ShapeCollection(Me)

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s As Shape In Shapes
                s.Draw(e.Graphics)
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For i As Integer = Shapes.Count - 1 To 0 Step -1
                If Shapes(i).HitTest(e.Location) Then
                    Shapes(i).RaiseClick()
                    Exit For
                End If
            Next
        End Sub
    End Class

    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)
        Private ReadOnly owner As Control
        Friend Sub New(owner As Control)
            Me.owner = owner
        End Sub
        Public Sub AddRange(shapes As Shape())
            For Each s As Shape In shapes
                Add(s)
            Next
            owner.Invalidate()
        End Sub
    End Class

End Namespace
