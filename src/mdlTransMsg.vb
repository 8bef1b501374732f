' Converts message text between characters and the code strings sent to phones and Qcast, using
' two code tables plus Shift_JIS, JIS and kuten arithmetic. ReadTransCodes must run first, because
' every lookup here reads the code-to-text lists and their reversed text-to-code twins.
' ConvMessageCode encodes text as '#' plus a kuten code, or as '*2*2' and '*3*3' runs of two-digit
' codes. CanConvMessageCode checks the same coverage beforehand, and ConvKuten2SJIS decodes such
' strings back. StrConvTell and StrConvQcast build a length-limited send string and report in
' strErrMsg what was not sent.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module mdlTransMsg
	''' <summary>
	''' The Mes lists map a message character to its code, and the matching Disp lists map that code
	''' to the text shown. Each pair only agrees after ReadTransCodes has built both sides.
	''' </summary>
	Public G_slstFreeMes As CStringList
	Public G_slstFreeDisp As CStringList
	Public G_slstExFreeMes As CStringList
	Public G_slstExFreeDisp As CStringList
	
	' 文字変換テーブルの読み込み (設定ファイルの各行は コード=文字)
	Public Sub ReadTransCodes()
		G_slstFreeDisp = ReadCfgList(GSTR_FREE_MESSAGE_SECTION)
		' The reverse list is built from the list just read, so both directions hold the same
		' entries. Rereading a section without rebuilding its reverse would make the two lookups
		' disagree.
		G_slstFreeMes = ReverseList(G_slstFreeDisp)
		G_slstExFreeDisp = ReadCfgList(GSTR_EXFREE_MESSAGE_SECTION)
		G_slstExFreeMes = ReverseList(G_slstExFreeDisp)
	End Sub
	
	' 文字列とオブジェクトを入れ替えたリスト
	Private Function ReverseList(ByRef slst As CStringList) As CStringList
		Dim i As Integer
		' Each entry's object becomes its string and its string becomes the object, so IndexOf on
		' the result searches what was the object side.
		ReverseList = New CStringList
		For i = 0 To slst.Count - 1
			ReverseList.AddObject(slst.GetObject_Renamed(i), slst.Strings_Renamed(i))
		Next 
	End Function
	
	' 電話機前に送信するメッセージの作成
	Public Function StrConvTell(ByRef strPreMsg As String, ByRef intTransMaxLen As Short, ByRef strTransCode As String, ByRef strErrMsg As String, ByRef blnIsPushphone As Boolean) As String
		On Error GoTo L1
		Dim i As Short
		Dim len_Renamed As Short
		
		Dim strAddMsg As String
		
		StrConvTell = ""
		strTransCode = ""
		
		Dim strTemp As String
		len_Renamed = Len(strPreMsg)
		strAddMsg = ""
		' The loop stops at the first character that no branch accepts. That narrowed character
		' stays in strAddMsg, so only the text before it is sent.
		For i = 1 To len_Renamed
			
			strTemp = Mid(strPreMsg, i, 1)
			
			' 半角変換
			strTemp = StrConv(strTemp, VbStrConv.Narrow, 0)
			
			If strTemp = "0" Or strTemp = "1" Or strTemp = "2" Or strTemp = "3" Or strTemp = "4" Or strTemp = "5" Or strTemp = "6" Or strTemp = "7" Or strTemp = "8" Or strTemp = "9" Or "0" Then
				
				StrConvTell = StrConvTell & StrConv(strTemp, VbStrConv.Narrow, 0)
				strTransCode = strTransCode & StrConv(strTemp, VbStrConv.Narrow, 0)
				
			Else
				' On a push-button phone, '#' is sent as itself but coded as 'B', and '*' below is
				' coded as 'A'. On other phones both end the conversion like any other unsupported
				' character.
				If strTemp = "#" And blnIsPushphone = True Then
					StrConvTell = StrConvTell & "#"
					strTransCode = strTransCode & "B"
					
				Else
					If strTemp = "*" And blnIsPushphone = True Then
						StrConvTell = StrConvTell & StrConv(strTemp, VbStrConv.Narrow, 0)
						strTransCode = strTransCode & "A"
					Else
						strAddMsg = StrConv(strTemp, VbStrConv.Narrow, 0)
						
						Exit For
					End If
				End If
			End If
			Application.DoEvents()
		Next i
		
		' The limit is compared with the converted text length. Converted text beyond
		' intTransMaxLen replaces the unconverted character in strErrMsg.
		If intTransMaxLen < Len(StrConvTell) Then
			' With intTransMaxLen 3 and converted text '12345', strErrMsg gets '45' and '123' is
			' returned.
			strAddMsg = VB.Right(StrConvTell, Len(StrConvTell) - intTransMaxLen)
			StrConvTell = VB.Left(StrConvTell, intTransMaxLen)
		End If
		
		
L0: 
		' 未変換文字のクエリーを返す
		strErrMsg = strAddMsg
		
		' 不要なスペースを削除
		StrConvTell = Trim(StrConvTell)
		
		Exit Function
' Any runtime error jumps here and resumes at L0, so the caller still gets the text built so far
' and strErrMsg from strAddMsg.
L1: 
		strErrMsg = ""
		Resume L0
		
	End Function
	
	' Qcast送信メッセージの作成
	Public Function StrConvQcast(ByRef strPreMsg As String, ByRef intTransMaxLen As Short, ByRef strTransCode As String, ByRef strErrMsg As Object) As String
		On Error GoTo L1
		Dim i As Short
		Dim len_Renamed As Short
		
		Dim strAddMsg As String
		
		StrConvQcast = ""
		strTransCode = ""
		
		len_Renamed = Len(strPreMsg)
		
		Dim strTemp As String
		Dim idx As Short
		Dim strConvTemp As String
		strAddMsg = ""
		For i = 1 To len_Renamed
			
			' 最初に正規の文字変換を試みる。
			strTemp = Mid(strPreMsg, i, 1)
			' The character is looked up in the character-to-code table, and then its code in the
			' code-to-text table. The returned string therefore holds the table's display text,
			' while strTransCode collects the codes.
			idx = G_slstFreeMes.IndexOf(strTemp)
			If idx >= 0 Then
				strConvTemp = G_slstFreeMes.GetObject_Renamed(idx)
				StrConvQcast = StrConvQcast & G_slstFreeDisp.GetObject_Renamed(G_slstFreeDisp.IndexOf(strConvTemp))
				strTransCode = strTransCode & strConvTemp
				strTemp = ""
			Else
				strAddMsg = StrConv(strTemp, VbStrConv.Narrow, 0)
				Exit For
			End If
			
		Next 
		
		' This is the same limit as in StrConvTell, but without trimming, and only the returned
		' text is cut while strTransCode keeps every code.
		If intTransMaxLen < Len(StrConvQcast) Then
			strAddMsg = VB.Right(StrConvQcast, Len(StrConvQcast) - intTransMaxLen)
			StrConvQcast = VB.Left(StrConvQcast, intTransMaxLen)
		End If
		
		
L0: 
		' 未変換文字のクエリーを返す
		strErrMsg = strAddMsg
		
		Exit Function
L1: 
		strErrMsg = ""
		Resume L0
		
	End Function
	' 拡張フリーメッセージの１文字変換
	Public Function CharConvExCode(ByVal istrOrg As String, ByRef ostrDisp As String) As String
		Dim idx As Short
		Dim strTrans As String
		Dim slstF2T As CStringList
		
		' 初期設定
		CharConvExCode = ""
		strTrans = ""
		slstF2T = G_slstExFreeMes
		
		' 文字変換テーブルからリスト取得
		idx = slstF2T.IndexOf(Mid(istrOrg, 1, 1))
		' When the first character is absent, the result stays empty and ostrDisp is left
		' unchanged. CanConvMessageCode and ConvMessageCode test for that empty result.
		If idx < 0 Then
		Else
			strTrans = G_slstExFreeMes.GetObject_Renamed(idx)
			idx = G_slstExFreeDisp.IndexOf(strTrans)
			ostrDisp = G_slstExFreeDisp.GetObject_Renamed(idx)
		End If
		
		CharConvExCode = strTrans
	End Function
	' Ｑｃａｓｔフリーメッセージの１文字変換
	Public Function CharConvQcast(ByVal istrOrg As String, ByRef ostrDisp As String) As String
		Dim idx As Short
		Dim strTrans As String
		Dim slstF2T As CStringList
		
		' 初期設定
		CharConvQcast = ""
		strTrans = ""
		slstF2T = G_slstFreeMes
		
		' 文字変換テーブルからリスト取得
		idx = slstF2T.IndexOf(Mid(istrOrg, 1, 1))
		' This is the same lookup as CharConvExCode, but against the basic free-message tables.
		If idx < 0 Then
		Else
			strTrans = G_slstFreeMes.GetObject_Renamed(idx)
			idx = G_slstFreeDisp.IndexOf(strTrans)
			ostrDisp = G_slstFreeDisp.GetObject_Renamed(idx)
		End If
		
		CharConvQcast = strTrans
	End Function
	
	Public Function SJIS2JIS(ByRef SJIS As String) As Integer
		
		Dim hc As Integer
		Dim lc As Integer
		Dim hd As Integer
		Dim ld As Boolean
		Dim ln As Integer
		
		' Asc gives the two-byte code, which is split into lead byte hc and trail byte lc. For
		' lead 136 and trail 159: ld is False, hd is 112 and ln is 126. That gives a row byte of
		' (136-112)*2 = 48 and a cell byte of 159-126 = 33, so the result is 48*256+33.
		hc = (Asc(SJIS) And 65280) / 256
		lc = Asc(SJIS) And 255
		
		ld = lc < 159
		hd = IIf(hc < 160, 112, 176)
		ln = IIf(ld, IIf(lc > 127, 32, 31), 126)
		hc = (hc - hd) * 2 - IIf(ld, 1, 0)
		lc = lc - ln
		
		SJIS2JIS = hc * 256 + lc
		
	End Function
	
	Public Function JIS2KUTEN(ByVal JIS As Integer) As String
		Dim hc As Integer
		Dim lc As Integer
		
		' JIS bytes carry an offset of 32, so 48*256+33 becomes '16' and '01', returned as '1601'
		' with each part padded to two digits.
		hc = JIS / 256
		lc = JIS And 255
		hc = hc - 32
		lc = lc - 32
		
		JIS2KUTEN = VB.Right("0" & hc, 2) & VB.Right("0" & lc, 2)
	End Function
	
	Public Function JIS2SJIS(ByRef JIS As Integer) As Integer
		
		Dim hc As Integer
		Dim lc As Integer
		Dim hd As Integer
		Dim ld As Integer
		
		hc = (JIS And 65280) / 256
		lc = JIS And 255
		
		' This reverses SJIS2JIS. For 48*256+33, hd is 112 and the even row gives ld 126, so the
		' lead is Fix(49/2)+112 = 136 and the trail is 33+126 = 159.
		hd = IIf(hc < 95, 112, 176)
		ld = IIf(hc Mod 2 <> 0, IIf(lc > 95, 32, 31), 126)
		
		hc = Fix((hc + 1) / 2) + hd
		lc = lc + ld
		
		JIS2SJIS = hc * 256 + lc
		
	End Function
	
	Public Function KUTEN2JIS(ByVal KUTEN As String) As Integer
		
		Dim hc As Integer
		Dim lc As Integer
		
		' KUTEN expects four digits, row then cell. Assigning the substrings to Integer relies on
		' Option Strict Off.
		hc = Mid(KUTEN, 1, 2)
		lc = Mid(KUTEN, 3, 2)
		
		hc = hc + 32
		lc = lc + 32
		
		KUTEN2JIS = hc * 256 + lc
		
	End Function
	
	Public Function IsGaiji(ByVal S As String) As Boolean
		Dim code As Integer
		
		' Asc is masked to an unsigned 16-bit code before comparing it with three inclusive
		' ranges, and a code in any of them returns True.
		code = Asc(S) And 65535
		
		IsGaiji = ((code >= 34112 And code <= 34974) Or (code >= 60224 And code <= 61436) Or (code >= 61504 And code <= 64764))
		
	End Function
	
	Public Function IsZenkaku(ByVal S As String) As Boolean
		Dim byteCode As Integer
		' Only the high byte of the code is tested, so a single-byte character passes 0 to the
		' lead-byte check.
		byteCode = Asc(S) >> 8 And 255
		
		IsZenkaku = mdlWindows.IsDBCSLeadByte(byteCode) <> 0
	End Function
	
	Public Function MAKEWORD(ByRef a As Byte, ByRef B As Byte) As Short
		' a becomes the low byte and B the high byte.
		MAKEWORD = CShort(a Or (B * 256.0#))
	End Function
	
	Public Function CharConvKuten(ByRef S As String) As String
		Dim code As Integer
		
		CharConvKuten = ""
		
		' Only double-byte characters get a kuten code. Characters matched by IsGaiji return
		' empty, and '0106' is kept only for the raw code 33093.
		If IsZenkaku(S) Then
			code = Asc(S) And 65535
			CharConvKuten = JIS2KUTEN(SJIS2JIS(S))
			
			If IsGaiji(S) Then
				CharConvKuten = ""
			ElseIf CharConvKuten = "0106" Then '和暦元号文字 "号"の変換が問題なため、必要な時以外は変換しない
				If code <> 33093 Then CharConvKuten = ""
			End If
		End If
	End Function
	
	Public Function IsNum(ByRef S As String) As Boolean
		Dim i As Short
		
		' An empty string counts as numeric, because the loop never runs.
		For i = 1 To Len(S)
			If Not ((Asc(Mid(S, i, 1)) >= 48 And Asc(Mid(S, i, 1)) <= 57)) Then
				IsNum = False
				Exit Function
			End If
		Next 
		IsNum = True
	End Function
	
	Public Function ConvKuten2SJIS(ByVal S As String) As String
		Dim i, idx As Short
		
		Dim DstS As String = ""
		
		' The '##' sentinel ends the outer loop and also every inner digit-pair loop, since '#' is
		' not a digit. Input that itself contains '##' stops decoding there.
		S = S & "##"
		
		i = 1
		Dim isKutenData As Boolean
		Dim Work As String

		Do While (Mid(S, i, 2) <> "##")
			' '#' followed by four digits is a kuten code. For example, '#1601' goes through
			' 48*256+33 to 136*256+159 before Chr.
			isKutenData = (Mid(S, i, 1) = "#") And (IsNum(Mid(S, i + 1, 4)))
			If isKutenData Then
				DstS = DstS & Chr(JIS2SJIS(KUTEN2JIS(Mid(S, i + 1, 4))))
				i = i + 5
			ElseIf (Mid(S, i, 4) = "*2*2") And (IsNum(Mid(S, i + 4, 2))) Then
				i = i + 4
				Do While (IsNum(Mid(S, i, 2)))
					Work = Mid(S, i, 2)
					idx = G_slstFreeDisp.IndexOf(Work)
					If idx >= 0 Then Work = G_slstFreeDisp.GetObject_Renamed(idx)
					DstS = DstS & Work
					i = i + 2
				Loop 
			ElseIf (Mid(S, i, 4) = "*3*3") And (IsNum(Mid(S, i + 4, 2))) Then
				i = i + 4
				Do While (IsNum(Mid(S, i, 2)))
					Work = Mid(S, i, 2)
					idx = G_slstExFreeDisp.IndexOf(Work)
					If idx >= 0 Then Work = G_slstExFreeDisp.GetObject_Renamed(idx)
					DstS = DstS & Work
					i = i + 2
				Loop 
			ElseIf (Mid(S, i, 4) = "*4*4") And (IsNum(Mid(S, i + 4, 2))) Then
				' '*4*4' and '*05' markers are copied to the output together with their digits.
				DstS = DstS & Mid(S, i, 6)
				i = i + 6
				'※追加20130121 ＰＣ表示文字コード対応 start ---------------
			ElseIf (Mid(S, i, 3) = "*05") And (IsNum(Mid(S, i + 3, 2))) Then
				DstS = DstS & Mid(S, i, 5)
				i = i + 5
				' ------------------ end
			ElseIf Mid(S, i, 2) = "*2" Then 'チルド "ｰ" -->  "-"
				DstS = DstS & "-"
				i = i + 2
			ElseIf Mid(S, i, 2) = "*4" Then 'チルド "(" -->  "("
				DstS = DstS & "("
				i = i + 2
			ElseIf Mid(S, i, 2) = "*6" Then 'チルド ")" -->  ")"
				DstS = DstS & ")"
				i = i + 2
			ElseIf Mid(S, i, 2) = "*8" Then 'チルド " " -->  未使用
				DstS = DstS & " "
				i = i + 2
			Else
				DstS = DstS & Mid(S, i, 1)
				i = i + 1
			End If
		Loop 
		
		ConvKuten2SJIS = DstS
	End Function
	
	' 呼出メッセージが変換可能かできないかを判断する
	Public Function CanConvMessageCode(ByRef S As String, ByRef blnFreeMes As Boolean, ByRef blnExFreeMes As Boolean, ByRef blnKutenMes As Boolean) As Boolean
		Dim i As Short
		
		Dim strTrans, strDispTemp, strTemp As String
		Dim strDummy As String
		
		strDummy = ""
		
		CanConvMessageCode = False
		For i = 1 To Len(S)
			strTemp = Mid(S, i, 1)
			' Kuten, extended and basic tables are tried in that order, each only when its flag is
			' set. The first character that none of them covers returns False, and an empty S
			' returns True.
			strDispTemp = IIf(blnKutenMes = True, CharConvKuten(strTemp), "")
			If strDispTemp = "" Then '区点コードにない場合
				
				strTrans = IIf(blnExFreeMes = True, CharConvExCode(strTemp, strDummy), "")
				If strTrans = "" Then '拡張フリーメッセージに無い場合
					strTrans = IIf(blnFreeMes = True, CharConvQcast(strTemp, strDummy), "")
					If strTrans = "" Then
						Exit Function
					End If
				End If
			End If
		Next 
		CanConvMessageCode = True
	End Function
	
	Public Function ConvMessageCode(ByRef S As String, ByRef blnFreeMes As Boolean, ByRef blnExFreeMes As Boolean, ByRef blnKutenMes As Boolean) As String
		Dim i As Short
		
		Dim strTrans, strDispTemp As String
		Dim strTemp As String
		Dim strDummy As String
		
		' cnvFlag tracks the current run: 0 at the start or after kuten, 1 for basic and 2 for
		' extended. A marker is written only when the run changes, so basic codes '12' and '34'
		' give '*2*21234'. Uncovered characters are dropped and leave cnvFlag unchanged.
		Dim cnvFlag As Short
		
		strDummy = ""
		ConvMessageCode = ""
		
		cnvFlag = 0
		For i = 1 To Len(S)
			strTemp = Mid(S, i, 1)
			strDispTemp = IIf(blnKutenMes = True, CharConvKuten(strTemp), "")
			If strDispTemp <> "" Then '区点コードにある場合
				' Resetting cnvFlag forces a new marker after a kuten entry, because the decoder's
				' digit-pair loop ends at '#'.
				ConvMessageCode = ConvMessageCode & "#" & strDispTemp
				cnvFlag = 0
			Else
				strTrans = IIf(blnExFreeMes = True, CharConvExCode(strTemp, strDummy), "")
				If strTrans <> "" Then '拡張フリーメッセージに有る場合
					If cnvFlag <> 2 Then
						ConvMessageCode = ConvMessageCode & "*3*3"
						cnvFlag = 2
					End If
					ConvMessageCode = ConvMessageCode & strTrans
				Else
					strTrans = IIf(blnFreeMes = True, CharConvQcast(strTemp, strDummy), "")
					If strTrans <> "" Then '基本フリーメッセージに有る場合
						If cnvFlag <> 1 Then
							ConvMessageCode = ConvMessageCode & "*2*2"
							cnvFlag = 1
						End If
						ConvMessageCode = ConvMessageCode & strTrans
					End If
				End If
			End If
		Next 
	End Function
End Module
