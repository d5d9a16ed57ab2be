' Usage: example inside before after
Class Program
	Inherits AbsOperBase

	Shared Sub Main(ByVal args As String())
		' Arguments are the text inside the bars, then the text before and after them.
		For Each oneStep As String() In New Program().removeAbs(New ComplexPolyStr(args(0)), args(1), args(2)).steps
			' Prints each step's result, explanation and level-1 tutorial link, skipping the
			' worked-on text.
			Console.WriteLine(oneStep(0) & vbLf & oneStep(1) & vbLf & oneStep(3))
		Next
	End Sub
End Class
