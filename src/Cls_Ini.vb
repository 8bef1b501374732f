' Loads an INI-style text file, lets callers read, change and delete sections and keys, and writes
' the file back. Read keeps every raw line in INI_File and parses header lines and key=value lines
' into INI_Sect, where each section holds its bracketed name and its raw key lines. Lookups and
' edits work only on INI_Sect and match section names without brackets. When Mode is True,
' SetValue and Delete save at once; otherwise Save must be called. Save rebuilds INI_File through
' StrectToAry, keeping comment and other lines in place, and overwrites the file at Path, while
' Section names the section the typed Get and Set helpers use.
Option Strict Off
Option Explicit On


Friend Class Cls_Ini
	
	'INIセクションの型
	Private Structure INISection
		Dim Name As String '[セッション名]
		Dim Keys() As String 'キー名
		Dim KeysCnt As Integer 'キーのカウント数
	End Structure
	
	Private Const SP As String = "["
	Private Const EP As String = "]"
	Private Const CP As String = "="
	Private Const CB As String = ";"
	
	Private INI_Path As String
	''' <summary>
	''' When True, SetValue and Delete write the file immediately and return the result of Save.
	''' </summary>
	Private INI_Mode As Boolean
	Private INI_SectCnt As Integer
	Private INI_Sect() As INISection
	''' <summary>
	''' Every line of the file as read, including comments and blank lines; StrectToAry rebuilds it
	''' from INI_Sect before each save.
	''' </summary>
	Private INI_File() As String
	''' <summary>
	''' Section name without brackets, since lookups compare it against GetSectName.
	''' </summary>
	Private INI_Section As String
	
	
	'**************************************************
	'Private関数
	'**************************************************
	
	'セクション名チェック
	'----> Sectはセクション名
	Private Function CheckSect(ByVal Sect As String) As Boolean
		' No trimming is done, so a line with leading spaces never counts as a header.
		If Left(Sect, 1) = SP And Right(Sect, 1) = EP Then CheckSect = True
	End Function
	
	'キー名チェック
	'～～～> Keyはチェックするキー名
	Private Function CheckKey(ByVal Key As String) As Boolean
		' Lines starting with ; are comments; any other line containing = counts as a key.
		If Left(Key, 1) <> CB Then
			If InStr(Key, CP) <> 0 Then CheckKey = True
		End If
	End Function
	
	'セクション名取得
	'----> Sectはセクション名
	'<--- [抜いたセクション名]
	Private Function GetSectName(ByVal Sect As String) As String
		' Drops the first and last characters, so "[Main]" gives "Main".
		GetSectName = Mid(Sect, 2, Len(Sect) - 2)
	End Function
	
	'キー名取得
	'～～～> Keyはキー名
	'<--- [抜いたキー名]
	Private Function GetKeyName(ByVal Key As String) As String
		Dim Loc As Integer
		GetKeyName = ""
		Loc = InStr(Key, CP)
		' A line without = yields an empty key.
		If Loc > 0 Then GetKeyName = Left(Key, Loc - 1)
	End Function
	
	'キーのバリュー名の取得
	'～～～> Keyはキー名
	'<--- [抜いたバリュー名]
	Private Function GetValueName(ByVal Key As String) As String
		Dim Loc As Integer
		GetValueName = ""
		Loc = InStr(Key, CP)
		' Only the first = splits the line: for "a=b=c", Loc = 2 and Right takes 5 - 2 = 3
		' characters, "b=c", while GetKeyName gives "a".
		If Loc > 0 Then GetValueName = Right(Key, Len(Key) - Loc)
	End Function
	
	'セクション名編集
	'----> Sectはセクション名
	'<--- [編集されたセクション名]
	Private Function ChangeSect(ByVal Sect As String) As String
		ChangeSect = SP & Sect & EP
	End Function
	
	'キー名編集
	'～～～> Keyはキー名 Valueはバリュー
	'<--- [編集されたキー名]
	Private Function ChangeKey(ByVal Key As String, ByVal Value As String) As String
		ChangeKey = Key & CP & Value
	End Function
	
	'INI_File配列へINI_Sect形式で格納された
	'セクションとキーを展開して書き戻し
	Private Sub StrectToAry()
		' Walks INI_File with K alongside INI_Sect with S. Key lines from the file are dropped,
		' other non-header lines are copied as they are, and each header line in turn is replaced
		' by the next section's header and all its keys. Sections are therefore matched to headers
		' by position, not by name.
		Dim AryI As Integer
		Dim S As Integer
		Dim K As Integer
		Dim LastKey As Integer
		Dim StrAry() As String
		
		ReDim StrAry(0)
		On Error Resume Next
		' With no sections the result is a single empty line.
		If INI_SectCnt <= 0 Then
			ReDim INI_File(0)
		Else
			'エラートラップ
			If INI_File(0) = "" Then
				' Err is set when INI_File(0) could not be read, such as when nothing was loaded;
				' one header line is then seeded for the first section to take.
				If Err.Number <> 0 Then
					ReDim INI_File(0)
					INI_File(0) = "[Dummy]"
				End If
			End If
			' Lines after the last section header, such as comments, are copied too.
			Do While S < INI_SectCnt Or K <= UBound(INI_File)
				'セクション名？？
				If CheckSect(INI_File(K)) And S < INI_SectCnt Or K > UBound(INI_File) Then
					ReDim Preserve StrAry(LastKey)
					' A blank line goes between sections unless the previous line is already
					' blank.
					If S > 0 Then
						If StrAry(LastKey - 1) <> "" Then
							StrAry(LastKey) = ""
							LastKey = LastKey + 1
							ReDim Preserve StrAry(LastKey)
						End If
					End If
					StrAry(LastKey) = INI_Sect(S).Name
					For AryI = 0 To INI_Sect(S).KeysCnt - 1
						'キーを展開
						LastKey = LastKey + 1
						ReDim Preserve StrAry(LastKey)
						StrAry(LastKey) = INI_Sect(S).Keys(AryI)
					Next 
					
					S = S + 1
					LastKey = LastKey + 1
				Else
					' Key lines from the file are skipped because the section's keys were already
					' written from INI_Sect.
					If CheckKey(INI_File(K)) = False And CheckSect(INI_File(K)) = False Then
						'キー名以外はそのままコピー
						ReDim Preserve StrAry(LastKey)
						StrAry(LastKey) = INI_File(K)
						LastKey = LastKey + 1
					End If
				End If
				K = K + 1
			Loop 
			
			'INI_File配列へ書き戻し
			ReDim INI_File(LastKey - 1)
			INI_File = StrAry.Clone()
			Err.Clear()
		End If
		
	End Sub
	
	'--------------------------------------------------------
	'Public関数
	'--------------------------------------------------------
	
	
	Public Property Path() As String
		Get
			Path = INI_Path
		End Get
		Set(ByVal Value As String)
			INI_Path = Value
		End Set
	End Property
	
	Public Property Mode() As Boolean
		Get
			Mode = INI_Mode
		End Get
		Set(ByVal Value As Boolean)
			INI_Mode = Value
		End Set
	End Property
	
	Public ReadOnly Property SectCount() As Integer
		Get
			SectCount = INI_SectCnt
		End Get
	End Property
	
	'キー数取得 (SectionNo指定またはSetionName指定)
	Public ReadOnly Property KeyCount(Optional ByVal SectionNo As Integer = -1, Optional ByVal SectionName As String = "") As Integer
		Get
			
			Dim i As Integer
			' Returns the key count of section SectionNo if one is given, otherwise of the first
			' section named SectionName, otherwise the total over all sections; a number out of
			' range, an unknown name or no sections gives 0.
			If INI_SectCnt <= SectionNo Then Exit Property
			'セッションがない？
			If INI_SectCnt < 1 Then Exit Property
			
			'SectionNoが指定されているか？
			If SectionNo >= 0 Then
				KeyCount = INI_Sect(SectionNo).KeysCnt
			Else
				'SectionNameは指定されているか?
				If SectionName <> "" Then
					For i = 0 To INI_SectCnt - 1
						'セクション名チェック
						If GetSectName(INI_Sect(i).Name) = SectionName Then
							KeyCount = INI_Sect(i).KeysCnt
							Exit For
						End If
					Next 
				Else
					For i = 0 To INI_SectCnt - 1
						KeyCount = KeyCount + INI_Sect(i).KeysCnt
					Next 
				End If
			End If
		End Get
	End Property
	
	'セクション名取得
	'-----> #SectionNo = セクション位置
	'<----  [セクション名]
	Public ReadOnly Property GetSect(ByVal SectionNo As Integer) As String
		Get
			GetSect = ""
			' A negative or too-large number gives an empty string; a found name comes back
			' without brackets.
			If SectionNo < 0 Then Exit Property 'マイナス値？
			If INI_SectCnt > SectionNo Then
				GetSect = GetSectName(INI_Sect(SectionNo).Name)
			End If
		End Get
	End Property
	
	'キー名取得
	'-----> #KeyNo = キー位置
	'<----  [キー名]
	Public ReadOnly Property GetKey(ByVal SectionName As String, ByVal KeyNo As Integer) As String
		Get
			
			Dim S As Integer
			
			GetKey = ""
			If INI_SectCnt < 1 Then Exit Property
			If KeyNo < 0 Then Exit Property
			
			' Only the first section with a matching name is examined; a KeyNo past its keys gives
			' an empty string.
			For S = 0 To INI_SectCnt - 1
				With INI_Sect(S)
					'セクション名チェック
					If GetSectName(.Name) = SectionName Then
						'キー位置まで存在しているか？
						If .KeysCnt > KeyNo Then
							GetKey = GetKeyName(.Keys(KeyNo))
						End If
						Exit For
					End If
				End With
			Next 
		End Get
	End Property
	
	'バリュー取得
	'-----> #SectionName = セクション名 KeyName = キー名 Default = デフォルト
	'<----  [バリュー]
	Public ReadOnly Property GetValue(ByVal SectionName As String, ByVal KeyName As String, Optional ByVal Default_Renamed As String = "") As String
		Get
			
			Dim S As Integer
			Dim K As Integer
			
			' The default is kept unless a matching key is found; every section with this name is
			' searched, and the first match wins.
			GetValue = Default_Renamed
			If INI_SectCnt < 1 Then Exit Property
			
			For S = 0 To INI_SectCnt - 1
				With INI_Sect(S)
					'セクション名チェック
					If GetSectName(.Name) = SectionName Then
						'キー名に一致するものがあるか？
						For K = 0 To .KeysCnt - 1
							If KeyName = GetKeyName(.Keys(K)) Then
								GetValue = GetValueName(.Keys(K))
								Exit Property
							End If
						Next 
					End If
				End With
			Next 
		End Get
	End Property
	
	Public Property Section() As String
		Get
			Section = INI_Section
		End Get
		Set(ByVal Value As String)
			INI_Section = Value
		End Set
	End Property
	
	'バリュー書き込み
	Public Function SetValue(ByVal SectionName As String, ByVal KeyName As String, ByVal Value As String) As Boolean
		
		Dim S As Integer
		Dim K As Integer
		
		'オープンしていない
		If INI_Path = "" Then Exit Function
		
		'セクション名が一致するセクションがあるか？
		If INI_SectCnt > 0 Then
			For S = 0 To INI_SectCnt - 1
				'セクション名が一致するセクションがあるか？
				If GetSectName(INI_Sect(S).Name) = SectionName Then
					'キー名が一致するキーがあるか？
					If INI_Sect(S).KeysCnt > 0 Then
						For K = 0 To INI_Sect(S).KeysCnt - 1
							If GetKeyName(INI_Sect(S).Keys(K)) = KeyName Then
								INI_Sect(S).Keys(K) = ChangeKey(KeyName, Value)
								Exit For
							End If
						Next 
					End If
					' After the loop, K is the matching key's index or, when none matched, equals
					' KeysCnt, which is the slot appended here; an empty section gives K = 0.
					If INI_Sect(S).KeysCnt < 1 Or K > INI_Sect(S).KeysCnt - 1 Then
						With INI_Sect(S)
							ReDim Preserve .Keys(K)
							.Keys(K) = ChangeKey(KeyName, Value)
							.KeysCnt = .KeysCnt + 1
						End With
					End If
					SetValue = True
					Exit For
				End If
			Next 
		End If
		' S ends at INI_SectCnt when no section matched, so a new section holding only this key is
		' appended at that index.
		If INI_SectCnt < 1 Or S > INI_SectCnt - 1 Then 'セクション名が一致するものがない？
			'セクションが一つもない
			If INI_SectCnt < 1 Then
				S = 0
			End If
			ReDim Preserve INI_Sect(S)
			With INI_Sect(S)
				ReDim .Keys(0)
				.Name = ChangeSect(SectionName)
				.Keys(0) = ChangeKey(KeyName, Value)
				.KeysCnt = 1
			End With
			INI_SectCnt = INI_SectCnt + 1
			SetValue = True
		End If
		If INI_Mode = True Then
			SetValue = Save()
		End If
	End Function
	
	'キー削除
	Public Function Delete(ByVal Section As String, Optional ByVal Key As String = "") As Boolean
		Dim LocSect() As INISection 'セクション格納場所
		Dim LocKeys() As String 'キー格納場所
		Dim S As Integer
		Dim K As Integer
		Dim Loc As Integer
		
		ReDim LocSect(-1)
		ReDim LocKeys(-1)
		
		If INI_SectCnt <= 0 Then Exit Function
		
		' With no Key, every section with this name is removed; otherwise keys named Key are
		' removed from the matching section. Survivors are copied into LocSect or LocKeys, and
		' True is returned only if something was dropped, unless Mode is True, in which case the
		' result of Save is returned.
		If Key = "" Then
			'セクション削除
			For S = 0 To INI_SectCnt - 1
				If GetSectName(INI_Sect(S).Name) <> Section Then
					ReDim Preserve LocSect(Loc)
					LocSect(Loc) = INI_Sect(S)
					Loc = Loc + 1
				End If
			Next 
			' S now equals INI_SectCnt, so Loc < S means at least one section was left out; when
			' all go, the arrays become empty.
			If Loc < S Then
				ReDim INI_Sect(Loc - 1)
				INI_Sect = LocSect.Clone()
				INI_SectCnt = Loc
				Delete = True
			End If
		Else
			'キー削除
			For S = 0 To INI_SectCnt - 1
				If GetSectName(INI_Sect(S).Name) = Section Then
					'キーがあるか？
					If INI_Sect(S).KeysCnt <= 0 Then Exit For
					For K = 0 To INI_Sect(S).KeysCnt - 1
						If GetKeyName(INI_Sect(S).Keys(K)) <> Key Then
							ReDim Preserve LocKeys(K)
							LocKeys(Loc) = INI_Sect(S).Keys(K)
							Loc = Loc + 1
						End If
					Next 
					If Loc < K Then
						ReDim INI_Sect(S).Keys(K - 1)
						INI_Sect(S).Keys = LocKeys.Clone()
						INI_Sect(S).KeysCnt = Loc
						Delete = True
					End If
				End If
			Next 
		End If
		If INI_Mode = True Then Delete = Save()
		
	End Function
	
	'INIを読み込む
	Public Function Read() As Boolean
		
		Dim LineCnt As Integer
		Dim K As Integer
		
		On Error Resume Next
		
		' A missing file, an open error or a zero length returns False and leaves the earlier data
		' untouched.
		Dim ff As Short = FreeFile()
		FileOpen(ff, INI_Path, OpenMode.Input)
		If Err.Number <> 0 Or LOF(ff) = 0 Then
			FileClose(ff)
			Exit Function
		End If
		Do Until EOF(ff)
			ReDim Preserve INI_File(LineCnt)
			INI_File(LineCnt) = LineInput(ff)
			LineCnt = LineCnt + 1
		Loop 
		FileClose(ff)
		
		'キー数の初期化
		INI_SectCnt = -1
		Erase INI_Sect
		
		'読み込んだINIのセクションとキーを別の配列へ展開
		For LineCnt = LBound(INI_File) To UBound(INI_File)
			
			'セクション名？
			If CheckSect(INI_File(LineCnt)) Then
				' K restarts at each header and counts the keys of the current section.
				K = 0
				INI_SectCnt = INI_SectCnt + 1
				ReDim Preserve INI_Sect(INI_SectCnt)
				INI_Sect(INI_SectCnt).Name = INI_File(LineCnt)
				
				'キー名？
			Else
				' Key lines are stored raw, as key=value, under the latest header; comments and
				' other lines stay only in INI_File.
				If CheckKey(INI_File(LineCnt)) Then
					ReDim Preserve INI_Sect(INI_SectCnt).Keys(K)
					INI_Sect(INI_SectCnt).Keys(K) = INI_File(LineCnt)
					INI_Sect(INI_SectCnt).KeysCnt = INI_Sect(INI_SectCnt).KeysCnt + 1
					K = K + 1
				End If
			End If
		Next 
		' During parsing INI_SectCnt held the last section index, starting from -1, so adding one
		' makes it a count; a file with no header gives 0.
		INI_SectCnt = INI_SectCnt + 1
		
		Read = True
	End Function
	
	'INIの一時保存
	Public Function Save() As Boolean
		
		Dim Temp As Integer
		
		On Error Resume Next
		
		'INI_File配列へINI_Sect形式で格納された
		'セクションとキーを展開して書き戻し
		StrectToAry()
		' The file is overwritten with the rebuilt lines; False is returned only when Err is set
		' after opening, and an error during writing ends the loop early.
		Dim ff As Short = FreeFile()
		FileOpen(ff, INI_Path, OpenMode.Output)
		If Err.Number <> 0 Then
			FileClose(ff)
			Exit Function
		End If
		
		For Temp = LBound(INI_File) To UBound(INI_File)
			If Err.Number <> 0 Then Exit For
			PrintLine(ff, INI_File(Temp))
		Next 
		FileClose(ff)
		Save = True
	End Function
	
	'開放
	Public Sub Release()
		' Clears all state without writing, so unsaved changes are lost; Path must be set again
		' before SetValue changes anything.
		INI_Path = ""
		INI_Mode = False
		INI_SectCnt = 0
		INI_Section = ""
		INI_File = Nothing
		INI_Sect = Nothing
	End Sub
	
	'INIに書き込む整数
	'保存済みの項目は上書き、それ以外は追加
	Public Function SetInt(ByVal KeyName As String, ByVal Value As Short) As Boolean
		' The typed helpers read and write in the section named by Section, storing values as CStr
		' text.
		SetInt = SetValue(INI_Section, KeyName, CStr(Value))
	End Function
	
	'INIから読み込む整数
	Public Function GetInt(ByVal KeyName As String, Optional ByVal Default_Renamed As Short = 0) As Short
		Dim stData As String
		' The default goes through CStr and back, and stored text that CShort cannot convert
		' raises an error; the other Get helpers behave the same way with their own conversions.
		stData = GetValue(INI_Section, KeyName, CStr(Default_Renamed))
		GetInt = CShort(stData)
	End Function
	
	'INIに書き込む文字列
	'保存済みの項目は上書き、それ以外は追加
	Public Function SetString(ByVal KeyName As String, ByVal Value As String) As Boolean
		SetString = SetValue(INI_Section, KeyName, Value)
	End Function
	
	'INIから読み込む文字列
	Public Function GetString(ByVal KeyName As String, Optional ByVal Default_Renamed As String = "") As String
		GetString = GetValue(INI_Section, KeyName, Default_Renamed)
	End Function
	
	'INIに書き込む整数
	'保存済みの項目は上書き、それ以外は追加
	Public Function SetLong(ByVal KeyName As String, ByVal Value As Integer) As Boolean
		SetLong = SetValue(INI_Section, KeyName, CStr(Value))
	End Function
	
	'INIから読み込む整数
	Public Function GetLong(ByVal KeyName As String, Optional ByVal Default_Renamed As Integer = 0) As Integer
		Dim stData As String
		stData = GetValue(INI_Section, KeyName, CStr(Default_Renamed))
		GetLong = CInt(stData)
	End Function
	
	'INIに書き込む真偽値
	'保存済みの項目は上書き、それ以外は追加
	Public Function SetBool(ByVal KeyName As String, ByVal Value As Boolean) As Boolean
		SetBool = SetValue(INI_Section, KeyName, CStr(Value))
	End Function
	
	'INIから読み込む真偽値
	Public Function GetBool(ByVal KeyName As String, Optional ByVal Default_Renamed As Boolean = True) As Boolean
		Dim stData As String
		stData = GetValue(INI_Section, KeyName, CStr(Default_Renamed))
		GetBool = CBool(stData)
	End Function
	
	'INIに書き込む小数点型
	'保存済みの項目は上書き、それ以外は追加
	Public Function SetDouble(ByVal KeyName As String, ByVal Value As Double) As Boolean
		SetDouble = SetValue(INI_Section, KeyName, CStr(Value))
	End Function
	
	'INIから読み込む小数点型
	Public Function GetDouble(ByVal KeyName As String, Optional ByVal Default_Renamed As Double = 0) As Double
		Dim stData As String
		stData = GetValue(INI_Section, KeyName, CStr(Default_Renamed))
		GetDouble = CDbl(stData)
	End Function
	
	
	'INIに書き込む小数点型
	'保存済みの項目は上書き、それ以外は追加
	Public Function SetSingle(ByVal KeyName As String, ByVal Value As Single) As Boolean
		SetSingle = SetValue(INI_Section, KeyName, CStr(Value))
	End Function
	
	'INIから読み込む小数点型
	Public Function GetSingle(ByVal KeyName As String, Optional ByVal Default_Renamed As Single = 0) As Single
		Dim stData As String
		stData = GetValue(INI_Section, KeyName, CStr(Default_Renamed))
		GetSingle = CSng(stData)
	End Function
	
End Class
