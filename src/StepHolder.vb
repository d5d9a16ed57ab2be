' Each step is {result, explanation, text worked on, tutorial links for levels 1, 2, 3}.
Public Class StepHolder
	Public startPoly As String
	Public endPoly As String
	Public steps As New List(Of String())

	Public Sub New(ByVal parent As Object)
	End Sub

	Public Sub add(ByVal result As String, ByVal explanation As String, ByVal level As Integer, ByVal workedOn As String, ByVal url As String, ByVal flag1 As Boolean, ByVal flag2 As Boolean, ByVal flag3 As Boolean)
		' Link slots 3 to 5 start empty, and only the slot for this level is filled here.
		steps.Add({result, explanation, workedOn, Nothing, Nothing, Nothing})
		setTutorialLastStep(level, url)
	End Sub

	Public Sub setTutorialLastStep(ByVal level As Integer, ByVal url As String)
		' Level 1 maps to index 3 and level 3 to index 5; Last() needs at least one step already
		' added.
		steps.Last()(2 + level) = url
	End Sub
End Class
