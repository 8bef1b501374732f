' Keeps a growable list of strings, each paired with an object, that can be held in sorted order
' for binary search. Items sit in FList from 0 to FCount - 1. InsertItem grows the array through
' Grow and shifts items up, and Delete shifts them down. When Sorted is on, AddObject asks Find
' for the position and applies the Duplicates rule, while writes and inserts by position raise.
' CompareStrings, switched by CaseSensitive, sets the order Find searches by.
Option Strict Off
Option Explicit On

Partial Friend Class CStringList
	
	'Private Member
	Private Structure TStringItem
		Dim FString As String
		Dim FObject As Object
	End Structure
	''' <summary>
	''' Capacity sizes this with ReDim Preserve FList(Value), giving slots 0 to FCapacity; only the
	''' first FCount slots hold items.
	''' </summary>
	Private FList() As TStringItem
	Private FCount As Integer
	Private FCapacity As Integer
	Private FSorted As Boolean
	Private FDuplicates As TDuplicates
	Private FCaseSensitive As Boolean
	
	'Public Property
	Public Property Sorted() As Boolean
		Get
			Sorted = FSorted
		End Get
		Set(ByVal Value As Boolean)
			' Sort runs before FSorted becomes True, because CustomSort sorts only while the flag
			' is False; turning Sorted off keeps the current order.
			If FSorted <> Value Then
				If Value Then
					Call Sort()
				End If
				FSorted = Value
			End If
		End Set
	End Property
	
	Public Property Strings_Renamed(ByVal Index As Integer) As String
		Get
			If (Index < 0) Or (Index >= FCount) Then
				Err.Raise(-2147221503, "CStringList.Get", "Index Error")
			End If
			Strings_Renamed = FList(Index).FString
		End Get
		Set(ByVal Value As String)
			' Replacing a string by position is refused in a sorted list, as it could break the
			' order Find depends on.
			If Sorted Then
				Err.Raise(-2147221503, "CStringList.Put", "Can't Put In Sorted List")
			End If
			If (Index < 0) Or (Index >= FCount) Then
				Err.Raise(-2147221503, "CStringList.Put", "Index Error")
			End If
			FList(Index).FString = Value
		End Set
	End Property
	
	Public Property Capacity() As Integer
		Get
			Capacity = FCapacity
		End Get
		Set(ByVal Value As Integer)
			ReDim Preserve FList(Value)
			FCapacity = Value
			' Shrinking below FCount drops the items beyond the new capacity.
			If FCount > Value Then FCount = Value
		End Set
	End Property
	
	Public ReadOnly Property Count() As Integer
		Get
			Count = FCount
		End Get
	End Property
	
	Public WriteOnly Property CaseSensitive() As Boolean
		Set(ByVal Value As Boolean)
			If Value <> FCaseSensitive Then
				FCaseSensitive = Value
				' Sorted is set again through its property, which sorts before it is True once more.
				If Sorted Then
					FSorted = False
					Sorted = True
				End If
			End If
		End Set
	End Property
	
	Public Enum TDuplicates
		dupAccept = 0
		dupIgnore = 1
		dupError = 2
	End Enum
	
	Public Property Duplicates() As TDuplicates
		Get
			Duplicates = FDuplicates
		End Get
		Set(ByVal Value As TDuplicates)
			FDuplicates = Value
		End Set
	End Property
	
	'Public Member
	Public Function Add(ByRef S As String) As Integer
		Add = AddObject(S, vbNull)
	End Function
	
	Public Function AddObject(ByRef S As String, ByRef AObject As Object) As Integer
		Dim Index As Integer
		' Unsorted lists append at the end; sorted lists insert where Find points, which is the
		' insertion point when S is absent.
		If Not Sorted Then
			Index = FCount
		Else
			If Find(S, Index) Then
				' dupIgnore returns the existing index and adds nothing, and dupError raises;
				' dupAccept falls through and inserts at the found index, ahead of the equal
				' items.
				Select Case Duplicates
					Case TDuplicates.dupIgnore
						AddObject = Index
						Exit Function
					Case TDuplicates.dupError
						Err.Raise(-2147221503, "CStringList.AddObject", "duplicates error")
				End Select
			End If
		End If
		Call InsertItem(Index, S, AObject)
		AddObject = Index
	End Function
	
	Public Sub Clear()
		If FCount <> 0 Then
			FCount = 0
			' Setting Capacity to 0 reallocates FList to one slot, discarding the items.
			Capacity = 0
		End If
	End Sub
	
	Public Sub Delete(ByVal Index As Integer)
		If (Index < 0) Or (Index >= FCount) Then
			Err.Raise(-2147221503, "CStringList.Delete", "Index Error")
		End If
		FCount = FCount - 1
		Dim i As Integer
		For i = Index To FCount - 1
			FList(i) = FList(i + 1)
		Next 
	End Sub
	
	Public Sub Exchange(ByVal Index1 As Integer, ByVal Index2 As Integer)
		If (Index1 < 0) Or (Index1 >= FCount) Then
			Err.Raise(-2147221503, "CStringList.Exchange", "Index1 Error")
		End If
		If (Index2 < 0) Or (Index2 >= FCount) Then
			Err.Raise(-2147221503, "CStringList.Exchange", "Index2 Error")
		End If
		Call ExchangeItems(Index1, Index2)
	End Sub
	
	Private Sub ExchangeItems(ByVal Index1 As Integer, ByVal Index2 As Integer)
		Dim Temp As TStringItem
		Temp = FList(Index1)
		FList(Index1) = FList(Index2)
		FList(Index2) = Temp
	End Sub
	
	Public Function Find(ByRef S As String, ByRef Index As Integer) As Boolean
		Dim L, H, I, C As Integer
		Find = False
		L = 0
		H = FCount - 1
		Do While L <= H
			' Assigning the quotient to an Integer rounds it: L = 0 and H = 3 give 1.5, stored as
			' 2, which still lies between L and H.
			I = (L + H) / 2
			C = CompareStrings(FList(I).FString, S)
			If C < 0 Then
				L = I + 1
			Else
				H = I - 1
				If C = 0 Then
					Find = True
					If Duplicates <> TDuplicates.dupAccept Then
						L = I
					End If
				End If
			End If
		Loop 
		' When S is absent, L is where it belongs: searching for c in a, b, d ends with L = 2.
		Index = L
	End Function
	
	Public Function GetObject_Renamed(ByVal Index As Integer) As Object
		If (Index < 0) Or (Index >= FCount) Then
			Err.Raise(-2147221503, "CStringList.GetObject", "Index Error")
		End If
		GetObject_Renamed = FList(Index).FObject
	End Function
	
	Private Sub Grow()
		Dim Delta As Integer
		' A capacity of 0 to 8 grows by 4, 9 to 64 grows by 16, and above 64 grows by a quarter,
		' so 100 becomes 125.
		If FCapacity > 64 Then
			Delta = FCapacity / 4
		Else
			If FCapacity > 8 Then
				Delta = 16
			Else
				Delta = 4
			End If
		End If
		Capacity = FCapacity + Delta
	End Sub
	
	Public Sub Insert(ByVal Index As Integer, ByRef S As String)
		Call InsertObject(Index, S, vbNull)
	End Sub
	
	Public Sub InsertObject(ByVal Index As Integer, ByRef S As String, ByRef AObject As Object)
		If Sorted Then
			Err.Raise(-2147221503, "CStringList.InsertObject", "Can't Insert Object In Sorted List")
		End If
		' Index may equal FCount, which appends.
		If (Index < 0) Or (Index > FCount) Then
			Err.Raise(-2147221503, "CStringList.InsertObject", "Index Error")
		End If
		Call InsertItem(Index, S, AObject)
	End Sub
	
	Private Sub InsertItem(ByVal Index As Integer, ByRef S As String, ByRef AObject As Object)
		' A full list grows first, so the shift below has room at FList(FCount).
		If FCount = FCapacity Then
			Call Grow()
		End If
		
		If Index < FCount Then
			Dim i As Integer
			' Copying from the end downward keeps each item from being overwritten before it
			' moves.
			For i = FCount - 1 To Index Step -1
				FList(i + 1) = FList(i)
			Next 
		End If
		FList(Index).FObject = AObject
		FList(Index).FString = S
		FCount = FCount + 1
	End Sub
	
	Public Sub PutObject(ByVal Index As Integer, ByRef AObject As Object)
		If (Index < 0) Or (Index >= FCount) Then
			Err.Raise(-2147221503, "CStringList.PutObject", "Index Error")
		End If
		FList(Index).FObject = AObject
	End Sub
	
	'Private Member
	Private Sub Sort()
		Call CustomSort()
	End Sub
	
	Private Sub CustomSort()
		If (Not Sorted) And (FCount > 1) Then
			Call QuickSort(0, FCount - 1)
		End If
	End Sub
	
	Public Function CompareStrings(ByRef S1 As String, ByRef S2 As String) As Integer
		If FCaseSensitive Then
			' StrComp gives -1, 0 or 1; Binary compares character codes, while Text ignores case.
			CompareStrings = StrComp(S1, S2, CompareMethod.Binary)
		Else
			CompareStrings = StrComp(S1, S2, CompareMethod.Text)
		End If
	End Function
	
	'Object Event
	Private Sub Class_Initialize_Renamed()
	End Sub
	Public Sub New()
		MyBase.New()
		Class_Initialize_Renamed()
	End Sub
	
	Private Sub Class_Terminate_Renamed()
		FList = Nothing
	End Sub
End Class
