' Stand-in for Microsoft.VisualBasic.PowerPacks.LineShape: a line from (X1, Y1) to (X2, Y2), in
' its container's coordinates, drawn in BorderColor.
Public Class LineShape
    Inherits Shape

    Public Property X1 As Integer
    Public Property Y1 As Integer
    Public Property X2 As Integer
    Public Property Y2 As Integer

    Friend Overrides Sub Draw(ByVal g As Graphics)
        Using p As New Pen(BorderColor)
            g.DrawLine(p, X1, Y1, X2, Y2)
        End Using
    End Sub

    Friend Overrides Sub Follow(ByVal dx As Integer, ByVal dy As Integer)
        Move(X1, X2, dx, (Anchor And AnchorStyles.Left) <> 0, (Anchor And AnchorStyles.Right) <> 0)
        Move(Y1, Y2, dy, (Anchor And AnchorStyles.Top) <> 0, (Anchor And AnchorStyles.Bottom) <> 0)
    End Sub

    ''' <summary>
    ''' Anchored to the far side alone, both ends move with it; anchored to both sides, the far end
    ''' moves, so the line stretches.
    ''' </summary>
    Private Shared Sub Move(ByRef a As Integer, ByRef b As Integer, ByVal d As Integer, ByVal near As Boolean, ByVal far As Boolean)
        If Not far Then Return
        If Not near Then
            a += d
            b += d
        ElseIf a > b Then
            a += d
        ElseIf b > a Then
            b += d
        End If
    End Sub

End Class
