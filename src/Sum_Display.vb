''' <summary>
''' Shows the selected grid cells and their total that the report forms build into t1.
''' </summary>
Public Class Sum_Display
End Class
