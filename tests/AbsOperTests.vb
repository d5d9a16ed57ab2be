''' <summary>
''' Checks the steps that removeAbs from AbsOperBase produces. A negative constant gives exactly one
''' step, and brackets appear only when text sits beside the bars. A variable, or an inside that is
''' not exactly one term, gives no step.
''' </summary>
Public Class AbsOperTests
	Inherits AbsOperBase

	<Fact>
	Public Sub removesBarsFromNegativeNumber()
		Dim ret As StepHolder = removeAbs(New ComplexPolyStr("-5"), "+", "")
		Dim url As String = "The_Real_Number_System.htm#Absolute_Value"
		Assert.Equal({"+5", "The absolute value of #-5# is #+5#, so the absolute value symbols can be removed.", "-5", url, url, url}, Assert.Single(ret.steps))
		' The before and after strings come back unchanged as the start and end polynomials.
		Assert.Equal({"+", ""}, {ret.startPoly, ret.endPoly})
	End Sub

	<Theory>
	<InlineData("", "", "+3.5")>
	<InlineData("2-", "", "(+3.5)")>
	<InlineData("", "*2", "(+3.5)")>
	Public Sub bracketsOnlyWithTextAroundBars(ByVal beforeabs As String, ByVal afterabs As String, ByVal expected As String)
		Assert.Equal(expected, removeAbs(New ComplexPolyStr("-3.5"), beforeabs, afterabs).steps.Single()(0))
	End Sub

	<Theory>
	<InlineData("-x")>
	<InlineData("3-8")>
	<InlineData("")>
	Public Sub noStepForVariableOrNotOneTerm(ByVal inside As String)
		' "-x" contains a letter, "3-8" splits into two terms, and "" gives zero terms.
		Assert.Empty(removeAbs(New ComplexPolyStr(inside), "", "").steps)
	End Sub
End Class
