' Turns an absolute value around a single-term ComplexPolyStr into one StepHolder step holding
' that term's unsigned value, or returns an empty StepHolder when hasVariableNoConst is true or
' the term count is not one.
Option Strict Off
Option Explicit On

Imports prealgebraSolved06.commonValues06

Public MustInherit Class AbsOperBase
	
	Public Function removeAbs(ByVal insideAbs As ComplexPolyStr, ByVal beforeabs As String, ByVal afterabs As String) As StepHolder
		Dim ret As New StepHolder(Nothing)
		
		If Not insideAbs.hasVariableNoConst Then
			If insideAbs.numberOfTerms = 1 Then
                Dim anExprHolder As ExprStr = insideAbs.getExpr(0)
				ret.startPoly = beforeabs
				ret.endPoly = afterabs
                Dim url As String = "The_Real_Number_System.htm#Absolute_Value"
                ' A leading "+" is always added to absNoSign's result, so a result of 5 becomes
                ' "+5".
                Dim res As String = "+" & anExprHolder.absNoSign()
                Dim expl As String = "The absolute value of #" & anExprHolder.str & "# is #" & res & "#, so the absolute value symbols can be removed."
				' The bare result is used only when nothing but an optional "+" comes before it
				' and nothing follows; otherwise it is parenthesized, as "(+5)".
				If (beforeabs = "" Or beforeabs = "+") And afterabs = "" Then
                    ret.add(res, expl, 1, insideAbs.str, url, False, False, False)
                Else
                    ret.add("(" & res & ")", expl, 1, insideAbs.str, url, False, False, False)
                End If
                ret.setTutorialLastStep(2, url)
                ret.setTutorialLastStep(3, url)
			End If
		End If
		
		Return ret
	End Function
	
End Class
