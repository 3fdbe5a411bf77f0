''' <summary>
''' Window that the full preview button opens, showing the merged image in box.
''' </summary>
Public Class preview

End Class
