''' <summary>
''' Splits a semicolon-separated "group;first;second" string into trimmed fields, and makes names
''' usable by replacing spaces with underscores.
''' </summary>
Public Module GeneralRoutines
	Function NoBlanks(ByVal Text As String) As String
		NoBlanks = Replace(Text, " ", "_")
	End Function

	Function GetName(ByVal Index As Integer, ByVal LongName As String) As String
		Dim Buf As String = ""
		Dim Work As String
		Dim Delim As Integer
		Dim GroupName As String
		Dim Name1 As String
		Dim Name2 As String

		Work = LongName
		' Needs at least two semicolons; e.g. "Size; Small ;Large" gives Size, Small and Large for
		' Index 1–3, and any other Index gives an empty string.
		Delim = InStr(Work, NameDelim)
		GroupName = Trim(Left(Work, Delim - 1))
		Work = Mid(Work, Delim + 1, Len(Work))
		Delim = InStr(Work, NameDelim)
		Name1 = Trim(Left(Work, Delim - 1))
		Work = Mid(Work, Delim + 1, Len(Work))
		Name2 = Trim(Work)
		Select Case Index
			Case 1
				Buf = GroupName
			Case 2
				Buf = Name1
			Case 3
				Buf = Name2
		End Select
		GetName = Buf
	End Function

	Public Const NameDelim As String = ";"
End Module
