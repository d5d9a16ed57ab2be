''' <summary>
''' Holds two side strings and a Boolean congruent flag, with no logic.
''' </summary>
Public Class SidePairCong
    Public side1 As String
    Public side2 As String
    Public congruent As Boolean
End Class
