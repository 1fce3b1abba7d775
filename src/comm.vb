''' <summary>
''' Assembly-internal value type holding sdat, five Double fields and two more strings; assignment
''' copies every field.
''' </summary>
Friend Structure comm
    Public sdat As String
    Public open As Double
    Public rece As Double
    Public tota As Double
    Public deli As Double
    Public clos As Double
    Public rema As String
    Public peri As String
End Structure
