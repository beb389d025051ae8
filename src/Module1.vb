' Fetches a web page synchronously through COM XMLHTTP and extracts the text between two markers,
' alongside public module-level fields.
Imports System.Windows.Forms
Imports System.Text

Module Module1

	Public DOSList As TreeNode

	Public XmlPathName As String = "bat.xml"

	Public Function GetHtml(ByVal url_Link As String, ByVal IsGb2312 As Boolean)
		' Each error is skipped and the next line runs, so a failed request can return Nothing.
		On Error Resume Next
		''得到API中Xmlhttp.Send的ResponseBody信息
		Dim Xmlhttp
		Xmlhttp = CreateObject("Microsoft.XMLHttp")
		Xmlhttp.Open("GET", url_Link, False)
		Xmlhttp.Send()
		' True decodes the raw bytes with the system default ANSI code page rather than the
		' server's declared charset.
		If IsGb2312 = True Then
			GetHtml = Encoding.Default.GetString(Xmlhttp.ResponseBody)
		Else
			GetHtml = Xmlhttp.ResponseText
		End If
		Xmlhttp = Nothing
	End Function

	Public Function GetString(ByVal PostString As String, ByVal StartString As String, ByVal EndString As String) As String
		On Error GoTo 112
		Dim BeginCell As Integer
		Dim EndCell As Integer
		BeginCell = InStr(PostString, StartString)
		' The search for EndString starts after StartString. A missing StartString leaves BeginCell
		' at 0, so Nothing is returned.
		EndCell = InStr(BeginCell + Len(StartString), PostString, EndString)
		If Not (BeginCell = 0) And Not (EndCell = 0) Then
			' Example: "a[x]b" with "[" and "]" gives BeginCell 2 and EndCell 4, so Mid takes
			' 4-2-1=1 character from position 3, which is "x".
			GetString = Mid(PostString, BeginCell + Len(StartString), EndCell - BeginCell - Len(StartString))
		End If
112:
	End Function
	Public DosAdd_or_Edit As Boolean
End Module
