' Stand-in for Microsoft.VisualBasic.PowerPacks.Shape: what the shapes of a ShapeContainer share.
Public MustInherit Class Shape

    Public Property Name As String = ""
    Public Property Anchor As AnchorStyles = AnchorStyles.Top Or AnchorStyles.Left
    Public Property BorderColor As Color = SystemColors.WindowText

    ''' <summary>Draws the shape on its container's surface.</summary>
    Friend MustOverride Sub Draw(ByVal g As Graphics)

    ''' <summary>Follows the container's growth by dx and dy as the shape's anchors say.</summary>
    Friend MustOverride Sub Follow(ByVal dx As Integer, ByVal dy As Integer)

End Class
