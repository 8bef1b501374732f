Option Strict Off
Option Explicit On

Partial Friend Class CStringList

	''' <summary>
	''' Index of the first item equal to S under CompareStrings, or -1 when there is none.
	''' </summary>
	Public Function IndexOf(ByRef S As String) As Integer
		Dim i As Integer
		For i = 0 To FCount - 1
			If CompareStrings(FList(i).FString, S) = 0 Then
				Return i
			End If
		Next
		Return -1
	End Function

	''' <summary>
	''' Sorts items L to R in place in the order of CompareStrings.
	''' </summary>
	Private Sub QuickSort(ByVal L As Integer, ByVal R As Integer)
		Dim I, J, P As Integer
		Do
			I = L
			J = R
			P = (L + R) \ 2
			Do
				Do While CompareStrings(FList(I).FString, FList(P).FString) < 0
					I = I + 1
				Loop
				Do While CompareStrings(FList(J).FString, FList(P).FString) > 0
					J = J - 1
				Loop
				If I <= J Then
					Call ExchangeItems(I, J)
					' The pivot item moves with the exchange, so P follows it.
					If P = I Then
						P = J
					ElseIf P = J Then
						P = I
					End If
					I = I + 1
					J = J - 1
				End If
			Loop Until I > J
			If L < J Then
				Call QuickSort(L, J)
			End If
			L = I
		Loop Until I >= R
	End Sub
End Class
