' Stand-in for Microsoft.VisualBasic.PowerPacks.ShapeContainer and its ShapeCollection: a control
' that fills its parent, behind the parent's other controls, and draws its shapes.
Public Class ShapeContainer
    Inherits Control

    Private mLastSize As Size

    Public Sub New()
        Shapes = New ShapeCollection(Me)
        Dock = DockStyle.Fill
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public ReadOnly Property Shapes As ShapeCollection

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        For Each s As Shape In Shapes.Items
            s.Draw(e.Graphics)
        Next
    End Sub

    ''' <summary>
    ''' Sizes set before the container is shown are the designer's, which the shapes' coordinates
    ''' already fit; once shown, the anchored shapes follow each change.
    ''' </summary>
    Protected Overrides Sub OnResize(ByVal e As EventArgs)
        If IsHandleCreated Then
            For Each s As Shape In Shapes.Items
                s.Follow(Width - mLastSize.Width, Height - mLastSize.Height)
            Next
        End If
        mLastSize = Size
        MyBase.OnResize(e)
    End Sub

End Class

Public Class ShapeCollection

    Private ReadOnly mOwner As ShapeContainer
    Friend ReadOnly Items As New List(Of Shape)

    Friend Sub New(ByVal owner As ShapeContainer)
        mOwner = owner
    End Sub

    Public Sub AddRange(ByVal shapes As Shape())
        Items.AddRange(shapes)
        mOwner.Invalidate()
    End Sub

End Class
