''' <summary>
''' Holds one term's text; absNoSign strips every leading plus and minus sign.
''' </summary>
Public Class ExprStr
	Public str As String

	Public Sub New(ByVal text As String)
		str = text
	End Sub

	Public Function absNoSign() As String
		Return str.TrimStart("+"c, "-"c)
	End Function
End Class
