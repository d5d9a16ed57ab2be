''' <summary>
''' Splits a polynomial string into terms, each keeping its leading sign, and returns a term by
''' index as an ExprStr.
''' </summary>
Public Class ComplexPolyStr
	Public str As String
	Private terms As New List(Of String)

	Public Sub New(ByVal text As String)
		str = text
		' Index 0 always opens a term, so text(i - 1) is never read there; "3-8" gives "3" and
		' "-8", while "2*-3" stays one term.
		For i As Integer = 0 To text.Length - 1
			' A sign starts a term except right after another operator or "(".
			If terms.Count = 0 OrElse ("+-".Contains(text(i)) AndAlso Not "+-*/^(".Contains(text(i - 1))) Then terms.Add("")
			terms(terms.Count - 1) &= text(i)
		Next
	End Sub

	Public Function numberOfTerms() As Integer
		Return terms.Count
	End Function

	Public Function getExpr(ByVal i As Integer) As ExprStr
		Return New ExprStr(terms(i))
	End Function

	Public Function hasVariableNoConst() As Boolean
		Return str.Any(AddressOf Char.IsLetter)
	End Function
End Class
