''' <summary>
''' Two field-only classes, each pairing a string with a stepId string.
''' </summary>
Public Class SegStepPair
    Public name As String
    Public stepId As String
End Class

Public Class IdStepPair
    Public id As String
    Public stepId As String
End Class
